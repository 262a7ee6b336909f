''' <summary>
''' The "Print Design" window that the POS Print Design item (and the POS settings' Bill Design button) opens. Its callers only show it.
''' </summary>
Public Class frmReportDesign
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        Text = "Print Design"
    End Sub
End Class
