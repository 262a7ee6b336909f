Partial Class chart
    Inherits DevExpress.XtraReports.UI.XtraReport

End Class
