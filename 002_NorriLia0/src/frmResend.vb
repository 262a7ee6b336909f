''' <summary>
''' The "ReSend" window that the main menu's ReSend item opens. Its callers only show it.
''' </summary>
Public Class frmResend
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        Text = "ReSend"
    End Sub
End Class
