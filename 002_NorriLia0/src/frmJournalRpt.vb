''' <summary>
''' The "Journal Report" window that the main menu's Journal Report item opens. Its callers only show it.
''' </summary>
Public Class frmJournalRpt
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        Text = "Journal Report"
    End Sub
End Class
