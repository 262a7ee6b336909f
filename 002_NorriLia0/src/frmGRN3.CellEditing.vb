Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Partial Public Class frmGRN3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' A line whose prices fail the checks the save makes (MRP below the sales rate, cost above it)
    ''' is shown in red.
    ''' </summary>
    Private Sub GridViewGRN_RowStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GridViewGRN.RowStyle
        Try
            Dim dr As DataRow = GridViewGRN.GetDataRow(e.RowHandle)
            If dr Is Nothing OrElse dr("M_TRID") <= 0 Then Exit Sub
            If dr("MRPRate") < dr("SalesRate") OrElse dr("CostPrice") > dr("SalesRate") Then e.Appearance.ForeColor = Color.Red
        Catch ex As Exception
        End Try
    End Sub

    Private Sub RepositoryItemTextEditFreeQty_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RepositoryItemTextEditFreeQty.KeyUp
        Try
            Dim Editvalue As Object = CType(sender, TextEdit).EditValue
            If Not Editvalue Is System.DBNull.Value AndAlso Not Editvalue Is Nothing Then
                If CalcPurchasePrice(RepositoryItemTextEditFreeQty, CDec(Editvalue), Errstr, "") = False Then XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' The typed free quantity is passed directly, because the cell still holds the old one.
                If MarginCalcuation(CDec(GridViewGRN.GetFocusedRowCellValue("MRPRate")), CDec(GridViewGRN.GetFocusedRowCellValue("PRate")), CDec(GridViewGRN.GetFocusedRowCellValue("NetRate")), CDec(GridViewGRN.GetFocusedRowCellValue("TotalPurchase")), CDec(Editvalue), CDec(GridViewGRN.GetFocusedRowCellValue("Quantity")), Errstr, 0, True) = False Then XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>The MRP changes only the margin.</summary>
    Private Sub RepositoryItemTextEditMRP_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RepositoryItemTextEditMRP.KeyUp
        Try
            Dim Editvalue As Object = CType(sender, TextEdit).EditValue
            If Not Editvalue Is System.DBNull.Value AndAlso Not Editvalue Is Nothing Then
                If MarginCalcuation(CDec(Editvalue), CDec(GridViewGRN.GetFocusedRowCellValue("PRate")), CDec(GridViewGRN.GetFocusedRowCellValue("NetRate")), CDec(GridViewGRN.GetFocusedRowCellValue("TotalPurchase")), CDec(GridViewGRN.GetFocusedRowCellValue("FreeQty")), CDec(GridViewGRN.GetFocusedRowCellValue("Quantity")), Errstr, 0, True) = False Then XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' A dozen (or pack) price typed as "amount/count", e.g. "120/12", gives the purchase rate
    ''' (CalcPurchasePrice writes it), and the line is worked out again from it.
    ''' </summary>
    Private Sub RepositoryItemTextEditDoz_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RepositoryItemTextEditDoz.KeyUp
        Try
            Dim Editvalue As Object = CType(sender, TextEdit).EditValue
            If Not Editvalue Is System.DBNull.Value AndAlso Not Editvalue Is Nothing Then
                If CalcPurchasePrice(RepositoryItemTextEditDoz, 0D, Errstr, CStr(Editvalue)) = False Then XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                If MarginCalcuation(CDec(GridViewGRN.GetFocusedRowCellValue("MRPRate")), CDec(GridViewGRN.GetFocusedRowCellValue("PRate")), CDec(GridViewGRN.GetFocusedRowCellValue("NetRate")), CDec(GridViewGRN.GetFocusedRowCellValue("TotalPurchase")), CDec(GridViewGRN.GetFocusedRowCellValue("FreeQty")), CDec(GridViewGRN.GetFocusedRowCellValue("Quantity")), Errstr, 0, True) = False Then XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The bill's discount in the GRN details: a new total keeps the discount amount, a percent
    ''' (as typed, 5 for 5%) gives the amount, an amount gives the percent.
    ''' The net amount is the total less the discount: total 1000 at 5% gives 50 and 950.
    ''' </summary>
    Private Sub RepositoryItemTextEditBasicamt_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RepositoryItemTextEditBasicamt.KeyUp, RepositoryItemTextEditdisper.KeyUp, RepositoryItemTextEditDiscamt.KeyUp
        Try
            If dtGRNDetails.Rows.Count = 0 Then Exit Sub
            Dim editor As TextEdit = CType(sender, TextEdit)
            inputvalue = MCaluation.ConvertDecimal(editor.EditValue)
            Basicamt = MCaluation.ConvertDecimal(VGridControlGRNDetails.GetCellValue(rowBasicamt, 0))
            discamt = MCaluation.ConvertDecimal(VGridControlGRNDetails.GetCellValue(rowdiscamt, 0))
            If editor.Properties Is RepositoryItemTextEditBasicamt Then
                Basicamt = inputvalue
            ElseIf editor.Properties Is RepositoryItemTextEditdisper Then
                discamt = Math.Round(Basicamt * inputvalue / 100, 2)
            Else
                discamt = inputvalue
            End If
            Discper = If(editor.Properties Is RepositoryItemTextEditdisper, inputvalue, If(Basicamt = 0, 0D, Math.Round(discamt * 100 / Basicamt, 2)))
            ' The row being typed in keeps its editor's value; the others follow it.
            If editor.Properties IsNot RepositoryItemTextEditdisper Then VGridControlGRNDetails.SetCellValue(rowdiscper, 0, Discper)
            If editor.Properties IsNot RepositoryItemTextEditDiscamt Then VGridControlGRNDetails.SetCellValue(rowdiscamt, 0, discamt)
            VGridControlGRNDetails.SetCellValue(EditorRowBillAmount, 0, Basicamt - discamt)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Tax menu: Include marks the rate as holding the tax (tax type 1, the tax box unticked),
    ''' Exclude adds the tax on top (0). The All items take every line, the Selected items the
    ''' selected lines; the lines are then worked out again.
    ''' </summary>
    Private Sub barbtnallinclude_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnallinclude.ItemClick, barbtnSelectInclude.ItemClick, barbtnExeculed.ItemClick, barbtnSelectedEx.ItemClick
        Try
            GridViewGRN.CloseEditor()
            Dim TaxType As Integer = If(e.Item Is barbtnallinclude OrElse e.Item Is barbtnSelectInclude, 1, 0)
            Dim rows() As Integer = GridViewGRN.GetSelectedRows()
            If e.Item Is barbtnallinclude OrElse e.Item Is barbtnExeculed Then rows = Enumerable.Range(0, GridViewGRN.RowCount).ToArray()
            For Each i As Integer In rows
                GridViewGRN.SetRowCellValue(i, "TaxType", TaxType)
            Next
            If CalView(Errstr, True) = False Then XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' "Calc After Tax" of the scheme and of the discount: the discount comes off the taxed rate.
    ''' The flags are saved with the GRN and read back by SelectChkbox.
    ''' </summary>
    Private Sub barchkaftertax_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barchkaftertaxScheme.ItemClick, barchkaftertaxdiscount.ItemClick
        Try
            GridViewGRN.CloseEditor()
            Gridlayout.AfterTaxSchemeDiscount = If(barchkaftertaxScheme.Checked, 1, 0)
            Gridlayout.AfterTaxDiscount = If(barchkaftertaxdiscount.Checked, 1, 0)
            If dtGRN.Rows.Count > 0 Then
                If CalView(Errstr, True) = False Then XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                CalcPurchasePrice(Nothing, 0D, Errstr, "")
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>"Calc Basic Rate" of the scheme and of the discount, kept in the layout flags.</summary>
    Private Sub barchkbasicrate_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barchkbasicratesch.ItemClick, barchkbasicratedisc.ItemClick
        Gridlayout.BasicRateSch = If(barchkbasicratesch.Checked, 1, 0)
        Gridlayout.BasicRateDisc = If(barchkbasicratedisc.Checked, 1, 0)
    End Sub

    ''' <summary>
    ''' Rate Difference: the lines whose purchase rate differs from the rate their material was
    ''' last bought at (its purchase rate as the screen loaded it), old rate then new.
    ''' </summary>
    Private Sub barbtnRatediff_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnRatediff.ItemClick
        Try
            GridViewGRN.CloseEditor()
            Dim Diff As String = String.Empty
            For Each dr As DataRow In dtGRN.Rows
                If dr("M_TRID") > 0 Then
                    Dim TRID As Integer = dr("M_TRID")
                    Dim mat = From m In _DataSet.Tables(1) Where m.Field(Of Int32)("M_TRID") = TRID
                    If mat.Any AndAlso mat(0)("PurchaseRate") <> dr("PRate") Then
                        Diff &= dr("Barcode") & " : " & Format(mat(0)("PurchaseRate"), "n2") & " -> " & Format(dr("PRate"), "n2") & Environment.NewLine
                    End If
                End If
            Next
            If Diff = "" Then Diff = "No Rate Difference."
            XtraMessageBox.Show(Diff, Version, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Get Material Schema: each line takes the trade and scheme discount its material was last
    ''' bought at (from this supplier where he sold it before); the lines are then worked out again.
    ''' </summary>
    Private Sub barbtnGetMaterialSchema_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnGetMaterialSchema.ItemClick
        Try
            If dtGRNDetails.Rows.Count = 0 Then Exit Sub
            GridViewGRN.CloseEditor()
            For Each dr As DataRow In dtGRN.Rows
                If dr("M_TRID") > 0 Then
                    Dim p_Para(1) As SqlParameter
                    p_Para(0) = New SqlParameter("@M_TRID", dr("M_TRID"))
                    p_Para(1) = New SqlParameter("@S_ID", dtGRNDetails.Rows(0)("SupplierID"))
                    Dim DS As DataSet = clsdb._sqlDataAdapter("GetMaterialSchema", p_Para)
                    If DS.Tables(0).Rows.Count > 0 Then
                        dr("PDis") = DS.Tables(0).Rows(0)("PDis")
                        dr("SchDis") = DS.Tables(0).Rows(0)("SchDis")
                    End If
                End If
            Next
            If CalView(Errstr, True) = False Then XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>Open PO: the purchase order whose number is typed is opened as a new GRN for its supplier.</summary>
    Private Sub barbtnOpenPO_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnOpenPO.ItemClick
        Try
            Dim POID As String = InputBox("PO No :", Version)
            If POID.Trim = "" Then Exit Sub
            Dim p_Para(0) As SqlParameter
            p_Para(0) = New SqlParameter("@POID", Val(POID))
            Dim DS As DataSet = clsdb._sqlDataAdapter("[GRNSelect_PO]", p_Para)
            If DS.Tables(1).Rows.Count = 0 Then
                XtraMessageBox.Show("Kindly Enter the PO No Correctly.", Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If POSelect(POID.Trim, DS.Tables(1).Rows(0)("S_ID"), Errstr) = False Then XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>Open PDA: the goods a hand-held terminal counted here (its batch number typed) are opened as a new GRN.</summary>
    Private Sub barbtnOpenPDA_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnOpenPDA.ItemClick
        Try
            Dim PDAID As String = InputBox("PDA No :", Version)
            If PDAID.Trim = "" Then Exit Sub
            Dim p_Para(1) As SqlParameter
            p_Para(0) = New SqlParameter("@PDAID", Val(PDAID))
            p_Para(1) = New SqlParameter("@LID", G_LID)
            Dim DS As DataSet = clsdb._sqlDataAdapter("[PDAGRNMasterSelect]", p_Para)
            If DS.Tables(1).Rows.Count = 0 Then
                XtraMessageBox.Show("Kindly Enter the PDA No Correctly.", Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If SelectPDA(PDAID.Trim, DS.Tables(1).Rows(0)("S_ID"), Errstr) = False AndAlso Errstr <> "Cancel" Then XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
