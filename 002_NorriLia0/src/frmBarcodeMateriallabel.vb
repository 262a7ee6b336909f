''' <summary>
''' The "Print Barcode" window that the main menu's Print Barcode item opens. Its callers only show it.
''' </summary>
Public Class frmBarcodeMateriallabel
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        Text = "Print Barcode"
    End Sub
End Class
