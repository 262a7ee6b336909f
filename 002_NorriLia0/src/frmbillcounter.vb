''' <summary>
''' The "BillSettings" window that the main menu's BillSettings item opens. Its callers only show it.
''' </summary>
Public Class frmbillcounter
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        Text = "BillSettings"
    End Sub
End Class
