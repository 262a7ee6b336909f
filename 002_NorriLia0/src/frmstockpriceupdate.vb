''' <summary>
''' The "Price Stock Update" window that the POS Price Stock Update item opens. Its callers only show it.
''' </summary>
Public Class frmstockpriceupdate
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        Text = "Price Stock Update"
    End Sub
End Class
