''' <summary>
''' Hands the text that clsDotMatrixPrinter laid out to the default printer.
''' </summary>
Partial Public Class PrintCommand

    ''' <summary>
    ''' Send reads the whole file at the path clsDotMatrixPrinter.ReportFile gives for the name and
    ''' hands that text, the name and the default printer name to TextPrinter.Print; a missing file
    ''' throws to the caller, since nothing here catches it.
    ''' </summary>
    Private Shared Sub Send(ByVal name As String)
        Dim text = IO.File.ReadAllText(clsDotMatrixPrinter.ReportFile(name))
        DevExpress.XtraPrinting.TextPrinter.Print(name, text, MGeneral.POSSettings.DefaultPrinterName)
    End Sub

    Public Sub _biltoprint()
        Send("DotMatrix_billing")
    End Sub

    Public Sub _biltoprintQuote()
        Send("DotMatrix_billingQuote")
    End Sub

    Public Sub _shiftclosePrint()
        Send("DotMatrix_shiftclose")
    End Sub

    Public Sub _PaymentEntryPrint()
        Send("DotMatrix_payment")
    End Sub

    Public Sub PrintPurchase()
        Send("DotMatrix_purchase")
    End Sub
End Class
