Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

''' <summary>
''' Lists one day's ledger vouchers. Open puts the chosen voucher's RefId in MGeneral.G_RefID and
''' returns OK, and the ledger entry screen loads it; Print prints the chosen voucher again.
''' </summary>
Public Class frmLedgerLoad
    Private ReadOnly clsdb As New dbClass()

    ''' <summary>Lists the vouchers of entryDate before the dialog opens.</summary>
    Public Overloads Sub ShowDialog(ByVal entryDate As Date)
        dateEntry.EditValue = entryDate.Date
        LoadEntries()
        MyBase.ShowDialog()
    End Sub

    ''' <summary>
    ''' Sp_LedgerLoad_Print with @RefId "0" and mode "P" gives the vouchers of the day, as the
    ''' ledger screens ask for them; each row carries its RefId.
    ''' </summary>
    Private Sub LoadEntries()
        Try
            GridControlLedger.DataSource = LedgerData("0").Tables(0)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Function LedgerData(ByVal refId As String) As DataSet
        Dim day As Date = If(TypeOf dateEntry.EditValue Is Date, CDate(dateEntry.EditValue).Date, Date.Today)
        Dim sqlParams(3) As SqlParameter
        sqlParams(0) = New SqlParameter("@frmdate", day)
        sqlParams(1) = New SqlParameter("@COID", MGeneral.G_COID)
        sqlParams(2) = New SqlParameter("@RefId", refId)
        sqlParams(3) = New SqlParameter("@mode", "P")
        Return clsdb._sqlDataAdapter("[Sp_LedgerLoad_Print]", sqlParams)
    End Function

    ''' <summary>The RefId of the focused voucher, or Nothing when none is focused.</summary>
    Private Function SelectedRefID() As Object
        If GridViewLedger.RowCount = 0 OrElse GridViewLedger.FocusedRowHandle < 0 Then Return Nothing
        Dim value As Object = GridViewLedger.GetFocusedRowCellValue("RefId")
        If IsDBNull(value) Then Return Nothing
        Return value
    End Function

    Private Sub btnFind_Click(sender As Object, e As EventArgs) Handles btnFind.Click
        LoadEntries()
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Dim refId As Object = SelectedRefID()
        If refId Is Nothing Then
            XtraMessageBox.Show("Kindly Select the Entry.", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        MGeneral.G_RefID = refId
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Try
            Dim refId As Object = SelectedRefID()
            If refId Is Nothing Then
                XtraMessageBox.Show("Kindly Select the Entry.", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Dim objB As New clsBillPrint
            ' The cash drawer is not opened for a reprint.
            If Not objB.PaymentEntry(LedgerData(refId.ToString), "e", "e") Then
                XtraMessageBox.Show("Print Failed.", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub GridControlLedger_DoubleClick(sender As Object, e As EventArgs) Handles GridControlLedger.DoubleClick
        btnOk_Click(Nothing, Nothing)
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub frmLedgerLoad_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
End Class
