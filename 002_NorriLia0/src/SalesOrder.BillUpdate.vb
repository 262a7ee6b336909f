' Saves an edited sales quote by packing the form's bill lines, removed lines and payments into
' delimited strings and sending them, with the header totals, to the Sales_UpdateQuote stored
' procedure. _SaveUpdate first checks user rights and builds the item string from dtPOS. Rows
' still left in dtpos1 afterwards are added as deletions. It then assembles the payment and
' paymode text and, when ReturnStatus reports a return, asks for confirmation and a return bill
' number. Finally it validates the given amount through CheckGivenamt, fetches the free-item list,
' calls the procedure, and prints or opens the cash drawer depending on the print setting. Each
' return path closes the wait dialog first.
Imports System.Drawing.Printing
Imports System.Text.RegularExpressions
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraVerticalGrid.Rows
Imports System.Drawing.Text
Imports DevExpress.Utils

Partial Public Class SalesOrder
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Update Cashsales"

    Private Function _SaveUpdate(dtpay As DataTable, ByRef ErrorMsg As String, Optional ByVal HomeDelivery As Integer = 0) As Boolean
        Dim wait As New WaitDialogForm
        Try
            ' The update right is checked before any bill data is read, so a user without it never
            ' reaches the database call.
            If MGeneral.POSUserRights.SalesUpdate = 0 Then
                XtraMessageBox.Show("You dont have a Rights." & Environment.NewLine & "Kindly Contact the Administrator.", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ErrorMsg = "Bill Canceled"
                wait.Close()
                Return False
            End If
            Dim item_no As String = String.Empty
            Dim paymentstring As String = String.Empty
            Dim ReturnAmt As Decimal = 0
            Dim cstatus As String = "SS"
            Dim salitId As Integer = 0
            Dim message As String = String.Empty
            Dim deletestatus As Char = "N"
            Dim paymode As String = "Cash, "
            Dim ReturnBillNo As String = Nothing

            wait.SetCaption("Updating...")
            Dim Ca_Name As String = String.Empty
            ' An empty bill is rejected and focus goes back to the material search so the user can
            ' add items.
            If dtPOS.Rows.Count = 0 Then
                ErrorMsg = "No items on the Bill Please Check it."
                wait.Close()
                Me.cmbMaterialSearch.Focus()
                Return False
            End If

            Dim dr As DataRow
            ' Sorting by Salit_ID puts lines added in this edit (Salit_ID 0) ahead of saved lines
            ' with positive IDs.
            Dim dra = From d In dtPOS Order By d!Salit_ID

            For Each dr In dra
                ' Salit_ID 0 marks a line that is not yet stored, sent with status N. Any other
                ' value is an existing line, sent as modified with status M.
                If dr("Salit_ID") = 0 Then
                    deletestatus = "N"
                Else
                    deletestatus = "M"
                End If
                ' M_TRID 0 is a line without a stocked material, so its typed MaterialName is sent
                ' as the item name. Stocked items send an empty name.
                If (dr("M_TRID") = 0) Then
                    Ca_Name = dr("MaterialName")
                Else
                    Ca_Name = String.Empty
                End If

                ' Each record has fourteen colon-separated fields ending in ":]", in this order:
                ' M_TRID, Quantity, MRP, SalesRate, TotalDisValue, DiscPer, STaxAmt, STaxID,
                ' TotalSales, Sal_Status, SalesManID, status letter, Salit_ID, name. Changing the
                ' order here also changes how the procedure reads the string.
                item_no &= dr("M_TRID") & ":" & dr("Quantity") & ":" & dr("MRP") & ":" & dr("SalesRate") & ":" & dr("TotalDisValue") & ":" & dr("DiscPer") & ":" & dr("STaxAmt") & ":" & dr("STaxID") & ":" & dr("TotalSales") & ":" & dr("Sal_Status") & ":" & dr("SalesManID") & ":" & deletestatus & ":" & dr("Salit_ID") & ":" & Ca_Name & ":]"
                salitId = dr("Salit_ID")
                ' Deletes the first dtpos1 row whose Salit_ID equals this line's Salit_ID.
                ' Whatever remains in dtpos1 after the loop is sent below with status D.
                Dim rq = From r In dtpos1 Where r("Salit_ID") = salitId
                If rq.Any() Then
                    rq.First().Delete()
                    ' AcceptChanges removes the deleted row from the Rows collection. Without it,
                    ' the loop below would meet a row in Deleted state, and reading its fields
                    ' throws.
                    dtpos1.AcceptChanges()
                End If
            Next

            ' The remaining dtpos1 rows are lines from the stored bill that are no longer on the
            ' form. They use the SaleDiscountamt column instead of TotalDisValue and always carry
            ' status D.
            For Each cdr As DataRow In dtpos1.Rows

                ' Both branches take MaterialName, so deleted records carry the name whatever
                ' their M_TRID.
                If (cdr("M_TRID") = 0) Then
                    Ca_Name = cdr("MaterialName")
                Else
                    Ca_Name = cdr("MaterialName")
                End If

                message &= cdr("M_TRID") & ":" & cdr("Quantity") & ":" & cdr("MRP") & ":" & cdr("SalesRate") & ":" & cdr("SaleDiscountamt") & ":" & cdr("DiscPer") & ":" & cdr("STaxAmt") & ":" & cdr("STaxID") & ":" & cdr("TotalSales") & ":" & cdr("Sal_Status") & ":" & cdr("SalesManID") & ":D:" & cdr("Salit_ID") & ":" & Ca_Name & ":]"
            Next


            ' Deletion records come before the current lines, so the procedure receives removals
            ' first.
            item_no = message + item_no

            ' The combined string may be at most 7999 characters. A longer bill is refused as a
            ' whole rather than truncated, and the user is asked to split it.
            If item_no.Length > 7999 Then
                XtraMessageBox.Show("More than 8000 Char is not accepted" & Environment.NewLine & "Please Split the Bill", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                wait.Close()
                Me.cmbMaterialSearch.Focus()
                Return False
            End If
            Dim cash As Decimal
            cash = Me.txtNetAmount.EditValue

            ' With no payment table, the whole net amount is sent as one entry with payment mode
            ' 1, and paymode keeps its default "Cash, ".
            If dtpay Is Nothing OrElse dtpay.Rows.Count <= 0 Then

                paymentstring &= "1:" & Me.txtNetAmount.EditValue & ":]"
            Else
                ' Only entries with a positive amount are added to the payment string and the
                ' paymode text.
                paymode = ""
                For Each ddr As DataRow In dtpay.Rows
                    ' A cash row with zero amount sets cash to 0, so CheckGivenamt later validates
                    ' against nothing tendered in cash.
                    If ddr("PType") = "cash" AndAlso ddr("Amt") = 0 Then cash = 0

                    If ddr("Amt") > 0 Then
                        paymentstring &= ddr("PMO_ID") & ":" & ddr("Amt") & ":]"

                        ' cash takes the amount of the positive cash row, replacing the net amount
                        ' read earlier.
                        If ddr("PType") = "cash" Then
                            cash = CDec(ddr("Amt"))
                            paymode &= ddr("PaymodeType") & ", "

                        ElseIf ddr("PType") = "card" Then

                            ' Card and credit payments each need their own right. Missing it
                            ' cancels the whole save, even if other modes were already added.
                            If MGeneral.POSUserRights.CreditCardSales = 0 Then
                                XtraMessageBox.Show("You dont have a CreditCard Sales Rights." & Environment.NewLine & "Kindly Contact the Administrator.", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                wait.Close()
                                ErrorMsg = "Cancel"
                                Return False
                            End If

                            paymode &= ddr("PaymodeType") & ", "
                        ElseIf ddr("PType") = "credi" Then
                            If MGeneral.POSUserRights.CreditSales = 0 Then
                                XtraMessageBox.Show("You dont have a Credit Sales Rights." & Environment.NewLine & "Kindly Contact the Administrator.", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                wait.Close()
                                ErrorMsg = "Cancel"
                                Return False
                            End If

                            paymode &= ddr("PaymodeType") & ", "
                        End If

                    End If

                Next
            End If
            ' Drops the trailing ", ", for example "Cash, Card, " becomes "Cash, Card". If no
            ' entry had a positive amount the text is empty and becomes "Customer Points".
            If paymode.Length > 0 Then
                paymode = paymode.Substring(0, paymode.Length - 2)
            Else
                paymode = "Customer Points"
            End If
            ' Removes a leading space-comma pair if one is present.
            paymode = Regex.Replace(paymode, "^ ,", "")
            ' ReturnStatus fills ReturnAmt and cstatus by reference. Any status other than "SS" is
            ' handled as a sales return below.
            ReturnStatus(ReturnAmt, cstatus)


            ' The wait dialog is hidden while confirmation dialogs are open and shown again before
            ' the database call.
            wait.Hide()
            If cstatus <> "SS" Then
                If MGeneral.POSUserRights.SalesReturn = 0 Then
                    XtraMessageBox.Show("You dont have a Sales Return Rights." & Environment.NewLine & "Kindly Contact the Administrator.", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    ErrorMsg = "Bill Canceled"
                    wait.Close()
                    Return False
                End If

                If XtraMessageBox.Show("Are you sure to accept the sales return in this bill", caption, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    ErrorMsg = "Bill Canceled"
                    wait.Close()
                    Me.cmbMaterialSearch.Focus()
                    Return False
                Else

                    ' A blank return bill number sends DBNull. Cancelling the dialog aborts the
                    ' whole save.
                    If frmReturnBill.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        If String.IsNullOrWhiteSpace(frmReturnBill.TextEdit1.Text) Then
                            ReturnBillNo = Nothing
                        Else
                            ReturnBillNo = frmReturnBill.TextEdit1.EditValue
                        End If
                    Else
                        ReturnBillNo = Nothing
                        ErrorMsg = "Bill Canceled"
                        wait.Close()
                        Me.cmbMaterialSearch.Focus()
                        Return False
                    End If
                End If
            End If

            Dim GivenAmount As Decimal = 0
            Dim BalanceAmount As Decimal = 0

            ' CheckGivenamt works from the cash figure chosen above and fills GivenAmount and
            ' BalanceAmount. On failure its message comes through the form-level Errstr.
            If CheckGivenamt(cash, GivenAmount, BalanceAmount, Errstr) = False Then
                ErrorMsg = Errstr
                wait.Close()
                Me.cmbMaterialSearch.Focus()
                Return False
            End If

            wait.Show()
            Dim GrossAmount As Decimal = 0
            Dim ItemDis As Decimal = 0
            Dim incTaxAmt As Decimal = 0
            Dim exTaxAmt As Decimal = 0
            ' The four totals are read from their VGrid rows by record index. Assigning the cell
            ' to a Decimal turns Nothing into 0. The value from the cash-discount-percent row is
            ' sent as @Sal_DisPer.
            GrossAmount = Me.VGridControl1.GetCellValue(editorRowCashDiscP, 8)
            If String.IsNullOrEmpty(GrossAmount) = True Then
                GrossAmount = 0
            Else
                GrossAmount = Me.VGridControl1.GetCellValue(editorRowCashDiscP, 8)
            End If

            ItemDis = Me.VGridControl1.GetCellValue(editorRowCashDiscAmt, 9)
            If String.IsNullOrEmpty(ItemDis) = True Then
                ItemDis = 0
            Else
                ItemDis = Me.VGridControl1.GetCellValue(editorRowCashDiscAmt, 9)
            End If

            incTaxAmt = Me.VGridControl1.GetCellValue(editorRowTotalTaxIn, 5)
            If String.IsNullOrEmpty(incTaxAmt) = True Then
                incTaxAmt = 0
            Else
                incTaxAmt = Me.VGridControl1.GetCellValue(editorRowTotalTaxIn, 5)
            End If

            exTaxAmt = Me.VGridControl1.GetCellValue(editorRowTotalTaxEx, 6)
            If String.IsNullOrEmpty(exTaxAmt) = True Then
                exTaxAmt = 0
            Else
                exTaxAmt = Me.VGridControl1.GetCellValue(editorRowTotalTaxEx, 6)
            End If

            ' The array holds 34 parameters, indexes 0 to 33. Every slot is filled before the
            ' call.
            Dim sParam(33) As SqlClient.SqlParameter

            sParam(0) = New SqlClient.SqlParameter("@Sal_BillNo", Me.VGridControl1.GetCellValue(editorRowInvoiceNumber, 1))
            sParam(1) = New SqlClient.SqlParameter("@Sa_NoItem", Me.VGridControl1.GetCellValue(editorRowTotalItem, 14))
            sParam(2) = New SqlClient.SqlParameter("@Sal_Qty", Me.VGridControl1.GetCellValue(editorRowTotalQty, 13))
            sParam(3) = New SqlClient.SqlParameter("@Sal_TotAmt", Me.VGridControl1.GetCellValue(editorRowTotalBillAmt, 7))
            sParam(4) = New SqlClient.SqlParameter("@Sal_DisPer", GrossAmount)
            sParam(5) = New SqlClient.SqlParameter("@Sal_DisAmt", ItemDis)
            sParam(6) = New SqlClient.SqlParameter("@Sal_NetAmt", Me.txtNetAmount.EditValue)
            sParam(7) = New SqlClient.SqlParameter("@HEADCode", MGeneral.G_HeaderID)
            sParam(8) = New SqlClient.SqlParameter("@Sal_UserID", MGeneral.G_StID)
            sParam(9) = New SqlClient.SqlParameter("@Sal_Date", Me.VGridControl1.GetCellValue(editorRowInvoiceDate, 0))
            sParam(10) = New SqlClient.SqlParameter("@Sal_LID", MGeneral.G_LID)
            ' The sale type is fixed as SQ, and the packed item string travels in @Customer.
            sParam(11) = New SqlClient.SqlParameter("@Sal_Type", "SQ")
            sParam(12) = New SqlClient.SqlParameter("@ReturnAmt", ReturnAmt)
            sParam(13) = New SqlClient.SqlParameter("@COID", MGeneral.G_COID)
            sParam(14) = New SqlClient.SqlParameter("@Customer", item_no)
            sParam(15) = New SqlClient.SqlParameter("@Paymodetxt", paymentstring)
            sParam(16) = New SqlClient.SqlParameter("@BankID", MGeneral.G_BankID)
            sParam(17) = New SqlClient.SqlParameter("@Sal_SYS", My.Computer.Name.ToString())
            sParam(18) = New SqlClient.SqlParameter("@Sal_GivenAmt", GivenAmount)
            sParam(19) = New SqlClient.SqlParameter("@Sal_BalanceAmt", BalanceAmount)

            Dim freelist As String = String.Empty
            ' Free items are collected in Update mode. A failure aborts the save with the message
            ' GetFreeitemsList put in ErrorMsg.
            If GetFreeitemsList("Update", freelist, ErrorMsg) = False Then
                wait.Close()
                Me.cmbMaterialSearch.Focus()
                Return False
            End If

            ' A missing free list or return bill number is sent as DBNull rather than Nothing, so
            ' the parameter is still passed.
            If freelist Is Nothing Then
                sParam(20) = New SqlClient.SqlParameter("@FreeList", DBNull.Value)
            Else
                sParam(20) = New SqlClient.SqlParameter("@FreeList", freelist)
            End If

            sParam(21) = New SqlClient.SqlParameter("@PaymodeString", paymode)

            If ReturnBillNo Is Nothing Then
                sParam(22) = New SqlClient.SqlParameter("@ReturnBillNo", DBNull.Value)
            Else

                sParam(22) = New SqlClient.SqlParameter("@ReturnBillNo", ReturnBillNo)
            End If
            sParam(23) = New SqlClient.SqlParameter("@Language", MGeneral.POSSettings.RegionalLanguage)
            sParam(24) = New SqlClient.SqlParameter("@HomeDelivery", HomeDelivery)
            sParam(25) = New SqlClient.SqlParameter("@GrossAmt", Me.VGridControl1.GetCellValue(editorRowGrossAmt, 10))
            sParam(26) = New SqlClient.SqlParameter("@ItemDiscountamt", Me.VGridControl1.GetCellValue(editorRowItemDiscAmt, 3))
            ' The item discount percent is always sent as 0. Only the amount comes from the grid.
            sParam(27) = New SqlClient.SqlParameter("@ItemDiscountPer", 0)
            sParam(28) = New SqlClient.SqlParameter("@Taxamountinclu", incTaxAmt)
            sParam(29) = New SqlClient.SqlParameter("@Taxamountexclu", exTaxAmt)
            sParam(30) = New SqlClient.SqlParameter("@SplitBillStatus", MGeneral.POSSettings.MultiBilling)
            sParam(31) = New SqlClient.SqlParameter("@accountType", MGeneral.POSSettings.AccountType)
            sParam(32) = New SqlClient.SqlParameter("@remarks", Me.txtremarks.Text)
            sParam(33) = New SqlClient.SqlParameter("@setTrno", setTrno)


            Dim dt As New DataSet
            ' The DataSet returned by the procedure is the data handed to Printbill.
            dt = clsdb._sqlDataAdapter("[Sales_UpdateQuote]", sParam)
            wait.Close()

            ' With printing on, a print failure still returns True because the bill is already
            ' saved, but then the drawer is not opened and the paper is not cut. With printing
            ' off, only the drawer opens.
            If MGeneral.POSSettings.PrintOnOff = 1 Then
                If Printbill(dt, Errstr) = False Then
                    ErrorMsg = "Printing issue" & Environment.NewLine & Errstr
                    Me.cmbMaterialSearch.Focus()
                    XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return True
                End If
                _cashDrawOpen.OpenCashdrawer(True)
                _cashDrawOpen._paperCut(True)
            Else
                _cashDrawOpen.OpenCashdrawer(True)
            End If

            Return True

        Catch ex As Exception
            ' Any exception, including one from the database call, is reported through ErrorMsg
            ' and the method returns False.
            ErrorMsg = ex.Message
            wait.Close()
            Return False
        End Try
    End Function

#End Region


End Class
