' A DevExpress XtraReport whose constructor calls InitializeComponent to build its contents.
Partial Public Class chart
    Inherits DevExpress.XtraReports.UI.XtraReport

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
