Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

''' <summary>
''' Lists one day's bills. The POS opens it modally with the day and "SS" (sales bills) or "SQ"
''' (sales quotations); Open puts the chosen bill's Sal_ID in MGeneral.G_SalID and returns OK.
''' The main menu's Reprint shows it as a window of its own, where Print prints the chosen bill
''' again.
''' </summary>
Public Class frmSelectbill
    Private ReadOnly clsdb As New dbClass()
    Dim _billDate As Date = Date.Today
    Dim _billType As String = "SS"

    ''' <summary>
    ''' Lists the day's bills of billType before the dialog opens; the caller reads DialogResult
    ''' and then G_SalID.
    ''' </summary>
    Public Overloads Sub ShowDialog(ByVal billDate As Date, ByVal billType As String)
        _billDate = billDate.Date
        _billType = billType
        dateBill.EditValue = _billDate
        LoadBills()
        MyBase.ShowDialog()
    End Sub

    Private Sub frmSelectbill_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Open hands a bill back only to a caller waiting on the dialog.
        btnOk.Visible = Me.Modal
        If Not Me.Modal Then
            ' The reprint window lists sales bills, whichever list the POS asked for before.
            _billType = "SS"
            dateBill.EditValue = _billDate
            LoadBills()
        End If
    End Sub

    ''' <summary>
    ''' Sales bills come from SalesMaster_rpt, quotations from SalesQuoteMaster_rpt; the first
    ''' table holds one row per bill with its Sal_ID.
    ''' </summary>
    Private Sub LoadBills()
        Try
            Dim ds As New DataSet
            Dim day As Date = If(TypeOf dateBill.EditValue Is Date, CDate(dateBill.EditValue).Date, Date.Today)
            Dim sp() As SqlParameter = {New SqlParameter("@frmdate", day),
                                        New SqlParameter("@todate", day),
                                        New SqlParameter("@COID", MGeneral.G_COID),
                                        New SqlParameter("@LID", MGeneral.G_LID),
                                        New SqlParameter("@exeStatus", MGeneral.exeStatus),
                                        New SqlParameter("@Sal_Sys", My.Computer.Name.ToString)}
            If _billType = "SQ" Then
                ds = clsdb._sqlDataAdapter("[SalesQuoteMaster_rpt]", sp)
            Else
                ds = clsdb._sqlDataAdapter("[SalesMaster_rpt]", sp)
            End If
            GridControlBill.DataSource = ds.Tables(0)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>The Sal_ID of the focused bill, or 0 when no bill is focused.</summary>
    Private Function SelectedSalID() As Integer
        If GridViewBill.RowCount = 0 OrElse GridViewBill.FocusedRowHandle < 0 Then Return 0
        Dim value As Object = GridViewBill.GetFocusedRowCellValue("Sal_ID")
        If value Is Nothing OrElse IsDBNull(value) Then Return 0
        Return CInt(value)
    End Function

    Private Sub btnFind_Click(sender As Object, e As EventArgs) Handles btnFind.Click
        LoadBills()
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Dim id As Integer = SelectedSalID()
        If id = 0 Then
            XtraMessageBox.Show("Kindly Select the Bill.", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        MGeneral.G_SalID = id
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Try
            Dim ErrorMessage As String = String.Empty
            Dim id As Integer = SelectedSalID()
            If id = 0 Then
                XtraMessageBox.Show("Kindly Select the Bill.", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If Not clsdb.PrintSelectedBill(id, ErrorMessage) Then
                XtraMessageBox.Show(ErrorMessage, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub GridControlBill_DoubleClick(sender As Object, e As EventArgs) Handles GridControlBill.DoubleClick
        If Me.Modal Then btnOk_Click(Nothing, Nothing)
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        If Me.Modal Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Else
            Me.Close()
        End If
    End Sub

    Private Sub frmSelectbill_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
End Class
