' Saves the current point-of-sale bill as a quote and then prints it or opens the cash drawer.
' _SaveMethod checks the user's rights, packs the bill lines from dtPOS and the payment rows from
' dtpay into delimited strings, and, when the bill holds a return, has the user pick and validate
' the returned invoice. It then checks the amount given, reads the totals from VGridControl1 and
' sends everything to the Sales_InsertQuote procedure. The DataSet that comes back goes to
' Printbill, which writes it to XML and hands it to clsBillPrint. The wait dialog is hidden while
' prompts are shown and is closed on every exit path except the blank-return-number case.
Imports System.Data.SqlClient
Imports DevExpress.XtraVerticalGrid.Rows
Imports System.Text.RegularExpressions
Imports DevExpress.XtraEditors
Imports System.Drawing.Printing
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns


Partial Public Class SalesOrder
    Inherits DevExpress.XtraEditors.XtraForm


    Private Function _SaveMethod(dtpay As DataTable, ByRef ErrorMsg As String, Optional ByVal HomeDelivery As Integer = 0) As Boolean
        '///First Check the User Rights
        Dim pfilw As New DevExpress.Utils.WaitDialogForm

        Try

            ' The general Sales right is checked before anything else, so a user without it never
            ' reaches the bill data.
            If POSUserRights.Sales = False Then
                XtraMessageBox.Show("You dont have a Rights." & Environment.NewLine & "Kindly Contact the Administrator.", Version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                pfilw.Close()
                ErrorMsg = "Cancel"
                Return False
            End If

            pfilw.SetCaption("Saving...")

            ' The "Cash, " default is only kept when no payment table is given, where it is
            ' trimmed to "Cash" at the end.
            Dim paymentString As String = "Cash, "
            Dim customerDetails As String = String.Empty

            Dim paymodetxt As String = String.Empty
            Dim retartotal As Decimal = 0.0
            Dim retbillstatus As String = "SQ"
            Dim retbillope As String = String.Empty
            Dim retbillnostring As String = Nothing


            If dtPOS.Rows.Count = 0 Then
                ErrorMsg = "No items on the Bill Please Check it."
                pfilw.Close()
                Return False
            End If

            ' The lines are sorted by M_TRID, so the packed string lists them in that order.
            Dim ordereByDesignation = From row In dtPOS Order By row("M_TRID")

            For Each row As DataRow In ordereByDesignation
                If row("M_TRID") = 0 Then
                    retbillope = row.Item("MaterialName")
                Else
                    retbillope = row.Item("MaterialName")

                End If

                ' Each line becomes twelve colon-separated fields ending in ":]". For example,
                ' M_TRID 5, quantity 2 and material "Soap" start the record as "5:2:" and end it
                ' as ":Soap:]".
                customerDetails &= row("M_TRID") & ":" & row("Quantity") & ":" & row("MRP") & ":" & row("SalesRate") & ":" & row("TotalDisValue") & ":" & row("DiscPer") & ":" & row("STaxAmt") & ":" & row("STaxID") & ":" & row("TotalSales") & ":" & row("Sal_Status") & ":" & row("SalesManID") & ":" & retbillope & ":]"
            Next


            ' Any packed string of 8000 characters or more is refused, and the user is asked to
            ' split the bill. Nothing has been sent to the database at this point.
            If customerDetails.Length > 7999 Then
                XtraMessageBox.Show("More than 8000 Char is not accepted" & Environment.NewLine & "Please Split the Bill", Version, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                pfilw.Close()
                cmbMaterialSearch.Focus()
                Return False

            End If


            Dim cash As Decimal = txtNetAmount.EditValue
            ' With no payment rows, the whole net amount is recorded under pay mode ID 1 as
            ' "1:<net>:]".
            If dtpay Is Nothing OrElse dtpay.Rows.Count <= 0 Then
                paymodetxt &= "1" & ":" & txtNetAmount.EditValue & ":]"
            Else
                paymentString = ""
                For Each row As DataRow In dtpay.Rows
                    ' A cash row with a zero amount sets the cash figure to 0, so CheckGivenamt
                    ' later sees no cash tendered.
                    If row("PType") = "cash" AndAlso row("Amt") = 0 Then
                        cash = 0.0
                    End If
                    ' Only rows with a positive amount are written to paymodetxt and the payment
                    ' name list. Card and credit rows also need their own user rights and cancel
                    ' the save when those are missing.
                    If row("Amt") > 0 Then
                        paymodetxt &= row("PMO_ID") & ":" & row("Amt") & ":]"
                        If row("PType") = "cash" Then
                            cash = row("Amt")

                            paymentString &= row("PaymodeType") & ", "
                        ElseIf row("PType") = "card" Then
                            If POSUserRights.CreditCardSales = False Then
                                XtraMessageBox.Show("You dont have a CreditCard Sales Rights." & Environment.NewLine & "Kindly Contact the Administrator.", Version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                pfilw.Close()
                                ErrorMsg = "Cancel"
                                Return False
                            End If

                            paymentString &= row("PaymodeType") & ", "

                        ElseIf row("PType") = "credi" Then
                            If POSUserRights.CreditSales = False Then
                                XtraMessageBox.Show("You dont have a Credit Sales Rights." & Environment.NewLine & "Kindly Contact the Administrator.", Version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                pfilw.Close()
                                ErrorMsg = "Cancel"
                                Return False
                            End If

                            paymentString &= row("PaymodeType") & ", "
                        End If
                    End If

                Next
            End If

            ' The last two characters are cut off to drop the trailing ", ". When no payment row
            ' had an amount, the string is empty and the label becomes "Customer Points".
            If paymentString.Length > 0 Then
                paymentString = paymentString.Substring(0, paymentString.Length - 2)
            Else
                paymentString = "Customer Points"
            End If
            ' Removes a leading " ," that an empty PaymodeType on the first paid row would leave
            ' behind.
            paymentString = Regex.Replace(paymentString, "^ ,", "")

            pfilw.Hide()


            ReturnStatus(retartotal, retbillstatus)
            ' Any status other than "SS" after ReturnStatus means the bill carries a return. That
            ' requires the Sales Return right and an explicit Yes from the user.
            If retbillstatus <> "SS" Then
                If POSUserRights.SalesReturn = False Then
                    XtraMessageBox.Show("You dont have a Sales Return Rights." & Environment.NewLine & "Kindly Contact the Administrator.", Version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ErrorMsg = "Bill Canceled"
                    pfilw.Close()
                    Return False
                End If

                If XtraMessageBox.Show("Are you sure to accept the sales return in this bill", caption, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    ErrorMsg = "Bill Canceled"
                    pfilw.Close()
                    cmbMaterialSearch.Focus()
                    Return False
                Else
                    Dim retunstatus As Boolean = False
                    ' The return dialog is shown again until sp_validateReturnOther reports "1" in
                    ' the first cell of its first row. A "0" answer or an empty result shows the
                    ' dialog again, and Cancel abandons the whole save.
                    Do
                        If frmReturnBill.ShowDialog = Windows.Forms.DialogResult.OK Then
                            If String.IsNullOrWhiteSpace(frmReturnBill.TextEdit1.Text) Then
                                retbillnostring = Nothing
                                pfilw.Close()
                                ' A blank invoice number leaves the function with its default
                                ' False result and without setting ErrorMsg.
                                Exit Function
                            Else
                                retbillnostring = frmReturnBill.TextEdit1.EditValue
                            End If

                            retunstatus = False
                            Dim paravalidate() As SqlParameter = New SqlParameter(2) {}

                            paravalidate(0) = New SqlParameter("@mode", "A")
                            paravalidate(1) = New SqlParameter("@invoiceno", retbillnostring)
                            paravalidate(2) = New SqlParameter("@test", "0")


                            Dim ds As New DataSet
                            ds = clsdb._sqlDataAdapter("sp_validateReturnOther", paravalidate)
                            If ds.Tables(0).Rows.Count > 0 Then
                                If ds.Tables(0).Rows(0)(0).ToString = "1" Then
                                    retunstatus = True

                                Else
                                    retunstatus = False
                                    Continue Do
                                End If
                                Exit Do
                            Else
                                retunstatus = False
                            End If
                        Else
                            retbillnostring = Nothing
                            ErrorMsg = "Bill Canceled"
                            pfilw.Close()
                            cmbMaterialSearch.Focus()
                            Return False
                        End If
                    Loop
                    frmReturnBill.TextEdit1.Focus()
                End If
            End If


            '//////////Check Given Amt

            Dim Given As Decimal = 0
            Dim Balance As Decimal = 0

            ' CheckGivenamt works from the cash figure built above and supplies the given and
            ' balance amounts stored with the bill. Its failure message comes back through the
            ' shared Errstr field.
            If CheckGivenamt(cash, Given, Balance, Errstr) = False Then
                pfilw.Close()
                cmbMaterialSearch.Focus()
                ErrorMsg = Errstr
                Return False
            End If
            ' The wait dialog was hidden during the prompts and is shown again for the database
            ' call.
            pfilw.Show()

            '///////////Initialise
            Dim disperc As Decimal = 0
            Dim disamount As Decimal = 0
            Dim taxinc As Decimal = 0
            Dim taxex As Decimal = 0

            ' Cash discount percent, cash discount amount and the included and excluded tax totals
            ' are taken from the summary grid. They are passed as @Sal_DisPer, @Sal_DisAmt,
            ' @Taxamountinclu and @Taxamountexclu.
            disperc = VGridControl1.GetCellValue(editorRowCashDiscP, 8)
            If String.IsNullOrEmpty(disperc) Then
                disperc = 0.0
            Else
                disperc = VGridControl1.GetCellValue(editorRowCashDiscP, 8)
            End If

            disamount = VGridControl1.GetCellValue(editorRowCashDiscAmt, 9)

            If String.IsNullOrEmpty(disamount) Then
                disamount = 0.0
            Else
                disamount = VGridControl1.GetCellValue(editorRowCashDiscAmt, 9)
            End If

            taxinc = VGridControl1.GetCellValue(editorRowTotalTaxIn, 5)
            If String.IsNullOrEmpty(taxinc) Then
                taxinc = 0.0
            Else
                taxinc = VGridControl1.GetCellValue(editorRowTotalTaxIn, 5)
            End If

            taxex = VGridControl1.GetCellValue(editorRowTotalTaxEx, 6)
            If String.IsNullOrEmpty(taxex) Then
                taxex = 0.0
            Else
                taxex = VGridControl1.GetCellValue(editorRowTotalTaxEx, 6)
            End If

            ' Indexes 0 to 33 give 34 parameters. Each index below must be filled, or the call
            ' would send a Nothing entry.
            Dim para() As SqlParameter = New SqlParameter(33) {}

            para(0) = New SqlParameter("@Sal_BillNo", VGridControl1.GetCellValue(editorRowInvoiceNumber, 1))
            para(1) = New SqlParameter("@Sa_NoItem", VGridControl1.GetCellValue(editorRowTotalItem, 14))
            para(2) = New SqlParameter("@Sal_Qty", VGridControl1.GetCellValue(editorRowTotalQty, 13))
            para(3) = New SqlParameter("@Sal_TotAmt", VGridControl1.GetCellValue(editorRowTotalBillAmt, 7))


            para(4) = New SqlParameter("@Sal_DisPer", disperc)
            para(5) = New SqlParameter("@Sal_DisAmt", disamount)
            para(6) = New SqlParameter("@Sal_NetAmt", txtNetAmount.EditValue)


            para(7) = New SqlParameter("@HEADCode", G_HeaderID)
            para(8) = New SqlParameter("@Sal_UserID", G_StID)
            para(9) = New SqlParameter("@Sal_Date", VGridControl1.GetCellValue(editorRowInvoiceDate, 0))
            para(10) = New SqlParameter("@Sal_LID", G_LID)
            ' The type is always sent as "SQ", whatever return status was found above.
            para(11) = New SqlParameter("@Sal_Type", "SQ")
            ' retartotal starts at 0 and is passed to ReturnStatus before being sent, so it
            ' carries whatever return total that call leaves in it.
            para(12) = New SqlParameter("@ReturnAmt", retartotal)
            para(13) = New SqlParameter("@COID", G_COID)
            para(14) = New SqlParameter("@Customer", customerDetails)
            para(15) = New SqlParameter("@Paymodetxt", paymodetxt)
            para(16) = New SqlParameter("@BankID", G_BankID)
            para(17) = New SqlParameter("@Sal_SYS", My.Computer.Name.ToString())
            'start Given Amt

            para(18) = New SqlParameter("@Sal_GivenAmt", Given)
            para(19) = New SqlParameter("@Sal_BalanceAmt", Balance)

            Dim Freesting As String = String.Empty

            ' The free-item list is built in "Save" mode. A failure stops the save before the
            ' insert, with GetFreeitemsList supplying ErrorMsg.
            If GetFreeitemsList("Save", Freesting, ErrorMsg) = False Then
                pfilw.Close()
                cmbMaterialSearch.Focus()
                Return False
            End If

            ' Nothing is sent as DBNull so the procedure receives SQL NULL rather than an empty
            ' parameter.
            If Freesting Is Nothing Then
                para(20) = New SqlParameter("@FreeList", DBNull.Value)
            Else
                para(20) = New SqlParameter("@FreeList", Freesting)
            End If

            para(21) = New SqlParameter("@PaymodeString", paymentString)

            ' Bills without a validated return send a NULL return bill number.
            If retbillnostring Is Nothing Then
                para(22) = New SqlParameter("@ReturnBillNo", DBNull.Value)
            Else
                para(22) = New SqlParameter("@ReturnBillNo", retbillnostring)

            End If
            para(23) = New SqlParameter("@Language", POSSettings.RegionalLanguage)
            para(24) = New SqlParameter("@HomeDelivery", HomeDelivery)
            para(25) = New SqlParameter("@GrossAmt", VGridControl1.GetCellValue(editorRowGrossAmt, 10))
            para(26) = New SqlParameter("@ItemDiscountamt", VGridControl1.GetCellValue(editorRowItemDiscAmt, 3))
            para(27) = New SqlParameter("@ItemDiscountPer", 0)
            para(28) = New SqlParameter("@Taxamountinclu", taxinc)
            para(29) = New SqlParameter("@Taxamountexclu", taxex)
            para(30) = New SqlParameter("@SplitBillStatus", POSSettings.MultiBilling)
            para(31) = New SqlParameter("@accountType", POSSettings.AccountType)
            para(32) = New SqlParameter("@remarks", txtremarks.Text)
            para(33) = New SqlParameter("@setTrno", setTrno)
            Dim ds2 As New DataSet
            ' The procedure both stores the quote and returns the data for the printout. Printbill
            ' expects at least two tables in this result.
            ds2 = clsdb._sqlDataAdapter("[Sales_InsertQuote]", para)

            pfilw.Close()

            ' With printing on, a successful print opens the drawer and cuts the paper. A failed
            ' print still returns True, because the quote is already saved, but the drawer is not
            ' opened.
            If POSSettings.PrintOnOff = 1 Then
                'PrintIt
                If Printbill(ds2, Errstr) = False Then
                    ErrorMsg = "Printing issue" & Environment.NewLine & Errstr
                    cmbMaterialSearch.Focus()
                    XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return True
                End If
                _cashDrawOpen.OpenCashdrawer(True)
                _cashDrawOpen._paperCut(True)
            Else
                _cashDrawOpen.OpenCashdrawer(True)
            End If
            Return True
        Catch ex As Exception
            ' Any exception, including one from the procedure call, turns into a False result with
            ' the exception message.
            ErrorMsg = ex.Message
            pfilw.Close()
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Returns False with ErrorMsg set when the XML write or the quote printout fails.
    ''' </summary>
    Private Function Printbill(ByVal ds As System.Data.DataSet, ByRef ErrorMsg As String) As Boolean
        Try
            ' The first two tables are renamed so the XML file and the bill printer can find them
            ' as Sales_Master and Sales_Items.
            ds.Tables(0).TableName = "Sales_Master"
            ds.Tables(1).TableName = "Sales_Items"
            ' Reports\Sales.xml under AppPath is written with its schema on every print.
            ds.WriteXml(AppPath & "\Reports\Sales.xml", XmlWriteMode.WriteSchema)

            Dim _clsBillPrint As New clsBillPrint

            ' The printer's own error text is passed back unchanged through ErrorMsg.
            If _clsBillPrint.Bill2Quote(ds, ErrorMsg) = False Then
                Return False
            End If
            Return True

        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

End Class
