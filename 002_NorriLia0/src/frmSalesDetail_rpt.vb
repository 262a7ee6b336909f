''' <summary>
''' The "Sales Report" window that the main menu's Sales Report item opens. Its callers only show it.
''' </summary>
Public Class frmSalesDetail_rpt
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        Text = "Sales Report"
    End Sub
End Class
