''' <summary>
''' The "Ledger Report" window that the main menu's and the POS Ledger Report item opens. Its callers only show it.
''' </summary>
Public Class frmLedgerReport
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        Text = "Ledger Report"
    End Sub
End Class
