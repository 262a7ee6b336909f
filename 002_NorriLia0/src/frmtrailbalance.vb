''' <summary>
''' The "Trial Balance" window that the main menu's Trial Balance item opens. Its callers only show it.
''' </summary>
Public Class frmtrailbalance
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        Text = "Trial Balance"
    End Sub
End Class
