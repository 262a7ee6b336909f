''' <summary>
''' The "Stock Report" window that the main menu's Stock Report item opens. Its callers only show it.
''' </summary>
Public Class frmStock_rpt
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        Text = "Stock Report"
    End Sub
End Class
