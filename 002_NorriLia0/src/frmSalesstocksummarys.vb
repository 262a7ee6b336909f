''' <summary>
''' The "Sales Summary" window that the main menu's Sales Summary item opens. Its callers only show it.
''' </summary>
Public Class frmSalesstocksummarys
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        Text = "Sales Summary"
    End Sub
End Class
