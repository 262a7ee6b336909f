' Loads and saves goods received notes (GRNs) on the form, through stored procedures via clsdb.
' GRNSelect reads a saved GRN into dtGRN, dtoHeader and dtGRNDetails and records its PM_ID.
' UpdateGRN then packs those tables into delimited text and sends them back. POSelect and
' SelectPDA fill dtGRN from a purchase order or a PDA record instead. All three loaders then run
' SelectChkbox, CalView or CalcPurchasePrice, and Sumtot in that order, so the totals UpdateGRN
' checks come from the loaded lines.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient

Partial Public Class frmGRN3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds the save parameters from the grid and form state and runs SPName. It returns False,
    ''' with a message already shown, on any failed check or exception.
    ''' </summary>
    Private Function UpdateGRN(ByVal SPName As String, Optional dtpay As DataTable = Nothing) As Boolean
        Try
            ' Committing first drops rows marked deleted from the table, so the loop below never
            ' reads a deleted row, which would throw.
            dtGRN.AcceptChanges()
            With Me
                Dim poetxt As String = String.Empty
                Dim poOtherEpt As String = String.Empty
                Dim poMO_ID As String = String.Empty
                Dim acttxt As String = String.Empty
                Dim oddamt As Decimal = 0D
                Dim itemCode As String = String.Empty
                If txttotalpurchase.EditValue <= 0 Then
                    XtraMessageBox.Show("Kindly Check the Purchase Total Amount.", Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
                ' PM_ID comes from GRNSelect and is cleared after a successful save, so saving
                ' twice without reselecting stops here.
                If PM_ID = 0 Then
                    XtraMessageBox.Show("Please Select the GRN" & Environment.NewLine & "Please Check.", Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
                ' Each line with M_TRID above zero becomes one record of 16 colon-separated fields
                ' ending in ":]". The seventh field is always 0. Lines with M_TRID of zero or less
                ' are left out of the text.
                For Each dr As DataRow In dtGRN.Rows
                    If dr("M_TRID") > 0 Then
                        itemCode = dr("Barcode")
                        Dim dta = From p In _DataSet.Tables(1)
                                  Where p("ITEMC") = itemCode
                        ' A barcode missing from _DataSet.Tables(1) aborts the whole save rather
                        ' than skipping that line.
                        If dta.Any = True Then
                            poetxt &= dr("M_TRID") & ":" & dr("PRate") & ":" & dr("THID") & ":" & dr("PTaxpec") & ":" & dr("PDis") & ":" & dr("NetRate") & ":0" & ":" & dr("LID") & ":" & dr("PE_ID") & ":" & dr("Taxtype") & ":" & dr("FreeQty") & ":" & dr("SchDis") & ":" & dr("TotalPurchase") & ":" & dr("Quantity") & ":" & dr("CostPrice") & ":" & dr("Dozamt") & ":]"
                        Else
                            XtraMessageBox.Show("This " & dr("Barcode") & " is not Exists" & Environment.NewLine & "Please Check.", Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Return False
                        End If
                    End If
                Next
                ' The packed line text must stay under 8000 characters, so a length of 8000 or
                ' more is rejected.
                If poetxt.Length > 7999 Then
                    XtraMessageBox.Show("More than 8000 Char is not accepted" & Environment.NewLine & "Please Split the Bill", Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                If Not Sumtot(Errstr) Then
                    XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                ' With no payment table, the whole purchase total goes to pay mode 1 or 2, picked
                ' by the setting. Only mode 2 also sends the supplier name as the account. With a
                ' table, rows whose Amt is zero or less are skipped. For example, rows (PMO_ID 1,
                ' Amt 500) and (PMO_ID 4, Amt 0) give "1:500:]".
                If dtpay Is Nothing Then
                    If AppSettings.PurchaseDefaultPaymode = True Then
                        poMO_ID = "1:" & txttotalpurchase.EditValue & ":]"
                    Else
                        poMO_ID = "2:" & txttotalpurchase.EditValue & ":]"
                        acttxt = VGridControlGRNDetails.GetCellDisplayText(EditorRowSupplierName, 0)
                    End If
                Else
                    For Each dr As DataRow In dtpay.Rows
                        If dr("Amt") > 0 Then
                            poMO_ID &= dr("PMO_ID") & ":" & dr("Amt") & ":]"
                        End If
                    Next
                    acttxt = VGridControlGRNDetails.GetCellDisplayText(EditorRowSupplierName, 0)
                End If

                ' Every other-expense row is packed, including rows whose Amt is zero.
                For Each drr As DataRow In dtoHeader.Rows
                    poOtherEpt &= drr("Header") & ":" & drr("Amt") & ":]"
                Next
                ' The array has 26 slots, 0 to 25, and each one is filled before the call.
                Dim p_Para(25) As SqlParameter
                p_Para(0) = New SqlParameter("@GRNNo", VGridControlGRNDetails.GetCellValue(EditorRowGRNNo, 0))
                p_Para(1) = New SqlParameter("@BillNo", VGridControlGRNDetails.GetCellValue(EditorRowBillNo, 0))
                p_Para(2) = New SqlParameter("@PurchaseDate", VGridControlGRNDetails.GetCellValue(EditorRowGRNDate, 0))
                p_Para(3) = New SqlParameter("@SID", VGridControlGRNDetails.GetCellValue(EditorRowSupplierName, 0))
                p_Para(4) = New SqlParameter("@Customer", poetxt) ' Purchase Entry Tax Information 
                p_Para(5) = New SqlParameter("@Paymodetxt", poMO_ID) 'Pay Mode Information List
                p_Para(6) = New SqlParameter("@OtherExptxt", poOtherEpt)
                p_Para(7) = New SqlParameter("@accountname", acttxt)
                p_Para(8) = New SqlParameter("@totAmount", txttotalpurchase.EditValue)
                p_Para(9) = New SqlParameter("@COID", G_COID)
                p_Para(10) = New SqlParameter("@BillAmount", txttotalpurchase.EditValue)
                p_Para(11) = New SqlParameter("@CForm", VGridControlGRNDetails.GetCellValue(rowCForm, 0))
                p_Para(12) = New SqlParameter("@SchDist", Gridlayout.SchDis)
                p_Para(13) = New SqlParameter("@SchUnity", Gridlayout.SchUnity)
                p_Para(14) = New SqlParameter("@Dis", Gridlayout.Dis)
                p_Para(15) = New SqlParameter("@DisUnity", Gridlayout.DisUnity)
                p_Para(16) = New SqlParameter("@GivenTotal", VGridControlGRNDetails.GetCellValue(EditorRowBillAmount, 0))
                p_Para(17) = New SqlParameter("@PM_ID", PM_ID)
                p_Para(18) = New SqlParameter("@GRNDate", VGridControlGRNDetails.GetCellValue(EditorRowGRNDate, 0))
                p_Para(19) = New SqlParameter("@USID", G_StID)
                p_Para(20) = New SqlParameter("@AfterTaxDisc", Gridlayout.AfterTaxDiscount)
                p_Para(21) = New SqlParameter("@AfterTaxSch", Gridlayout.AfterTaxSchemeDiscount)
                p_Para(22) = New SqlParameter("@Basicamt", VGridControlGRNDetails.GetCellValue(rowBasicamt, 0))
                p_Para(23) = New SqlParameter("@Disper", VGridControlGRNDetails.GetCellValue(rowdiscper, 0))
                p_Para(24) = New SqlParameter("@Disamt", VGridControlGRNDetails.GetCellValue(rowdiscamt, 0))

                p_Para(25) = New SqlParameter("@ACType", AppSettings.ACType)

                clsdb._ExecuteNonQuery(SPName, p_Para)
                ' The reset happens only after the procedure call returns without an exception. A
                ' failed call keeps PM_ID, so the user can save again.
                PM_ID = 0
                Return True
            End With
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, Version, ex.Message, MDIForm.ImageCollection1.Images(0))
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Loads GRN GRNtxt from Purchase_Select2. Table 0 holds the item lines, table 1 the header and
    ''' table 2 the other expenses. It then recalculates the form.
    ''' </summary>
    Private Function GRNSelect(ByVal GRNtxt As String, Optional ByRef ErrorMsg As String = "") As Boolean
        Try
            Dim DS As New DataSet
            Dim p_Para(0) As SqlParameter

            p_Para(0) = New SqlParameter("@GRNNo", GRNtxt)
            DS = clsdb._sqlDataAdapter("[Purchase_Select2]", p_Para)
            ' This reads row 0 before any count check. An empty header table throws, and the
            ' method returns False with the exception message in ErrorMsg.
            PM_ID = DS.Tables(1).Rows(0)("PM_ID")
            ' ImportRow copies values by column name into the existing dtGRN columns.
            dtGRN.Rows.Clear()
            For Each dr As DataRow In DS.Tables(0).Rows
                dtGRN.ImportRow(dr)
            Next
            ' A line with PE_ID 0 stops the load. By then dtGRN and PM_ID have already been
            ' replaced.
            For Each dr As DataRow In dtGRN.Rows
                If dr("PE_ID") = 0 Then
                    MDIForm.AlertControl1.Show(Me, Version, "Kindly Select the record Correctly.", MDIForm.ImageCollection1.Images(0))
                    ErrorMsg = "Kindly Select the record Correctly."
                    Return False
                End If
            Next
            dtoHeader.Rows.Clear()
            For Each dr As DataRow In DS.Tables(2).Rows
                dtoHeader.ImportRow(dr)
            Next

            barbtnsaveGRN.Caption = "Update"
            GridControlGRN.DataSource = dtGRN
            dtGRNDetails.Rows.Clear()
            ' Header values go in by position, so dtGRNDetails must have these ten columns in this
            ' order.
            For Each dr As DataRow In DS.Tables(1).Rows
                Dim dt As DataRowCollection = dtGRNDetails.Rows
                dt.Add(
                      {dr("GRNNo"),
                      dr("GRNDate"),
                      dr("BillNo"),
                      dr("PurchaseDate"),
                      dr("SID"),
                      dr("GivenTotal"),
                      dr("CForm"),
                      dr("Basicamt"),
                      dr("Disper"),
                      dr("Disamt")}
                      )
            Next
            ' The header's scheme and discount settings go into Gridlayout, which UpdateGRN later
            ' sends back unchanged.
            If DS.Tables(1).Rows.Count > 0 Then
                Gridlayout.SchDis = DS.Tables(1).Rows(0).Item("SchDis")
                Gridlayout.SchUnity = DS.Tables(1).Rows(0).Item("SchUnity")
                Gridlayout.Dis = DS.Tables(1).Rows(0).Item("Dis")
                Gridlayout.DisUnity = DS.Tables(1).Rows(0).Item("DisUnity")
                Gridlayout.AfterTaxDiscount = DS.Tables(1).Rows(0).Item("AfterTaxDis")
                Gridlayout.AfterTaxSchemeDiscount = DS.Tables(1).Rows(0).Item("AfterTaxSch")
                If SelectChkbox(ErrorMsg) = False Then
                    MDIForm.AlertControl1.Show(Me, Version, ErrorMsg, MDIForm.ImageCollection1.Images(0))
                    Return False
                End If
                If dtGRN.Rows.Count > 0 Then
                    ' A CalView failure only shows a message, and loading still returns True.
                    If Not CalView(Errstr, True) Then
                        XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    CalcPurchasePrice(Nothing, Decimal.Zero, Errstr, "")
                End If
            End If
            ' A Sumtot failure raises an alert, but the GRN still counts as loaded.
            If Not Sumtot(Errstr) Then
                MDIForm.AlertControl1.Show(Me, Version, Errstr, MDIForm.ImageCollection1.Images(0))
            End If
            Return True
        Catch ex As Exception
            ' Exceptions return False with the message in ErrorMsg and an alert, as the callers
            ' pass no ErrorMsg.
            ErrorMsg = ex.Message
            MDIForm.AlertControl1.Show(Me, Version, ex.Message, MDIForm.ImageCollection1.Images(0))
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Starts a new GRN for supplier SP_ID and fills its lines from purchase order POID. Every
    ''' failure is reported only through ErrorMsg, with no message shown here.
    ''' </summary>
    Private Function POSelect(ByVal POID As String, ByVal SP_ID As Integer, Optional ByRef ErrorMsg As String = "") As Boolean
        Try
            frmGRNEntry.cmbsupplier.EditValue = SP_ID
            barbtnNewGRN_ItemClick(Nothing, Nothing)
            Dim DS As New DataSet
            Dim p_Para(0) As SqlParameter

            p_Para(0) = New SqlParameter("@POID", POID)
            DS = clsdb._sqlDataAdapter("[GRNSelect_PO]", p_Para)
            ' PO_ID keeps the source order id. SelectPDA stores its PDA id in the same field.
            PO_ID = POID
            dtGRN.Rows.Clear()
            For Each dr As DataRow In DS.Tables(0).Rows
                ' Each line takes the current G_LID. Accepting changes before the import makes the
                ' copied row Unchanged rather than Modified, because ImportRow keeps the row
                ' state.
                dr("LID") = G_LID
                DS.Tables(0).AcceptChanges()
                dtGRN.ImportRow(dr)
            Next
            ' Only these four discount settings are zeroed. The two after-tax values in Gridlayout
            ' keep whatever they held before.
            Gridlayout.SchDis = 0
            Gridlayout.SchUnity = 0
            Gridlayout.Dis = 0
            Gridlayout.DisUnity = 0
            If SelectChkbox(ErrorMsg) = False Then
                Return False
            End If
            ' With no lines, CalcPurchasePrice runs with empty arguments in place of CalView.
            If dtGRN.Rows.Count > 0 Then
                If CalView(ErrorMsg, True) = False Then
                    Return False
                End If
            Else
                If CalcPurchasePrice(Nothing, Decimal.Zero, ErrorMsg, "") = False Then
                    Return False
                End If
            End If
            If Sumtot(ErrorMsg) = False Then
                Return False
            End If
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Works like POSelect, but the lines come from PDA record PDAID, filtered by G_LID.
    ''' </summary>
    Private Function SelectPDA(ByVal PDAID As String, ByVal SP_ID As Integer, Optional ByRef ErrorMsg As String = "") As Boolean
        Try
            frmGRNEntry.cmbsupplier.EditValue = SP_ID
            ' The flag is set before the new-GRN handler runs. If the handler leaves it False,
            ' loading stops with "Cancel" in ErrorMsg and no data is read.
            AppSettings.Flag = True
            barbtnNewGRN_ItemClick(Nothing, Nothing)
            If AppSettings.Flag = False Then
                ErrorMsg = "Cancel"
                Return False
            End If
            Dim DS As New DataSet
            Dim p_Para(1) As SqlParameter

            p_Para(0) = New SqlParameter("@PDAID", PDAID)
            p_Para(1) = New SqlParameter("@LID", G_LID)

            DS = clsdb._sqlDataAdapter("[PDAGRNMasterSelect]", p_Para)
            PO_ID = PDAID
            dtGRN.Rows.Clear()
            For Each dr As DataRow In DS.Tables(0).Rows
                ' Same LID overwrite and accept-before-import as in POSelect, so the imported
                ' lines start Unchanged.
                dr("LID") = G_LID
                DS.Tables(0).AcceptChanges()
                dtGRN.ImportRow(dr)
            Next
            Gridlayout.SchDis = 0
            Gridlayout.SchUnity = 0
            Gridlayout.Dis = 0
            Gridlayout.DisUnity = 0
            If SelectChkbox(ErrorMsg) = False Then
                Return False
            End If
            If dtGRN.Rows.Count > 0 Then
                If CalView(ErrorMsg, True) = False Then
                    Return False
                End If
            Else
                If CalcPurchasePrice(Nothing, Decimal.Zero, ErrorMsg, "") = False Then
                    Return False
                End If
            End If
            If Sumtot(ErrorMsg) = False Then
                Return False
            End If
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
End Class
