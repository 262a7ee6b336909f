' Saves a goods-received note by checking the form, flattening item rows, payment modes and
' extra-expense headers into strings of colon-separated fields ended by "]", and passing them with
' header cells from the vertical grid to a stored procedure named by the caller. dtGRN holds the
' item lines, _DataSet.Tables(1) is the lookup each barcode must match, dtoHeader holds other
' expenses, and Gridlayout supplies discount settings. PO_ID is reset to -1 only after a
' successful save.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Xml.Serialization
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraGrid.Columns
Imports System.Data.SqlClient
Imports DevExpress.XtraVerticalGrid.Rows
Imports DevExpress.Utils

Partial Public Class frmGRN3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only after the procedure has run; when dtpay is omitted, a single payment entry
    ''' is built from the default paymode setting.
    ''' </summary>
    Private Function SaveGRN(ByVal SPName As String, Optional ByVal dtpay As DataTable = Nothing) As Boolean
        Try
            Dim Barcode As String
            ' Committing first removes rows in the Deleted state, so the loop below never reads
            ' fields of a deleted row, which would throw.
            dtGRN.AcceptChanges()
            Dim str_Customers As String = String.Empty
            Dim Other As String = String.Empty
            Dim Paymode As String = String.Empty
            Dim Supplier As String = String.Empty
            Dim balamt As Decimal = 0
            Barcode = String.Empty
            ' A total of zero or less stops the save before any string is built.
            If txttotalpurchase.EditValue <= 0 Then
                XtraMessageBox.Show("Kindly Check the Purchase Total Amount.", MGeneral.Version, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                Return False
            End If
            For Each row As DataRow In dtGRN.Rows
                ' Rows with M_TRID of zero or less are skipped and not sent.
                If row.Item("M_TRID") > 0 Then
                    Barcode = row.Item("Barcode")
                    ' Collects lookup rows whose RowID equals this barcode; if there are none, the
                    ' whole save is rejected.
                    Dim TaxSPEC As EnumerableRowCollection(Of DataRow) = From RowTax As DataRow In _DataSet.Tables(1) Where RowTax!RowID = Barcode
                    If TaxSPEC.Any Then
                        ' Each item adds 15 fields joined by colons, the seventh always "0",
                        ' followed by ":]".
                        str_Customers = str_Customers & row.Item("M_TRID") & ":" & row.Item("PRate") & ":" & row.Item("THID") & ":" & row.Item("PTaxpec") & ":" & row.Item("PDis") & ":" & row.Item("NetRate") & ":0:" & row.Item("LID") & ":" & row.Item("Taxtype") & ":" & row.Item("FreeQty") & ":" & row.Item("SchDis") & ":" & row.Item("TotalPurchase") & ":" & row.Item("Quantity") & ":" & row.Item("CostPrice") & ":" & row.Item("Dozamt") & ":]"
                    Else
                        XtraMessageBox.Show("This " & row.Item("Barcode") & " is not Exists" & Environment.NewLine & "Please Check.", MGeneral.Version, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                        Return False
                    End If
                End If
            Next
            ' The limit applies only to the item string: a length of 8000 or more is refused.
            If str_Customers.Length > 7999 Then
                XtraMessageBox.Show("More than 8000 Char is not accepted" & Environment.NewLine & "Please Split the Bill", MGeneral.Version, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                Return False
            End If
            ' When Sumtot fails, the text in Errstr is shown and nothing is saved.
            If Sumtot(Errstr) = False Then

                XtraMessageBox.Show(Errstr, MGeneral.Version, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                Return False
            End If
            ' Without dtpay, the whole total goes to mode 1 or 2 depending on the setting, and
            ' only mode 2 sends the supplier's display name; for example, a total of 1500 with the
            ' setting off gives "2:1500:]".
            If dtpay Is Nothing Then
                If MGeneral.AppSettings.PurchaseDefaultPaymode = True Then
                    Paymode = "1:" & txttotalpurchase.EditValue & ":]"
                Else
                    Paymode = "2:" & txttotalpurchase.EditValue & ":]"
                    Supplier = VGridControlGRNDetails.GetCellDisplayText(EditorRowSupplierName, 0)
                End If
            Else
                For Each rowitem As DataRow In dtpay.Rows
                    ' Only positive amounts become entries, so if every amount is zero, Paymode
                    ' stays empty.
                    If rowitem.Item("Amt") > 0 Then
                        Paymode = Paymode & rowitem.Item("PMO_ID") & ":" & rowitem.Item("Amt") & ":]"
                    End If
                Next
                Supplier = VGridControlGRNDetails.GetCellDisplayText(EditorRowSupplierName, 0)
            End If
            ' Every header row is appended as "Header:Amt:]", whatever its amount.
            For Each rows As DataRow In dtoHeader.Rows
                Other = Other & rows("Header") & ":" & rows("Amt") & ":]"
            Next
            ' Declaring with upper bound 25 gives 26 slots, 0 through 25, and each is filled
            ' below.
            Dim param(25) As SqlParameter
            param(0) = New SqlParameter("@GRNNo", VGridControlGRNDetails.GetCellValue(EditorRowGRNNo, 0))
            param(1) = New SqlParameter("@BillNo", VGridControlGRNDetails.GetCellValue(EditorRowBillNo, 0))
            param(2) = New SqlParameter("@PurchaseDate", VGridControlGRNDetails.GetCellValue(EditorRowGRNDate, 0))
            param(3) = New SqlParameter("@SID", VGridControlGRNDetails.GetCellValue(EditorRowSupplierName, 0))
            param(4) = New SqlParameter("@Customer", str_Customers)
            param(5) = New SqlParameter("@Paymodetxt", Paymode) ''Paymode ID: Amount:]
            param(6) = New SqlParameter("@OtherExptxt", Other) 'Text:Amt:
            param(7) = New SqlParameter("@accountname", Supplier)
            ' @totAmount and @BillAmount both take the computed total, while @GivenTotal takes the
            ' bill amount typed into the grid.
            param(8) = New SqlParameter("@totAmount", txttotalpurchase.EditValue)
            param(9) = New SqlParameter("@COID", MGeneral.G_COID)
            param(10) = New SqlParameter("@BillAmount", txttotalpurchase.EditValue)
            param(11) = New SqlParameter("@CForm", VGridControlGRNDetails.GetCellValue(rowCForm, 0))
            param(12) = New SqlParameter("@SchDist", Gridlayout.SchDis)
            param(13) = New SqlParameter("@SchUnity", Gridlayout.SchUnity)
            param(14) = New SqlParameter("@Dis", Gridlayout.Dis)
            param(15) = New SqlParameter("@DisUnity", Gridlayout.DisUnity)
            param(16) = New SqlParameter("@GivenTotal", VGridControlGRNDetails.GetCellValue(EditorRowBillAmount, 0))
            ' @GRNDate is read from the same cell as @PurchaseDate.
            param(17) = New SqlParameter("@GRNDate", VGridControlGRNDetails.GetCellValue(EditorRowGRNDate, 0))
            param(18) = New SqlParameter("@PO_ID", PO_ID)
            param(19) = New SqlParameter("@USID", MGeneral.G_StID)
            param(20) = New SqlParameter("@AfterTaxDisc", Gridlayout.AfterTaxDiscount)
            param(21) = New SqlParameter("@AfterTaxSch", Gridlayout.AfterTaxSchemeDiscount)
            param(22) = New SqlParameter("@Basicamt", VGridControlGRNDetails.GetCellValue(rowBasicamt, 0))
            param(23) = New SqlParameter("@Disper", VGridControlGRNDetails.GetCellValue(rowdiscper, 0))
            param(24) = New SqlParameter("@Disamt", VGridControlGRNDetails.GetCellValue(rowdiscamt, 0))
            param(25) = New SqlParameter("@ACType", MGeneral.AppSettings.ACType)
            clsdb._ExecuteNonQuery(SPName, param)
            ' A later save on this form sends -1 unless PO_ID is set again.
            PO_ID = -1
            Return True
        Catch ex As Exception
            ' Any exception, including one from the procedure, is shown in the MDI form's alert,
            ' and PO_ID keeps its value.
            My.Forms.MDIForm.AlertControl1.Show(Me, MGeneral.Version, ex.Message, My.Forms.MDIForm.ImageCollection1.Images(0))
            Return False
        End Try
    End Function
End Class
