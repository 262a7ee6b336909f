Partial Class chart
    Inherits DevExpress.XtraReports.UI.XtraReport

    Private Sub InitializeComponent()
    End Sub
End Class
