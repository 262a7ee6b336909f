''' <summary>
''' The "Barcode Design" window that the main menu's Barcode Design item opens. Its callers only show it.
''' </summary>
Public Class frmBarcodedesigner
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        Text = "Barcode Design"
    End Sub
End Class
