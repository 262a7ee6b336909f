' Sets up the point-of-sale form and handles its keyboard-driven item search and line deletion. On
' load it restores saved grid layouts, applies the user's rights and stored settings to editors
' and toggles, then calls helpers that prepare tables, held bills, combos and the customer list.
' Typing in txtsearch2 with the search popup open either sets a quantity in txtMqty (when the text
' contains "*") or filters the shared dtview shown in GridControl2. Deleting a line from
' GridViewPOS commits the removal in dtPOS and dtfree, logs it through a stored procedure and
' recalculates totals. Focus is passed back to cmbMaterialSearch after most grid actions.
Imports System.IO
Imports DevExpress.XtraReports.UI
Imports System.Data.SqlClient
Imports System.Drawing.Text
Imports System.Text.RegularExpressions
Imports DevExpress.XtraGrid.Views.Base
Imports PdfSharp.Pdf
Imports PdfSharp
Imports DevExpress.XtraPrinting

Imports System.Drawing.Printing
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports System.Runtime.InteropServices
Imports System.Drawing.Imaging
Partial Public Class Sale
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each helper call below reports failure through Errstr and an alert, and loading then carries
    ''' on. A right or setting of 0 disables or unchecks the matching feature, and any other value
    ''' enables it. CustomerDisplaySettings.Startup is the reverse: 0 checks the pole toggle.
    ''' </summary>
    Private Sub POSfrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            txtreturnsalescaption.Text = ""
            txtreturnsalescaption.BackColor = Nothing
            ' Layout files are only read if they exist, so the first run keeps the designer layout
            ' until barbtnSalesLayout saves one.
            If File.Exists(AppPath & "\LayoutXML\POSGrid.xml") Then
                GridViewPOS.RestoreLayoutFromXml(AppPath & "\LayoutXML\POSGrid.xml")
            End If
            If File.Exists(AppPath & "\LayoutXML\POSSearchGrid.xml") Then
                GridView2.RestoreLayoutFromXml(AppPath & "\LayoutXML\POSSearchGrid.xml")
            End If
            If POSUserRights.Discount = 0 Then
                editorRowCashDiscAmt.Enabled = False
                editorRowCashDiscP.Enabled = False
            Else
                editorRowCashDiscAmt.Enabled = True
                editorRowCashDiscP.Enabled = True
            End If
            If POSUserRights.ManualRate = 0 Then
                btnCheckManualRate.Checked = False
                GridColumnSalesPrice.OptionsColumn.AllowEdit = False
                GridColumnSalesPrice.OptionsColumn.AllowFocus = False
            Else
                btnCheckManualRate.Checked = True
                GridColumnSalesPrice.OptionsColumn.AllowEdit = True
                GridColumnSalesPrice.OptionsColumn.AllowFocus = True
            End If

            If POSUserRights.ManualQuantity = 0 Then
                barbtnManualQuantity.Checked = False
                GridColumnQty.OptionsColumn.AllowEdit = False
                GridColumnQty.OptionsColumn.AllowFocus = False
            Else
                barbtnManualQuantity.Checked = True
                GridColumnQty.OptionsColumn.AllowEdit = True
                GridColumnQty.OptionsColumn.AllowFocus = True
            End If
            If POSUserRights.ItemswiseDiscount = 0 Then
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
            ' AccountType 1 leaves the toggle unchecked ("Sales 1"). Any other value checks it,
            ' and the green "Sales 2" styling is applied further down.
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

            ' Tablecreation runs before the hold-table step. Held bills are read only when
            ' CreateTable2Hold succeeds, because HoldbillRead depends on that table.
            Tablecreation()
            If CreateTable2Hold(Errstr) = False Then
                AlertControlPOSGift.Show(Me, caption, Errstr, ImageCollectionGift.Images(0))
            Else
                If HoldbillRead(Errstr) = False Then
                    AlertControlPOSGift.Show(Me, caption, Errstr, ImageCollectionGift.Images(0))
                End If
            End If
            If Loadcmb(Errstr) = False Then
                AlertControlPOSGift.Show(Me, Version, Errstr, ImageCollectionGift.Images(0))
            End If
            ' This colouring follows the toggle just set from AccountType, so it matches the
            ' AccountType block at the end of this method.
            If barchkaccounttype.Checked = True Then
                lblsalesacct.Text = "    Sales 2    "
                LayoutControlGroup1.AppearanceGroup.BackColor = Color.FromArgb(&H0, &H5C, &H0)
                LayoutControlGroup1.AppearanceGroup.BackColor2 = Color.Green
            Else
                lblsalesacct.Text = "   Sales 1     "
                lblsalesacct.BackColor = Nothing
                LayoutControlGroup1.AppearanceGroup.BackColor = DefaultBackColor
                LayoutControlGroup1.AppearanceGroup.BackColor2 = Control.DefaultBackColor
            End If

            ' The customer lookup is bound only when the profile query succeeds. On failure the
            ' combo keeps whatever data source it had before.
            If _LoadMethod(Errstr) = False Then
                AlertControlPOSGift.Show(Me, Version, Errstr, ImageCollectionGift.Images(0))
            Else
                cmbcustomerCode.Properties.DataSource = _dtsf
            End If

            If POSSettings.RegionalLanguage = 1 Then

            Else

            End If

            If POSSettings.ShowDoubleMRP = 0 Then

            Else

            End If
            If CustomerDisplaySettings.Startup = 0 Then
                barchkcustomerpole.Checked = True
            Else
                barchkcustomerpole.Checked = False
            End If
            NewBillclear(Errstr)
            If POSSettings.ProductCodeVSName = 0 Then
                barbtnProductvsName.Checked = False
            Else
                barbtnProductvsName.Checked = True
            End If
            bscompany.Caption = POSCaption
            bscounterName.Caption = G_CounterName
            ' The status bar shows the date and time once, at load, and does not update
            ' afterwards.
            bslocation.Caption = Date.Now
            bsusername.Caption = G_StID & ":" & G_UserName
            bsVersion.Caption = Version
            If POSSettings.AccountType = 1 Then
                LayoutControlGroup1.AppearanceGroup.BackColor = DefaultBackColor
                LayoutControlGroup1.AppearanceGroup.BackColor2 = Control.DefaultBackColor
            Else
                LayoutControlGroup1.AppearanceGroup.BackColor = Color.FromArgb(&H0, &H5C, &H0)
                LayoutControlGroup1.AppearanceGroup.BackColor2 = Color.Green
            End If

        Catch ex As Exception
            AlertControlPOSGift.Show(Me, Version, ex.Message, ImageCollectionGift.Images(0))
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Maps the toggle to 1 or 0 in POSSettings and stores that value in the settings table, so it
    ''' takes effect for later bills and on the next load.
    ''' </summary>
    Private Sub barbtnchkPrintOffOn_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnchkPrintOffOn.CheckedChanged
        Try
            If barbtnchkPrintOffOn.Checked = True Then
                POSSettings.PrintOnOff = 1
            Else
                POSSettings.PrintOnOff = 0
            End If

            If UpdateTablePOSSettings(POSSettingsdt, "PrintOnOff", POSSettings.PrintOnOff, Errstr) = False Then
                XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Runs the ProfileLoad procedure with status "Cust" and keeps its third result table (index 2)
    ''' in _dtsf. Any exception, including a result with fewer tables, returns False with the
    ''' message in ErrorMsg.
    ''' </summary>
    Private Function _LoadMethod(ByRef ErrorMsg As String) As Boolean
        Try
            _dtsf = New DataTable
            Dim _Param() As SqlParameter = {New SqlParameter("@status", "Cust")}
            _dtsf = clsdb._sqlDataAdapter("[ProfileLoad]", _Param).Tables(2)
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Writes both grid layouts to the same paths POSfrm_Load reads. Separate Try blocks let the
    ''' search-grid layout still be saved if saving the sales grid fails.
    ''' </summary>
    Private Sub barbtnSalesLayout_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnSalesLayout.ItemClick
        Try
            GridViewPOS.SaveLayoutToXml(AppPath & "\LayoutXML\POSGrid.xml")
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Try
            GridView2.SaveLayoutToXml(AppPath & "\LayoutXML\POSSearchGrid.xml")
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txtsearch2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtsearch2.KeyDown
        Try
            ' Ctrl+Down is tested first because the plain Down branch would otherwise also catch
            ' it. It moves focus into the results grid without moving its current row.
            If My.Computer.Keyboard.CtrlKeyDown = True AndAlso e.KeyCode = Keys.Down Then
                GridView2.Focus()

            ElseIf e.KeyCode = Keys.Down Then
                ' Plain Down starts at the first result row. Left jumps to the manual quantity
                ' box.
                GridView2.FocusedRowHandle = 0
                GridView2.Focus()
            ElseIf e.KeyCode = Keys.Left Then
                txtMqty.Focus()
            End If
        Catch ex As Exception
            AlertControlPOSGift.Show(Me, Version, ex.Message, ImageCollectionGift.Images(0))
        End Try
    End Sub
    ''' <summary>
    ''' Works only while the material search popup is open. Text containing "*" is read as a
    ''' quantity entry rather than a search. Any exception clears GridControl2's data source.
    ''' </summary>
    Private Sub txtsearch2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtsearch2.KeyUp
        Try
            If cmbMaterialSearch.IsPopupOpen = True Then

                If txtsearch2.Text.Contains("*") Then
                    Dim str As String = txtsearch2.Text
                    ' The first pattern matches a number followed by "x". Its capture groups make
                    ' Split also return the captured digits. The second pattern matches digits
                    ' followed by "*".
                    Dim regexSplit As Regex = New Regex("(([0-9]+)|([0-9]+\.[0-9]+))x", RegexOptions.IgnoreCase)
                    Dim regexSplit2 As Regex = New Regex("([0-9]+)\*", RegexOptions.IgnoreCase)
                    Dim ndec, ndec1 As Decimal
                    If regexSplit.IsMatch(str) = True Then
                        Dim arr() As String = regexSplit.Split(str)
                        ' The text before the first "x" match is converted to a Decimal and used
                        ' as the quantity.
                        ndec = CType(arr(0), Decimal)
                        txtMqty.EditValue = ndec
                    ElseIf regexSplit2.IsMatch(str) = True Then
                        Dim arr() As String = regexSplit2.Split(str)
                        ' Split leaves any text before the digits in arr(0). For "1.5*" the match
                        ' is "5*", so arr(0) is "1." and arr(1) is "5". Joining them gives "1.5"
                        ' and quantity 1.5. For "3*", arr(0) is empty and quantity is 3.
                        If arr(0) <> "" Then
                            ndec1 = arr(0) + arr(1)
                            txtMqty.EditValue = ndec1
                        Else
                            ndec1 = arr(1)
                            txtMqty.EditValue = ndec1
                        End If
                    Else
                        ' With neither pattern matched, ndec is still its default of 0, so the
                        ' quantity becomes 0.
                        txtMqty.EditValue = ndec
                    End If

                    ' The search box is cleared and the method exits, so a quantity entry never
                    ' filters the results.
                    txtsearch2.EditValue = vbNullString
                    Exit Sub
                Else
                    ' Without "*", the typed text becomes the combo's value, and that value drives
                    ' the filter below.
                    cmbMaterialSearch.EditValue = txtsearch2.EditValue
                End If
                If cmbMaterialSearch.Text <> "" Then
                    ' POSFindMode picks the LIKE pattern: 0 is starts-with, 1 is contains and 2 is
                    ' ends-with. ProductCodeVSName 0 searches barcode too, and other values search
                    ' only name and MN_ID.
                    Dim searchText As String = EscapeLikeValue(cmbMaterialSearch.EditValue)
                    If POSSettings.ProductCodeVSName = 0 Then
                        If POSSettings.POSFindMode = 0 Then
                            If GridColumnProductCode.Visible = True Then
                                dtview.RowFilter = "MaterialName like '" & searchText & "%' OR MBarcode like '" & searchText & "%' OR MN_ID like '" & searchText & "%' "
                            Else
                                ' When the product code column is hidden, mode 0 searches name and
                                ' barcode with a contains pattern, not starts-with, and MN_ID is
                                ' left out.
                                dtview.RowFilter = "MaterialName like '%" & searchText & "%' OR MBarcode like '%" & searchText & "%' "
                            End If
                        ElseIf POSSettings.POSFindMode = 1 Then
                            If GridColumnProductCode.Visible = True Then
                                dtview.RowFilter = "MaterialName like '%" & searchText & "%' OR MBarcode like '%" & searchText & "%' OR MN_ID like '%" & searchText & "%' "
                            Else
                                dtview.RowFilter = "MaterialName like '%" & searchText & "%' OR MBarcode like '%" & searchText & "%' "
                            End If
                        ElseIf POSSettings.POSFindMode = 2 Then
                            If GridColumnProductCode.Visible = True Then
                                dtview.RowFilter = "MaterialName like '%" & searchText & "' OR MBarcode like '%" & searchText & "' OR MN_ID like '%" & searchText & "' "
                            Else
                                dtview.RowFilter = "MaterialName like '%" & searchText & "' OR MBarcode like '%" & searchText & "' "
                            End If
                        End If
                        GridControl2.DataSource = dtview
                    Else
                        If POSSettings.POSFindMode = 0 Then
                            dtview.RowFilter = "MaterialName like '" & searchText & "%' OR MN_ID like '" & searchText & "%' "
                        ElseIf POSSettings.POSFindMode = 1 Then
                            dtview.RowFilter = "MaterialName like '%" & searchText & "%' OR MN_ID like '%" & searchText & "%' "
                        ElseIf POSSettings.POSFindMode = 2 Then
                            dtview.RowFilter = "MaterialName like '%" & searchText & "' OR MN_ID like '%" & searchText & "' "
                        End If
                        GridControl2.DataSource = dtview
                    End If
                Else
                    ' An empty search removes the filter, so all rows in dtview are shown again.
                    dtview.RowFilter = ""
                    GridControl2.DataSource = dtview
                End If
            End If
        Catch ex As Exception
            GridControl2.DataSource = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Both popup events return focus to txtsearch2, so keystrokes keep reaching the KeyUp filter
    ''' while the dropdown opens or closes.
    ''' </summary>
    Private Sub cmbMaterialSearch_QueryCloseUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbMaterialSearch.QueryCloseUp
        txtsearch2.Focus()
    End Sub
    Private Sub cmbMaterialSearch_QueryPopUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbMaterialSearch.QueryPopUp
        txtsearch2.Focus()
    End Sub
    Private Sub GridViewPOS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridViewPOS.KeyDown
        Try
            ' Delete needs the ItemsDelete right. An empty grid leaves nothing to remove.
            If e.KeyCode = Keys.Delete Then
                If POSUserRights.ItemsDelete = 0 Then
                    XtraMessageBox.Show("You dont have a Rights to Delete the items." + Environment.NewLine + "Kindly Contact the Administrator.", Version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                If GridViewPOS.RowCount = 0 Then Exit Sub
                ' Code and name are read before the row is deleted, because afterwards the focused
                ' row is a different line. They are needed for the deletion log.
                Dim mtrid As Object = GridViewPOS.GetFocusedRowCellValue("M_TRID")
                Dim materialname As Object = GridViewPOS.GetFocusedRowCellValue("MaterialName")


                Dim Deletetype As Object = GridViewPOS.GetFocusedRowCellValue("Delete")
                ' A line whose Delete cell is 2 also needs the admin password dialog to return OK.
                ' Cancelling leaves the line in place.
                If Deletetype = 2 Then
                    frmAdminPass.ShowDialog(AdminPassMode.ItemDelete)
                    If frmAdminPass.DialogResult = Windows.Forms.DialogResult.OK Then

                    Else
                        Exit Sub
                    End If
                End If
                GridViewPOS.DeleteSelectedRows()
                ' AcceptChanges removes the rows marked as deleted from dtPOS and dtfree, so
                ' totals computed from the tables no longer count them.
                dtPOS.AcceptChanges()
                dtfree.AcceptChanges()
                Qtytot = GetQtyTot()
                ' The log records the bill number, item, configured reason, counter, company,
                ' location and user. Shift and day numbers are always sent as 0. The net amount is
                ' read before SalesGrandtotal runs.
                Dim _Param() As SqlParameter = {New SqlParameter("@mode", "I"), _
                                       New SqlParameter("@psdl_invoice_billno", VGridControl1.GetCellValue(editorRowInvoiceNumber, 1)), _
                                       New SqlParameter("@psdl_invoice_procode", mtrid), _
                                       New SqlParameter("@psdl_invoice_description", materialname), _
                                       New SqlParameter("@psdl_invoice_netamt", txtNetAmount.EditValue), _
                                       New SqlParameter("@psdl_invoice_reason", AppSettings.ItemDeleteReason), _
                                       New SqlParameter("@psdl_invoice_pcname", G_CounterName), _
                                       New SqlParameter("@psdl_invoice_shiftno", 0), _
                                       New SqlParameter("@psdl_invoice_dayno", 0), _
                                       New SqlParameter("@psdl_invoice_comid", G_COID), _
                                       New SqlParameter("@psdl_invoice_locid", G_LID), _
                                       New SqlParameter("@psdl_invoice_userid", G_StID)}
                ' A logging failure only shows a message, and the line stays deleted.
                If clsdb._ExecuteNonQuery("sp_itemdelete_save", _Param) = False Then
                    XtraMessageBox.Show("The item deletion could not be logged.", Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                ' Totals are recalculated after the log call. A failure here is also only
                ' reported.
                If SalesGrandtotal(Errstr) = False Then
                    XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                cmbMaterialSearch.Focus()
            ElseIf My.Computer.Keyboard.CtrlKeyDown = True AndAlso e.KeyCode = Keys.Up Then
                cmbMaterialSearch.Focus()
            ElseIf e.KeyCode = Keys.Up AndAlso GridViewPOS.FocusedRowHandle = 0 Then
                cmbMaterialSearch.Focus()
            ElseIf e.KeyCode = Keys.Escape Then
                cmbMaterialSearch.Focus()
            ElseIf e.KeyCode = Keys.Enter Then
                GridViewPOS.CloseEditor()
                cmbMaterialSearch.Focus()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
