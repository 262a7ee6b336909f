' Sets up and drives the sales order entry screen: loading saved grid layouts, applying user
' rights and stored settings, and handling product search and item deletion in the bill grid. The
' load handler runs a fixed series of setup routines that share the Errstr field, and it reports
' each failure in an alert without stopping. As the user types in txtsearch2 while the material
' popup is open, the text either sets the quantity in txtMqty or filters the dtview rows shown in
' GridControl2. Deleting a row from GridViewPOS logs it through sp_itemdelete_save and then
' recomputes the totals.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports System.IO
Imports System.Resources
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraVerticalGrid
Imports DevExpress.XtraVerticalGrid.Rows
Imports DevExpress.XtraPivotGrid
Imports System.Text.RegularExpressions
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraBars

Imports PdfSharp.Pdf
Imports PdfSharp.Drawing


Partial Public Class SalesOrder
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each setup call reports failure by returning False and filling Errstr, so one failing step
    ''' shows an alert and the later steps still run. Only an exception ends the sequence early,
    ''' through the Catch.
    ''' </summary>
    Private Sub POSfrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' A layout file is restored only if it exists, so until the layout button saves one
            ' the grids keep their designer layout.
            If (System.IO.File.Exists(MGeneral.AppPath & "\LayoutXML\POSGrid.xml")) Then
                GridViewPOS.RestoreLayoutFromXml(MGeneral.AppPath & "\LayoutXML\POSGrid.xml")
            End If

            If (System.IO.File.Exists(MGeneral.AppPath & "\LayoutXML\POSSearchGrid.xml")) Then
                GridView2.RestoreLayoutFromXml(MGeneral.AppPath & "\LayoutXML\POSSearchGrid.xml")
            End If

            ' Without the Discount right, both cash discount editor rows are disabled. The amount
            ' row and the percentage row always share one state.
            If POSUserRights.Discount = False Then
                editorRowCashDiscAmt.Enabled = False
                editorRowCashDiscP.Enabled = False
            Else
                editorRowCashDiscAmt.Enabled = True
                editorRowCashDiscP.Enabled = True
            End If

            ' The manual rate toggle mirrors the right, and the sales price column can be neither
            ' edited nor focused without it. The quantity and item discount blocks below follow
            ' the same pattern for their columns.
            If POSUserRights.ManualRate = False Then
                btnCheckManualRate.Checked = False
                GridColumnSalesPrice.OptionsColumn.AllowEdit = False
                GridColumnSalesPrice.OptionsColumn.AllowFocus = False
            Else
                btnCheckManualRate.Checked = True
                GridColumnSalesPrice.OptionsColumn.AllowEdit = True
                GridColumnSalesPrice.OptionsColumn.AllowFocus = True
            End If
            If POSUserRights.ManualQuantity = False Then
                barbtnManualQuantity.Checked = False
                GridColumnQty.OptionsColumn.AllowEdit = False
                GridColumnQty.OptionsColumn.AllowFocus = False
            Else
                barbtnManualQuantity.Checked = True
                GridColumnQty.OptionsColumn.AllowEdit = True
                GridColumnQty.OptionsColumn.AllowFocus = True
            End If
            If POSUserRights.ItemswiseDiscount = False Then
                GridColumnDiscount.OptionsColumn.AllowEdit = False
                GridColumn7Discper.OptionsColumn.AllowEdit = False
            Else
                GridColumnDiscount.OptionsColumn.AllowEdit = True
                GridColumn7Discper.OptionsColumn.AllowEdit = True
            End If

            If POSSettings.PrintOnOff = 1 Then
                barbtnchkPrintOffOn.Checked = True
            Else
                barbtnchkPrintOffOn.Checked = False
            End If
            ' The toggle is the inverse of the setting: AccountType 1 leaves it unchecked, and any
            ' other value checks it.
            If POSSettings.AccountType = 1 Then
                barchkaccounttype.Checked = False
            Else
                barchkaccounttype.Checked = True
            End If
            If SetFindMode(Errstr) = False Then
                AlertControlPOSGift.Show(Me, caption, Errstr, ImageCollectionGift.Images(0))
            End If
            If SetRoundOff(Errstr) = False Then
                AlertControlPOSGift.Show(Me, caption, Errstr, ImageCollectionGift.Images(0))
            End If
            Tablecreation()

            ' HoldbillRead runs only after CreateTable2Hold succeeds, so held bills are never read
            ' into a table that failed to be created.
            If CreateTable2Hold(Errstr) = False Then
                AlertControlPOSGift.Show(Me, caption, Errstr, ImageCollectionGift.Images(0))
            Else
                If HoldbillRead(Errstr) = False Then
                    AlertControlPOSGift.Show(Me, caption, Errstr, ImageCollectionGift.Images(0))
                End If

            End If
            If Loadcmb(Errstr) = False Then
                AlertControlPOSGift.Show(Me, MGeneral.Version, Errstr, ImageCollectionGift.Images(0))
            End If

            ' The header colour is chosen from the toggle set above from AccountType. Green is
            ' used whenever AccountType is not 1.
            If barchkaccounttype.Checked Then
                lblsalesacct.Text = "   Sales Order    "

                Me.LayoutControlGroup1.AppearanceGroup.BackColor = Color.FromArgb(0, 92, 0)
                Me.LayoutControlGroup1.AppearanceGroup.BackColor2 = Color.Green
            Else
                lblsalesacct.Text = "   Sales Order     "
                lblsalesacct.BackColor = Nothing
                Me.LayoutControlGroup1.AppearanceGroup.BackColor = Control.DefaultBackColor
                Me.LayoutControlGroup1.AppearanceGroup.BackColor2 = Control.DefaultBackColor
            End If

            ' The customer lookup is bound to _dtsf only on success. After a failure the combo
            ' keeps whatever data source it had before.
            If _LoadMethod(Errstr) = False Then
                AlertControlPOSGift.Show(Me, MGeneral.Version, Errstr, ImageCollectionGift.Images(0))
            Else
                cmbcustomerCode.Properties.DataSource = _dtsf

            End If
            If CustomerDisplaySettings.Startup = 0 Then
                barchkcustomerpole.Checked = True
            Else
                barchkcustomerpole.Checked = False
            End If
            ' Clears the screen for a new bill after all lookups and held bills are loaded.
            Call NewBillclear(Errstr)
            If POSSettings.ProductCodeVSName = 0 Then
                barbtnProductvsName.Checked = False
            Else
                barbtnProductvsName.Checked = True
            End If

            bscompany.Caption = POSCaption
            bscounterName.Caption = G_CounterName
            ' The status item shows the moment the form loaded. Nothing here refreshes it.
            bslocation.Caption = System.DateTime.Now
            bsusername.Caption = G_StID & ":" & G_UserName
            bsVersion.Caption = MGeneral.Version

            ' This uses the same AccountType test as the toggle block above, so both places give
            ' the layout group the same colours.
            If POSSettings.AccountType = 1 Then

                Me.LayoutControlGroup1.AppearanceGroup.BackColor = Control.DefaultBackColor
                Me.LayoutControlGroup1.AppearanceGroup.BackColor2 = Control.DefaultBackColor
            Else
                Me.LayoutControlGroup1.AppearanceGroup.BackColor = Color.FromArgb(0, 92, 0)
                Me.LayoutControlGroup1.AppearanceGroup.BackColor2 = Color.Green

            End If
        Catch ex As Exception
            AlertControlPOSGift.Show(Me, MGeneral.Version, ex.Message, ImageCollectionGift.Images(0))
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' The new state is written to the in-memory settings first and then saved through
    ''' UpdateTablePOSSettings. A save failure shows Errstr. Any exception is swallowed, and the
    ''' in-memory value stays changed.
    ''' </summary>
    Private Sub barbtnchkPrintOffOn_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnchkPrintOffOn.CheckedChanged
        Try
            If barbtnchkPrintOffOn.Checked = True Then
                POSSettings.PrintOnOff = 1
            Else
                POSSettings.PrintOnOff = 0
            End If
            If UpdateTablePOSSettings(POSSettingsdt, "PrintOnOff", POSSettings.PrintOnOff, Errstr) = False Then
                XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Function _LoadMethod(ByRef ErrorMsg As String) As Boolean
        Try
            _dtsf = New DataTable
            Dim _sqlParam(0) As SqlParameter
            _sqlParam(0) = New SqlParameter("@status", "Cust")
            _dtsf = clsdb._sqlDataAdapter("[ProfileLoad]", _sqlParam).Tables(2)
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Each grid is saved in its own Try, so a failure writing the first file still lets the second
    ''' one be attempted. These are the files the load handler restores.
    ''' </summary>
    Private Sub barbtnSalesLayout_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnSalesLayout.ItemClick
        Try
            Me.GridViewPOS.SaveLayoutToXml(MGeneral.AppPath & "\LayoutXML\POSGrid.xml")
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Try
            Me.GridView2.SaveLayoutToXml(MGeneral.AppPath & "\LayoutXML\POSSearchGrid.xml")
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub txtsearch2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtsearch2.KeyDown
        Try

            ' Ctrl+Down moves focus into the results grid and keeps its current row. A plain Down
            ' also resets the focus to the first row.
            If My.Computer.Keyboard.CtrlKeyDown = True AndAlso e.KeyCode = Keys.Down Then
                GridView2.Focus()
            ElseIf e.KeyCode = Keys.Down Then
                GridView2.FocusedRowHandle = 0
                GridView2.Focus()
            ElseIf e.KeyCode = Keys.Left Then
                txtMqty.Focus()
            End If

        Catch ex As Exception
            AlertControlPOSGift.Show(Me, MGeneral.Version, ex.Message, ImageCollectionGift.Images(0))
        End Try
    End Sub


    ''' <summary>
    ''' Runs only while the material popup is open. Text containing "*" is treated as a quantity
    ''' entry, and any other text becomes the search filter on dtview.
    ''' </summary>
    Private Sub txtsearch2_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtsearch2.KeyUp
        Try
            If cmbMaterialSearch.IsPopupOpen Then
                If txtsearch2.Text.Contains("*") Then
                    Dim pattern As String = txtsearch2.Text
                    Dim rgx As New Regex("(([0-9]+)|([0-9]+\.[0-9]+))x", RegexOptions.IgnoreCase)
                    Dim rgx2 As New Regex("([0-9]+)\*", RegexOptions.IgnoreCase)
                    Dim mtypedqty As Decimal = 0
                    ' The text before the first "number x" match is taken as the quantity.
                    If rgx.IsMatch(pattern) Then
                        Dim numbers() As String = rgx.Split(pattern)
                        mtypedqty = numbers(0)
                        txtMqty.EditValue = mtypedqty
                    ElseIf rgx2.IsMatch(pattern) Then
                        Dim numbers() As String = rgx2.Split(pattern)


                        If Not numbers(0) = "" Then
                            mtypedqty = numbers(0) + numbers(1)
                            txtMqty.EditValue = mtypedqty
                        Else
                            mtypedqty = numbers(1)
                            txtMqty.EditValue = mtypedqty
                        End If


                    Else
                        ' Text with "*" that matches neither pattern sets the quantity to 0.
                        txtMqty.EditValue = mtypedqty
                    End If
                    ' The search box is cleared after a quantity entry, so the next keystrokes
                    ' start a new search.
                    txtsearch2.EditValue = Nothing
                Else


                    cmbMaterialSearch.EditValue = txtsearch2.EditValue
                    If Not cmbMaterialSearch.Text = "" Then
                        ' Single quotes are doubled and wildcards bracketed because the value is
                        ' inserted into a DataView RowFilter LIKE literal.
                        Dim searchValue As String = EscapeLikeValue(cmbMaterialSearch.EditValue)

                        ' With ProductCodeVSName 0, the barcode is searched as well as the name.
                        ' With any other value, only the name and MN_ID are searched.
                        If POSSettings.ProductCodeVSName = 0 Then

                            ' POSFindMode picks the LIKE shape. Mode 0 matches values starting
                            ' with the text, mode 1 matches values containing it, and mode 2
                            ' matches values ending with it. For example, "abc" in mode 2 gives
                            ' "like '%abc'". Any other mode leaves the previous filter in place.
                            If POSSettings.POSFindMode = 0 Then
                                ' MN_ID is included only while the product code column is shown in
                                ' the search grid.
                                If GridColumnProductCode.Visible = True Then
                                    dtview.RowFilter = "MaterialName like '" & searchValue & "%' OR MBarcode like '" & searchValue & "%' OR MN_ID like '" & searchValue & "%' "

                                Else
                                    dtview.RowFilter = "MaterialName like '%" & searchValue & "%' OR MBarcode like '%" & searchValue & "%' "
                                End If
                            ElseIf POSSettings.POSFindMode = 1 Then
                                If GridColumnProductCode.Visible = True Then
                                    dtview.RowFilter = "MaterialName like '%" & searchValue & "%' OR MBarcode like '%" & searchValue & "%' OR MN_ID like '%" & searchValue & "%' "
                                Else

                                    dtview.RowFilter = "MaterialName like '%" & searchValue & "%' OR MBarcode like '%" & searchValue & "%' "
                                End If
                            ElseIf POSSettings.POSFindMode = 2 Then

                                If GridColumnProductCode.Visible = True Then
                                    dtview.RowFilter = "MaterialName like '%" & searchValue & "' OR MBarcode like '%" & searchValue & "' OR MN_ID like '%" & searchValue & "' "

                                Else

                                    dtview.RowFilter = "MaterialName like '%" & searchValue & "' OR MBarcode like '%" & searchValue & "' "

                                End If

                            End If
                            GridControl2.DataSource = dtview

                        Else
                            If POSSettings.POSFindMode = 0 Then
                                dtview.RowFilter = "MaterialName like '" & searchValue & "%' OR MN_ID like '" & searchValue & "%' "


                            ElseIf POSSettings.POSFindMode = 1 Then
                                dtview.RowFilter = "MaterialName like '%" & searchValue & "%' OR MN_ID like '%" & searchValue & "%' "


                            ElseIf POSSettings.POSFindMode = 2 Then
                                dtview.RowFilter = "MaterialName like '%" & searchValue & "' OR MN_ID like '%" & searchValue & "' "

                            End If
                            GridControl2.DataSource = dtview
                        End If
                    Else
                        ' Empty text removes the filter, so every row of dtview is listed.
                        dtview.RowFilter = ""
                        GridControl2.DataSource = dtview
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any failure while parsing or filtering clears the results grid instead of leaving a
            ' stale list.
            GridControl2.DataSource = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Both popup events return focus to txtsearch2, so typing continues there while the list opens
    ''' or closes. The KeyUp filter depends on this.
    ''' </summary>
    Private Sub cmbMaterialSearch_QueryCloseUp(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbMaterialSearch.QueryCloseUp
        txtsearch2.Focus()
    End Sub

    Private Sub cmbMaterialSearch_QueryPopUp(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbMaterialSearch.QueryPopUp
        txtsearch2.Focus()
    End Sub
    ''' <summary>
    ''' Delete removes the focused item after the rights checks. Ctrl+Up, Up on the first row,
    ''' Escape and Enter all send focus back to the material search.
    ''' </summary>
    Private Sub GridViewPOS_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridViewPOS.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                If POSUserRights.ItemsDelete = 0 Then
                    XtraMessageBox.Show("You dont have a Rights to Delete the items." & Environment.NewLine & "Kindly Contact the Administrator.", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                Dim Mproid As Object
                Dim Mname As Object
                Dim Mdelete As Object
                Dim _sqlParams(11) As SqlParameter
                ' An empty grid has no focused row to read, so the handler stops before reading
                ' any cell values.
                If GridViewPOS.RowCount = 0 Then
                    Exit Sub

                End If
                ' These values are read before the row is deleted, because afterwards the focused
                ' row is a different item or none.
                Mproid = GridViewPOS.GetFocusedRowCellValue("M_TRID")
                Mname = GridViewPOS.GetFocusedRowCellValue("MaterialName")
                Mdelete = GridViewPOS.GetFocusedRowCellValue("Delete")
                ' Items whose Delete value is 2 need the admin password dialog. Cancelling it
                ' leaves the row in place.
                If Mdelete = 2 Then
                    frmAdminPass.ShowDialog(AdminPassMode.ItemDelete)
                    If frmAdminPass.DialogResult = Windows.Forms.DialogResult.OK Then
                    Else
                        Exit Sub
                    End If

                End If

                GridViewPOS.DeleteSelectedRows()
                ' AcceptChanges commits the removal, so the row leaves the tables instead of
                ' staying in the Deleted state before the quantity total is recomputed.
                dtPOS.AcceptChanges()
                dtfree.AcceptChanges()
                Qtytot = GetQtyTot()
                _sqlParams(0) = New SqlParameter("@mode", "I")
                _sqlParams(1) = New SqlParameter("@psdl_invoice_billno", VGridControl1.GetCellValue(editorRowInvoiceNumber, 1))
                _sqlParams(2) = New SqlParameter("@psdl_invoice_procode", Mproid)
                _sqlParams(3) = New SqlParameter("@psdl_invoice_description", Mname)
                ' The net amount logged is the value on screen before SalesGrandtotal recomputes
                ' it below.
                _sqlParams(4) = New SqlParameter("@psdl_invoice_netamt", txtNetAmount.EditValue)
                _sqlParams(5) = New SqlParameter("@psdl_invoice_reason", AppSettings.ItemDeleteReason)
                _sqlParams(6) = New SqlParameter("@psdl_invoice_pcname", G_CounterName)
                ' The shift and day numbers are always logged as 0 here.
                _sqlParams(7) = New SqlParameter("@psdl_invoice_shiftno", 0)
                _sqlParams(8) = New SqlParameter("@psdl_invoice_dayno", 0)
                _sqlParams(9) = New SqlParameter("@psdl_invoice_comid", G_COID)
                _sqlParams(10) = New SqlParameter("@psdl_invoice_locid", G_LID)
                _sqlParams(11) = New SqlParameter("@psdl_invoice_userid", G_StID)

                ' A logging failure only shows a message. The row has already been removed and is
                ' not restored.
                If Not clsdb._ExecuteNonQuery("sp_itemdelete_save", _sqlParams) Then XtraMessageBox.Show("The item deletion could not be logged.", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                If SalesGrandtotal(Errstr) = False Then
                    XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                cmbMaterialSearch.Focus()
            ElseIf My.Computer.Keyboard.CtrlKeyDown = True AndAlso e.KeyCode = Keys.Up Then
                cmbMaterialSearch.Focus()
            ElseIf e.KeyCode = Keys.Up AndAlso GridViewPOS.FocusedRowHandle = 0 Then
                cmbMaterialSearch.Focus()
            ElseIf e.KeyCode = Keys.Escape Then
                cmbMaterialSearch.Focus()
            ElseIf e.KeyCode = Keys.Enter Then
                ' CloseEditor posts any cell still being edited before focus leaves the grid.
                GridViewPOS.CloseEditor()
                cmbMaterialSearch.Focus()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


End Class
