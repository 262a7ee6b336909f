''' <summary>
''' The counter denomination report. frmCounterDenamnation loads its layout from
''' Reports\Counterdenomination_rpt.repx and binds it to the counter's tables (M_Counter,
''' CounterDetails, M_tot, CounterExp).
''' </summary>
Public Class Counterdenomination_rpt
    Inherits DevExpress.XtraReports.UI.XtraReport
End Class
