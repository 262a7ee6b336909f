Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

''' <summary>
''' Lists an account's bills that still have a balance. OK hands the chosen bill back through
''' AccountsSettings: BILLID, BillNo, BillAmt (its balance) and BillType (its journal status).
''' </summary>
Public Class frmBalanceBill
    Private ReadOnly clsdb As New dbClass()

    ''' <summary>
    ''' Lists the bills of the account headID with GetBillDetails, for the journal status and the
    ''' adjustment method (AccountsSettings.MethodID) in force, before the dialog opens.
    ''' </summary>
    Public Overloads Sub ShowDialog(ByVal headID As Object, ByVal journalStatus As Integer)
        Try
            Dim params(3) As SqlParameter
            params(0) = New SqlParameter("@Head_ID", headID)
            params(1) = New SqlParameter("@COID", MGeneral.G_COID)
            params(2) = New SqlParameter("@JournalStatus", journalStatus)
            params(3) = New SqlParameter("@MethodID", MGeneral.AccountsSettings.MethodID)
            GridControlBill.DataSource = clsdb._sqlDataAdapter("[GetBillDetails]", params).Tables(0)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        MyBase.ShowDialog()
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If GridViewBill.RowCount = 0 OrElse GridViewBill.FocusedRowHandle < 0 Then
            XtraMessageBox.Show("Kindly Select the Bill.", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        MGeneral.AccountsSettings.BILLID = GridViewBill.GetFocusedRowCellValue("B_id")
        MGeneral.AccountsSettings.BillNo = GridViewBill.GetFocusedRowCellValue("Billno").ToString
        MGeneral.AccountsSettings.BillAmt = GridViewBill.GetFocusedRowCellValue("balamt")
        MGeneral.AccountsSettings.BillType = GridViewBill.GetFocusedRowCellValue("jstatus").ToString
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub GridControlBill_DoubleClick(sender As Object, e As EventArgs) Handles GridControlBill.DoubleClick
        btnOk_Click(Nothing, Nothing)
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub frmBalanceBill_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
End Class
