' Handles the bill-level actions of the sale form: applying a cash discount to the totals,
' clearing the form for a new bill, and saving the current bill. The totals are held in cells of
' VGridControl1, each addressed by a row editor and a cell index. DiscountAmount, ClearData and
' NewBillclear all write to those same cells. A save runs from btnSave_ItemClick through
' validation into SaveBill, which chooses its path by the save button's caption; NewBillclear
' resets that caption to "Cash F12". Failures come back as False with the message in a ByRef
' string.
Imports MyposServer
Imports DevExpress.XtraEditors

Partial Public Class Sale
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Reads the bill total from the grid and passes it, with the discount amount, to
    ''' MCaluation.CalPercentage. Whatever DiscValue holds after that call is what the percentage
    ''' row shows. The net amount is then the total with the discount applied. Any exception becomes
    ''' False with its message in ErrorMsg.
    ''' </summary>
    Private Function DiscountAmount(ByRef ErrorMsg As String, ByRef discountamt As Decimal) As Boolean
        Dim DiscValue As Decimal, Total As Object
        Try
            DiscValue = 0
            ' Total is kept as an Object taken from the cell, so the sums below rely on late-bound
            ' conversion of that cell value.
            Total = VGridControl1.GetCellValue(editorRowTotalBillAmt, 7)

            MCaluation.CalPercentage(Total, discountamt, DiscValue, MCaluation.Tax.Tax1_Value, MCaluation.RoundType.Round, "")

            ' The branch follows the sign of the net amount already shown, before it is recomputed
            ' here. The negative branch adds the discount and writes the percentage row negated.
            ' Both branches write the percentage, amount, net and final rows.
            If txtNetAmount.EditValue < 0 Then
                ' Example for a return bill: a total of -500 and a discount of 50 give
                ' _RoundOff(-450), so the discount reduces the size of the refund.
                If MGeneral.POSSettings.RoundOff = 0 Then
                    txtNetAmount.EditValue = mCal._RoundOff((Total + (discountamt)))
                Else
                    txtNetAmount.EditValue = mCal._RoundOff((Total + (discountamt)))
                End If
                VGridControl1.SetCellValue(editorRowCashDiscP, 8, DiscValue * (-1))
                VGridControl1.SetCellValue(editorRowCashDiscAmt, 9, Format(discountamt, "0.00"))
                VGridControl1.SetCellValue(editorRowTotalNetAmt, 10, txtNetAmount.EditValue)
                VGridControl1.SetCellValue(editorRowAfterDiscFinalAmt, 12, txtNetAmount.EditValue)
            Else
                ' Example for a normal bill: a total of 500 and a discount of 50 give
                ' _RoundOff(450). The rows then show the percentage, 50.00, and 450 as both the
                ' net and the final amount.
                If MGeneral.POSSettings.RoundOff = 1 Then
                    txtNetAmount.EditValue = mCal._RoundOff((Total - discountamt))
                Else
                    txtNetAmount.EditValue = mCal._RoundOff((Total - discountamt))
                End If
                VGridControl1.SetCellValue(editorRowCashDiscP, 8, Format(DiscValue, "0.00"))
                VGridControl1.SetCellValue(editorRowCashDiscAmt, 9, Format(discountamt, "0.00"))
                VGridControl1.SetCellValue(editorRowTotalNetAmt, 10, txtNetAmount.EditValue)
                VGridControl1.SetCellValue(editorRowAfterDiscFinalAmt, 12, txtNetAmount.EditValue)
            End If
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try


    End Function

    ''' <summary>
    ''' Runs on every change to the discount field, so the totals are recomputed as the user types.
    ''' A value that cannot convert to Decimal throws here and is shown by the outer Catch.
    ''' </summary>
    Private Sub txtdiscountamt_EditValueChanged(sender As Object, e As System.EventArgs) Handles txtdiscountamt.EditValueChanged
        Try
            Dim discountamt As Decimal = CType(sender, DevExpress.XtraEditors.TextEdit).EditValue
            ' Errstr is a form-level string that is also used by the save handler.
            If Not DiscountAmount(Errstr, discountamt) Then
                XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNew.ItemClick
        ' Only users whose NewBillClear right is 1 may clear the bill. SalesOrder is reset first,
        ' so NewBillclear does not update the quote's status.
        If MGeneral.POSUserRights.NewBillClear = 1 Then
            SalesOrder = False
            NewBillclear(Errstr)
        Else
            XtraMessageBox.Show("You dont have a Rights to Clear This Bill." & Environment.NewLine & _
                              "Kindly Contact the Administrator.", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Resets the form for the next bill. It releases the item tables, runs Tablecreation, and
    ''' zeroes the totals. It then gives the bill a new date and number, puts the defaults back, and
    ''' restores the insert caption that SaveBill checks.
    ''' </summary>
    Private Function NewBillclear(ByRef ErrorMsg As String) As Boolean
        Try
            dtfree = Nothing
            dtPOS = Nothing

            ' For a bill that came from a sales order, sp_Update_BillQuote is called in mode "U"
            ' with the order number. SalesOrderNo is cleared only if that call reports success.
            If SalesOrder = True Then
                SalesOrder = False
                Dim param(1) As SqlClient.SqlParameter
                param(0) = New SqlClient.SqlParameter("@mode", "U")
                param(1) = New SqlClient.SqlParameter("@SalesOrderNo", SalesOrderNo)
                If clsdb._ExecuteNonQuery("sp_Update_BillQuote", param) Then
                    SalesOrderNo = ""
                End If
            End If

            Tablecreation()
            ClearData()
            btnSave.Caption = "Cash F12"
            VGridControl1.SetCellValue(editorRowInvoiceDate, 0, Date.Now)
            ' The invoice number is formatted by clsdb.GetBillFormat for "SALES" using the current
            ' MGeneral.G_LID and G_COID.
            VGridControl1.SetCellValue(editorRowInvoiceNumber, 1, clsdb.GetBillFormat("SALES", MGeneral.G_LID, MGeneral.G_COID))
            Qtytot = GetQtyTot()
            HoldID = 0
            MGeneral.G_SuspID = -1
            ' "CU000" is the default customer; it is set both as the header ID and in the customer
            ' combo.
            MGeneral.G_HeaderID = "CU000"
            txtNetAmount.EditValue = 0.0
            cmbMaterialSearch.Focus()
            cmbcustomerCode.EditValue = "CU000"
            txtMqty.EditValue = 1
            txtmobileno.EditValue = Nothing
            txtbalance.EditValue = Nothing
            SuspenseName = String.Empty
            txtremarks.Text = "Remarks"

            If barbtnwholesales.Checked = True Then
                barbtnwholesales.Checked = False
                barbtnwholesales.ItemAppearance.Normal.ForeColor = Color.Black
                barbtnwholesales.ItemAppearance.Normal.Font = New System.Drawing.Font("Arial", 10, FontStyle.Regular)
            End If

            ' The customer display is used only when its checkbox is on. The greeting is written
            ' between the open and close calls, and a failed write is not reported.
            If barchkcustomerpole.Checked = True Then
                If CustomerPoleOpen(ErrorMsg) = True Then
                    If Not SetCustomerPole("Welcome Sample Store", "Thank You!", ErrorMsg) Then
                    End If

                    CustomerPoleClose(ErrMsg)
                End If
            End If

            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sets the total cells 2 to 14 to the text "0.00". Cells 0 and 1, the date and invoice number,
    ''' are left for NewBillclear. Any exception is swallowed.
    ''' </summary>
    Private Sub ClearData()
        Try
            VGridControl1.SetCellValue(editorRowTotalSalesA, 2, "0.00")
            VGridControl1.SetCellValue(editorRowItemDiscAmt, 3, "0.00")
            VGridControl1.SetCellValue(editorRowTotalBillAmt, 4, "0.00")
            VGridControl1.SetCellValue(editorRowTotalTaxIn, 5, "0.00")
            VGridControl1.SetCellValue(editorRowTotalTaxEx, 6, "0.00")
            VGridControl1.SetCellValue(editorRowGrossAmt, 7, "0.00")
            VGridControl1.SetCellValue(editorRowCashDiscP, 8, "0.00")
            VGridControl1.SetCellValue(editorRowCashDiscAmt, 9, "0.00")
            VGridControl1.SetCellValue(editorRowTotalNetAmt, 10, "0.00")
            VGridControl1.SetCellValue(editorRowRoundOff, 11, "0.00")
            VGridControl1.SetCellValue(editorRowAfterDiscFinalAmt, 12, "0.00")
            VGridControl1.SetCellValue(editorRowTotalQty, 13, "0.00")
            VGridControl1.SetCellValue(editorRowTotalItem, 14, "0.00")
        Catch ex As Exception
        End Try
    End Sub


    Private Sub btnSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSave.ItemClick
        Try
            ' Commits any cell still being edited, so that validation and the save both see its
            ' value.
            GridViewPOS.CloseEditor()

            ' CheckPurcSaleValue must pass before anything is saved; otherwise its message is
            ' shown and the save is skipped.
            If Not CheckPurcSaleValue(ErrMsg) Then
                XtraMessageBox.Show(ErrMsg, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Errstr = ""
            If Not SaveBill(Errstr) Then
                ' A cancel has already said why; any other failure is shown.
                If Errstr <> "" AndAlso Not Errstr.Contains("Cancel") Then XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            ' Qtytot is recalculated after every save attempt, whether it succeeded or not.
            Qtytot = GetQtyTot()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the bill, inserting when the caption is Cash and updating when it is Update; either
    ''' caption is accepted with or without the &amp; mnemonic. A bill reloaded from hold (HoldID
    ''' not 0) has its held copy deleted and HoldbillSave called. Any failed step returns False
    ''' before the form is cleared.
    ''' </summary>
    Private Function SaveBill(ByRef ErrorMsg As String, Optional ByVal HomeDelivery As Integer = Nothing) As Boolean
        Try
            ' A bill with no item rows is refused before any save is attempted.
            If dtPOS.Rows.Count <= 0 Then
                ErrorMsg = "Kindly Check the Bill"
                Return False
            End If

            If (btnSave.Caption = "&Cash F12") OrElse (btnSave.Caption = "Cash F12") Then
                If Not _SaveMethod(MCaluation.dtpaymode, ErrorMsg, HomeDelivery) Then
                    Return False
                End If

                If HoldID <> 0 Then
                    If Not DeleteSelectbill(HoldID, ErrorMsg, True) Then
                        Return False
                    End If

                    If Not HoldbillSave(ErrorMsg) Then
                        Return False
                    End If
                End If

                NewBillclear(ErrorMsg)

            ElseIf (btnSave.Caption = "&Update F12") OrElse (btnSave.Caption = "Update F12") Then

                Dim query = From drop In dtPOS Join dr In dtpos1 On drop("BarCodeID") Equals dr("BarCodeID")
                If Not _SaveUpdate(MCaluation.dtpaymode, ErrorMsg, HomeDelivery) Then
                    Return False
                End If

                If HoldID <> 0 Then
                    If Not DeleteSelectbill(HoldID, ErrorMsg, True) Then
                        Return False
                    End If

                    If Not HoldbillSave(ErrorMsg) Then
                        Return False
                    End If
                End If

                NewBillclear(ErrorMsg)
            End If

            ' The shared payment-mode rows are cleared only when no step returned False, so on a
            ' failure they are still there for a retry. The same clearing and True result also
            ' occur when the caption matches neither case.
            MCaluation.dtpaymode.Rows.Clear()
            Qtytot = 0

            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

End Class
