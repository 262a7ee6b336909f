''' <summary>
''' The "Unit Master" window that the main menu's Unit Master item opens. Its callers only show it.
''' </summary>
Public Class UnitMaster
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        Text = "Unit Master"
    End Sub
End Class
