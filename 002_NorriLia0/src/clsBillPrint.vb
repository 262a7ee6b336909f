' Prints bills, quotations, shift-close summaries, payment entries and purchase entries, either
' through DevExpress report layouts or through a dot-matrix text path. Each dot-matrix path works
' in two steps: a design method on clsdotmatrix builds the output from the DataSet, and only when
' it returns True is the matching PrintCommand method called to send it. A False result stops the
' chain, and ErrorMsg keeps whatever the design step wrote into it. Report paths bind the DataSet
' to a Billing_rpt and either print or preview, depending on POSSettings.PrinterDialog. Bill2Print
' uses the global _PrinterType to choose between the two paths.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI

Public Class clsBillPrint
    ''' <summary>
    ''' Builds the dot-matrix layouts. Every send through printCommand below comes after a
    ''' successful call on this object.
    ''' </summary>
    Dim clsdotmatrix As New clsDotMatrixPrinter
    Dim clsdb As New dbClass
    Dim printCommand As New PrintCommand
    ''' <summary>
    ''' Builds the dot-matrix bill layout but calls no PrintCommand method, so nothing reaches the
    ''' printer.
    ''' </summary>
    Public Function Bill2Preview(ByVal ds As DataSet, ByRef ErrorMsg As String) As Boolean
        Try
            If clsdotmatrix.DotMaxtrixBillDesing(ds, "", ErrorMsg) = False Then
                Return False
            End If
            Return True

        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Quote counterpart of Bill2Preview: it builds the quote layout and does not send it.
    ''' </summary>
    Public Function Bill2PreviewQuote(ByVal ds As DataSet, ByRef ErrorMsg As String) As Boolean
        Try
            If clsdotmatrix.DotMaxtrixBillDesingQuote(ds, "", ErrorMsg) = False Then
                Return False
            End If
            Return True

        Catch ex As Exception

        End Try
    End Function
    Public Function Billa4PrintQuote(ByVal ds As DataSet, ByRef ErrorMsg As String) As Boolean
        Try

            Dim report As Billing_rpt = New Billing_rpt()
            ' A Billing_rptQuote.repx file in the Reports folder under AppPath replaces the
            ' layout. If the file is absent, the report keeps the layout built into Billing_rpt.
            Dim check As Boolean = IO.File.Exists(AppPath & "\Reports\" & "Billing_rptQuote" + ".repx")
            If check = True Then
                report.LoadLayout(AppPath & "\Reports\" & "Billing_rptQuote" + ".repx")
            End If

            report.DataSource = ds
            report.ShowPrintMarginsWarning = False
            Dim printTool As ReportPrintTool = New ReportPrintTool(report)
            ' PrinterDialog True means ask for confirmation and then print straight to
            ' DefaultPrinterName, and answering No prints nothing. False opens an on-screen
            ' preview instead.
            If POSSettings.PrinterDialog = True Then
                If XtraMessageBox.Show("Are you sure to print the bill?", Version, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    printTool.Print(POSSettings.DefaultPrinterName)
                End If
            Else
                printTool.ShowPreviewDialog()
            End If
            Return True

        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Same flow as Billa4PrintQuote, but it uses the Billing_rpt.repx layout.
    ''' </summary>
    Public Function Billa4Print(ByVal ds As DataSet, ByRef ErrorMsg As String) As Boolean
        Try

            Dim report As Billing_rpt = New Billing_rpt()
            Dim check As Boolean = IO.File.Exists(AppPath & "\Reports\" & "Billing_rpt" + ".repx")
            If check = True Then
                report.LoadLayout(AppPath & "\Reports\" & "Billing_rpt" + ".repx")
            End If

            report.DataSource = ds
            If ds.Tables(3).Rows.Count > 0 Then
                If ds.Tables(3).Rows(0)("CU_Code") = "CU000" Then
                Else
                End If
            Else
            End If

            report.ShowPrintMarginsWarning = False
            Dim printTool As ReportPrintTool = New ReportPrintTool(report)
            If POSSettings.PrinterDialog = True Then
                If XtraMessageBox.Show("Are you sure to print the bill?", Version, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    printTool.Print(POSSettings.DefaultPrinterName)
                End If
            Else
                printTool.ShowPreviewDialog()
            End If


        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Builds the quote layout and then sends it with _biltoprintQuote. Any exception is turned
    ''' into ErrorMsg and a False result.
    ''' </summary>
    Public Function Bill2Quote(ByVal ds As DataSet, ByRef ErrorMsg As String) As Boolean
        Try
            If clsdotmatrix.DotMaxtrixBillDesingQuote(ds, "", ErrorMsg) = False Then
                Return False
            End If
            printCommand._biltoprintQuote()
            Return True


        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    Public Function Bill2Print(ByVal ds As DataSet, ByRef ErrorMsg As String) As Boolean
        Try
            ' Thermal uses the report engine and Dotmatrix uses the text path. With any other
            ' _PrinterType value, neither branch runs and the function still returns True.
            If _PrinterType = PrinterType.Thermal Then

                Dim report As Billing_rpt = New Billing_rpt()
                Dim check As Boolean = IO.File.Exists(AppPath & "\Reports\" & "Billing_rpt" + ".repx")
                If check = True Then
                    report.LoadLayout(AppPath & "\Reports\" & "Billing_rpt" + ".repx")
                End If
                report.DataSource = ds
                If ds.Tables(3).Rows.Count > 0 Then
                    If ds.Tables(3).Rows(0)("CU_Code") = "CU000" Then
                    Else
                    End If
                Else
                End If

                report.ShowPrintMarginsWarning = False
                Dim printTool As ReportPrintTool = New ReportPrintTool(report)
                ' Unlike Billa4Print, a False PrinterDialog here prints directly without a
                ' preview, so a thermal bill always goes to the printer unless the user declines.
                If POSSettings.PrinterDialog = True Then

                    If XtraMessageBox.Show("Are you sure to print the bill?", Version, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        printTool.Print(POSSettings.DefaultPrinterName)
                    End If

                Else
                    printTool.Print(POSSettings.DefaultPrinterName)

                End If

            ElseIf _PrinterType = PrinterType.Dotmatrix Then
                ' In dialog mode the layout is built only after the user answers Yes, so declining
                ' skips both the design and the send and still returns True.
                If POSSettings.PrinterDialog Then
                    If XtraMessageBox.Show("Are you sure to print the bill?", Version, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        If clsdotmatrix.DotMaxtrixBillDesing(ds, "", ErrorMsg) = False Then
                            Return False
                        End If
                        printCommand._biltoprint()

                    End If
                Else
                    If clsdotmatrix.DotMaxtrixBillDesing(ds, "", ErrorMsg) = False Then
                        Return False
                    End If
                    printCommand._biltoprint()

                End If


            End If
            Return True

        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Prints the shift-close summary in the requested Mode, then builds it again in mode "F" for
    ''' the mail.
    ''' </summary>
    Public Function ShiftPrint(ByVal ds As DataSet, ByRef ErrorMsg As String, ByVal Mode As String) As Boolean
        Dim mail As clsMail
        Dim print As clsBillPrint
        Try
            If clsdotmatrix.DotMatrixShiftCloseDesign(ds, ErrorMsg, Mode) = False Then
                Return False

            End If

            ' The printout is sent from the Mode layout before the "F" layout is built.
            printCommand._shiftclosePrint()
            print = New clsBillPrint
            mail = New clsMail
            ' The mail is sent only when the "F" design succeeds. A failure there does not undo
            ' the printout already sent.
            If clsdotmatrix.DotMatrixShiftCloseDesign(ds, ErrorMsg, "F") Then
                mail.sendMailShiftDosMode(ErrorMsg, True)
            End If

        Catch ex As Exception

        End Try


    End Function
    ''' <summary>
    ''' Payment entries use _PayOutSinglePrint for the design step, which receives only the DataSet.
    ''' </summary>
    Public Function PaymentEntry(ByVal ds As DataSet, ByRef ErrorMsg As String, ByVal Mode As String) As Boolean
        Try
            If clsdotmatrix._PayOutSinglePrint(ds) = False Then
                Return False
            End If
            printCommand._PaymentEntryPrint()
            Return True
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Same design-then-print sequence as ShiftPrint, without the second design step and without
    ''' the mail.
    ''' </summary>
    Public Function ShiftPrintSelected(ByVal ds As DataSet, ByRef ErrorMsg As String, ByVal Mode As String) As Boolean
        Try
            If clsdotmatrix.DotMatrixShiftCloseDesign(ds, ErrorMsg, Mode) = False Then
                Return False

            End If
            printCommand._shiftclosePrint()

        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Builds the shift-close layout and mails it for the given shift number. No printer command is
    ''' called.
    ''' </summary>
    Public Function ShiftPrintMailSend(ByVal ds As DataSet, ByRef ErrorMsg As String, ByVal Mode As String, ByVal Shiftno As Integer) As Boolean
        Try
            If clsdotmatrix.DotMatrixShiftCloseDesign(ds, ErrorMsg, Mode) = False Then
                Return False

            End If
            Dim mail As New clsMail
            mail.sendMailShiftDosMode(Shiftno, True)

        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Builds the purchase layout with DotMatrixPurchaseCloseDesign and prints it only on success.
    ''' </summary>
    Public Function PurchaseEntryPrint(ByVal ds As DataSet, ByRef ErrorMsg As String, ByVal Mode As String) As Boolean
        Try
            If clsdotmatrix.DotMatrixPurchaseCloseDesign(ds, ErrorMsg, Mode) = False Then
                Return False

            End If
            printCommand.PrintPurchase()
            Return True
        Catch ex As Exception

        End Try
    End Function

End Class
