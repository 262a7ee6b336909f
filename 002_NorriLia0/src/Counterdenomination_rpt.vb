''' <summary>
''' The counter denomination report. frmCounterDenamnation loads its layout from
''' Reports\Counterdenomination_rpt.repx and binds it to the counter's tables (M_Counter,
''' CounterDetails, M_tot, CounterExp).
''' </summary>
Public Class Counterdenomination_rpt
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' The bands the layout holds: the counter, then its denominations, what it took by pay mode
    ''' and its expenses, each printed as its rows.
    ''' </summary>
    Public Sub New()
        Bands.Add(New DevExpress.XtraReports.UI.DetailBand With {.Name = "Detail"})
        DataMember = "M_Counter"
        Dim level As Integer = 0
        For Each member In {"CounterDetails", "M_tot", "CounterExp"}
            Dim report As New DevExpress.XtraReports.UI.DetailReportBand With {.Name = "DetailReport" & member, .DataMember = member, .Level = level}
            report.Bands.Add(New DevExpress.XtraReports.UI.DetailBand With {.Name = "Detail" & member})
            Bands.Add(report)
            level += 1
        Next
    End Sub
End Class
