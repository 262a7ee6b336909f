' Handles the sales-order form's bill totals, discount entry, clearing and saving. Editing the
' discount amount recomputes the net total and writes it into the summary grid cells, and the New
' button clears the bill when the user's rights allow it. Saving first commits the grid editor and
' validates the bill. It then picks the new-bill or update path from the save button's caption and
' replaces any held bill. Finally NewBillclear resets the form and sets the caption back to the
' new-bill path. These methods share dtPOS, HoldID, Qtytot and the payment-mode table in
' MCaluation.
#Region "Imports"
Imports DevExpress.XtraEditors
Imports System.Drawing.Printing

#End Region
Partial Public Class SalesOrder
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables Defination"
#End Region

#Region "Controls"
#End Region

#Region "DiscountAmount"
    ''' <summary>
    ''' Reads the gross from cell 7 of the summary grid and passes it with the discount and
    ''' dispercent to MCaluation.CalPercentage, whose dispercent value is then written as the
    ''' percentage. The branch taken depends on the sign of the net total already in txtNetAmount,
    ''' not on the gross. Any exception comes back as ErrorMsg with False.
    ''' </summary>
    Private Function DiscountAmount(ByRef ErrorMsg As String, ByRef discountamt As Decimal) As Boolean
        Try
            Dim dispercent As Decimal = 0.0
            Dim GrossAmt = VGridControl1.GetCellValue(editorRowTotalBillAmt, 7)
            MCaluation.CalPercentage(GrossAmt, discountamt, dispercent, MCaluation.Tax.Cash, MCaluation.RoundType.W2, "")
            ' A negative net total adds the discount and stores the percentage negated. For
            ' example, a base of -1000 with a discount of 50 gives _RoundOff(-950). This branch
            ' also writes the percentage, discount amount, net and after-discount cells.
            If txtNetAmount.EditValue < 0 Then
                If MGeneral.POSSettings.RoundOff = 0 Then
                    txtNetAmount.EditValue = mCal._RoundOff(GrossAmt + discountamt)
                Else
                    txtNetAmount.EditValue = mCal._RoundOff(GrossAmt + discountamt)
                End If
                VGridControl1.SetCellValue(editorRowCashDiscP, 8, dispercent * -1)
                VGridControl1.SetCellValue(editorRowCashDiscAmt, 9, Format((discountamt), "0.00"))
                VGridControl1.SetCellValue(editorRowTotalNetAmt, 10, txtNetAmount.EditValue)
                VGridControl1.SetCellValue(editorRowAfterDiscFinalAmt, 12, txtNetAmount.EditValue)
            Else
                ' A non-negative net subtracts the discount. For example, a gross of 1000 with a
                ' discount of 50 gives _RoundOff(950), and the percentage is stored as a
                ' two-decimal string.
                If MGeneral.POSSettings.RoundOff = 1 Then
                    txtNetAmount.EditValue = mCal._RoundOff(GrossAmt - discountamt)
                Else
                    txtNetAmount.EditValue = mCal._RoundOff(GrossAmt - discountamt)
                End If
                VGridControl1.SetCellValue(editorRowCashDiscP, 8, Format((dispercent), "0.00"))
                VGridControl1.SetCellValue(editorRowCashDiscAmt, 9, Format((discountamt), "0.00"))
                VGridControl1.SetCellValue(editorRowTotalNetAmt, 10, txtNetAmount.EditValue)
                VGridControl1.SetCellValue(editorRowAfterDiscFinalAmt, 12, txtNetAmount.EditValue)
            End If
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
#End Region

#Region "txtdiscountamt_EditValueChanged"
    Private Sub txtdiscountamt_EditValueChanged(sender As Object, e As System.EventArgs) Handles txtdiscountamt.EditValueChanged
        Try
            ' A failure converting the edit value lands in the Catch below, while a failure inside
            ' DiscountAmount comes back through Errstr.
            Dim discountamt As Decimal = CType(sender, TextEdit).EditValue
            If Not DiscountAmount(Errstr, discountamt) Then
                XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "btnNew_ItemClick"
    Private Sub btnNew_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNew.ItemClick
        ' Only a NewBillClear right of exactly 1 lets the bill be cleared; any other value just
        ' warns.
        If MGeneral.POSUserRights.NewBillClear = 1 Then
            NewBillclear(Errstr)
        Else
            XtraMessageBox.Show("You dont have a Rights to Clear This Bill." & Environment.NewLine & "Kindly Contact the Administrator.", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
    End Sub
#End Region

#Region "NewBillclear"
    Private Function NewBillclear(ByRef ErrorMsg As String) As Boolean
        Try
            ' The line tables are set to Nothing before Tablecreation runs. The grid totals are
            ' zeroed before the date and invoice number cells are refilled.
            dtfree = Nothing
            dtPOS = Nothing
            Tablecreation()
            ClearData()
            ' SaveBill matches this caption to take the new-bill save path rather than the update
            ' path.
            btnSave.Caption = "Cash F12"
            VGridControl1.SetCellValue(editorRowInvoiceDate, 0, Date.Now)
            ' The next invoice number comes from the database bill format for the "SQuote" key,
            ' scoped by MGeneral.G_LID and MGeneral.G_COID.
            VGridControl1.SetCellValue(editorRowInvoiceNumber, 1, clsdb.GetBillFormat("SQuote", MGeneral.G_LID, MGeneral.G_COID))
            Qtytot = GetQtyTot()
            ' A HoldID of 0 tells SaveBill there is no held bill to replace. The header id and the
            ' customer code are both reset to CU000.
            HoldID = 0
            MGeneral.G_SuspID = -1
            MGeneral.G_HeaderID = "CU000"
            txtNetAmount.EditValue = 0.0
            cmbMaterialSearch.Focus()
            cmbcustomerCode.EditValue = "CU000"
            txtMqty.EditValue = 1
            txtmobileno.EditValue = Nothing
            txtbalance.EditValue = Nothing
            SuspenseName = String.Empty
            txtremarks.Text = "Remarks"
            ' Turning wholesale off also restores its black, regular Arial caption.
            If barbtnwholesales.Checked = True Then
                barbtnwholesales.Checked = False
                barbtnwholesales.ItemAppearance.Normal.ForeColor = Drawing.Color.Black
                barbtnwholesales.ItemAppearance.Normal.Font = New System.Drawing.Font("Arial", 10, System.Drawing.FontStyle.Regular)
            End If
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
#End Region

#Region "ClearData"
    ''' <summary>
    ''' Zeroes summary cells 2 through 14 as "0.00" strings and leaves the date and invoice number
    ''' cells to the caller. An error part way through silently skips the remaining resets.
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
#End Region

#Region "btnSave_ItemClick"
    Private Sub btnSave_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSave.ItemClick
        Try
            ' Committing the open cell editor first makes a value still being typed part of the
            ' bill before validation and saving.
            GridViewPOS.CloseEditor()
            If Not CheckPurcSaleValue(ErrMsg) Then
                XtraMessageBox.Show(ErrMsg, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Cleared so a message left from earlier is not shown for this save.
            Errstr = ""
            If Not SaveBill(Errstr) Then
                ' A cancel has already said why; any other failure is shown.
                If Errstr <> "" AndAlso Not Errstr.Contains("Cancel") Then XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' Recomputed whether or not the save worked, which also replaces the Nothing that a
            ' successful SaveBill leaves.
            Qtytot = GetQtyTot()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "save Bill"
    Private Function SaveBill(ByRef ErrorMsg As String, Optional ByVal HomeDelivery As Integer = 0) As Boolean
        Try
            ' An empty bill is refused. If dtPOS is Nothing, the resulting exception is returned
            ' as the message instead.
            If dtPOS.Rows.Count <= 0 Then
                ErrorMsg = "Kindly Check the Bill"
                Return False
            End If
            If btnSave.Caption = "&Cash F12" OrElse btnSave.Caption = "Cash F12" Then
                If Not _SaveMethod(MCaluation.dtpaymode, ErrorMsg, HomeDelivery) Then Return False
                ' When the bill came from hold, the held copy is deleted and the hold list saved.
                ' A failure here returns False before NewBillclear, so the form keeps the bill.
                If HoldID <> 0 Then
                    If Not DeleteSelectbill(HoldID, ErrorMsg, True) Then Return False
                    If Not HoldbillSave(ErrorMsg) Then Return False
                End If
                NewBillclear(ErrorMsg)
            Else
                ' The update path mirrors the cash path using _SaveUpdate. A caption matching
                ' neither path saves nothing but still reaches the cleanup below and returns True.
                If btnSave.Caption = "&Update F12" OrElse btnSave.Caption = "Update F12" Then

                    Dim res = (From tblSP As DataRow In dtPOS Join tblPOS As DataRow In dtpos1 On tblSP("IDNO") Equals tblPOS("IDNO"))

                    If Not _SaveUpdate(MCaluation.dtpaymode, ErrorMsg, HomeDelivery) Then Return False
                    If HoldID <> 0 Then
                        If Not DeleteSelectbill(HoldID, ErrorMsg, True) Then Return False
                        If Not HoldbillSave(ErrorMsg) Then Return False
                    End If
                    NewBillclear(ErrorMsg)
                End If
            End If
            ' The shared payment-mode rows are cleared only after a path completes, so the next
            ' bill starts without the previous payments.
            MCaluation.dtpaymode.Rows.Clear()
            Qtytot = Nothing
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
#End Region

End Class
