' Event handlers of the sale screen that respond to menu buttons, grid edits and a few keys. Most
' bar buttons open another form as a modal dialog and swallow any exception. The discount editor
' and the sales-order loader instead work on the shared line table dtPOS, then call
' SalesGrandtotal so the bill totals follow the lines. Loading a sales order fills dtPOS, the
' free-item table dtfree and their copies dtpos1 and dtfree1, plus the header controls, from the
' data set that GetBill returns. Several handlers end by putting focus back on cmbMaterialSearch
' so item entry can continue.
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout.Utils


Partial Public Class Sale
    Inherits DevExpress.XtraEditors.XtraForm



    ''' <summary>
    ''' Recomputes the focused line when its discount percentage editor changes. A positive value
    ''' goes through DiscountAddTax with the line's FixedPrice, STaxAmt and TaxType, while zero or a
    ''' negative value resets SalesRate to FixedPrice. A DBNull value changes nothing, and any
    ''' exception is shown in a message box rather than raised.
    ''' </summary>
    Private Sub RepositoryItemTextEditDis_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepositoryItemTextEditDis.EditValueChanged
        Try
            Dim EdiVal As Object = CType(sender, DevExpress.XtraEditors.TextEdit).EditValue
            Dim SalesRate As Decimal = 0
            Dim disamt As Decimal = 0
            Dim TaxAMount As Decimal = 0
            Dim TaxBill As Decimal = 0
            If Not (EdiVal Is DBNull.Value) Then
                If EdiVal > 0 Then
                    ' DiscountAddTax is given SalesRate, TaxAMount and disamt and reports success
                    ' as a Boolean. Those values are written to the row only on True; otherwise
                    ' Errstr is shown and the row keeps its old values.
                    If DiscountAddTax(GridViewPOS.GetFocusedRowCellValue("FixedPrice"), EdiVal, GridViewPOS.GetFocusedRowCellValue("STaxAmt"), GridViewPOS.GetFocusedRowCellValue("TaxType"), SalesRate, TaxAMount, disamt, Errstr) Then
                        GridViewPOS.SetFocusedRowCellValue("SalesRate", SalesRate)
                        GridViewPOS.SetFocusedRowCellValue("DiscPer", EdiVal)
                        GridViewPOS.SetFocusedRowCellValue("SaleDiscountamt", Format(disamt, "0.00"))
                        GridViewPOS.SetFocusedRowCellValue("TotalSales", Format(SalesRate * GridViewPOS.GetFocusedRowCellValue("Quantity"), "0.00"))
                        ' Per-unit amounts are rounded to two places before the quantity
                        ' multiplies them, so the total follows the rounded unit value. A tax of
                        ' 1.236 on 3 units becomes "1.24" times 3 = 3.72, where rounding the
                        ' product 3.708 would give 3.71.
                        GridViewPOS.SetFocusedRowCellValue("TotalTaxValue", Format(Format(TaxAMount, "0.00") * GridViewPOS.GetFocusedRowCellValue("Quantity"), "0.00"))
                        GridViewPOS.SetFocusedRowCellValue("TotalDisValue", Format(Format(disamt, "0.00") * GridViewPOS.GetFocusedRowCellValue("Quantity"), "0.00"))
                    Else
                        XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    ' With no discount the rate falls back to FixedPrice, and the discount column
                    ' is written from disamt, which is still 0 here.
                    GridViewPOS.SetFocusedRowCellValue("SalesRate", GridViewPOS.GetFocusedRowCellValue("FixedPrice"))
                    GridViewPOS.SetFocusedRowCellValue("DiscPer", EdiVal)
                    GridViewPOS.SetFocusedRowCellValue("SaleDiscountamt", Format(disamt, "0.00"))
                    GridViewPOS.SetFocusedRowCellValue("TotalSales", Format(SalesRate * GridViewPOS.GetFocusedRowCellValue("Quantity"), "0.00"))
                    GridViewPOS.SetFocusedRowCellValue("TotalTaxValue", Format(Format(TaxAMount, "0.00") * GridViewPOS.GetFocusedRowCellValue("Quantity"), "0.00"))
                    GridViewPOS.SetFocusedRowCellValue("TotalDisValue", Format(Format(disamt, "0.00") * GridViewPOS.GetFocusedRowCellValue("Quantity"), "0.00"))
                End If
                ' Commits the edits to dtPOS before SalesGrandtotal(True) sums the lines, so the
                ' table holds no pending row changes afterwards.
                dtPOS.AcceptChanges()
                SalesGrandtotal(True)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the ledger entry form modally; no Try block wraps this call, so an exception from it
    ''' leaves the handler.
    ''' </summary>
    Private Sub barbtnPayment_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnPayment.ItemClick
        frmLedgerEntry.ShowDialog()
    End Sub

    Private Sub barbtnRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnRefresh.ItemClick
        Try
            ' Loadcmb reports failure through Errstr, which is shown as an alert rather than a
            ' message box; the search box gets focus either way.
            If Loadcmb(Errstr) = False Then
                AlertControlPOSGift.Show(Me, Version, Errstr, ImageCollectionGift.Images(0))
            End If
            cmbMaterialSearch.Select()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Like the other form buttons that follow, this opens a form modally and ignores any exception
    ''' it throws.
    ''' </summary>
    Private Sub barbtnledgercreate_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnledgercreate.ItemClick
        Try
            frmHeaderMaster.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub barbtnproductcreate_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnproductcreate.ItemClick
        Try
            MaterialMaster.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub barbtnsupplier_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnsupplier.ItemClick
        Try
            frmSupplierProfile.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub barbtnPurchase_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnPurchase.ItemClick
        Try
            frmstockpriceupdate.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub barLedgerReport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barLedgerReport.ItemClick
        Try
            frmLedgerReport.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub barbtnManualQuantity_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnManualQuantity.CheckedChanged
        Try
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnCheckManualRate_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCheckManualRate.CheckedChanged

    End Sub

    Private Sub btnflashcardgo_Click(sender As Object, e As EventArgs) Handles btnflashcardgo.Click
        Try

            ' Properities is shown modelessly with Show, so focus can return straight to the
            ' material search while it stays open.
            Properities.Show()

            cmbMaterialSearch.Select()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnsalesman_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnsalesman.ItemClick

    End Sub

    Private Sub barbtnCashDrawer_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnCashDrawer.ItemClick
        Try
            ' The drawer opens only if the admin password dialog, opened in its CashDrawer mode,
            ' closes with OK; any other result leaves the handler.
            frmAdminPass.ShowDialog(AdminPassMode.CashDrawer)
            If frmAdminPass.DialogResult = Windows.Forms.DialogResult.OK Then
                _cashDrawOpen.OpenCashdrawer(True)
            Else
                Exit Sub
            End If


        Catch ex As Exception

        End Try
    End Sub


    Private Sub LayoutControlItem8_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LayoutControlItem8.Click
        Try
            ' Clicking this layout item clears the material search text.
            cmbMaterialSearch.Text = ""
        Catch ex As Exception
        End Try
    End Sub


    Private Sub btnCustomer_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCustomer.ItemClick
        Try
            frmCustomerProfile.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnPoledisplaysetting_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPoledisplaysetting.ItemClick
        Try
            frmcustomerpole.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtMqty_KeyDown(sender As Object, e As KeyEventArgs) Handles txtMqty.KeyDown
        Try
            ' Enter in the manual quantity box moves focus on to txtsearch2.
            If e.KeyCode = Keys.Enter Then
                txtsearch2.Select()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub barbtnPrintDesign_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnPrintDesign.ItemClick
        Try
            ' Unlike the other form buttons, the report designer opens modelessly, so the sale
            ' screen stays usable while it is open.
            frmReportDesign.Show()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads a stored sales order into the sale screen. After the bill picker closes with OK,
    ''' SalesOrder is set before the OpenBill right is checked, so it stays True even when the load
    ''' is refused. GetBill is then called with MGeneral.G_SalID and the "[Get_BillQuote]" name. A
    ''' Nothing result means an error when GetErr is filled, and no record otherwise.
    ''' </summary>
    Private Sub barbtnSalesOrder_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnSalesOrder.ItemClick
        Try
            frmSelectbill.ShowDialog(Date.Now, "SQ")
            If frmSelectbill.DialogResult = Windows.Forms.DialogResult.OK Then
                SalesOrder = True
                If POSUserRights.OpenBill = 0 Then
                    XtraMessageBox.Show("You dont have a Rights to open the bill." & Environment.NewLine & "Kindly Contact the Administrator.", Version, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    Dim ds As New DataSet, GetErr As String = ""
                    ds = GetBill(MGeneral.G_SalID, "[Get_BillQuote]", GetErr)
                    If Not ds Is Nothing Then
                        ' Header values come from the first row of the first table; if that table
                        ' has no rows, the indexing throws and the catch shows the message.
                        SalesOrderNo = ds.Tables(0).Rows(0)("Sal_Billno")
                        AccType = ds.Tables(0).Rows(0)("Actype")
                        txtremarks.Text = ds.Tables(0).Rows(0)("Remarks")
                        ' The order's account type also sets POSSettings.AccountType: 1 stays 1,
                        ' and any other value becomes 0.
                        If AccType = 1 Then
                            POSSettings.AccountType = 1
                        Else
                            POSSettings.AccountType = 0
                        End If
                        VGridControl1.SetCellValue(editorRowTotalItem, 14, ds.Tables(0).Rows(0)("Sa_NoItem"))
                        VGridControl1.SetCellValue(editorRowTotalQty, 13, ds.Tables(0).Rows(0)("Sal_Qty"))
                        VGridControl1.SetCellValue(editorRowTotalBillAmt, 7, ds.Tables(0).Rows(0)("Sal_TotAmt"))
                        VGridControl1.SetCellValue(editorRowCashDiscP, 8, ds.Tables(0).Rows(0)("Sal_DisPer"))
                        VGridControl1.SetCellValue(editorRowCashDiscAmt, 9, ds.Tables(0).Rows(0)("Sal_DisAmt"))
                        txtNetAmount.EditValue = ds.Tables(0).Rows(0)("Sal_NetAmt")
                        ' A null customer code clears the combo instead of assigning DBNull to it.
                        If ds.Tables(0).Rows(0)("H_Code") Is DBNull.Value Then
                            cmbcustomerCode.EditValue = Nothing
                        Else
                            cmbcustomerCode.EditValue = ds.Tables(0).Rows(0)("H_Code")
                        End If
                        VGridControl1.SetCellValue(editorRowTotalNetAmt, 10, ds.Tables(0).Rows(0)("Sal_NetAmt"))

                        ' Both line tables are emptied first, so the order's rows replace whatever
                        ' the screen held rather than adding to it.
                        dtfree.Rows.Clear()

                        dtPOS.Rows.Clear()
                        ' Lines are imported highest SNo first; for example, SNo 1, 2 and 3 land
                        ' in dtPOS as 3, 2, 1.
                        For Each dr In (From dtrows As DataRow In ds.Tables(1).Rows Order By dtrows("SNo") Descending)
                            dtPOS.ImportRow(dr)
                        Next
                        For Each dr As DataRow In (From dtrows In dtPOS Order By dtrows("SNo"))
                            ' Every imported line gets Delete = 2, so the ordering of this loop
                            ' does not change the result.
                            dr("Delete") = 2

                        Next
                        ' AcceptChanges runs before the copy, so dtpos1 holds the loaded lines
                        ' with no pending changes, as a table separate from dtPOS.
                        dtPOS.AcceptChanges()
                        dtpos1.Rows.Clear()
                        dtpos1 = dtPOS.Copy()


                        ' Free-item rows are read only when the set has a fourth table (index 3).
                        ' Otherwise dtfree stays empty and dtfree1 keeps its previous contents.
                        If ds.Tables.Count - 1 >= 3 Then
                            For Each dr As DataRow In ds.Tables(3).Rows
                                dtfree.ImportRow(dr)
                            Next
                            dtfree1.Rows.Clear()
                            dtfree1 = dtfree.Copy()
                        End If

                        ' Totals are recomputed from the imported lines before focus returns to
                        ' item entry.
                        If SalesGrandtotal(ErrMsg) = False Then

                        End If
                        ' The quotation's lines are no stored bill for Sales_Update to find, so the
                        ' save makes a new bill of them.
                        btnSave.Caption = "Cash F12"
                        cmbMaterialSearch.Focus()
                    ElseIf GetErr <> "" Then
                        XtraMessageBox.Show(GetErr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        AlertControlPOSGift.Show(Me, caption, "No Record Found.", ImageCollectionGift.Images(0))

                    End If
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub barbtnDeleteselectedHoldbill_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnDeleteselectedHoldbill.ItemClick
        Try
            ' Deletes the hold bill whose ID is in the focused row of GridViewhold. A failure
            ' shows Errstr as an alert, and success returns focus to the search box.
            If Not DeleteSelectbill(GridViewhold.GetFocusedRowCellValue("ID"), Errstr, True) Then
                AlertControlPOSGift.Show(Me, caption, Errstr, ImageCollectionGift.Images(1))

            Else
                cmbMaterialSearch.Focus()
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Properities_Click(sender As Object, e As EventArgs) Handles Properities.Click


    End Sub
End Class
