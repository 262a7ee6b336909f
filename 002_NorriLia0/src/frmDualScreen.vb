''' <summary>
''' The "DualScreen" window that the main menu's DualScreen item on the second monitor opens. Its callers only show it.
''' </summary>
Public Class frmDualScreen
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        Text = "DualScreen"
    End Sub
End Class
