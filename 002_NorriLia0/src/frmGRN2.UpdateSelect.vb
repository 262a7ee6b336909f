' Saves an edited goods-received note through a stored procedure, loads an existing one by its
' number, deletes a single line, re-syncs line names against the material table, and clears the
' form. UpdateGRN packs the line rows from dtGRNDtl, the payment rows from dtpay and the expense
' rows from dtoHeader into strings of colon-separated fields, each record ending in ":]". It sends
' those strings with header values read from the vertical grid. GRNSelect fills dtGRNDtl,
' dtoHeader and dtGRNDetails from three result tables and keeps the header id in PM_ID, which
' UpdateGRN passes as @PM_ID and then clears. Clearing empties the same tables and rewrites
' GRNRecent.xml from the emptied detail table.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient

Partial Public Class frmGRN2
    Inherits DevExpress.XtraEditors.XtraForm

    'Update GRN
    Private Function UpdateGRN(ByVal SPName As String, Optional ByVal dtpay As DataTable = Nothing) As Boolean
        Try

            ' Commits pending edits first, so rows marked Deleted are dropped from the table
            ' instead of being visited by the loop below, where reading their fields would throw.
            dtGRNDtl.AcceptChanges()

            Dim strcu As String = String.Empty
            Dim strother As String = String.Empty
            Dim strpaymode As String = String.Empty
            Dim strAcName As String = String.Empty
            Dim strAmountpaid As Decimal = Decimal.Zero
            Dim strBarcode As String = String.Empty
            ' The check on a zero or negative total applies only to normal purchases; a return
            ' with a non-positive total goes through.
            If PurchcaseReturn = False Then
                ' Reads row 0 of the header table; if that table has no rows, the exception is
                ' caught below and the method returns False.
                If dtGRNHdr.Rows(0)("PHDR_NETAMT") <= 0 Then
                    XtraMessageBox.Show("Kindly Check the Purchase Total Amount.", Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            End If
            

            'Customer Details
            For Each dr As DataRow In dtGRNDtl.Rows
                'From Stock Table Reference
                If dr("M_TRID") > 0 Then
                    ' Only rows with a positive M_TRID are packed; other rows are left out without
                    ' any warning.
                    strBarcode = dr("MBarcode")
                    ' The barcode must still be present in the material table (_DataSet.Tables(1))
                    ' and must match exactly as a string.
                    Dim datarow = From myTable In _DataSet.Tables(1) Where myTable.Field(Of String)("MBarcode") = strBarcode
                    If datarow.Any Then
                        ' Each line becomes 21 fields joined by ":" and closed with ":]", so the
                        ' field order here must match the order the procedure splits on. For
                        ' example, M_TRID 5, rate 10 and qty 2 start as "5:10:2:...".
                        strcu += dr("M_TRID") & ":" & dr("PDTL_PURCHASERATE") & ":" & dr("PDTL_PURCHASEQTY") & ":" & _
                            dr("PDTL_PURCHASEAMT") & ":" & dr("PDTL_TAXID") & ":" & _
                            dr("PDTL_TAX") & ":" & dr("PDTL_TAXTYPE") & ":" & dr("PDTL_DISCP") & ":" & _
                            dr("PDTL_DISCAMT") & ":" & dr("PDTL_NETAMT") & ":" & dr("PDTL_COSTPRICE") & ":" & _
                            dr("PDTL_SALERATE") & ":" & dr("PDTL_MARGIN") & ":" & dr("PDTL_STAUTS") & ":" & _
                            dr("PDTL_COMID") & ":" & dr("PDTL_LOCID") & ":" & dr("PDTL_MACHINEID") & ":" & _
                            dr("PDTL_TAXAMT") & ":" & dr("PDTL_WHOLESALERATE") & ":" & dr("PDTL_GROSSAMT") & ":" & dr("PDTL_TRID") & ":]"
                    Else
                        ' One missing barcode stops the whole update before anything reaches the
                        ' database.
                        XtraMessageBox.Show("This " & dr("Barcode") & " is not Exists" & Environment.NewLine & "Please Check.", Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    End If
                End If
            Next

            'Payment Details
            If dtpay Is Nothing Then
                ' With no payment table, the whole net amount goes to a single mode. A net of 500
                ' gives "1:500:]" by default; otherwise it gives "2:500:]" and the supplier's name
                ' is used as the account.
                If MGeneral.AppSettings.PurchaseDefaultPaymode = True Then
                    strpaymode = "1" & ":" & dtGRNHdr.Rows(0)("PHDR_NETAMT") & ":]"
                Else
                    strpaymode = "2" & ":" & dtGRNHdr.Rows(0)("PHDR_NETAMT") & ":]"
                    strAcName = VGridControlGRNDetails.GetCellDisplayText(EditorRowSupplierName, 0)
                End If
            Else
                ' Rows with an amount of zero or less are skipped. For example, PMO_ID 3 with 200
                ' and PMO_ID 1 with 0 give "3:200:]", and if every amount is zero the string stays
                ' empty.
                For Each dr As DataRow In dtpay.Rows
                    'From purchase Table Reference
                    If dr("Amt") > 0 Then
                        strpaymode += dr("PMO_ID") & ":" & dr("Amt") & ":]"
                    End If
                Next
                ' The account name is the supplier cell's display text, not its stored value,
                ' which goes separately into @PHDR_SupplierID.
                strAcName = VGridControlGRNDetails.GetCellDisplayText(EditorRowSupplierName, 0)
            End If

            'OtherExpenses
            For Each dr As DataRow In dtoHeader.Rows
                'From purchase Table Reference

                strother += dr("Header") & ":" & dr("Amt") & ":]"
            Next

            ' Every other-expense row has already been packed, whatever its amount. A bound of 21
            ' gives 22 slots, one per parameter, so adding a parameter means raising the bound.
            Dim sqlpara(21) As SqlParameter
            ' Header values come from record column 0 of the vertical grid as raw cell values.
            sqlpara(0) = New SqlParameter("@PHDR_GRNNo", VGridControlGRNDetails.GetCellValue(EditorRowGRNNo, 0))
            sqlpara(1) = New SqlParameter("@PHDR_BillNo", VGridControlGRNDetails.GetCellValue(EditorRowBillNo, 0))
            sqlpara(2) = New SqlParameter("@PHDR_PurchaseDate", VGridControlGRNDetails.GetCellValue(EditorRowGRNDate, 0))
            sqlpara(3) = New SqlParameter("@PHDR_SupplierID", VGridControlGRNDetails.GetCellValue(EditorRowSupplierName, 0))
            sqlpara(4) = New SqlParameter("@Customer", CStr(strcu))
            sqlpara(5) = New SqlParameter("@Paymodetxt", CStr(strpaymode))
            sqlpara(6) = New SqlParameter("@OtherExptxt", CStr(strother))
            sqlpara(7) = New SqlParameter("@accountname", CStr(strAcName))


            sqlpara(8) = New SqlParameter("@PHDR_NETAMT", dtGRNHdr.Rows(0)("PHDR_NETAMT"))
            sqlpara(9) = New SqlParameter("@PHDR_GRNDATE", dtGRNHdr.Rows(0)("PHDR_GRNDATE"))
            sqlpara(10) = New SqlParameter("@PHDR_GIVENAMT", VGridControlGRNDetails.GetCellValue(rowBasicamt, 0))
            sqlpara(11) = New SqlParameter("@PHDR_BILLDISCPER", VGridControlGRNDetails.GetCellValue(rowdiscper, 0))
            sqlpara(12) = New SqlParameter("@PHDR_BILLDISCAMT", VGridControlGRNDetails.GetCellValue(rowdiscamt, 0))
            sqlpara(13) = New SqlParameter("@PHDR_BASICAMT", VGridControlGRNDetails.GetCellValue(EditorRowBillAmount, 0))

            sqlpara(14) = New SqlParameter("@PHDR_ACTYPE", MGeneral.AppSettings.ACType)
            ' Shift, day and machine ids are sent as the fixed text "0".
            sqlpara(15) = New SqlParameter("@PHDR_SHIFTNO", "0")
            sqlpara(16) = New SqlParameter("@PHDR_DAYNO", "0")
            sqlpara(17) = New SqlParameter("@PHDR_USERID", MGeneral.G_StID)
            sqlpara(18) = New SqlParameter("@PHDR_COMID", MGeneral.G_COID)
            sqlpara(19) = New SqlParameter("@PHDR_LOCID", MGeneral.G_LID)
            sqlpara(20) = New SqlParameter("@PHDR_MACHINEID", "0")
            ' PM_ID holds the header id loaded by GRNSelect; without a prior load it is whatever
            ' value it already had.
            sqlpara(21) = New SqlParameter("@PM_ID", PM_ID)

            ' The procedure name comes from the caller, so this method serves every procedure that
            ' accepts this parameter set.
            clsdb._ExecuteNonQuery(SPName, sqlpara)
            ' PM_ID is cleared only after the call succeeds; if the call throws, it is kept, so a
            ' retry targets the same header.
            PM_ID = Nothing

            Return True
        Catch ex As Exception
            ' Any failure, including a missing column, is shown as an alert rather than a blocking
            ' message, and the method returns False.
            MDIForm.AlertControl1.Show(Me, Version, ex.Message, MDIForm.ImageCollection1.Images(0))
            Return False
        End Try
    End Function

    'Delete GRN
    Private Sub DeletePurchaseItem()
        Try
            ' Uses the database line id of the focused grid row; lines never saved have a
            ' PDTL_TRID of 0.
            Dim PA_ID As Integer = GridViewGRN.GetFocusedRowCellValue("PDTL_TRID")
            If XtraMessageBox.Show("Are you sure to Delete?", Version, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' Unsaved lines skip the database call but still get the success alert; nothing in
                ' this method removes the row from the grid.
                If PA_ID > 0 Then
                    Dim PBALadjust(1) As SqlParameter
                    PBALadjust(0) = New SqlParameter("@PE_ID", PA_ID)
                    PBALadjust(1) = New SqlParameter("@LID", MGeneral.G_LID)
                    clsdb._ExecuteNonQuery("PP_Delete", PBALadjust)
                End If
                MDIForm.AlertControl1.Show(Me, Version, "Deleted Successfully.", MDIForm.ImageCollection1.Images(1))
            End If
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, Version, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    'Product Item Refresh And FindMaterial with Deleted rows
    Private Sub barbtnRefresh_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnRefresh.ItemClick
        Try
            ' The combos are reloaded before names are re-synced, then tax is recomputed on the
            ' refreshed rows.
            ComboLoadMethod()
            If Not (RefreshData(Errstr)) Then
                XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            gridviewUpdateTax()
            GridViewGRN.ZoomView()
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, Version, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    'Refresh the data when delete a row
    Private Function RefreshData(ByRef ErrorMsg As String) As Boolean
        Try
            Dim materialId As Integer = 0
            ' Matches each line to the material table by M_TRID and copies the current barcode and
            ' name onto it; lines with no match keep their old values.
            For Each dr As DataRow In dtGRNDtl.Rows
                If dr("M_TRID") > 0 Then
                    materialId = dr("M_TRID")
                    Dim datarow = From myTable In _DataSet.Tables(1) Where myTable.Field(Of Int32)("M_TRID") = materialId
                    If datarow.Any Then
                        dr("MBarcode") = datarow(0)("MBarcode")
                        dr("MaterialName") = datarow(0)("MaterialName")
                    End If
                End If
            Next

            ' Rebinds dtview to a fresh view of the material table after the refresh.
            dtview = _DataSet.Tables(1).AsDataView
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

#Region "GRN Find"
    Private Sub barbtnfindgrn_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnfindgrn.ItemClick
        Try

            ' Only a Nothing value is rejected here; an empty string still goes to GRNSelect.
            If Not bartxtGRN.EditValue Is Nothing Then
                If GRNSelect(CStr(bartxtGRN.EditValue), Errstr) = False Then
                    XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                ElseIf ItemStatus(True, Errstr) = False Then
                    XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                XtraMessageBox.Show("Kindly Enter the GRN No.", Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    'Select and Load the Grn Data 
    Private Function GRNSelect(ByVal GRNtxt As String, Optional ByRef ErrorMsg As String = "") As Boolean
        Try

            Dim DSView As New DataSet
            Dim sqlpara(0) As SqlParameter
            sqlpara(0) = New SqlParameter("@GRNNo", GRNtxt)
            ' Result table 0 holds the lines, table 1 the header and table 2 the other expenses.
            DSView = clsdb._sqlDataAdapter("[sp_Purchase_Select]", sqlpara)

            ' PM_ID is set before the lines are checked, so it stays set even when the check below
            ' fails.
            PM_ID = DSView.Tables(1).Rows(0)("PHDR_ID")
            dtGRNDtl.Rows.Clear()
            For Each dr As DataRow In DSView.Tables(0).Rows
                ' ImportRow copies each row's values and row state into the form's table.
                dtGRNDtl.ImportRow(dr)
            Next
            For Each dr As DataRow In dtGRNDtl.Rows
                ' A line with PDTL_TRID 0 stops the load, but the rows imported so far remain in
                ' dtGRNDtl.
                If dr("PDTL_TRID") = 0 Then
                    ' Shows an alert and also returns the message, so the caller shows it a second
                    ' time in a message box.
                    MDIForm.AlertControl1.Show(Me, Version, "Kindly Select the record Correctly.", MDIForm.ImageCollection1.Images(0))
                    ErrorMsg = "Kindly Select the record Correctly."
                    Return False
                End If
            Next
            dtoHeader.Rows.Clear()
            For Each dr As DataRow In DSView.Tables(2).Rows
                dtoHeader.ImportRow(dr)
            Next

            ' The caption change tells the user that saving now updates the loaded GRN.
            barbtnsaveGRN.Caption = "Update"
            GridControlGRN.DataSource = dtGRNDtl
            dtGRNDetails.Rows.Clear()
            For Each dr As DataRow In DSView.Tables(1).Rows
                ' The values are positional and must follow dtGRNDetails' column order; 0 fills
                ' the seventh column.
                dtGRNDetails.Rows.Add(dr("PHDR_GRNNo"), dr("PHDR_GRNDATE"), dr("PHDR_BillNo"), dr("PHDR_PurchaseDate"), dr("PHDR_SupplierID"), dr("PHDR_GIVENAMT"), 0, dr("PHDR_BASICAMT"), dr("PHDR_BILLDISCPER"), dr("PHDR_BILLDISCAMT"))
            Next
            gridviewUpdateTax()
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
#End Region

#Region "Clear GRN"
    Private Sub barbtnClearGRN_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnClearGRN.ItemClick
        Try
            ' A failure to write the recent file is only reported; the clearing below still runs.
            If REcentDataClear(Errstr) = False Then
                MDIForm.AlertControl1.Show(Me, Version, Errstr, MDIForm.ImageCollection1.Images(0))
            End If

            barbtnsaveGRN.Caption = "Save"
            dtGRNDetails.Rows.Clear()
            dtGRNDtl.Rows.Clear()
            GridControlGRN.Update()

            dtoHeader.Rows.Clear()

            ' Passing False resets item status for a new entry; this mirrors the True passed after
            ' a find.
            If ItemStatus(False, Errstr) = False Then
                XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, Version, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    'Clear Recent GRN Data
    Private Function REcentDataClear(ByRef ErrorMsg As String) As Boolean
        Try
            
            ' The table is emptied first, so the file written below holds no lines.
            dtGRNDtl.Rows.Clear()

            ' Both branches write the same file; the existing file is removed first, and then the
            ' emptied table is written in its place.
            If System.IO.File.Exists(MGeneral.AppPath & "\GRNRecent.xml") = True Then
                System.IO.File.Delete(MGeneral.AppPath & "\GRNRecent.xml")
                dtGRNDtl.WriteXml(MGeneral.AppPath & "\GRNRecent.xml")
            Else
                dtGRNDtl.WriteXml(MGeneral.AppPath & "\GRNRecent.xml")
            End If

            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
#End Region

End Class
