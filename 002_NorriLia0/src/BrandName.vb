''' <summary>
''' The "Brand Master" window that the main menu's Brand Master item opens. Its callers only show it.
''' </summary>
Public Class BrandName
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        Text = "Brand Master"
    End Sub
End Class
