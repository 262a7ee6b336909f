''' <summary>
''' The "Customer Pole Settings" window that the POS settings' and the POS Customer Pole Settings item opens. Its callers only show it.
''' </summary>
Public Class frmcustomerpole
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        Text = "Customer Pole Settings"
    End Sub
End Class
