''' <summary>
''' The "Ageing Stock" window that the main menu's Ageing Stock item opens. Its callers only show it.
''' </summary>
Public Class frmdeadstock
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        Text = "Ageing Stock"
    End Sub
End Class
