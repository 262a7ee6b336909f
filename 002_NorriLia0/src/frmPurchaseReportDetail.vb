''' <summary>
''' The "Purchase Summary" window that the main menu's Purchase Summary item opens. Its callers only show it.
''' </summary>
Public Class frmPurchaseReportDetail
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        Text = "Purchase Summary"
    End Sub
End Class
