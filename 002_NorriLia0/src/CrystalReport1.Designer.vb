Partial Class CrystalReport1
    Inherits DevExpress.XtraReports.UI.XtraReport

    Private Sub InitializeComponent()
    End Sub
End Class
