''' <summary>
''' The "Weighing Scales" window that the POS settings' Weighing Scales button opens. Its callers only show it.
''' </summary>
Public Class frmWeighingScale
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        Text = "Weighing Scales"
    End Sub
End Class
