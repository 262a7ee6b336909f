Partial Class CrystalReport1
    Inherits DevExpress.XtraReports.UI.XtraReport

End Class
