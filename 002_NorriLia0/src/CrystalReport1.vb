' Defines a DevExpress XtraReport whose constructor runs InitializeComponent.
Partial Public Class CrystalReport1
    Inherits DevExpress.XtraReports.UI.XtraReport

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
