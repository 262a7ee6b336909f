' Saves edits to an existing sale bill by sending the current bill lines, the removed lines, the
' payments and the summary totals to the Sales_Update stored procedure, then printing and opening
' the cash drawer. dtPOS holds the lines now on the bill and dtpos1 holds the lines the bill had
' before. Each dtPOS line found in dtpos1 by Salit_ID is deleted from dtpos1, so whatever is left
' there is sent as removed. Rights checks, the sales-return confirmation and the given-amount
' check can each stop the save, returning False with ErrorMsg set. The wait dialog is closed on
' every exit path.
Imports System.Drawing.Printing
Imports System.Text.RegularExpressions
Imports GSPrintEngine
Imports _cashdraw
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

Partial Public Class Sale
    Inherits DevExpress.XtraEditors.XtraForm

    Private Function _SaveUpdate(ByVal dtpay As DataTable, ByRef ErrorMsg As String, Optional ByVal HomeDelivery As Integer = 0) As Boolean
        Dim Waitfrm As New WaitDialogForm

        Try
            ' The update right is checked before any work, so a user without it is stopped before
            ' anything is built or sent.
            If MGeneral.POSUserRights.SalesUpdate = 0 Then
                XtraMessageBox.Show("You dont have a Rights." & Environment.NewLine & "Kindly Contact the Administrator.", Version, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ErrorMsg = "Bill Canceled"
                Waitfrm.Close()
                Return False
            End If

            Dim billstring As String = String.Empty
            Dim paymodetxt As String = String.Empty
            Dim ReturnAmt As Decimal = 0.0
            ' SalType stays "SS" unless ReturnStatus changes it; any other value sends the bill
            ' down the sales-return prompts further on.
            Dim SalType As String = "SS"

            Dim SalitID As Integer = 0
            Dim billstring1 As String = String.Empty
            ' Each line is marked "N" when its Salit_ID is 0 and "M" when it has a Salit_ID, and
            ' removed lines get a literal "D" in the second loop.
            Dim Mstatus As Char = "N"

            Dim paymodestr As String = "Cash, "
            Dim returnbill As String = Nothing


            Waitfrm.SetCaption("Updating...")

            Dim MatName As String = String.Empty

            If Not dtPOS.Rows.Count > 0 Then
                ErrorMsg = "No items on the Bill Please Check it."
                Waitfrm.Close()
                Me.cmbMaterialSearch.Focus()
                Return False
            End If


            ' Sorting by Salit_ID puts lines with Salit_ID 0 ahead of lines with positive IDs in
            ' the record string.
            Dim qtry = From rows In dtPOS.AsEnumerable()
                       Order By rows("Salit_ID")
                       Select rows


            For Each r As DataRow In qtry

                If r("Salit_ID") = 0 Then
                    Mstatus = "N"
                Else
                    Mstatus = "M"
                End If
                ' MaterialName is sent only for lines whose M_TRID is 0; lines that have an M_TRID
                ' send an empty name field.
                If r("M_TRID") = 0 Then
                    MatName = r("MaterialName")
                Else
                    MatName = String.Empty
                End If
                ' Each line becomes 14 colon-separated fields closed by ":]". For example, a line
                ' with M_TRID 5, Salit_ID 0 and quantity 2 gives a record starting "5:2:" and
                ' ending ":N:0::]".
                billstring = billstring & (r("M_TRID") & ":" & r("Quantity") & ":" & r("MRP") & ":" & r("SalesRate") & ":" & r("TotalDisValue") & ":" & r("DiscPer") & ":" & r("STaxAmt") & ":" & r("STaxID") & ":" & r("TotalSales") & ":" & r("Sal_Status") & ":" & r("SalesManID") & ":" & Mstatus & ":" & r("Salit_ID") & ":" & MatName & ":]")
                SalitID = r("Salit_ID")
                ' Only the first dtpos1 row with this SalitID is deleted. AcceptChanges removes it
                ' from the table at once, so the next loop does not meet a row in the Deleted
                ' state, whose fields cannot be read.
                Dim qtyupdate = From rows As DataRow In dtpos1 Where rows("SalitID") = SalitID Select rows
                If qtyupdate.Any Then
                    qtyupdate.First.Delete()
                    dtpos1.AcceptChanges()
                End If

            Next
            ' Rows still in dtpos1 had no match in dtPOS and are sent with status "D". Their
            ' discount comes from SaleDiscountamt rather than TotalDisValue, and both branches
            ' send MaterialName.
            For Each r As DataRow In dtpos1.Rows

                If r("M_TRID") = 0 Then
                    MatName = r("MaterialName")
                Else
                    MatName = r("MaterialName")
                End If
                billstring1 = billstring1 & (r("M_TRID") & ":" & r("Quantity") & ":" & r("MRP") & ":" & r("SalesRate") & ":" & r("SaleDiscountamt") & ":" & r("DiscPer") & ":" & r("STaxAmt") & ":" & r("STaxID") & ":" & r("TotalSales") & ":" & r("Sal_Status") & ":" & r("SalesManID")) & ":D:" & (r("Salit_ID") & ":" & MatName & ":]")


            Next

            ' Removed-line records are placed before the current-line records in the one string
            ' sent as @Customer.
            billstring = billstring1 & billstring
            ' The combined string may be at most 7999 characters; anything longer is refused and
            ' the user is told to split the bill.
            If billstring.Length > 7999 Then
                XtraMessageBox.Show("More than 8000 Char is not accepted" & Environment.NewLine & "Please Split the Bill", Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Waitfrm.Close()
                Me.cmbMaterialSearch.Focus()
                Return False
            End If

            ' Totalpaidamt starts as the net amount. It changes only if a payment row has type
            ' "cash", and it is then passed to CheckGivenamt.
            Dim Totalpaidamt As Decimal = CDec(txtNetAmount.EditValue)


            ' With no payment rows, the whole net amount is recorded under paymode ID 1 and
            ' paymodestr keeps its "Cash, " start, which trims to "Cash".
            If Not dtpay Is Nothing AndAlso dtpay.Rows.Count > 0 Then
            Else
                paymodetxt = paymodetxt & ("1:" & txtNetAmount.EditValue & ":]")
                GoTo lb
            End If
            paymodestr = ""
            For Each r As DataRow In dtpay.Rows
                ' A cash row with amount 0 resets Totalpaidamt to 0 before the amount checks
                ' below.
                If r("PType") = "cash" AndAlso r("Amt") = 0 Then   'to check whether card was swapped and wrong amount entered
                    Totalpaidamt = 0
                End If
                ' Only positive amounts are recorded. For example, cash 500 and card 300 give
                ' "<cash PMO_ID>:500:]<card PMO_ID>:300:]", with both PaymodeType names in
                ' paymodestr.
                If r("Amt") > 0 Then
                    paymodetxt = paymodetxt & (r("PMO_ID") & ":" & r("Amt") & ":]")
                    If r("PType") = "cash" Then
                        Totalpaidamt = CDec(r("Amt"))
                        paymodestr = paymodestr & r("PaymodeType") & ", "
                    ElseIf r("PType") = "card" Then
                        ' Card and credit payments each need their own right; lacking either
                        ' cancels the whole save, with ErrorMsg set to "Cancel".
                        If MGeneral.POSUserRights.CreditCardSales = 0 Then
                            XtraMessageBox.Show("You dont have a CreditCard Sales Rights." & Environment.NewLine & "Kindly Contact the Administrator.", Version, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Waitfrm.Close()
                            ErrorMsg = "Cancel"
                            Return False
                        End If
                        paymodestr = paymodestr & r("PaymodeType") & ", "
                    ElseIf r("PType") = "credi" Then
                        If MGeneral.POSUserRights.CreditSales = 0 Then
                            XtraMessageBox.Show("You dont have a Credit Sales Rights." & Environment.NewLine & "Kindly Contact the Administrator.", Version, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Waitfrm.Close()
                            ErrorMsg = "Cancel"
                            Return False
                        End If
                        paymodestr = paymodestr & r("PaymodeType") & ", "
                    End If
                End If
            Next
lb:
            ' The trailing ", " is trimmed. When no positive amount was recorded, paymodestr is
            ' still empty here and becomes "Customer Points".
            If paymodestr.Length > 0 Then
                paymodestr = paymodestr.Substring(0, paymodestr.Length - 2)
            Else
                paymodestr = "Customer Points"
            End If
            ' Strips a space-comma pair from the start of the payment label.
            paymodestr = Regex.Replace(paymodestr, "^ ,", "")

            ReturnStatus(ReturnAmt, SalType)

            ' The wait dialog is hidden so the return prompts and CheckGivenamt can show their own
            ' dialogs; it is shown again once they pass.
            Waitfrm.Hide()
            If Not SalType = "SS" Then
                ' A return bill needs the sales-return right and an explicit Yes from the user
                ' before it can go on.
                If MGeneral.POSUserRights.SalesReturn = 0 Then
                    XtraMessageBox.Show("You dont have a Sales Return Rights." & Environment.NewLine & "Kindly Contact the Administrator.", Version, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ErrorMsg = "Bill Canceled"
                    Waitfrm.Close()
                    Return False
                End If
                If XtraMessageBox.Show("Are you sure to accept the sales return in this bill", caption, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    ErrorMsg = "Bill Canceled"
                    Waitfrm.Close()
                    Me.cmbMaterialSearch.Focus()
                    Return False
                End If

                ' frmReturnBill may supply a return bill number; a blank entry sends Null, and
                ' cancelling the dialog cancels the save.
                If frmReturnBill.ShowDialog = Windows.Forms.DialogResult.OK Then
                    If String.IsNullOrWhiteSpace(frmReturnBill.TextEdit1.Text) Then
                        returnbill = Nothing
                    Else
                        returnbill = frmReturnBill.TextEdit1.EditValue
                    End If
                Else
                    returnbill = Nothing
                    ErrorMsg = "Bill Canceled"
                    Waitfrm.Close()
                    Me.cmbMaterialSearch.Focus()
                    Return False
                End If
            End If

            Dim Givenamt As Decimal = 0.0
            Dim Balanceamt As Decimal = 0.0

            ' CheckGivenamt fills Givenamt and Balanceamt from Totalpaidamt. On failure, its
            ' message, left in the form-level Errstr, becomes ErrorMsg.
            If Not CheckGivenamt(Totalpaidamt, Givenamt, Balanceamt, Errstr) Then
                ErrorMsg = Errstr
                Waitfrm.Close()
                Me.cmbMaterialSearch.Focus()
                Return False
            End If

            Waitfrm.Show()

            Dim CashdiscPer As Decimal = 0.0
            Dim CashDisAMt As Decimal = 0.0
            Dim TaxInclu As Decimal = 0.0
            Dim TaxExclu As Decimal = 0.0

            ' Each summary figure is read from the totals grid and falls back to 0 when
            ' IsNullOrEmpty reports it empty.
            CashdiscPer = VGridControl1.GetCellValue(editorRowCashDiscP, 8)
            If String.IsNullOrEmpty(CashdiscPer) Then
                CashdiscPer = 0.0
            Else
                CashdiscPer = VGridControl1.GetCellValue(editorRowCashDiscP, 8)
            End If

            CashDisAMt = VGridControl1.GetCellValue(editorRowCashDiscAmt, 9)
            If String.IsNullOrEmpty(CashDisAMt) Then
                CashDisAMt = 0.0
            Else
                CashDisAMt = VGridControl1.GetCellValue(editorRowCashDiscAmt, 9)
            End If

            TaxInclu = VGridControl1.GetCellValue(editorRowTotalTaxIn, 5)
            If String.IsNullOrEmpty(TaxInclu) Then
                TaxInclu = 0.0
            Else
                TaxInclu = VGridControl1.GetCellValue(editorRowTotalTaxIn, 5)
            End If

            TaxExclu = VGridControl1.GetCellValue(editorRowTotalTaxEx, 6)
            If String.IsNullOrEmpty(TaxExclu) Then
                TaxExclu = 0.0
            Else
                TaxExclu = VGridControl1.GetCellValue(editorRowTotalTaxEx, 6)
            End If


            ' The array holds 34 parameters, indices 0 to 33. Every slot is filled below before
            ' the procedure is called.
            Dim sParamList(33) As SqlParameter
            sParamList(0) = New SqlParameter("@Sal_BillNo", VGridControl1.GetCellValue(editorRowInvoiceNumber, 1))
            sParamList(1) = New SqlParameter("@Sa_NoItem", VGridControl1.GetCellValue(editorRowTotalItem, 14))
            sParamList(2) = New SqlParameter("@Sal_Qty", VGridControl1.GetCellValue(editorRowTotalQty, 13))
            sParamList(3) = New SqlParameter("@Sal_TotAmt", VGridControl1.GetCellValue(editorRowTotalBillAmt, 7))
            sParamList(4) = New SqlParameter("@Sal_DisPer", CashdiscPer)
            sParamList(5) = New SqlParameter("@Sal_DisAmt", CashDisAMt)
            sParamList(6) = New SqlParameter("@Sal_NetAmt", txtNetAmount.EditValue)
            sParamList(7) = New SqlParameter("@HEADCode", G_HeaderID)
            sParamList(8) = New SqlParameter("@Sal_UserID", G_StID)
            sParamList(9) = New SqlParameter("@Sal_Date", VGridControl1.GetCellValue(editorRowInvoiceDate, 0))
            sParamList(10) = New SqlParameter("@Sal_LID", G_LID)
            sParamList(11) = New SqlParameter("@Sal_Type", SalType)
            sParamList(12) = New SqlParameter("@ReturnAmt", ReturnAmt)
            sParamList(13) = New SqlParameter("@COID", G_COID)
            sParamList(14) = New SqlParameter("@Customer", billstring)
            sParamList(15) = New SqlParameter("@Paymodetxt", paymodetxt)
            sParamList(16) = New SqlParameter("@BankID", G_BankID)
            sParamList(17) = New SqlParameter("@Sal_SYS", My.Computer.Name.ToString)
            sParamList(18) = New SqlParameter("@Sal_GivenAmt", Givenamt)
            sParamList(19) = New SqlParameter("@Sal_BalanceAmt", Balanceamt)
            Dim freelist As String = String.Empty
            ' GetFreeitemsList in "Update" mode builds the free-item list. If it fails, the save
            ' stops and the ErrorMsg it set is kept.
            If Not GetFreeitemsList("Update", freelist, ErrorMsg) Then
                Waitfrm.Close()
                Me.cmbMaterialSearch.Focus()
                Return False
            End If
            ' A list left as Nothing is sent as SQL Null rather than an empty string; the return
            ' bill number below is handled the same way.
            If freelist Is Nothing Then
                sParamList(20) = New SqlParameter("@FreeList", DBNull.Value)
            Else
                sParamList(20) = New SqlParameter("@FreeList", freelist)
            End If
            sParamList(21) = New SqlParameter("@PaymodeString", paymodestr)
            If returnbill Is Nothing Then
                sParamList(22) = New SqlParameter("@ReturnBillNo", DBNull.Value)
            Else
                sParamList(22) = New SqlParameter("@ReturnBillNo", returnbill)
            End If
            sParamList(23) = New SqlParameter("@Language", POSSettings.RegionalLanguage)
            sParamList(24) = New SqlParameter("@HomeDelivery", HomeDelivery)
            sParamList(25) = New SqlParameter("@GrossAmt", VGridControl1.GetCellValue(editorRowGrossAmt, 10))
            sParamList(26) = New SqlParameter("@ItemDiscountamt", VGridControl1.GetCellValue(editorRowItemDiscAmt, 3))
            sParamList(27) = New SqlParameter("@ItemDiscountPer", 0)
            sParamList(28) = New SqlParameter("@Taxamountinclu", TaxInclu)
            sParamList(29) = New SqlParameter("@Taxamountexclu", TaxExclu)
            sParamList(30) = New SqlParameter("@SplitBillStatus", POSSettings.MultiBilling)
            sParamList(31) = New SqlParameter("@accountType", POSSettings.AccountType)
            sParamList(32) = New SqlParameter("@remarks", txtremarks.Text)
            sParamList(33) = New SqlParameter("@setTrno", setTrno)
            Dim DS As New DataSet
            ' The dataset returned by Sales_Update is what Printbill prints from.
            DS = clsdb._sqlDataAdapter("[Sales_Update]", sParamList)
            Waitfrm.Close()
            ' When printing is on and fails, the method still returns True, because the update has
            ' already run, and the cash drawer is not opened.
            If POSSettings.PrintOnOff = 1 Then
                If Not Printbill(DS, Errstr) Then
                    ErrorMsg = "Printing issue" & Environment.NewLine & Errstr
                    Me.cmbMaterialSearch.Focus()
                    XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return True
                End If
                ' After a successful print, the drawer opens and the paper is cut. With printing
                ' off, only the drawer opens.
                _cashDrawOpen.OpenCashdrawer(True)
                _cashDrawOpen._paperCut(True)
            Else

                _cashDrawOpen.OpenCashdrawer(True)
            End If


            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Waitfrm.Close()
            Return False
        End Try

    End Function

End Class
