' Validates and saves a point-of-sale bill, then prints it or opens the cash drawer. _SaveMethod
' checks user rights, packs the bill lines and payments into delimited strings, and handles an
' optional sales return. It then reads the totals from the summary grid and passes all of this to
' the Sales_Insert procedure. The dataset that procedure returns goes to Printbill, which names
' its tables, writes them to an XML file and hands them to the bill printer. Each failure path
' closes the wait dialog and reports through the ByRef error text.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Controls
Imports System.Text.RegularExpressions
Imports System.Threading

Partial Public Class Sale
    Inherits DevExpress.XtraEditors.XtraForm

    Private Function _SaveMethod(ByVal dtpay As DataTable, ByRef ErrorMsg As String, Optional HomeDelivery As Integer = 0) As Boolean
        Dim waitDialog As New DevExpress.Utils.WaitDialogForm
        Try
            'REM CHECK USER RIGHTS
            If POSUserRights.Sales = False Then
                XtraMessageBox.Show("You dont have a Rights." & Environment.NewLine & "Kindly Contact the Administrator.", Version, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                waitDialog.Close()
                ErrorMsg = "Cancel"
                Return False
            End If
            'REM GET CASH TEXTFIELD
            waitDialog.SetCaption("Saving...")
            Dim Cashinout As String = "Cash, "
            Dim CustomerSplit As String = String.Empty
            Dim PaymentSplit As String = String.Empty
            Dim ReturnNo As String = String.Empty
            Dim ReturnAmt As Decimal = Nothing
            Dim ReturnType As String = "SS"
            Dim MaterialIssueString As String = String.Empty
            Dim ReturnbillNolist As String = Nothing
            ' An empty bill is rejected before any strings are built, so Sales_Insert never gets
            ' an empty line list.
            If dtPOS.Rows.Count = 0 Then
                ErrorMsg = "No items on the Bill Please Check it."
                waitDialog.Close()
                Return False
            End If
            ' Lines are sorted by MaterialName, so the packed string lists them alphabetically,
            ' not in the order they were scanned.
            Dim QryPos = From dt In dtPOS.AsEnumerable Order By dt("MaterialName") Ascending Select dt
            For Each dr As DataRow In QryPos
                If dr("M_TRID") = 0 Then
                    MaterialIssueString = dr("MaterialName")
                Else
                    MaterialIssueString = dr("MaterialName")
                End If
                ' Each line becomes twelve colon-separated fields ending in ":]". For example, a
                ' line with M_TRID 5 and quantity 2 begins "5:2:" and closes with its material
                ' name and ":]". The fields must keep this order for whatever parses @Customer.
                CustomerSplit = CustomerSplit & dr("M_TRID") & ":" & dr("Quantity") & ":" & dr("MRP") & ":" & dr("SalesRate") & ":" & dr("TotalDisValue") & ":" & dr("DiscPer") & ":" & dr("STaxAmt") & ":" & dr("STaxID") & ":" & dr("TotalSales") & ":" & dr("Sal_Status") & ":" & dr("SalesManID") & ":" & MaterialIssueString & ":]"
            Next

            ' The limit is checked on the whole packed string. A bill whose string reaches 8000
            ' characters or more is refused, and the cashier is told to split it.
            If CustomerSplit.Length > 7999 Then
                XtraMessageBox.Show("More than 8000 Char is not accepted" & Environment.NewLine & "Please Split the Bill", Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                waitDialog.Close()
                cmbMaterialSearch.Focus()
                Return False
            End If
            ' CashAmount starts as the full net amount, which covers the case with no payment
            ' table. The loop below overrides it when a cash row is present.
            Dim CashAmount As Decimal = CDec(txtNetAmount.EditValue)
            If Not dtpay Is Nothing AndAlso dtpay.Rows.Count > 0 Then
                Cashinout = ""
                For Each dc As DataRow In dtpay.Rows
                    ' A cash row with zero amount sets CashAmount to 0, so CheckGivenamt is then
                    ' given no cash, unless a later cash row with an amount sets it again.
                    If dc("PType") = "cash" AndAlso dc("Amt") = 0 Then
                        CashAmount = 0
                    End If
                    ' Only rows with a positive amount are packed, as "PMO_ID:Amt:]". Card and
                    ' "credi" rows additionally require their own rights, and a missing right
                    ' cancels the whole bill.
                    If dc("Amt") > 0 Then
                        PaymentSplit = PaymentSplit & dc("PMO_ID") & ":" & dc("Amt") & ":]"
                        If dc("PType") = "cash" Then
                            CashAmount = CDec(dc("Amt"))
                            Cashinout = Cashinout & dc("PaymodeType") & ", "
                        ElseIf dc("PType") = "card" Then
                            If POSUserRights.CreditCardSales = False Then
                                XtraMessageBox.Show("You dont have a CreditCard Sales Rights." & Environment.NewLine & "Kindly Contact the Administrator.", Version, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                waitDialog.Close()
                                ErrorMsg = "Cancel"
                                Return False
                            End If
                            Cashinout = Cashinout & dc("PaymodeType") & ", "
                        ElseIf dc("PType") = "credi" Then
                            If POSUserRights.CreditSales = False Then
                                XtraMessageBox.Show("You dont have a Credit Sales Rights." & Environment.NewLine & "Kindly Contact the Administrator.", Version, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                waitDialog.Close()
                                ErrorMsg = "Cancel"
                                Return False
                            End If
                            Cashinout = Cashinout & dc("PaymodeType") & ", "
                        End If

                    End If
                Next
            Else
                ' Without a payment table, a single entry with id 1 covers the whole net amount,
                ' and Cashinout keeps its initial "Cash, ".
                PaymentSplit = PaymentSplit & "1:" & txtNetAmount.EditValue & ":]"
            End If
            ' The trailing ", " is removed, so "Cash, " becomes "Cash". If no row with a positive
            ' amount had a cash, card or "credi" type, the string is empty and the label "Customer
            ' Points" is used.
            If Cashinout.Length > 0 Then
                Cashinout = Cashinout.Substring(0, Cashinout.Length - 2)
            Else
                Cashinout = "Customer Points"
            End If

            ' Removes a leading " ," left over when a pay mode label is blank.
            Cashinout = Regex.Replace(Cashinout, "^ ,", "")
            'REM UP IN FUNCTION
            waitDialog.Hide()
            ' ReturnType starts as "SS". Any other value after this call means the bill carries a
            ' sales return, which then needs the return right and the user's confirmation.
            ReturnStatus(ReturnAmt, ReturnType)
            If Not ReturnType = "SS" Then
                If POSUserRights.SalesReturn = False Then
                    XtraMessageBox.Show("You dont have a Sales Return Rights." & Environment.NewLine & "Kindly Contact the Administrator.", Version, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ErrorMsg = "Bill Canceled"
                    waitDialog.Close()
                    Return False
                End If
                If XtraMessageBox.Show("Are you sure to accept the sales return in this bill", caption, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    ErrorMsg = "Bill Canceled"
                    waitDialog.Close()
                    cmbMaterialSearch.Focus()
                    Return False
                End If
' The return dialog loops. An OK whose bill number does not pass sp_validateReturnOther, meaning
' the first cell is not "1" or no row comes back, shows the dialog again. Cancel abandons the
' bill.
retry:
                If frmReturnBill.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' A blank bill number leaves the function with Boolean's default False and
                    ' without setting ErrorMsg.
                    If String.IsNullOrWhiteSpace(frmReturnBill.TextEdit1.Text) Then
                        ReturnbillNolist = Nothing
                        waitDialog.Close()
                        Exit Function
                    End If
                    ReturnbillNolist = frmReturnBill.TextEdit1.EditValue
                    Dim flag As Boolean = False
                    Dim prams(2) As SqlParameter
                    prams(0) = New SqlParameter("@mode", "A")
                    prams(1) = New SqlParameter("@invoiceno", ReturnbillNolist)
                    prams(2) = New SqlParameter("@test", "0")
                    Dim dsValidate As New DataSet
                    dsValidate = clsdb._sqlDataAdapter("sp_validateReturnOther", prams)
                    If dsValidate.Tables(0).Rows.Count > 0 Then
                        If dsValidate.Tables(0).Rows(0).Item(0).ToString = "1" Then
                            flag = True
                        Else
                            flag = False
                            GoTo retry
                        End If
                    Else
                        flag = False
                        GoTo retry
                    End If
                    frmReturnBill.TextEdit1.Focus()
                Else
                    ReturnbillNolist = Nothing
                    ErrorMsg = "Bill Canceled"
                    waitDialog.Close()
                    cmbMaterialSearch.Focus()
                    Return False
                End If

                ' After a return is accepted, the return toggle and its caption are reset so the
                ' next bill starts as a normal sale.
                If barreturnsales.Checked = True Then
                    txtreturnsalescaption.Text = "No Return"
                    txtreturnsalescaption.BackColor = Nothing
                    barreturnsales.Checked = False
                End If
            End If

            Dim GivenAmt As Decimal = Nothing
            Dim balanceamt As Decimal = Nothing
            ' CheckGivenamt works from CashAmount to produce the amount given and the balance,
            ' which are later saved as @Sal_GivenAmt and @Sal_BalanceAmt.
            If Not CheckGivenamt(CashAmount, GivenAmt, balanceamt, Errstr) Then
                waitDialog.Close()
                cmbMaterialSearch.Focus()
                ErrorMsg = Errstr
                Return False
            End If
            ' The customer display shows two lines, for example "Received RM 50.00" and "Balance
            ' RM 3.50". A failed SetCustomerPole is ignored, and the 500 ms pause follows closing
            ' the port.
            If barchkcustomerpole.Checked Then
                If CustomerPoleOpen(ErrorMsg) Then
                    Dim Str1 As String = ""
                    Dim Str2 As String = ""
                    Str1 = "Received" & " " & "RM " & Format(GivenAmt, "###0.00")
                    Str2 = "Balance" & " " & "RM " & Format(balanceamt, "###0.00")

                    If Not SetCustomerPole(Str1, Str2, ErrorMsg) Then
                    End If
                    CustomerPoleClose(ErrMsg)
                    Threading.Thread.Sleep(500)
                End If
            End If

            waitDialog.Show()
            Dim discP As Decimal = Nothing
            Dim discAmt As Decimal = Nothing
            Dim taxamounin As Decimal = Nothing
            Dim taxamountex As Decimal = Nothing
            ' Empty summary cells are replaced with Nothing, which is 0 for a Decimal, so the
            ' discount and tax parameters are never empty strings.
            discP = VGridControl1.GetCellValue(editorRowCashDiscP, 8)
            If String.IsNullOrEmpty(discP) Then
                discP = Nothing
            Else
                discP = VGridControl1.GetCellValue(editorRowCashDiscP, 8)
            End If
            discAmt = VGridControl1.GetCellValue(editorRowCashDiscAmt, 9)
            If String.IsNullOrEmpty(discAmt) Then
                discAmt = Nothing
            Else
                discAmt = VGridControl1.GetCellValue(editorRowCashDiscAmt, 9)
            End If
            taxamounin = VGridControl1.GetCellValue(editorRowTotalTaxIn, 5)
            If String.IsNullOrEmpty(taxamounin) Then
                taxamounin = Nothing
            Else
                taxamounin = VGridControl1.GetCellValue(editorRowTotalTaxIn, 5)
            End If
            taxamountex = VGridControl1.GetCellValue(editorRowTotalTaxEx, 6)
            If String.IsNullOrEmpty(taxamountex) Then
                taxamountex = Nothing
            Else
                taxamountex = VGridControl1.GetCellValue(editorRowTotalTaxEx, 6)
            End If

            ' The array holds 34 parameters, indices 0 to 33, and every slot is filled before the
            ' call. An unfilled slot would be passed as Nothing inside the array.
            Dim salesParams(33) As SqlParameter
            salesParams(0) = New SqlParameter("@Sal_BillNo", VGridControl1.GetCellValue(editorRowInvoiceNumber, 1))
            salesParams(1) = New SqlParameter("@Sa_NoItem", VGridControl1.GetCellValue(editorRowTotalItem, 14))
            salesParams(2) = New SqlParameter("@Sal_Qty", VGridControl1.GetCellValue(editorRowTotalQty, 13))
            salesParams(3) = New SqlParameter("@Sal_TotAmt", VGridControl1.GetCellValue(editorRowTotalBillAmt, 7))
            salesParams(4) = New SqlParameter("@Sal_DisPer", discP)
            salesParams(5) = New SqlParameter("@Sal_DisAmt", discAmt)
            salesParams(6) = New SqlParameter("@Sal_NetAmt", txtNetAmount.EditValue)
            salesParams(7) = New SqlParameter("@HEADCode", G_HeaderID)
            salesParams(8) = New SqlParameter("@Sal_UserID", G_StID)
            salesParams(9) = New SqlParameter("@Sal_Date", VGridControl1.GetCellValue(editorRowInvoiceDate, 0))
            salesParams(10) = New SqlParameter("@Sal_LID", G_LID)
            salesParams(11) = New SqlParameter("@Sal_Type", ReturnType)
            salesParams(12) = New SqlParameter("@ReturnAmt", ReturnAmt)
            salesParams(13) = New SqlParameter("@COID", G_COID)
            salesParams(14) = New SqlParameter("@Customer", CustomerSplit)
            salesParams(15) = New SqlParameter("@Paymodetxt", PaymentSplit)
            salesParams(16) = New SqlParameter("@BankID", G_BankID)
            salesParams(17) = New SqlParameter("@Sal_SYS", My.Computer.Name.ToString)
            salesParams(18) = New SqlParameter("@Sal_GivenAmt", GivenAmt)
            salesParams(19) = New SqlParameter("@Sal_BalanceAmt", balanceamt)

            Dim FreeItemListsplit As String = String.Empty
            ' The free item list is built in "Save" mode. Its failure stops the save before
            ' anything is written.
            If GetFreeitemsList("Save", FreeItemListsplit, ErrorMsg) = False Then
                waitDialog.Close()
                cmbMaterialSearch.Focus()
                Return False
            End If
            ' A Nothing list is sent as DBNull, so the procedure receives SQL NULL rather than an
            ' omitted parameter. The same is done for the return bill number.
            If FreeItemListsplit Is Nothing Then
                salesParams(20) = New SqlParameter("@FreeList", System.DBNull.Value)
            Else
                salesParams(20) = New SqlParameter("@FreeList", FreeItemListsplit)
            End If

            salesParams(21) = New SqlParameter("@PaymodeString", Cashinout)
            If ReturnbillNolist Is Nothing Then
                salesParams(22) = New SqlParameter("@ReturnBillNo", System.DBNull.Value)
            Else
                salesParams(22) = New SqlParameter("@ReturnBillNo", ReturnbillNolist)
            End If
            salesParams(23) = New SqlParameter("@Language", POSSettings.RegionalLanguage)
            salesParams(24) = New SqlParameter("@HomeDelivery", HomeDelivery)
            salesParams(25) = New SqlParameter("@GrossAmt", VGridControl1.GetCellValue(editorRowGrossAmt, 10))
            salesParams(26) = New SqlParameter("@ItemDiscountamt", VGridControl1.GetCellValue(editorRowItemDiscAmt, 3))
            salesParams(27) = New SqlParameter("@ItemDiscountPer", 0)
            salesParams(28) = New SqlParameter("@Taxamountinclu", taxamounin)
            salesParams(29) = New SqlParameter("@Taxamountexclu", taxamountex)
            salesParams(30) = New SqlParameter("@SplitBillStatus", POSSettings.MultiBilling)
            salesParams(31) = New SqlParameter("@accountType", POSSettings.AccountType)
            salesParams(32) = New SqlParameter("@remarks", txtremarks.Text)
            salesParams(33) = New SqlParameter("@setTrno", setTrno)

            Dim ds As New DataSet
            ' The dataset returned by Sales_Insert is what gets printed, so the procedure must
            ' return the four tables Printbill expects.
            ds = clsdb._sqlDataAdapter("[Sales_Insert]", salesParams)
            waitDialog.Close()
            ' With printing on, a successful print also opens the drawer and cuts the paper. A
            ' print failure shows the error but still returns True, because the sale is already
            ' stored. With printing off, only the drawer opens.
            If POSSettings.PrintOnOff = 1 Then
                If Printbill(ds, Errstr) = False Then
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
            ErrorMsg = ex.Message
            waitDialog.Close()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Depends on the table order returned by Sales_Insert: master, items, free items, customer. A
    ''' dataset with fewer than four tables throws here, and the exception is returned as False with
    ''' its message.
    ''' </summary>
    Private Function Printbill(ByVal ds As DataSet, ByRef ErrorMsg As String) As Boolean
        Try
            ds.Tables(0).TableName = "Sales_Master"
            ds.Tables(1).TableName = "Sales_Items"
            ds.Tables(2).TableName = "FreeItems"
            ds.Tables(3).TableName = "Customer"
            ' Writes the data with its schema to Reports\Sales.xml under AppPath, replacing the
            ' previous bill's file, before the print call.
            ds.WriteXml(AppPath & "\Reports\Sales.xml", XmlWriteMode.WriteSchema)
            Dim clsPrint As New clsBillPrint
            ' A Bill2Print failure passes its own ErrorMsg back to _SaveMethod unchanged.
            If (Not clsPrint.Bill2Print(ds, ErrorMsg)) Then
                Return (False)
            End If
            Return (True)
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return (False)
        End Try
    End Function
End Class
