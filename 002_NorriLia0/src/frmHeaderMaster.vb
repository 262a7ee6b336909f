''' <summary>
''' The "Head Master" window that the main menu's Head Master item (and the POS Accounts Ledger item) opens. Its callers only show it.
''' </summary>
Public Class frmHeaderMaster
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        Text = "Head Master"
    End Sub
End Class
