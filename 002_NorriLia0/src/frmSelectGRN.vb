Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

''' <summary>
''' Lists the purchases (GRNs) between two dates. Open puts the chosen GRN number in
''' MGeneral.G_GRNNo and returns OK, and the purchase screen then loads that GRN.
''' </summary>
Public Class frmSelectGRN
    Private ReadOnly clsdb As New dbClass()

    Private Sub frmSelectGRN_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dateFrom.EditValue = Date.Today
        dateTo.EditValue = Date.Today
        LoadGRN()
    End Sub

    ''' <summary>The purchases come from PurchaseMaster_rpt, whose first table has one row per GRN.</summary>
    Private Sub LoadGRN()
        Try
            Dim ds As New DataSet
            Dim prmArr(2) As SqlParameter
            prmArr(0) = New SqlParameter("@frmdate", dateFrom.EditValue)
            prmArr(1) = New SqlParameter("@todate", dateTo.EditValue)
            prmArr(2) = New SqlParameter("@COID", MGeneral.G_COID)
            ds = clsdb._sqlDataAdapter("[PurchaseMaster_rpt]", prmArr)
            GridControlGRN.DataSource = ds.Tables(0)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnFind_Click(sender As Object, e As EventArgs) Handles btnFind.Click
        LoadGRN()
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If GridViewGRN.RowCount = 0 OrElse GridViewGRN.FocusedRowHandle < 0 Then
            XtraMessageBox.Show("Kindly Select the GRN.", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        MGeneral.G_GRNNo = GridViewGRN.GetFocusedRowCellValue("GRNNo")
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub GridControlGRN_DoubleClick(sender As Object, e As EventArgs) Handles GridControlGRN.DoubleClick
        btnOk_Click(Nothing, Nothing)
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub frmSelectGRN_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
End Class
