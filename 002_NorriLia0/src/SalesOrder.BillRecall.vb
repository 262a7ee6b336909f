' Recalls held bills and the last saved bill into the point-of-sale grid, and handles customer
' selection, per-row discount edits and several toolbar dialogs. A held bill is copied from the
' in-memory tables dthold (lines) and dtholdM (header) into dtPOS, while the last bill comes from
' the GetLastBill stored procedure and is either shown or printed. After lines are loaded,
' SalesGrandtotal recalculates the summary. Customer changes go through ReloadCustomer, which
' keeps the global G_HeaderID and the customer combo in step and fills name, mobile and closing
' balance. State shared across handlers includes dtPOS, HoldID, G_HeaderID and Errstr, which
' carries error text from the ByRef calls to the alerts.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Data.SqlClient
Imports NorriLia._0.MGeneral
Imports DevExpress.XtraPrinting

Partial Public Class SalesOrder
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Gift Notify"

    ''' <summary>
    ''' Clicking a held-bill row loads the bill whose ID is in the focused row; a failure shows
    ''' GetHoldBill's message as an alert, and success moves focus to the material search for item
    ''' entry.
    ''' </summary>
    Private Sub GridViewhold_RowClick(sender As System.Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GridViewhold.RowClick
        Try
            If GetHoldBill(GridViewhold.GetFocusedRowCellValue("ID"), Errstr) = False Then
                AlertControlPOSGift.Show(Me, caption, Errstr, ImageCollectionGift.Images(0))
            Else
                cmbMaterialSearch.Focus()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Enter on the hold grid does the same as a row click and also shows Properities; any
    ''' exception here is dropped without a message.
    ''' </summary>
    Private Sub GridControlHold_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles GridControlHold.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If GetHoldBill(GridViewhold.GetFocusedRowCellValue("ID"), Errstr) = False Then
                    AlertControlPOSGift.Show(Me, caption, Errstr, ImageCollectionGift.Images(0))
                Else
                    Properities.Show()
                    cmbMaterialSearch.Focus()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Replaces the POS grid with the held bill's lines, sets HoldID to the bill ID (or 0 when no
    ''' lines match), restores its customer from the header table, then recalculates totals. Returns
    ''' False with ErrorMsg filled when totalling fails or anything throws.
    ''' </summary>
    Private Function GetHoldBill(ByVal ID As Integer, ByRef ErrorMsg As String) As Boolean
        Try
            Dim dr = From p In dthold Where p("ID") = ID
            ' The grid is cleared before the match is checked, so an ID with no lines leaves an
            ' empty grid and HoldID 0.
            dtPOS.Rows.Clear()
            If dr.Any = True Then
                HoldID = ID
                For Each drrow In dr
                    Me.dtPOS.ImportRow(drrow)
                Next
            Else
                HoldID = 0
            End If

            GridViewPOS.BestFitColumns()
            ' Quantity total is taken only after all matching lines are imported.
            Qtytot = GetQtyTot()
            ' The header is looked up separately; if dtholdM has no row with this Id, dr1(0)
            ' throws and the catch returns False, with dtPOS already replaced.
            Dim dr1 = From p In dtholdM Where p("Id") = ID
            ' Setting EditValue here raises cmbcustomerCode_EditValueChanged, which refreshes the
            ' customer name, mobile and balance.
            If dr1(0)("CUSID") IsNot System.DBNull.Value Then
                cmbcustomerCode.EditValue = dr1(0)("CUSID")
            Else
                cmbcustomerCode.EditValue = Nothing
            End If
            ' Every imported line gets Delete = 2; the ordering by ItemID does not change which
            ' rows are set.
            Dim dr2 = From p In dtPOS Order By p("ItemID")
            For Each dd In dr2
                dd("Delete") = 2
            Next
            ' Accepting changes makes the loaded lines and their Delete flag the unchanged
            ' baseline of dtPOS.
            dtPOS.AcceptChanges()
            If SalesGrandtotal(ErrorMsg) = False Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Toolbar equivalent of clicking a held-bill row.
    ''' </summary>
    Private Sub btnloadbill_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnloadbill.ItemClick
        Try
            If GetHoldBill(GridViewhold.GetFocusedRowCellValue("ID"), Errstr) = False Then
                AlertControlPOSGift.Show(Me, caption, Errstr, ImageCollectionGift.Images(0))
            Else
                cmbMaterialSearch.Focus()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the held-bills panel and focuses its grid so Enter can load a bill straight away.
    ''' </summary>
    Private Sub barbtnonbillhold_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnonbillhold.ItemClick
        Try
            DockPanel2.Show()
            GridControlHold.Focus()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub barbtnCounterClose_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnCounterClose.ItemClick
        Try
            frmCounterDenamnation.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub barbtnRecentData_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnRecentData.ItemClick
        Try
            RecentData()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the last bill with the N flag, which displays it rather than printing it.
    ''' </summary>
    Private Sub btnRecentBill_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRecentBill.ItemClick
        Try
            Try
                If Getlastbill("N", Errstr) = False Then
                    AlertControlPOSGift.Show(Me, caption, Errstr, ImageCollectionGift.Images(0))
                End If
            Catch ex As Exception
                XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fetches the most recent bill for this machine, company and location through GetLastBill.
    ''' With Print = "N" the header fills the summary grid and the lines replace dtPOS; any other
    ''' flag sends the whole dataset to Printbill.
    ''' </summary>
    Private Function Getlastbill(ByVal Print As Char, ByRef ErrorMsg As String) As Boolean
        Try
            Dim ds As New DataSet
            ' para(5) declares six slots, indices 0 to 5, one per procedure parameter.
            Dim para(5) As SqlParameter
            para(0) = New SqlParameter("@Sal_Sys", My.Computer.Name.ToString)
            para(1) = New SqlParameter("@COID", G_COID)
            para(2) = New SqlParameter("@Sal_LID", G_LID)
            para(3) = New SqlParameter("@Print", Print)
            para(4) = New SqlParameter("@Language", POSSettings.RegionalLanguage)
            para(5) = New SqlParameter("@Sal_Gid", "0")
            ' The dataset is read as header in Tables(0) and lines in Tables(1).
            ds = clsdb._sqlDataAdapter("[GetLastBill]", para)
            If Print = "N" Then
                ' Only Nothing is checked; a dataset with an empty header table makes Rows(0)
                ' throw, and the catch returns False.
                If ds IsNot Nothing Then
                    VGridControl1.SetCellValue(editorRowTotalItem, 14, ds.Tables(0).Rows(0)("Sa_NoItem")) ' NoItem
                    VGridControl1.SetCellValue(editorRowTotalQty, 13, ds.Tables(0).Rows(0)("Sal_Qty")) ' Qty
                    VGridControl1.SetCellValue(editorRowTotalBillAmt, 7, ds.Tables(0).Rows(0)("Sal_TotAmt"))
                    VGridControl1.SetCellValue(editorRowCashDiscP, 8, ds.Tables(0).Rows(0)("Sal_DisPer"))
                    VGridControl1.SetCellValue(editorRowCashDiscAmt, 9, ds.Tables(0).Rows(0)("Sal_DisAmt"))
                    txtNetAmount.EditValue = ds.Tables(0).Rows(0)("Sal_NetAmt")
                    VGridControl1.SetCellValue(editorRowInvoiceNumber, 1, ds.Tables(0).Rows(0)("Sal_BillNo")) ' SAL ID
                    dtPOS.Rows.Clear()
                    ' Lines are imported in descending ItemID order.
                    Dim drrow = (From p As DataRow In ds.Tables(1).Rows Order By p("ItemID") Descending)
                    For Each dr In drrow
                        Me.dtPOS.ImportRow(dr)
                    Next
                    dtpos1.Rows.Clear()
                    ' dtpos1 is replaced by an independent DataTable copy of the loaded lines, so
                    ' later edits to dtPOS do not alter it.
                    dtpos1 = dtPOS.Copy
                    If SalesGrandtotal(ErrorMsg) = False Then
                        Return False
                    End If
                    ' Once a saved bill is shown, the save button's caption reads Update F12.
                    btnSave.Caption = "Update F12"
                    cmbMaterialSearch.Focus()
                End If
            Else
                If Printbill(ds, Errstr) = False Then
                    ' Printbill writes its message into Errstr, which is prefixed with "Printing
                    ' issue" on a new line before being returned.
                    ErrorMsg = "Printing issue" & Environment.NewLine & Errstr
                    Return False
                End If
            End If
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reprints the last bill with the Y flag; on success HoldID is reset to 0.
    ''' </summary>
    Private Sub barbtnprintLastbill_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnprintLastbill.ItemClick
        Try
            If Getlastbill("Y", Errstr) = False Then
                AlertControlPOSGift.Show(Me, caption, Errstr, ImageCollectionGift.Images(0))
            Else
                HoldID = 0
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub batbtnReceipt_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles batbtnReceipt.ItemClick
        Try
            ' A Receipt right of 0 blocks the collection dialog with a warning.
            If POSUserRights.Receipt = 0 Then
                XtraMessageBox.Show("You dont have a Rights." & Environment.NewLine & "Kindly Contact the Administrator.", Version, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            frmcollectionpayment.ShowDialog()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Puts G_HeaderID into the customer combo, optionally clears the bill with NewBillclear when b
    ''' is True, then reads the combo value back into G_HeaderID. It fetches the closing balance and
    ''' fills name and mobile from _dtsf by the combo's Code text; with no match, all three fields
    ''' are blanked.
    ''' </summary>
    Private Function ReloadCustomer(ByRef ErrorMsg As String, Optional ByVal b As Boolean = True) As Boolean
        Try
            cmbcustomerCode.EditValue = G_HeaderID
            If b = True Then
                If NewBillclear(ErrorMsg) = False Then
                    Return False
                End If
            End If
            ' Reading back lets G_HeaderID follow whatever value the combo actually holds after
            ' NewBillclear.
            G_HeaderID = cmbcustomerCode.EditValue
            Dim cballi As String = String.Empty
            If clsdb.GetHeaderClosingBal(ErrorMsg, cballi, G_HeaderID, 1) = False Then
                Return False
            End If
            txtbalance.Text = cballi
            ' The match is on the combo's displayed text against Code, not on EditValue.
            Dim dr = From p In _dtsf Where p("Code") = cmbcustomerCode.Text
            If dr.Any Then
                txtcustomerName.Text = dr(0)("Name")
                txtmobileno.Text = dr(0)("MobileNo")
            Else
                txtcustomerName.Text = ""
                txtmobileno.Text = ""
                txtbalance.Text = ""
            End If
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Shows the customer picker. OK reloads the chosen customer without clearing the bill; Yes
    ''' first reloads the customer list through _LoadMethod; Cancel clears the combo. Focus always
    ''' returns to material search via Finally.
    ''' </summary>
    Private Sub barbtncustomerSelection_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtncustomerSelection.ItemClick
        Try
            Try
                frmcustomer.ShowDialog(_dtsf)
                If frmcustomer.DialogResult = Windows.Forms.DialogResult.OK Then
                    If ReloadCustomer(Errstr, False) = False Then
                        XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                ElseIf frmcustomer.DialogResult = Windows.Forms.DialogResult.Yes Then
                    If _LoadMethod(Errstr) = False Then
                        XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        ' The data source is reassigned only when the list reload succeeds, but
                        ' ReloadCustomer runs either way.
                        cmbcustomerCode.Properties.DataSource = _dtsf
                    End If
                    If ReloadCustomer(Errstr, False) = False Then
                        XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                ElseIf frmcustomer.DialogResult = Windows.Forms.DialogResult.Cancel Then
                    cmbcustomerCode.EditValue = Nothing
                End If
            Catch ex As Exception
                XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Finally
            cmbMaterialSearch.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' When the customer text matches a Code in _dtsf, name, mobile and G_HeaderID come from it;
    ''' otherwise the fields are blanked and G_HeaderID becomes "CU000". ReloadCustomer then writes
    ''' G_HeaderID back into this combo, which raises this handler again whenever that value differs
    ''' from the current one.
    ''' </summary>
    Private Sub cmbcustomerCode_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles cmbcustomerCode.EditValueChanged
        Try
            Dim dr = From p In _dtsf Where p("Code") = cmbcustomerCode.Text
            If dr.Any Then
                Me.txtcustomerName.Text = dr(0)("Name")
                Me.txtmobileno.Text = dr(0)("MobileNo")
                G_HeaderID = cmbcustomerCode.EditValue
                Dim LastVisitdate As String = String.Empty
                Dim LastVisitDay As Date
                Dim lastVisitbillno As Integer = 0
                Dim LastVisitlid As String = String.Empty
                If clsdb.GetCustomerLastVists(cmbcustomerCode.Text, LastVisitdate, LastVisitDay, lastVisitbillno, Errstr) = False Then

                Else

                End If
            Else
                Me.txtcustomerName.Text = ""
                Me.txtmobileno.Text = ""
                G_HeaderID = "CU000"
            End If
            If ReloadCustomer(ErrMsg, False) = False Then

            End If
        Catch ex As Exception
            AlertControlPOSGift.Show(Me, Version, ex.Message, ImageCollectionGift.Images(0))
        End Try
    End Sub

    ''' <summary>
    ''' Reprices the focused POS row when its discount percent changes. For a positive percent
    ''' DiscountAddTax derives the unit rate, unit tax and unit discount from FixedPrice, STaxAmt
    ''' and TaxType. Each total is the unit value times Quantity, with unit tax and discount rounded
    ''' to two places first, e.g. Taxamt 1.234 with Quantity 3 gives 1.23 × 3 = 3.69.
    ''' </summary>
    Private Sub RepositoryItemTextEditDis_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepositoryItemTextEditDis.EditValueChanged
        Try
            Dim Discountper = CType(sender, TextEdit).EditValue
            Dim rate As Decimal = 0.0
            Dim DiscAmount As Decimal = 0.0
            Dim Taxamt As Decimal = 0.0
            Dim Discounttaxamt As Decimal = 0.0
            ' A DBNull percent skips all updates, including the grand total.
            If Discountper IsNot DBNull.Value Then
                If Discountper > 0 Then
                    If DiscountAddTax(GridViewPOS.GetFocusedRowCellValue("FixedPrice"), Discountper, GridViewPOS.GetFocusedRowCellValue("STaxAmt"), GridViewPOS.GetFocusedRowCellValue("TaxType"), rate, Taxamt, DiscAmount, Errstr) = False Then
                        XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        GridViewPOS.SetFocusedRowCellValue("SalesRate", rate)
                        GridViewPOS.SetFocusedRowCellValue("DiscPer", Discountper)
                        GridViewPOS.SetFocusedRowCellValue("SaleDiscountamt", Format(DiscAmount, "0.00"))
                        GridViewPOS.SetFocusedRowCellValue("TotalSales", Format(rate * GridViewPOS.GetFocusedRowCellValue("Quantity"), "0.00"))
                        GridViewPOS.SetFocusedRowCellValue("TotalTaxValue", Format(Format(Taxamt, "0.00") * GridViewPOS.GetFocusedRowCellValue("Quantity"), "0.00"))
                        GridViewPOS.SetFocusedRowCellValue("TotalDisValue", Format(Format(DiscAmount, "0.00") * GridViewPOS.GetFocusedRowCellValue("Quantity"), "0.00"))
                    End If
                Else
                    ' For zero or a negative percent, SalesRate falls back to FixedPrice, and the
                    ' other amounts come from the locals still at their initial 0.
                    GridViewPOS.SetFocusedRowCellValue("SalesRate", GridViewPOS.GetFocusedRowCellValue("FixedPrice"))
                    GridViewPOS.SetFocusedRowCellValue("DiscPer", Discountper)
                    GridViewPOS.SetFocusedRowCellValue("SaleDiscountamt", Format(DiscAmount, "0.00"))
                    GridViewPOS.SetFocusedRowCellValue("TotalSales", Format(rate * GridViewPOS.GetFocusedRowCellValue("Quantity"), "0.00"))
                    GridViewPOS.SetFocusedRowCellValue("TotalTaxValue", Format(Format(Taxamt, "0.00") * GridViewPOS.GetFocusedRowCellValue("Quantity"), "0.00"))
                    GridViewPOS.SetFocusedRowCellValue("TotalDisValue", Format(Format(DiscAmount, "0.00") * GridViewPOS.GetFocusedRowCellValue("Quantity"), "0.00"))
                End If
                ' Row edits are committed before totals are recomputed, so the summary reads the
                ' updated cell values.
                dtPOS.AcceptChanges()
                Me.SalesGrandtotal(True)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub barbtnPayment_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnPayment.ItemClick
        ' Opens the ledger entry dialog modally, with no exception handling.
        frmLedgerEntry.ShowDialog()
    End Sub

    Private Sub barbtnRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnRefresh.ItemClick
        Try
            ' Reloads the lookup combos; a failure shows an alert, and focus returns to the
            ' material search in either case.
            If Loadcmb(Errstr) = False Then
                AlertControlPOSGift.Show(Me, Version, Errstr, ImageCollectionGift.Images(0))
            End If
            cmbMaterialSearch.Select()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub barbtnledgercreate_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnledgercreate.ItemClick
        Try
            ' Opens the header master dialog modally; errors are ignored.
            frmHeaderMaster.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub

End Class
