''' <summary>
''' Lays a bill, quote, shift close, payment or purchase out as plain text for a dot-matrix printer,
''' in Reports\ under the program's folder, where PrintCommand picks the file up.
''' </summary>
Public Class clsDotMatrixPrinter
    ''' <summary>
    ''' Every rule and centred title is 40 characters wide; TillBill's item columns add up to the
    ''' same, 16 + 8 + 8 + 8.
    ''' </summary>
    Public Const Width As Integer = 40

    ''' <summary>
    ''' Builds the path &lt;app folder&gt;\Reports\&lt;name&gt;.txt and creates the folder if it is
    ''' missing. It is Friend and Shared so that clsMail reads the same file.
    ''' </summary>
    Friend Shared Function ReportFile(ByVal name As String) As String
        Dim folder = IO.Path.Combine(MGeneral.M_Details._appPath, "Reports")
        IO.Directory.CreateDirectory(folder)
        Return IO.Path.Combine(folder, name & ".txt")
    End Function

    ''' <summary>A table of one row prints as "Name : value" lines, others as columns.</summary>
    Private Shared Function Layout(ByVal ds As DataSet, ByVal title As String) As String
        Dim sb As New Text.StringBuilder
        ' Padding to (Width + length) \ 2 centres the title; "PAYMENT" (7 characters) pads to 23,
        ' so 16 spaces come before it. A title longer than 40 is printed unchanged.
        sb.AppendLine(title.PadLeft((Width + title.Length) \ 2))
        sb.AppendLine(New String("-"c, Width))
        For Each table As DataTable In ds.Tables
            ' A table with no rows adds only its closing rule. Columns of several rows are joined
            ' by single spaces without padding, so they do not line up.
            If table.Rows.Count = 1 Then
                For Each col As DataColumn In table.Columns
                    sb.AppendLine(col.ColumnName & " : " & Convert.ToString(table.Rows(0)(col)))
                Next
            ElseIf table.Rows.Count > 1 Then
                sb.AppendLine(String.Join(" ", table.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
                For Each row As DataRow In table.Rows
                    sb.AppendLine(String.Join(" ", row.ItemArray.Select(Function(v) Convert.ToString(v))))
                Next
            End If
            sb.AppendLine(New String("-"c, Width))
        Next
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Each call overwrites the file of that name; a write failure comes back as False with the
    ''' message rather than as an exception.
    ''' </summary>
    Private Shared Function Design(ByVal ds As DataSet, ByVal name As String, ByVal title As String, ByRef ErrorMsg As String) As Boolean
        Try
            IO.File.WriteAllText(ReportFile(name), Layout(ds, title))
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' A bill or quotation as a till prints it, from the master (table 0) and its lines (table 1):
    ''' shop, location and title; number, date, cashier and customer; one line per item (name,
    ''' quantity, rate, amount); gross, discount, tax, net, what each pay mode paid (a bill's table
    ''' 4), the amount given and the change.
    ''' </summary>
    Private Shared Function TillBill(ByVal ds As DataSet, ByVal name As String, ByVal title As String, ByVal numberLabel As String, ByRef ErrorMsg As String) As Boolean
        Try
            ' Only the first master row is used; a missing table, row or column throws and is
            ' returned in ErrorMsg.
            Dim m = ds.Tables(0).Rows(0)
            ' DBNull prints as 0.00, but a non-numeric value makes CDec throw.
            Dim num = Function(v As Object) If(IsDBNull(v), 0D, CDec(v))
            Dim rule = New String("-"c, Width)
            Dim sb As New Text.StringBuilder
            For Each t In {Convert.ToString(m("CompanyName")), Convert.ToString(m("LocationName")), title}
                sb.AppendLine(t.PadLeft((Width + t.Length) \ 2))
            Next
            sb.AppendLine(rule)
            ' Labels are padded to 9 characters so the colons line up.
            sb.AppendLine(numberLabel.PadRight(9) & ": " & Convert.ToString(m("Sal_BillNo")))
            sb.AppendLine("Date".PadRight(9) & ": " & Format(m("Sal_Date"), "dd/MM/yyyy HH:mm"))
            sb.AppendLine("Cashier".PadRight(9) & ": " & Convert.ToString(m("Cashier")))
            sb.AppendLine("Customer".PadRight(9) & ": " & Convert.ToString(m("HEAD_NAME")))
            sb.AppendLine(rule)
            sb.AppendLine("Item".PadRight(16) & "Qty".PadLeft(8) & "Rate".PadLeft(8) & "Amount".PadLeft(8))
            For Each r As DataRow In ds.Tables(1).Rows
                ' The name is cut to 15 characters and padded to 16, which leaves a space before
                ' the quantity. A quantity of 2.5 prints as "   2.500"; a value wider than 8
                ' pushes the line past 40, because PadLeft does not truncate.
                sb.AppendLine(Left(Convert.ToString(r("MaterialName")), 15).PadRight(16) & Format(num(r("Quantity")), "0.000").PadLeft(8) &
                              Format(num(r("SalesRate")), "0.00").PadLeft(8) & Format(num(r("TotalSales")), "0.00").PadLeft(8))
            Next
            sb.AppendLine(rule)
            ' Each total line is the label padded to 28 plus the value right-aligned in 12: "Net"
            ' and 125.5 give "Net", 25 spaces, then "      125.50".
            Dim total = Sub(label As String, value As Decimal) sb.AppendLine(label.PadRight(Width - 12) & Format(value, "0.00").PadLeft(12))
            total("Gross", num(m("GrossAmt")))
            total("Discount", num(m("Sal_DisAmt")))
            total("Tax", num(m("Taxamountinclu")) + num(m("Taxamountexclu")))
            total("Net", num(m("Sal_NetAmt")))
            ' Pay-mode lines appear only when the dataset has a fifth table; without one, Given
            ' and Change follow Net directly.
            If ds.Tables.Count > 4 Then
                For Each p As DataRow In ds.Tables(4).Rows
                    total(Convert.ToString(p("PaymodeType")), num(p("Amount")))
                Next
            End If
            total("Given", num(m("Sal_GivenAmt")))
            total("Change", num(m("Sal_BalanceAmt")))
            sb.AppendLine(rule)
            IO.File.WriteAllText(ReportFile(name), sb.ToString())
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    Public Function DotMaxtrixBillDesing(ByVal ds As DataSet, ByVal header As String, ByRef ErrorMsg As String) As Boolean
        ' An empty header falls back to the default title. The fixed file name means each bill
        ' overwrites the last one.
        Return TillBill(ds, "DotMatrix_billing", If(header = "", "BILL", header), "Bill No", ErrorMsg)
    End Function

    Public Function DotMaxtrixBillDesingQuote(ByVal ds As DataSet, ByVal header As String, ByRef ErrorMsg As String) As Boolean
        Return TillBill(ds, "DotMatrix_billingQuote", If(header = "", "QUOTATION", header), "Quote No", ErrorMsg)
    End Function

    ''' <summary>Mode "F" lays out the copy that is mailed, any other the printed one.</summary>
    Public Function DotMatrixShiftCloseDesign(ByVal ds As DataSet, ByRef ErrorMsg As String, ByVal Mode As String) As Boolean
        ' The "F" copy is the file that clsMail reads as the mail body.
        Return Design(ds, If(Mode = "F", "DotMatrix_shiftcloseMail", "DotMatrix_shiftclose"), "SHIFT CLOSE", ErrorMsg)
    End Function

    Public Function _PayOutSinglePrint(ByVal ds As DataSet) As Boolean
        ' Only the Boolean reports a failure here; the error text is not passed back.
        Return Design(ds, "DotMatrix_payment", "PAYMENT", "")
    End Function

    Public Function DotMatrixPurchaseCloseDesign(ByVal ds As DataSet, ByRef ErrorMsg As String, ByVal Mode As String) As Boolean
        Return Design(ds, "DotMatrix_purchase", "PURCHASE", ErrorMsg)
    End Function

    ''' <summary>Writes the laid-out text file of that name in folder as a PDF beside it.</summary>
    Public Sub pdfConverter(ByVal name As String, ByVal folder As String, ByVal copies As Integer)
        ' There is no Try, so a missing text file throws to the caller.
        Dim lines = IO.File.ReadAllLines(IO.Path.Combine(folder, name & ".txt"))
        Using doc As New PdfSharp.Pdf.PdfDocument
            ' A monospaced font keeps the space-padded columns aligned in the PDF.
            Dim font As New PdfSharp.Drawing.XFont("Courier New", 9)
            Dim page As PdfSharp.Pdf.PdfPage = Nothing
            Dim gfx As PdfSharp.Drawing.XGraphics = Nothing
            Dim y As Double = 0
            For Each line In lines
                ' A page is opened for the first line, and again whenever y passes 40 points above
                ' the bottom. On an 842-point page, lines at 40, 52, … 796 give 64 lines before y
                ' reaches 808 and a new page starts.
                If page Is Nothing OrElse y > page.Height.Point - 40 Then
                    page = doc.AddPage()
                    gfx = PdfSharp.Drawing.XGraphics.FromPdfPage(page)
                    y = 40
                End If
                gfx.DrawString(line, font, PdfSharp.Drawing.XBrushes.Black, 40, y)
                y += 12
            Next
            ' An empty text file still yields a one-page PDF, because PdfSharp will not save a
            ' document that has no pages.
            If doc.PageCount = 0 Then doc.AddPage()
            doc.Save(IO.Path.Combine(folder, name & ".pdf"))
        End Using
    End Sub
End Class
