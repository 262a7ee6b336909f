' Toolbar and grid handlers for the GRN entry form. Deleting runs a stored procedure keyed on the
' GRN number and company, then clears the form. Opening and finding reload a GRN through a
' selection dialog. Recent data rebinds the grid from an XML file. Barcode printing gathers
' checked rows into one delimited string for the printer helper. After every rebinding or new row,
' gridviewUpdateTax recalculates tax, so it must run after the grid's data changes.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports System.Data.SqlClient
Imports Newtonsoft.Json
Imports System.IO
Imports DevExpress.XtraVerticalGrid.Events
Imports DevExpress.XtraVerticalGrid
Imports DevExpress.XtraEditors
Imports DevExpress.Utils


Partial Public Class frmGRN3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Every member is Shared, so the values are kept once per frmGRN3 type rather than per form
    ''' instance, and any code that changes them affects all users of the type.
    ''' </summary>
    Private Structure Gridlayout
        Public Shared Property DiscPer As Integer = 0
        Public Shared Property DiscAmt As Decimal = 0
        Public Shared Property Dis As Integer = 0
        Public Shared Property DisUnity As Integer = 0
        Public Shared Property SchDis As Integer = 0
        Public Shared Property SchUnity As Integer = 0
        Public Shared Property Profit As Integer = 0
        Public Shared Property SchDisCal As Boolean = True
        Public Shared Property DisCal As Boolean = True
        Public Shared Property AfterTaxDiscount As Integer = 0
        Public Shared Property AfterTaxSchemeDiscount As Integer = 0
        Public Shared Property BasicRateDisc As Integer = 0
        Public Shared Property BasicRateSch As Integer = 0
        Public Shared Property BasicRateTax As Integer = 0

    End Structure
End Class

Partial Public Class frmGRN2

    Private Sub barbtnDeleteGRN_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnDeleteGRN.ItemClick
        Try
            ' A blank GRN number stops here, so the procedure is never called without a key.
            If VGridControlGRNDetails.GetCellValue(EditorRowGRNNo, 0) = "" Then
                MDIForm.AlertControl1.Show(Me, Version, "Kindly Enter the GRNNo", MDIForm.ImageCollection1.Images(0))
                Exit Sub
            End If
            If XtraMessageBox.Show("Are you sure to Delete?", Version, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim param(1) As SqlParameter
                param(0) = New SqlParameter("@GRNNO", VGridControlGRNDetails.GetCellValue(EditorRowGRNNo, 0))
                param(1) = New SqlParameter("@COID", G_COID)
                ' The delete is scoped by both the GRN number and G_COID, so only the current
                ' company's record is addressed.
                clsdb._ExecuteNonQuery("[sp_Purchase_Delete]", param)
                MDIForm.AlertControl1.Show(Me, Version, "Successfully Deleted", MDIForm.ImageCollection1.Images(1))
                ' The form is cleared only after a confirmed delete; a False result shows Errstr
                ' as a warning, and the success alert has already appeared by then.
                If Not ClearText(Errstr) Then MDIForm.AlertControl1.Show(Me, Version, Errstr, MDIForm.ImageCollection1.Images(0))
            End If
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, Version, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub
    Private Sub barbtnOpenfileGRN_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnOpenfileGRN.ItemClick
        Try
            ' Passes Nothing for sender and e, so the called handler must not read either
            ' argument.
            barbtnfindgrn_ItemClick(Nothing, Nothing)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub barbtnRecentData_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnRecentData.ItemClick
        Try
            ' Any exception here is ignored, but RecentData reports its own errors through the
            ' alert control.
            RecentData()

        Catch ex As Exception
        End Try
    End Sub
    Private Sub RecentData()
        Try
            If Not File.Exists(AppPath & "\GRNRecent.xml") Then Exit Sub
            ' A fresh table replaces dtGRNDtl, so rows entered before are dropped. ReadXml on a
            ' table with no columns needs the file to carry its schema, otherwise it throws and
            ' the catch reports it.
            dtGRNDtl = New DataTable
            dtGRNDtl.ReadXml(AppPath & "\GRNRecent.xml")
            GridControlGRN.DataSource = dtGRNDtl
            gridviewUpdateTax()
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, Version, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub
    Private Sub GridViewGRN_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridViewGRN.InitNewRow
        Try
            ' Each new row starts with the default tax head and tax type, and with M_TRID set to
            ' -1.
            GridViewGRN.SetRowCellValue(e.RowHandle, "THID", TaxDefault)
            GridViewGRN.SetRowCellValue(e.RowHandle, "TaxType", TaxTypeDefault)
            GridViewGRN.SetRowCellValue(e.RowHandle, "M_TRID", -1)
            gridviewUpdateTax()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub barbtnGRNFind_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnGRNFind.ItemClick
        Try

            ' AndAlso skips GRNSelect when the dialog is cancelled. A failed load shows Errstr in
            ' a message box rather than an alert.
            If frmSelectGRN.ShowDialog = Windows.Forms.DialogResult.OK AndAlso Not GRNSelect(G_GRNNo, Errstr) Then XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, Version, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub
    Private Sub barbtnPrintbarcode_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnPrintbarcode.ItemClick
        If XtraMessageBox.Show("Are you sure to print the barcode?", Version, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' The wait dialog is closed in Finally, so it also closes after the Exit Sub on a
            ' print failure and when the grid has no rows.
            Dim wdf As New WaitDialogForm
            Dim packingDate As String = String.Empty
            Dim expireDate As String = String.Empty
            Try
                If GridViewGRN.RowCount > 0 Then
                    wdf.Caption = "Kindly Select the Barcode"
                    If frmBarcodeSelector.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        packingDate = frmBarcodeSelector.txtpackingdate.Text
                        expireDate = frmBarcodeSelector.txtexpdate.Text
                        Dim ProductNameandPrice As String = String.Empty
                        Dim TotalQty As Integer = 0
                        For i As Integer = 0 To GridViewGRN.RowCount - 1
                            If GridViewGRN.GetRowCellValue(i, "Checkitem") = 1 Then
                                ' The label count is paid plus free quantity. For example, row
                                ' M_TRID 5 with Quantity 10 and FreeQty 2, plus row 7 with 3 and
                                ' 0, gives "5:12:]7:3:]".
                                TotalQty = GridViewGRN.GetRowCellValue(i, "Quantity") + GridViewGRN.GetRowCellValue(i, "FreeQty")
                                ' If no row is checked, the string stays empty and is still passed
                                ' to Print2PRN once a printer is chosen.
                                ProductNameandPrice = ProductNameandPrice & GridViewGRN.GetRowCellValue(i, "M_TRID") & ":" & TotalQty & ":]"
                            End If
                        Next
                        Dim PrintDialog1 As New PrintDialog()
                        ' Fresh PrinterSettings open the dialog on the system default printer
                        ' instead of a previous choice.
                        PrintDialog1.PrinterSettings = New System.Drawing.Printing.PrinterSettings()
                        If PrintDialog1.ShowDialog = DialogResult.OK Then
                            wdf.Caption = "Barcode Printing..."
                            ' The chosen printer name, the barcode layout in G_BarcodeName and
                            ' both dates from the selector go to Print2PRN with the item string.
                            If Not BarcodePrint.Print2PRN(ProductNameandPrice, G_BarcodeName, PrintDialog1.PrinterSettings.PrinterName, Errstr, packingDate, expireDate) Then
                                MDIForm.AlertControl1.Show(Me, Version, Errstr, MDIForm.ImageCollection1.Images(0))
                                Exit Sub
                            End If
                        End If
                    End If
                End If
            Catch ex As Exception
                MDIForm.AlertControl1.Show(Me, Version, ex.Message, MDIForm.ImageCollection1.Images(0))
            Finally
                wdf.Close()
            End Try

        End If
    End Sub

End Class
