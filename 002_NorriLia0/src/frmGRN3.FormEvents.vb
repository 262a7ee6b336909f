' Runs the GRN form's lifecycle and editing events. Loading builds the tables and binds them to
' the grids, and the new-GRN command collects header data through frmGRNEntry, fills dtGRNDetails
' and adds a blank dtGRN line. Each cost-related cell editor, on a keystroke or a value change,
' first calls CalcPurchasePrice with the repository item that changed. It then calls
' MarginCalcuation with the focused row's rate and quantity cells. Ctrl+NumPad2 flips
' AppSettings.ACType and the caption, and closing asks for confirmation while dtGRN holds rows;
' errors pass through the shared Errstr and are shown in message boxes captioned with Version.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Partial Public Class frmGRN3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The prompt appears only while dtGRN has rows; answering No sets e.Cancel so the form stays
    ''' open with its data, while an empty grid closes without asking.
    ''' </summary>
    Private Sub frmGRN3_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If dtGRN.Rows.Count > 0 Then
                Dim result As DialogResult
                result = XtraMessageBox.Show("GRN is Loaded ! Are you Sure to Close?", Version, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If result = DialogResult.No Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Flips ACType: 0 becomes 1 with caption "GRN", and any other value, not only 1, becomes 0
    ''' with caption "GRN(Purchase Entry)". It returns False only when an exception occurs, with the
    ''' message in ErrorMsg for the caller to show.
    ''' </summary>
    Private Function AccountStatus(ByRef ErrorMsg As String) As Boolean
        Try
            If AppSettings.ACType = 0 Then
                AppSettings.ACType = 1
                Me.Text = "GRN"
            Else
                AppSettings.ACType = 0
                Me.Text = "GRN(Purchase Entry)"
            End If

            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try

    End Function
    Private Sub frmGRN3_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' The live Ctrl state is read through My.Computer.Keyboard rather than from e, and it
            ' must be down when the NumPad2 key event arrives.
            If My.Computer.Keyboard.CtrlKeyDown = True And e.KeyCode = Keys.NumPad2 Then
                If AccountStatus(Errstr) = False Then
                    XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub frmGRN3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim txtbox As New TextBox
            ' Tablecreation must run first, because the three DataSource assignments below bind to
            ' the tables it prepares.
            Tablecreation()
            GridControlGRN.DataSource = dtGRN
            VGridControlGRNDetails.DataSource = dtGRNDetails
            GridControlOtherHeader.DataSource = dtoHeader
            ComboLoadMethod()
            ' The form opens with header buttons and item status set to False, and stays that way
            ' until a GRN is started through barbtnNewGRN.
            HeaderButtonStatus(False)
            If ItemStatus(False, Errstr) = False Then XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        ' Adds a fixed twelve-value row, matched to dtGRN's columns by position, and then turns on
        ' cell merging for GridView1.
        dtGRN.Rows.Add(2, 10, "Name", "Name", "MM", 1, 2, 3, 4, 5, 6, 7)
        GridView1.OptionsView.AllowCellMerge = True
        ' Turning on AllowCellMerge for the view alone would let every column merge, so this loop
        ' keeps merging only for MBarcode and sets it False on every other column.
        For i As Integer = 0 To GridView1.Columns.Count - 1
            If GridView1.Columns(i).FieldName = "MBarcode" Then
                GridView1.Columns(i).OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.True
            Else
                GridView1.Columns(i).OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
            End If
        Next
    End Sub
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click



    End Sub

    Private Sub RepositoryItemTextEditDiscount_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RepositoryItemTextEditDiscount.KeyUp
        Try
            ' The value is read from the in-place editor (sender), so it reflects the keystroke
            ' before the grid row is updated.
            Dim Editvalue As Object = CType(sender, TextEdit).EditValue
            If Not Editvalue Is System.DBNull.Value AndAlso Not Editvalue Is Nothing Then
                If CalcPurchasePrice(RepositoryItemTextEditDiscount, CDec(Editvalue), "", "") = False Then XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' The margin is recomputed from the focused row's cells after the price step. A
                ' DBNull cell makes CDec throw, and the Catch below shows that message.
                If MarginCalcuation(CDec(GridViewGRN.GetFocusedRowCellValue("MRPRate")), CDec(GridViewGRN.GetFocusedRowCellValue("PRate")), CDec(GridViewGRN.GetFocusedRowCellValue("NetRate")), CDec(GridViewGRN.GetFocusedRowCellValue("TotalPurchase")), CDec(GridViewGRN.GetFocusedRowCellValue("FreeQty")), CDec(GridViewGRN.GetFocusedRowCellValue("Quantity")), Errstr, 0, True) = False Then XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ' A cleared field (Nothing or DBNull) resets PDis to 0 instead of recalculating.
                GridViewGRN.SetFocusedRowCellValue("PDis", 0)

            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub RepositoryItemLookUpEditTax_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepositoryItemLookUpEditTax.EditValueChanged
        Try
            Dim Editvalue As Object = CType(sender, TextEdit).EditValue
            ' Only DBNull is filtered here. CDec(Nothing) yields 0, so an empty lookup value
            ' reaches CalcPurchasePrice as 0.
            If Not Editvalue Is System.DBNull.Value Then
                If CalcPurchasePrice(RepositoryItemLookUpEditTax, CDec(Editvalue), "", "") = False Then XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                If MarginCalcuation(CDec(GridViewGRN.GetFocusedRowCellValue("MRPRate")), CDec(GridViewGRN.GetFocusedRowCellValue("PRate")), CDec(GridViewGRN.GetFocusedRowCellValue("NetRate")), CDec(GridViewGRN.GetFocusedRowCellValue("TotalPurchase")), CDec(GridViewGRN.GetFocusedRowCellValue("FreeQty")), CDec(GridViewGRN.GetFocusedRowCellValue("Quantity")), Errstr, 0, True) = False Then XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub RepositoryItemTextEditPR_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RepositoryItemTextEditPR.KeyUp
        Try
            Dim Editvalue As Object = CType(sender, TextEdit).EditValue
            If Not Editvalue Is System.DBNull.Value Then
                If CalcPurchasePrice(RepositoryItemTextEditPR, CDec(Editvalue), "", "") = False Then XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' PRate is passed from the editor value instead of the row cell, so the margin
                ' uses the rate being typed.
                If MarginCalcuation(CDec(GridViewGRN.GetFocusedRowCellValue("MRPRate")), CDec(Editvalue), CDec(GridViewGRN.GetFocusedRowCellValue("NetRate")), CDec(GridViewGRN.GetFocusedRowCellValue("TotalPurchase")), CDec(GridViewGRN.GetFocusedRowCellValue("FreeQty")), CDec(GridViewGRN.GetFocusedRowCellValue("Quantity")), Errstr, 0, True) = False Then XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Shared by the text and calc quantity editors.
    ''' </summary>
    Private Sub RepositoryItemTextEditQty_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RepositoryItemTextEditQty.KeyUp, RepositoryItemCalcEditQty.KeyUp
        Try
            Dim Editvalue As Object = CType(sender, TextEdit).EditValue
            If Not Editvalue Is System.DBNull.Value Then
                ' CalcPurchasePrice is always given RepositoryItemCalcEditQty, whichever of the
                ' two editors raised the event, and Quantity for the margin comes from the editor
                ' value.
                If CalcPurchasePrice(RepositoryItemCalcEditQty, CDec(Editvalue), Errstr, "") = False Then XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                If MarginCalcuation(CDec(GridViewGRN.GetFocusedRowCellValue("MRPRate")), CDec(GridViewGRN.GetFocusedRowCellValue("PRate")), CDec(GridViewGRN.GetFocusedRowCellValue("NetRate")), CDec(GridViewGRN.GetFocusedRowCellValue("TotalPurchase")), CDec(GridViewGRN.GetFocusedRowCellValue("FreeQty")), CDec(Editvalue), Errstr, 0, True) = False Then XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub RepositoryItemTextEditSchdiscount_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RepositoryItemTextEditSchdiscount.KeyUp
        Try
            Dim Editvalue As Object = CType(sender, TextEdit).EditValue
            If Not Editvalue Is System.DBNull.Value AndAlso Not Editvalue Is Nothing Then
                If CalcPurchasePrice(RepositoryItemTextEditSchdiscount, CDec(Editvalue), Errstr, "") = False Then XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                If MarginCalcuation(CDec(GridViewGRN.GetFocusedRowCellValue("MRPRate")), CDec(GridViewGRN.GetFocusedRowCellValue("PRate")), CDec(GridViewGRN.GetFocusedRowCellValue("NetRate")), CDec(GridViewGRN.GetFocusedRowCellValue("TotalPurchase")), CDec(GridViewGRN.GetFocusedRowCellValue("FreeQty")), CDec(GridViewGRN.GetFocusedRowCellValue("Quantity")), Errstr, 0, True) = False Then XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ' As with PDis, a cleared scheme discount is written back as 0.
                GridViewGRN.SetFocusedRowCellValue("SchDis", 0)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub RepositoryItemCheckEditItemCheckTax_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepositoryItemCheckEditItemCheckTax.EditValueChanged
        Try
            ' The sender is cast to CheckEdit, so this handler depends on a check editor raising
            ' it.
            Dim Editvalue As Object = CType(sender, DevExpress.XtraEditors.CheckEdit).EditValue
            If Not Editvalue Is System.DBNull.Value Then
                If CalcPurchasePrice(RepositoryItemCheckEditItemCheckTax, CDec(Editvalue), Errstr, "") = False Then XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                If MarginCalcuation(CDec(GridViewGRN.GetFocusedRowCellValue("MRPRate")), CDec(GridViewGRN.GetFocusedRowCellValue("PRate")), CDec(GridViewGRN.GetFocusedRowCellValue("NetRate")), CDec(GridViewGRN.GetFocusedRowCellValue("TotalPurchase")), CDec(GridViewGRN.GetFocusedRowCellValue("FreeQty")), CDec(GridViewGRN.GetFocusedRowCellValue("Quantity")), Errstr, 0, True) = False Then XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub barbtnNewGRN_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnNewGRN.ItemClick
        Try
            ' The save question is asked only when a GRN is loaded; with no rows the handler goes
            ' straight to the entry dialog.
            If dtGRN.Rows.Count > 0 Then
                Dim result As DialogResult
                result = XtraMessageBox.Show("Do you want to save the Existing GRN Record?", Version, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                If result = DialogResult.Yes Then
                    ' The save handler is called directly with Nothing arguments. Flow then
                    ' continues into clearing and starting a new GRN whatever the save did.
                    barbtnsaveGRN_ItemClick(Nothing, Nothing)
                ElseIf result = DialogResult.Cancel Then
                    ' Cancel keeps the current GRN untouched and clears Flag.
                    AppSettings.Flag = False
                    Exit Sub
                ElseIf result = DialogResult.No Then

                Else
                    AppSettings.Flag = False
                    Exit Sub
                End If
            End If

            ' Repeats the entry dialog until a layout loads for the entered supplier and bill, or
            ' the dialog is dismissed.
            While True
                Dim result As Integer
                barbtnsaveGRN.Caption = "Save"
                ' The tables are emptied before the dialog opens, so the previous GRN is gone even
                ' if the user then cancels the entry.
                dtGRNDetails.Rows.Clear()
                dtGRN.Rows.Clear()
                GridControlGRN.Update()
                dtoHeader.Rows.Clear()
                If frmGRNEntry.ShowDialog = Windows.Forms.DialogResult.OK Then
                    result = 0
                    ' result becomes 1 when the C-Form box is checked and 0 otherwise. It is
                    ' stored as the seventh value of the header row.
                    If frmGRNEntry.ChkCForm.Checked = True Then
                        result = 1
                    End If

                    Dim Billformat As String = clsdb.GetBillFormat("GRN", 0, 0)
                    ' If LoadGridLayout returns False, its Errstr is shown and the loop opens the
                    ' entry dialog again.
                    If LoadGridLayout(CInt(frmGRNEntry.cmbsupplier.EditValue), CStr(frmGRNEntry.txtbillno.EditValue), Errstr) = True Then
                        dtGRNDetails.Rows.Clear()
                        dtGRN.Rows.Clear()
                        GridControlGRN.Update()
                        ' The values go into dtGRNDetails by position, so their order must match
                        ' the columns created for that table.
                        dtGRNDetails.Rows.Add(Billformat, frmGRNEntry.DateGRN.EditValue, frmGRNEntry.txtbillno.EditValue, frmGRNEntry.DatePurchase.EditValue, frmGRNEntry.cmbsupplier.EditValue, frmGRNEntry.txttotalbillamount.EditValue, result, frmGRNEntry.txtbasicrate.EditValue, frmGRNEntry.txtdiscountpercentage.EditValue, frmGRNEntry.txtdiscountamt.EditValue)
                        dtGRN.Rows.Add()
                        ' AcceptChanges marks the blank line Unchanged, so it does not count as an
                        ' added row in the table's change tracking.
                        dtGRN.AcceptChanges()

                        ' CDec throws on a DBNull discount percentage, which lands in the Catch
                        ' and clears Flag.
                        Cashdiscountper = CDec(frmGRNEntry.txtdiscountpercentage.EditValue)

                        If ItemStatus(True, Errstr) = False Then
                            XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            AppSettings.Flag = False
                        End If
                        ' PO_ID is reset to -1 each time a GRN is started from this dialog.
                        PO_ID = -1

                        Exit While
                    Else
                        XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                Else
                    ' The dialog was dismissed, so header buttons and item status are switched off
                    ' as on load.
                    HeaderButtonStatus(False)
                    If ItemStatus(False, Errstr) = False Then
                        XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        AppSettings.Flag = False
                    End If

                    ' Flag is cleared on every path that ends without a new GRN and on an
                    ' ItemStatus failure. A successful start leaves it as it was.
                    AppSettings.Flag = False
                    Exit While
                End If
            End While
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            AppSettings.Flag = False
        End Try
    End Sub


End Class
