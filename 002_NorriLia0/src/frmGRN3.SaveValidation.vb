' Handles the goods-received grid: saving, finding, adding and deleting rows, and checking prices.
' The save button closes the open editor and runs CalView, then checks the GRN number, prices and
' bill total. It sends the rows to a purchase or a purchase-return stored procedure, chosen by the
' sign of each row's Quantity, and then clears the form. The button caption ("Save" or "Update")
' is the form's mode. dtGRN holds the line items shared by the grid handlers, and dtGRNDetails row
' 0 holds the header's bill amount.
Imports System
Imports System.Data
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraVerticalGrid.Events
Imports DevExpress.XtraEditors.Repository
Partial Public Class frmGRN3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Copies the Gridlayout flags onto the bar checkboxes and menu items. Only a flag value of 1
    ''' counts as on; anything else clears the check. Amount mode gives the discount editors a
    ''' two-decimal "n2" mask, and any other value gives a percent "P" mask. Exceptions go back
    ''' through ErrorMsg with a False result.
    ''' </summary>
    Private Function SelectChkbox(ByRef ErrorMsg As String) As Boolean
        Try
            If Gridlayout.SchDis = 1 Then
                Me.barchkschdisamt.Checked = True
                Me._MenuSchPec.Checked = True
                Me.RepositoryItemTextEditSchdiscount.Mask.EditMask = "n2"
            Else
                Me.barchkschdisamt.Checked = False
                Me._MenuSchPec.Checked = False
                Me.RepositoryItemTextEditSchdiscount.Mask.EditMask = "P"
            End If
            If Gridlayout.SchUnity = 1 Then
                Me.Barchkschunity.Checked = True
                Me._MenuDisSingle.Checked = True
            Else
                Me.Barchkschunity.Checked = False
                Me._MenuDisSingle.Checked = False
            End If


            If Gridlayout.Dis = 1 Then
                Me.BarChkDisAmount.Checked = True
                Me._MenuDisPec.Checked = True
                Me.RepositoryItemTextEditDiscount.Mask.EditMask = "n2"
            Else
                Me.BarChkDisAmount.Checked = False
                Me._MenuDisPec.Checked = False
                Me.RepositoryItemTextEditDiscount.Mask.EditMask = "P"

            End If
            If Gridlayout.DisUnity = 1 Then
                BarChkDisUnity.Checked = True
                Me._MenuDisSingle.Checked = True
            Else
                Me.BarChkDisUnity.Checked = False
                Me._MenuDisSingle.Checked = False
            End If

            If Gridlayout.AfterTaxDiscount = 1 Then
                Me.barchkaftertaxdiscount.Checked = True
            Else
                Me.barchkaftertaxdiscount.Checked = False
            End If
            If Gridlayout.AfterTaxSchemeDiscount = 1 Then
                Me.barchkaftertaxScheme.Checked = True
            Else
                Me.barchkaftertaxScheme.Checked = False

            End If
            Return True

        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    Private Function CalCulateGRN(ByRef ErrorMsg As String) As Boolean
        Try
            For Each po_row As DataRow In dtGRN.Rows

            Next
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Scans the lines in table order and stops at the first bad row, so only that row's barcode is
    ''' reported. For example, MRP 90 with sales 100 fails the first test. Cost 110 with sales 100
    ''' passes the first test but fails the second.
    ''' </summary>
    Private Function CheckMRPValue(ByRef ErrorMsg As String) As Boolean
        Try
            For Each po_row As DataRow In dtGRN.Rows


                If po_row("MRPRate") < po_row("SalesRate") Then

                    Errstr = "Please Check the MRP and Sales Price " & Environment.NewLine & "Barcode No :" & po_row("Barcode")
                    Return False
                End If

                If po_row("CostPrice") > po_row("SalesRate") Then
                    Errstr = "Please Check the Cost and Sales Price " & Environment.NewLine & "Barcode No :" & po_row("Barcode")
                    Return False
                End If

            Next
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Resets the form after a save or update. It empties all three tables, sets the total to 0 and
    ''' the caption back to "Save", and puts PO_ID back to -1. A False from ItemStatus passes up
    ''' with its message in ErrorMsg.
    ''' </summary>
    Private Function ClearText(ByRef ErrorMsg As String) As Boolean
        Try
            dtGRNDetails.Rows.Clear()
            dtGRN.Rows.Clear()
            dtoHeader.Rows.Clear()
            HeaderButtonStatus(False)
            Me.GridControlGRN.Update()

            txttotalpurchase.EditValue = 0.0

            Me.barbtnsaveGRN.Caption = "Save"
            PO_ID = -1
            If Not ItemStatus(False, ErrorMsg) Then

                Return False
            End If
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    ''' <summary>
    ''' The save flow has a fixed order. First the grid edit is committed and CalView must succeed.
    ''' Then the user confirms, and the GRN number, price and bill checks run. Finally the
    ''' mode-specific procedure runs and the form is cleared. Any failure before the procedure call
    ''' returns early, so nothing is cleared.
    ''' </summary>
    Private Sub barbtnsaveGRN_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnsaveGRN.ItemClick
        Try
            ' Commits the value still in the cell editor, so the checks and totals below see the
            ' latest edit.
            Me.GridViewGRN.CloseEditor()

            GridControlGRN.Update()
            dtGRN.AcceptChanges()
            GridViewGRN.UpdateCurrentRow()

            ' Both calculation flags are set before CalView, which is called with a second
            ' argument of True.
            Gridlayout.SchDisCal = True
            Gridlayout.DisCal = True

            If Not CalView(Errstr, True) Then

                DevExpress.XtraEditors.XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            If DevExpress.XtraEditors.XtraMessageBox.Show("Are you sure to Save?", MGeneral.Version, MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                Me.VGridControlGRNDetails.Update()
                If VGridControlGRNDetails.GetCellValue(EditorRowGRNNo, 0) = "" Then
                    MDIForm.AlertControl1.Show(Me, MGeneral.Version, "Please Enter the GRNNo", MDIForm.ImageCollection1.Images(0))
                    Return
                End If
                If CheckMRPValue(Errstr) = False Then
                    MDIForm.AlertControl1.Show(Me, MGeneral.Version, Errstr, MDIForm.ImageCollection1.Images(0))
                    Return
                End If
                ' Row 0 of dtGRNDetails must exist; an empty table throws, and the Catch below
                ' shows it as an alert. Example: bill 1000 against a grid total 980 shows a
                ' balance of 20, and the user may still save.
                If dtGRNDetails.Rows(0)("BillAmt") <> Me.txttotalpurchase.EditValue Then
                    If XtraMessageBox.Show("Bill Amount is not Correct Please Check" & System.Environment.NewLine & _
                                          "          Are You Sure to Save?" & System.Environment.NewLine & System.Environment.NewLine & _
                                          "Orginal Bill Amount : " & dtGRNDetails.Rows(0)("BillAmt") & System.Environment.NewLine & _
                                          "Total Bill Amount :" & Me.txttotalpurchase.EditValue & System.Environment.NewLine & _
                                          "Balance Amount :" & dtGRNDetails.Rows(0)("BillAmt") - Me.txttotalpurchase.EditValue, MGeneral.Version, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then Return
                End If
                ' Sorts the lines by the sign of Quantity: negative means purchase return,
                ' positive means purchase. A zero-quantity row is in neither set. If every row is
                ' zero, no branch saves, but ClearText still runs. A null Quantity makes Field(Of
                ' Decimal) throw into the Catch.
                Dim rowspurchasereturn As EnumerableRowCollection(Of DataRow) = From s In dtGRN
                            Where s.Field(Of Decimal)("Quantity") < 0
                Dim rowspurchase As EnumerableRowCollection(Of DataRow) = From s In dtGRN
                           Where s.Field(Of Decimal)("Quantity") > 0


                ' The caption is the mode. In both modes, mixing signs is refused; for example,
                ' quantities 5 and -2 give both sets and stop the save. A failed save or update
                ' returns before ClearText, so the entered data stays on screen.
                If barbtnsaveGRN.Caption = "Save" Then

                    If rowspurchase.Any And rowspurchasereturn.Any Then
                        XtraMessageBox.Show(Me, "you can't save or update in purchase entry and purchase return in both ", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return

                    ElseIf rowspurchasereturn.Any And rowspurchase.Any = False Then
                        If SaveGRN("[PurchaseReturn_Insert2]", Nothing) Then
                            MDIForm.AlertControl1.Show(Me, MGeneral.Version, "Successfully Saved.", MDIForm.ImageCollection1.Images(1))
                            Me.barbtnsaveGRN.Caption = "Save"
                        Else
                            Return
                        End If
                    ElseIf rowspurchase.Any And rowspurchasereturn.Any = False Then
                        If SaveGRN("Purchase_Insert", Nothing) Then
                            MDIForm.AlertControl1.Show(Me, MGeneral.Version, "Successfully Saved.", MDIForm.ImageCollection1.Images(1))
                            Me.barbtnsaveGRN.Caption = "Save"
                        Else
                            Return
                        End If
                    End If

                ElseIf barbtnsaveGRN.Caption = "Update" Then
                    If rowspurchase.Any And rowspurchasereturn.Any Then
                        XtraMessageBox.Show(Me, "you can't save or update in purchase entry and purchase return in both ", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return


                    ElseIf rowspurchasereturn.Any And rowspurchase.Any = False Then

                        If UpdateGRN("[PurchaseReturn_Update2]", Nothing) = False Then Return
                        MDIForm.AlertControl1.Show(Me, MGeneral.Version, "Successfully Updated.", MDIForm.ImageCollection1.Images(1))
                        Me.barbtnsaveGRN.Caption = "Save"
                    ElseIf rowspurchase.Any And rowspurchasereturn.Any = False Then

                        If UpdateGRN("[Purchase_Update2]", Nothing) = False Then Return
                        MDIForm.AlertControl1.Show(Me, MGeneral.Version, "Successfully Updated.", MDIForm.ImageCollection1.Images(1))
                        Me.barbtnsaveGRN.Caption = "Save"
                    End If
                End If

                ' Reached after a successful save or update, and also when no branch matched.
                If Me.ClearText(Errstr) = False Then
                    MDIForm.AlertControl1.Show(Me, MGeneral.Version, Errstr, MDIForm.ImageCollection1.Images(0))
                End If
            End If

        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, MGeneral.Version, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub
    ''' <summary>
    ''' Enter in the location editor moves data entry along. On the last row, or on a negative
    ''' (new-item) handle, it adds a new row. On any other row it moves to the next one. In both
    ''' cases focus lands on the Barcode column. For example, with 3 rows and focus on handle 2,
    ''' Enter adds a fourth row.
    ''' </summary>
    Private Sub RepositoryItemLookLocation_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RepositoryItemLookLocation.KeyDown
        Try
            If GridViewGRN.FocusedRowHandle < 0 OrElse GridViewGRN.FocusedRowHandle = GridViewGRN.RowCount - 1 Then
                If e.KeyCode = Keys.Return Then
                    GridViewGRN.CloseEditor()


                    GridViewGRN.AddNewRow()


                    GridViewGRN.FocusedColumn = ColumnBarcode

                End If
            Else
                If e.KeyCode = Keys.Return Then
                    GridViewGRN.CloseEditor()
                    GridViewGRN.MoveNext()
                    GridViewGRN.FocusedColumn = ColumnBarcode

                End If
            End If

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub barbtnaddnewrow_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnaddnewrow.ItemClick
        Try

            GridViewGRN.AddNewRow()
            ' After each added row, the whole table is saved with its schema to GRNRecent.xml in
            ' the application folder. A write failure is shown as an alert, but the new row stays.
            dtGRN.WriteXml(MGeneral.AppPath & "\GRNRecent.xml", System.Data.XmlWriteMode.WriteSchema, True)
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, MGeneral.Version, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    ''' <summary>
    ''' Runs only when the selection dialog returns OK. It loads the chosen GRN and shows ItemStatus
    ''' or ProfitCellValue failures without stopping. Then it recomputes the margin for every line.
    ''' </summary>
    Private Sub barbtnGRNFind_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnGRNFind.ItemClick
        Try

            If frmSelectGRN.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.GRNSelect(G_GRNNo, "")
                If Me.ItemStatus(True, Errstr) = False Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

                If ProfitCellValue(Errstr) = False Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If

                Dim margin1 As Decimal = 0
                Dim tmpindex As Integer = 0
                ' tmpindex moves with the loop, so the grid's focused handle follows the row
                ' position being calculated. Each margin is written back and accepted at once. A
                ' failed calculation shows its message, leaves that row's Margin unchanged and
                ' goes on.
                For Each poRow As DataRow In dtGRN.Rows
                    margin1 = 0
                    Me.GridViewGRN.FocusedRowHandle = tmpindex
                    tmpindex += 1
                    If MarginCalcuation(CDec(poRow("MRPRate")), CDec(poRow("PRate")), CDec(poRow("CostPrice")), CDec(poRow("TotalPurchase")), CDec(poRow("FreeQty")), CDec(poRow("Quantity")), Errstr, margin1, False) = False Then DevExpress.XtraEditors.XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error) Else poRow("Margin") = margin1 : dtGRN.AcceptChanges()
                Next poRow
                If GridViewGRN.RowCount >= 0 Then
                    Me.GridViewGRN.FocusedRowHandle = 0

                End If
                ' Resizes the columns to fit the newly loaded values.
                GridViewGRN.BestFitColumns()
            End If
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, MGeneral.Version, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub
    ''' <summary>
    ''' Blocks leaving a row whose prices are out of order: sales must be at least cost, and MRP at
    ''' least sales. Both tests can fail on the same row. For example, with cost 50, sales 40 and
    ''' MRP 35, the MRP message overwrites the cost message on the sales column. A null cell makes
    ''' the CType conversion throw, and the Catch shows it.
    ''' </summary>
    Private Sub GridView2_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridViewGRN.ValidateRow
        Try
            Dim CostRate As Decimal = CType(GridViewGRN.GetRowCellValue(e.RowHandle, "CostPrice"), Decimal)
            Dim SalesRate As Decimal = CType(GridViewGRN.GetRowCellValue(e.RowHandle, "SalesRate"), Decimal)
            Dim MRPRate As Decimal = CType(GridViewGRN.GetRowCellValue(e.RowHandle, "MRPRate"), Decimal)
            If SalesRate < CostRate Then
                e.Valid = False
                GridViewGRN.SetColumnError(ColumnSales, "Please Check the Sales Price (" & SalesRate & ") and Cost Prices (" & CostRate & ")")


                GridViewGRN.SetColumnError(GridColumn2Cost, "Please Check the Sales Price (" & SalesRate & ") and Cost Prices (" & CostRate & ")")


            End If
            If MRPRate < SalesRate Then
                e.Valid = False
                GridViewGRN.SetColumnError(ColumnSales, "Please Check the MRP Price (" & MRPRate & ") and Sales Prices (" & SalesRate & ")")


                GridViewGRN.SetColumnError(ColumnMRP, "Please Check the MRP Price (" & MRPRate & ") and Sales Prices (" & SalesRate & ")")


            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' NoAction turns off the grid's own invalid-row prompt. The column errors set in ValidateRow
    ''' are then the only feedback, and focus stays on the row.
    ''' </summary>
    Private Sub GridView2_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridViewGRN.InvalidRowException
        Try
            e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub
    ''' <summary>
    ''' Deletes the focused line after confirmation. A PE_ID above 0 also calls PP_Delete with that
    ''' PE_ID and the row's LID. Rows with a PE_ID of 0 or less are only removed from dtGRN.
    ''' </summary>
    Private Sub barbtnDeleteRow_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnDeleteRow.ItemClick
        Try
            Dim i As Integer = CType(Me.GridViewGRN.GetFocusedRowCellValue("PE_ID"), Integer)
            If DevExpress.XtraEditors.XtraMessageBox.Show("Are you sure to Delete?", MGeneral.Version, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                If i > 0 Then

                    Dim clsParam(1) As System.Data.SqlClient.SqlParameter

                    clsParam(0) = New System.Data.SqlClient.SqlParameter("@PE_ID", i)
                    clsParam(1) = New System.Data.SqlClient.SqlParameter("@LID", Me.GridViewGRN.GetFocusedRowCellValue("LID"))
                    clsdb._ExecuteNonQuery("PP_Delete", clsParam)
                End If

                ' Finds the DataRow behind the focused grid row by reference, so only that exact
                ' row is removed.
                Dim rows As EnumerableRowCollection(Of DataRow) = From s In dtGRN
                         Where s Is GridViewGRN.GetDataRow(GridViewGRN.FocusedRowHandle)
                If rows.Any Then
                    rows(0).Delete()
                    ' AcceptChanges right after Delete detaches the row, so it no longer shows up
                    ' as a deleted row in dtGRN.
                    dtGRN.AcceptChanges()
                End If
                btnNew.Enabled = False
                MDIForm.AlertControl1.Show(Me, MGeneral.Version, "Deleted Successfully.", MDIForm.ImageCollection1.Images(1))
            End If
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, MGeneral.Version, ex.Message, MDIForm.ImageCollection1.Images(0))

        End Try
    End Sub

End Class
