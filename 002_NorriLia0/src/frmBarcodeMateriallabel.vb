''' <summary>
''' Print Barcode: materials found by barcode or name are listed with a label count each; Print asks
''' the packing and expiry dates and the printer as the purchase entries do, and prints the labels
''' through BarcodePrint.Print2PRN.
''' </summary>
Public Class frmBarcodeMateriallabel
    ''' <summary>
    ''' Holds one row per material, keyed by M_TRID and bound to the grid; Print reads the counts
    ''' from here.
    ''' </summary>
    Dim dtLabels As New DataTable
    Dim Errstr As String

    Private Sub frmBarcodeMateriallabel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dtLabels.Columns.Add("M_TRID", GetType(Integer))
        dtLabels.Columns.Add("MaterialName", GetType(String))
        dtLabels.Columns.Add("MBarcode", GetType(String))
        dtLabels.Columns.Add("Labels", GetType(Integer))
        ' The key lets LoadDataRow find an already-listed material and overwrite it instead of
        ' adding a duplicate.
        dtLabels.PrimaryKey = {dtLabels.Columns("M_TRID")}
        GridControlLabels.DataSource = dtLabels
    End Sub

    ''' <summary>Lists the material found with the count given; one listed already takes the new count.</summary>
    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Try
            ' Val reads the leading number, so "3 pcs" gives 3 and "abc" gives 0, which is
            ' rejected. CInt rounds halves to even, so "2.5" gives 2.
            Dim count = CInt(Val(txtCount.Text))
            If count <= 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Please Check the Quantity", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Dim material = frmstockpriceupdate.FindMaterial(txtSearch.Text)
            If material Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show("No Material Found", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' With M_TRID already listed, the row takes the new values: adding a material with 5
            ' and then with 2 leaves 2. AcceptChanges is applied at once.
            dtLabels.LoadDataRow({material("M_TRID"), material("MaterialName"), material("MBarcode"), count}, True)
            ' The search box is emptied and refocused so the next code can be entered straight
            ' away.
            txtSearch.EditValue = Nothing
            txtSearch.Focus()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then btnAdd.PerformClick()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Try
            If dtLabels.Rows.Count = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Please Add the Material", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' Cancelling the dates stops before the printer is asked for; on OK, the same dialog's
            ' date boxes are read below.
            If frmBarcodeSelector.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
            Dim items As String = String.Empty
            For Each row As DataRow In dtLabels.Rows
                ' Each listed row adds "M_TRID:Labels:]"; rows 12 with 3 labels and 40 with 1 give
                ' "12:3:]40:1:]".
                items &= row("M_TRID") & ":" & row("Labels") & ":]"
            Next
            Dim PrintDialog1 As New PrintDialog()
            ' Fresh settings make the dialog start at the default printer each time.
            PrintDialog1.PrinterSettings = New System.Drawing.Printing.PrinterSettings()
            If PrintDialog1.ShowDialog = DialogResult.OK Then
                ' On False, Errstr carries the reason, and it is shown. The dates are passed as
                ' the text typed.
                If Not BarcodePrint.Print2PRN(items, G_BarcodeName, PrintDialog1.PrinterSettings.PrinterName, Errstr, frmBarcodeSelector.txtpackingdate.Text, frmBarcodeSelector.txtexpdate.Text) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        ' Only the rows are removed; the columns and key stay for the next Add.
        dtLabels.Clear()
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
