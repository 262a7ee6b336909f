' Toolbar and button handlers for the GRN form. They refresh grid rows from the material detail
' table, find, clear, delete and update a GRN, edit a list of extra header charges, and print
' barcodes for checked rows. Shared state includes dtGRN (the GRN grid rows), _DataSet.Tables(1)
' (detail rows keyed by DTID, which matches a grid row's M_TRID), dtGRNDetails (the header
' values), dtoHeader with the HID field (the charges list), and Errstr. Helper functions return
' False and fill their ByRef message, which the calling handler then displays. Header editing
' depends on call order: a double-click sets HID and switches btnsaveheader to "Update" before the
' save handler reads HID.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports System.IO
Imports System.Xml
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.BandedGrid


Partial Public Class frmGRN3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Copies barcode, batch, name and both rates from the first detail row whose DTID equals a
    ''' grid row's M_TRID into that grid row. Grid rows with no matching detail row keep their
    ''' current values. Any exception is reported through ErrorMsg and makes the function return
    ''' False.
    ''' </summary>
    Private Function RefreshData(ByRef ErrorMsg As String) As Boolean
        Try
            With Me

                Dim TRID As Integer = 0

                For Each DRow As DataRow In .dtGRN.Rows
                    ' Rows with M_TRID of 0 or below are skipped and left unchanged.
                    If DRow("M_TRID") > 0 Then
                        TRID = DRow("M_TRID")
                        Dim dtsForEdit As IEnumerable(Of DataRow) = _
                                 From DR In ._DataSet.Tables(1) _
                                 Where DR.Field(Of Int32)("DTID") = TRID
                        ' Only the first match is used. If two detail rows both have DTID 12, the
                        ' one earlier in table order supplies the values.
                        If dtsForEdit.Any Then
                            DRow("Barcode") = dtsForEdit(0).Item("MBarcode")
                            DRow("Batch") = dtsForEdit(0).Item("BatchCode")
                            DRow("MaterialName") = dtsForEdit(0).Item("MaterialName")

                            DRow("MRPRate") = dtsForEdit(0).Item("MRPRate")
                            DRow("SalesRate") = dtsForEdit(0).Item("SalesRate")
                        End If

                    End If
                Next

                ' dtview is rebound to every row of the detail table, not only to the rows that
                ' matched.
                .dtview = ._DataSet.Tables(1).AsDataView
            End With
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Runs in a fixed order: reload the combos, pull detail values into the grid, recalculate,
    ''' then zoom. A failed RefreshData is reported but does not stop CalView from running.
    ''' </summary>
    Private Sub barbtnRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnRefresh.ItemClick

        Try
            Me.ComboLoadMethod()
            If RefreshData(Errstr) = False Then XtraMessageBox.Show(Errstr, version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            If CalView(Errstr, True) = False Then XtraMessageBox.Show(Errstr, version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            GridViewGRN.ZoomView()
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, version, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try

    End Sub

    ''' <summary>
    ''' Handles both the find button and the open-file button. The GRN number typed in bartxtGRN is
    ''' loaded by GRNSelect, then ItemStatus(True) and ProfitCellValue run on the loaded data. Only
    ''' Nothing is rejected here, so an empty string is still passed on.
    ''' </summary>
    Private Sub barbtnfindgrn_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnfindgrn.ItemClick, barbtnOpenfileGRN.ItemClick
        Try
            If bartxtGRN.EditValue IsNot Nothing Then
                Me.GRNSelect(bartxtGRN.EditValue, "")
                If ItemStatus(True, Errstr) = False Then XtraMessageBox.Show(Errstr, version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                If ProfitCellValue(Errstr) = False Then XtraMessageBox.Show(Errstr, version, MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub
            Else
                XtraMessageBox.Show("Kindly Enter the GRN No.", version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub RepositoryItemButtonEditGRN_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonEditGRN.ButtonClick
        ' Both arguments are passed as Nothing, so the target handler gets no sender or event
        ' data.
        barbtnGRNFind_ItemClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The button caption chooses the mode. "Save" appends a new charge row, and any other caption
    ''' updates the row whose HID equals the HID field set by the grid double-click. If no row
    ''' matches, dtsForUpdate(0) throws and the alert shows the message. Totals are recomputed
    ''' through Sumtot afterwards.
    ''' </summary>
    Private Sub btnsaveheader_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnsaveheader.Click


        Try


            If btnsaveheader.Text = "Save" Then
                ' Rows.Add assigns these values to the table's columns by position, header first
                ' and amount second.
                dtoHeader.Rows.Add(cmbheader.EditValue, txtotheramount.EditValue)
            Else
                Dim dtsForUpdate As IEnumerable(Of DataRow) = _
                From DR In dtoHeader _
                Where DR.Field(Of Int32)("HID") = HID
                dtsForUpdate(0).Item("Amt") = txtotheramount.EditValue
                dtsForUpdate(0).Item("Header") = cmbheader.EditValue
                ' AcceptChanges marks the edited row as unchanged in dtoHeader.
                dtoHeader.AcceptChanges()

            End If
            GridControlOtherHeader.DataSource = dtoHeader
            ' The editors are emptied but the caption stays as it is. Only btnclearheader and the
            ' GRN clear button switch it back to "Save".
            cmbheader.EditValue = Nothing
            txtotheramount.EditValue = Nothing
            If Sumtot(Errstr) = False Then
                MDIForm.AlertControl1.Show(Me, version, Errstr, MDIForm.ImageCollection1.Images(0))
            End If

        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, version, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try

    End Sub

    ''' <summary>
    ''' Status False puts the charge editor in new-entry mode (delete disabled, caption "Save"), and
    ''' True puts it in edit mode. btnsaveheader branches on the exact caption text, so these
    ''' strings must stay in step with that check.
    ''' </summary>
    Private Function HeaderButtonStatus(Optional ByVal Status As Boolean = False) As Boolean
        Try
            If Status = False Then
                btndeleteheader.Enabled = False
                btnsaveheader.Text = "Save"
            Else
                btndeleteheader.Enabled = True
                btnsaveheader.Text = "Update"
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Private Sub btnclearheader_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclearheader.Click
        Try

            HeaderButtonStatus(False)
            cmbheader.EditValue = Nothing
            ' The amount resets to 0.00 here, whereas the save handler sets it to Nothing.
            txtotheramount.EditValue = 0.00

        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, version, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub


    ''' <summary>
    ''' When the focused GRN row has M_TRID above 0, its matching detail rows are bound to the
    ''' vertical grid, and the grid is emptied when none match. A row with M_TRID of 0 or less
    ''' leaves the previous row's details showing.
    ''' </summary>
    Private Sub GridView2_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewGRN.FocusedRowChanged
        Try

            If GridViewGRN.GetFocusedRowCellValue("M_TRID") > 0 Then
                Dim dtDetails As EnumerableRowCollection(Of DataRow) = _
                From DR In _DataSet.Tables(1) _
                Where DR.Field(Of Int32)("DTID") = GridViewGRN.GetFocusedRowCellValue("M_TRID")
                If dtDetails.Any Then
                    VGridControlMatDesc.DataSource = dtDetails.AsDataView()
                Else
                    VGridControlMatDesc.DataSource = Nothing
                End If
            End If

        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, version, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    ''' <summary>
    ''' Empties dtGRN and rewrites GRNRecent.xml in Apppath from the now-empty table. A later load
    ''' from that file therefore brings back no rows.
    ''' </summary>
    Private Function REcentDataClear(ByRef ErrorMsg As String) As Boolean
        Try

            dtGRN.Rows.Clear()
            If IO.File.Exists(Apppath & "\GRNRecent.xml") Then
                IO.File.Delete(Apppath & "\GRNRecent.xml")
                dtGRN.WriteXml(Apppath & "\GRNRecent.xml")
            Else
                dtGRN.WriteXml(Apppath & "\GRNRecent.xml")
            End If

            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Clears the whole entry. If the file reset fails, the alert is shown and the in-memory tables
    ''' are still cleared. The save caption and the header buttons go back to new-entry mode, and
    ''' ItemStatus(False) runs last.
    ''' </summary>
    Private Sub barbtnClearGRN_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnClearGRN.ItemClick
        Try

            If REcentDataClear(Errstr) = False Then
                MDIForm.AlertControl1.Show(Me, version, Errstr, MDIForm.ImageCollection1.Images(0))
            End If
            barbtnsaveGRN.Caption = "Save"
            dtGRNDetails.Rows.Clear()
            dtGRN.Rows.Clear()
            GridControlGRN.Update()
            dtoHeader.Rows.Clear()
            HeaderButtonStatus(False)
            If ItemStatus(False, Errstr) = False Then XtraMessageBox.Show(Errstr, version, MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub

        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, version, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try

    End Sub


    Private Sub barbtnRecentData_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnRecentData.ItemClick
        RecentData()
    End Sub

    ''' <summary>
    ''' Double-clicking a charge row loads its Header, Amt and HID into the editors and switches to
    ''' Update mode, while clicks outside rows are ignored. If e is not a MouseEventArgs, TryCast
    ''' gives Nothing, reading Location throws, and the alert shows the error.
    ''' </summary>
    Private Sub GridViewHeader_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridViewHeader.DoubleClick
        Try

            Dim info As GridHitInfo
            info = GridViewHeader.CalcHitInfo(TryCast(e, System.Windows.Forms.MouseEventArgs).Location)

            If info.InRow OrElse info.InRowCell Then
                cmbheader.EditValue = GridViewHeader.GetRowCellValue(info.RowHandle, "Header")
                txtotheramount.EditValue = GridViewHeader.GetRowCellValue(info.RowHandle, "Amt")
                HID = GridViewHeader.GetRowCellValue(info.RowHandle, "HID")
                HeaderButtonStatus(True)
            End If

        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, version, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    Private Sub barbtnDeleteGRN_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnDeleteGRN.ItemClick

        Try
            ' An empty GRN number cell stops the delete before the confirmation prompt.
            If VGridControlGRNDetails.GetCellValue(EditorRowGRNNo, 0) = "" Then
                MDIForm.AlertControl1.Show(Me, version, "Kindly Enter the GRNNo", MDIForm.ImageCollection1.Images(0))
                Exit Sub
            End If
            If DevExpress.XtraEditors.XtraMessageBox.Show("Are you sure to Delete?", Version, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then

                ' Purchase_Delete receives the GRN number from the vertical grid and the company
                ' id G_COID. The success alert is shown before ClearText resets the form.
                Dim param(1) As SqlParameter
                param(0) = New SqlParameter("@GRNNO", VGridControlGRNDetails.GetCellValue(EditorRowGRNNo, 0))
                param(1) = New SqlParameter("@COID", G_COID)
                clsdb._ExecuteNonQuery("Purchase_Delete", param)
                MDIForm.AlertControl1.Show(Me, version, "Successfully Deleted", MDIForm.ImageCollection1.Images(1))
                If ClearText(Errstr) = False Then
                    MDIForm.AlertControl1.Show(Me, version, Errstr, MDIForm.ImageCollection1.Images(0))
                    Exit Sub
                End If

            End If

        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, version, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try

    End Sub

    Private Sub barbtnPropetiesWindo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnPropetiesWindo.ItemClick
        Try
            ' Slides the docked properties panel into view.
            panelContainer1.ShowSliding()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' After confirmation, pending vertical-grid edits are committed, then the GRN number and MRP
    ''' values are checked. Rows are split by the sign of Quantity: all positive goes to
    ''' Purchase_Update2, all negative goes to PurchaseReturn_Update2, and a mix is refused. Rows
    ''' with Quantity 0 fall in neither set, so an all-zero or empty grid saves nothing. ClearText
    ''' sits after the confirmation block, so it also runs when the first prompt is answered No.
    ''' </summary>
    Private Sub barbtnUpdate_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnUpdate.ItemClick
        Try
            If XtraMessageBox.Show("Are you sure to Save?", version, MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
                VGridControlGRNDetails.Update()

                If VGridControlGRNDetails.GetCellValue(EditorRowGRNNo, 0) = "" Then
                    MDIForm.AlertControl1.Show(Me, version, "Please Enter the GRNNo", MDIForm.ImageCollection1.Images(0))
                    Exit Sub
                End If
                If CheckMRPValue(Errstr) = False Then
                    MDIForm.AlertControl1.Show(Me, version, Errstr, MDIForm.ImageCollection1.Images(0))
                    Exit Sub

                End If

                ' The first dtGRNDetails row holds the bill amount. With BillAmt 1000 and a grid
                ' total of 950, the prompt shows a balance of 50 and saves only on Yes.
                If dtGRNDetails.Rows(0)("BillAmt") <> txttotalpurchase.EditValue Then
                    If XtraMessageBox.Show("Bill Amount is not Correct Please Check" & Environment.NewLine & "          Are You Sure to Save?" & Environment.NewLine & Environment.NewLine & "Orginal Bill Amount : " & dtGRNDetails.Rows(0)("BillAmt") & Environment.NewLine & "Total Bill Amount :" & txttotalpurchase.EditValue & Environment.NewLine & "Balance Amount :" & (dtGRNDetails.Rows(0)("BillAmt") - txttotalpurchase.EditValue), version, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
                End If

                ' dtPurchase holds the rows with negative quantity (returns), and dtTotal holds
                ' the rows with positive quantity.
                Dim dtPurchase As IEnumerable(Of DataRow) = _
  From DR In dtGRN _
  Where DR.Field(Of Decimal)("Quantity") < 0

                Dim dtTotal As IEnumerable(Of DataRow) = _
        From DR In dtGRN _
        Where DR.Field(Of Decimal)("Quantity") > 0


                If dtTotal.Any And dtPurchase.Any Then
                    XtraMessageBox.Show(Me, "you can't save or update in purchase entry and purchase return in both ", version, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub

                ElseIf dtPurchase.Any And dtTotal.Any = False Then

                    If UpdateGRN("[PurchaseReturn_Update2]", Nothing) = False Then
                        Exit Sub
                    Else
                        MDIForm.AlertControl1.Show(Me, version, "Successfully Updated.", MDIForm.ImageCollection1.Images(1))
                        barbtnsaveGRN.Caption = "Save"

                    End If

                ElseIf dtTotal.Any And dtPurchase.Any = False Then
                    If UpdateGRN("[Purchase_Update2]", Nothing) = False Then
                        Exit Sub
                    Else
                        MDIForm.AlertControl1.Show(Me, version, "Successfully Updated.", MDIForm.ImageCollection1.Images(1))
                        barbtnsaveGRN.Caption = "Save"
                    End If
                End If

            End If

            If ClearText(Errstr) = False Then
                MDIForm.AlertControl1.Show(Me, version, Errstr, MDIForm.ImageCollection1.Images(0))
                Exit Sub
            End If

        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, version, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    Private Sub PropertyGridControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' For each row with Checkitem = 1, a segment "M_TRID:Qty:]" is appended. Qty is Quantity plus
    ''' FreeQty, so M_TRID 15 with 10 bought and 2 free gives "15:12:]". The whole string, the
    ''' packing and expiry dates from frmBarcodeSelector, and the chosen printer name go to
    ''' BarcodePrint.Print2PRN.
    ''' </summary>
    Private Sub barbtnPrintbarcode_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnPrintbarcode.ItemClick

        If XtraMessageBox.Show("Are you sure to print the barcode?", version, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim wf As New DevExpress.Utils.WaitDialogForm
            Dim PackedDate, ExpDate As String
            PackedDate = String.Empty
            ExpDate = String.Empty
            Try

                If GridViewGRN.RowCount > 0 Then

                    wf.Caption = "Kindly Select the Barcode"
                    If frmBarcodeSelector.ShowDialog = DialogResult.OK Then
                        PackedDate = frmBarcodeSelector.txtpackingdate.Text
                        ExpDate = frmBarcodeSelector.txtexpdate.Text

                        Dim BarcodeString As String = String.Empty
                        ' Qty is an Integer, so a fractional sum such as 2.5 is rounded when
                        ' assigned.
                        Dim Qty As Integer = 0
                        For rowindex As Integer = 0 To GridViewGRN.RowCount - 1
                            If GridViewGRN.GetRowCellValue(rowindex, "Checkitem") = 1 Then

                                Qty = GridViewGRN.GetRowCellValue(rowindex, "Quantity") + GridViewGRN.GetRowCellValue(rowindex, "FreeQty")
                                BarcodeString &= GridViewGRN.GetRowCellValue(rowindex, "M_TRID") & ":" & Qty & ":]"
                            End If

                        Next
                        Dim frmPrint As New PrintDialog
                        frmPrint.PrinterSettings = New System.Drawing.Printing.PrinterSettings
                        ' Cancelling the printer dialog skips printing, but the wait dialog still
                        ' closes in Finally.
                        If frmPrint.ShowDialog = DialogResult.OK Then

                            wf.Caption = "Barcode Printing..."
                            If BarcodePrint.Print2PRN(BarcodeString, G_BarcodeName, frmPrint.PrinterSettings.PrinterName, Errstr, PackedDate, ExpDate) = False Then
                                MDIForm.AlertControl1.Show(Me, version, Errstr, MDIForm.ImageCollection1.Images(0))
                                Exit Sub
                            End If

                        End If
                    End If

                End If

            Catch ex As Exception
                MDIForm.AlertControl1.Show(Me, version, ex.Message, MDIForm.ImageCollection1.Images(0))
            Finally
                ' Finally also runs on the Exit Sub after a failed print, so the wait dialog is
                ' closed on every path inside the Try.
                wf.Close()
            End Try

        End If
    End Sub

End Class
