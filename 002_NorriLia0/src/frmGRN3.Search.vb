' Material lookup and row-entry handlers for the purchase grid GridViewGRN. A material can be
' chosen by barcode through cmbMaterialSearch and OnSearch, or from a filtered list in GridView1.
' Either way its batch, name, M_TRID and rates are copied into the focused GridViewGRN row. New
' rows get default tax values, and the grid table is saved to GRNRecent.xml before totals are
' recomputed. Failures come back through ByRef message strings, where Nothing means "not found"
' and "Cancel" means the user closed the picker.
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Views.Grid
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Columns


Imports System.Windows.Forms
Imports System.Data


Partial Public Class frmGRN3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Calls the GetPurchaseLayout procedure with the S_ID and bill number and loads the discount
    ''' settings into Gridlayout. Only the first returned row is used. With no rows, Gridlayout is
    ''' left as it was and the function still returns True.
    ''' </summary>
    Private Function LoadGridLayout(ByVal S_ID As Integer, ByVal Bno As String, ByRef ErrorMsg As String) As Boolean
        Try
            Dim ds As New DataSet
            Dim gprm(1) As SqlParameter

            gprm(0) = New SqlParameter("@S_ID", S_ID)
            gprm(1) = New SqlParameter("@BillNo", Bno)
            ds = clsdb._sqlDataAdapter("GetPurchaseLayout", gprm)
            ' Assumes the procedure returns at least one table. Any exception, including a missing
            ' table, ends in the Catch and returns False with its message.
            If ds.Tables(0).Rows.Count > 0 Then
                Gridlayout.Dis = ds.Tables(0).Rows(0).Item("Disamt")
                Gridlayout.DisUnity = ds.Tables(0).Rows(0).Item("DisUnity")
                Gridlayout.SchDis = ds.Tables(0).Rows(0).Item("SchDisamt")
                Gridlayout.SchUnity = ds.Tables(0).Rows(0).Item("SchDisUnity")
                Gridlayout.AfterTaxSchemeDiscount = ds.Tables(0).Rows(0).Item("AfterTaxSch")
                Gridlayout.AfterTaxDiscount = ds.Tables(0).Rows(0).Item("AfterTaxDis")
                ' SelectChkbox runs after all six Gridlayout values are set, so it sees the newly
                ' loaded settings. Its failure message passes straight through ErrorMsg.
                If Not SelectChkbox(ErrorMsg) Then Return False
            End If
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    Private Sub barbtnPrintview_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnPrintview.ItemClick
        Try
            ' Opens a print preview of the purchase grid.
            Me.GridViewGRN.ShowPrintPreview()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub txtSearchitems_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearchitems.KeyUp
        Try
            ' An empty box leaves the previous RowFilter in place rather than clearing it.
            If txtSearchitems.Text <> "" Then
                Dim searchText As String = EscapeLikeValue(txtSearchitems.EditValue)
                ' Prefix match on either column. Typing "ab" gives "MaterialName like 'ab%' OR
                ' MBarcode like 'ab%'". The text goes through EscapeLikeValue before it is placed
                ' inside the quotes.
                dtview.RowFilter = "MaterialName like '" & searchText & "%' OR MBarcode like '" & searchText & "%' "
                GridControl1.DataSource = dtview
            End If
        Catch ex As Exception
            ' A filter that fails to parse clears the result grid, so no stale rows remain.
            GridControl1.DataSource = Nothing
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmbMaterialSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbMaterialSearch.KeyDown
        Try
            ' Only Enter triggers a lookup. A DBNull edit value exits before b is assigned.
            If e.KeyCode = Keys.Enter Then
                If CType(sender, DevExpress.XtraEditors.PopupContainerEdit).EditValue Is DBNull.Value Then Exit Sub
                b = CType(sender, DevExpress.XtraEditors.PopupContainerEdit).EditValue
                If b <> "" Then
                    ' If OnSearch returns False with Errstr Nothing, the barcode was not found and
                    ' the user is offered a new material. Errstr "Cancel" means the multi-match
                    ' picker was closed, so no message is shown. Any other text is a real error.
                    If OnSearch(b, Errstr) = False Then
                        If Errstr Is Nothing Then
                            If XtraMessageBox.Show("         Material is Not Exists!    " & Environment.NewLine & "Do you want to create a New Material?", MGeneral.Version, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                                barbtnRefresh_ItemClick(Nothing, Nothing)
                                ' After the refresh action, the lookup is tried once more. Its
                                ' result is ignored, and focus moves to the barcode column either
                                ' way.
                                If OnSearch(b, Errstr) = False Then
                                End If
                                Me.GridViewGRN.FocusedColumn = Me.ColumnBarcode
                            End If
                        ElseIf Errstr <> "Cancel" Then
                            XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmbMaterialSearch_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbMaterialSearch.KeyUp
        Try
        Catch ex As Exception
            GridControl1.DataSource = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Looks the barcode up and fills the focused GridViewGRN row. With 0 matches it returns False
    ''' and ErrorMsg Nothing. With 1 match it copies the row, including Barcode. With more than one
    ''' it opens the MSearch picker.
    ''' </summary>
    Private Function OnSearch(ByVal Barcode As String, ByRef ErrorMsg As String) As Boolean
        Try
            Dim ds As DataSet
            Dim drM As DataRow
            ds = clsdb.GetMeterialBarcode(Barcode)
            If ds.Tables(0).Rows.Count > 0 Then
                If ds.Tables(0).Rows.Count > 1 Then
                    ' The barcode is stored in the shared G_Barcode before the modal dialog opens,
                    ' where the picker can read it.
                    G_Barcode = Barcode

                    My.Forms.MSearch.ShowDialog()

                    If My.Forms.MSearch.DialogResult = DialogResult.OK Then
                        ' The material is reloaded by G_M_TRID and only its first row is used.
                        ' This branch does not write the Barcode cell, unlike the single-match
                        ' branch.
                        _dsM = clsdb.GetMeterial(G_M_TRID, 0, 1D)
                        Me.GridViewGRN.SetFocusedRowCellValue("Batch", _dsM.Tables(0).Rows(0).Item("BatchCode"))
                        Me.GridViewGRN.SetFocusedRowCellValue("MaterialName", _dsM.Tables(0).Rows(0).Item("MaterialName"))
                        Me.GridViewGRN.SetFocusedRowCellValue("M_TRID", _dsM.Tables(0).Rows(0).Item("M_TRID"))
                        Me.GridViewGRN.SetFocusedRowCellValue("MRPRate", _dsM.Tables(0).Rows(0).Item("MRPRate"))
                        Me.GridViewGRN.SetFocusedRowCellValue("SalesRate", _dsM.Tables(0).Rows(0).Item("SalesRate"))
                        Me.GridViewGRN.SetFocusedRowCellValue("LastMargin", _dsM.Tables(0).Rows(0).Item("Margin"))
                        Return True
                    Else
                        ' "Cancel" is the marker cmbMaterialSearch_KeyDown uses to stay silent.
                        ErrorMsg = "Cancel"
                        Return False
                    End If
                Else
                    drM = ds.Tables(0).Rows(0)
                    Me.GridViewGRN.SetFocusedRowCellValue("Batch", drM.Item("BatchCode"))
                    Me.GridViewGRN.SetFocusedRowCellValue("Barcode", Barcode)
                    Me.GridViewGRN.SetFocusedRowCellValue("MaterialName", drM.Item("MaterialName"))
                    Me.GridViewGRN.SetFocusedRowCellValue("M_TRID", drM.Item("M_TRID"))
                    Me.GridViewGRN.SetFocusedRowCellValue("MRPRate", drM.Item("MRPRate"))
                    Me.GridViewGRN.SetFocusedRowCellValue("SalesRate", drM.Item("SalesRate"))
                    Me.GridViewGRN.SetFocusedRowCellValue("LastMargin", drM.Item("Margin"))
                    Return True
                End If
            Else
                ' Nothing, not text, is what separates "not found" from an exception message.
                ErrorMsg = Nothing
                Return False
            End If
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    Private Sub GridView2_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles GridViewGRN.InitNewRow
        Try
            ' M_TRID -1 marks a row with no material yet. barbtnEditMaterial_ItemClick accepts
            ' only M_TRID > 0.
            GridViewGRN.SetRowCellValue(e.RowHandle, "THID", TaxDefault)
            GridViewGRN.SetRowCellValue(e.RowHandle, "TaxType", TaxTypeDefault)
            GridViewGRN.SetRowCellValue(e.RowHandle, "M_TRID", -1)
            ' Rewrites GRNRecent.xml with its schema each time a row is added. The True argument
            ' also writes related child tables.
            dtGRN.WriteXml(AppPath & "\GRNRecent.xml", XmlWriteMode.WriteSchema, True)
            ' Totals are recomputed after the defaults are set, so the new row is counted with its
            ' default tax.
            If Sumtot(Errstr) = False Then
                XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txtSearchitems_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearchitems.KeyDown
        Try
            ' The Down arrow moves focus from the search box into the result list.
            If e.KeyCode = Keys.Down Then
                GridControl1.Focus()
            End If
        Catch ex As Exception
            My.Forms.MDIForm.AlertControl1.Show(Me, MGeneral.Version, ex.Message, My.Forms.MDIForm.ImageCollection1.Images.Item(0))
        End Try
    End Sub
    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        Dim Errstr As String
        Dim FRH As Integer
        Try
            ' Enter copies the focused result row into the focused purchase row. Unlike OnSearch,
            ' it does not set LastMargin.
            If e.KeyCode = Keys.Enter Then
                Errstr = String.Empty
                FRH = Me.GridView1.FocusedRowHandle
                Me.GridViewGRN.SetFocusedRowCellValue("Barcode", Me.GridView1.GetRowCellValue(FRH, "MBarcode"))
                Me.GridViewGRN.SetFocusedRowCellValue("M_TRID", Me.GridView1.GetRowCellValue(FRH, "M_TRID"))
                Me.GridViewGRN.SetFocusedRowCellValue("Batch", Me.GridView1.GetRowCellValue(FRH, "BatchCode"))
                Me.GridViewGRN.SetFocusedRowCellValue("MaterialName", Me.GridView1.GetRowCellValue(FRH, "MaterialName"))
                Me.GridViewGRN.SetFocusedRowCellValue("MRPRate", Me.GridView1.GetRowCellValue(FRH, "MRPRate"))
                Me.GridViewGRN.SetFocusedRowCellValue("SalesRate", Me.GridView1.GetRowCellValue(FRH, "SalesRate"))
                txtSearchitems.Focus()

            ElseIf My.Computer.Keyboard.CtrlKeyDown AndAlso e.KeyCode = Keys.Up Then
                txtSearchitems.Focus()
                txtSearchitems.Select(txtSearchitems.Text.Length, 1)
            End If
        Catch ex As Exception
            My.Forms.MDIForm.AlertControl1.Show(Me, MGeneral.Version, ex.Message, My.Forms.MDIForm.ImageCollection1.Images.Item(0))
        End Try
    End Sub

    Private Sub GridView2_ShowingEditor(ByVal sender As Object, ByVal e As CancelEventArgs) Handles GridViewGRN.ShowingEditor
        Try

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub cmbMaterialSearch_QueryPopUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbMaterialSearch.QueryPopUp
        Try
            ' AddNewRow runs only when the focused Barcode value is Nothing. Adding a row fires
            ' GridView2_InitNewRow and its defaults.
            If Me.GridViewGRN.GetFocusedRowCellValue("Barcode") Is Nothing Then
                Me.GridViewGRN.AddNewRow()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub barbtnEditMaterial_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnEditMaterial.ItemClick
        Try
            ' An empty grid does nothing. Otherwise the focused row needs a real material, meaning
            ' M_TRID above the -1 default, before the refresh action runs.
            If GridViewGRN.RowCount > 0 Then
                If Me.GridViewGRN.GetRowCellValue(Me.GridViewGRN.FocusedRowHandle, "M_TRID") > 0 Then
                    barbtnRefresh_ItemClick(Nothing, Nothing)
                Else
                    XtraMessageBox.Show("Kindly Select the Material Properly.", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
