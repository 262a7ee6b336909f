' Prints a bill for the selected receipt row and colours that grid's rows by adjusted amount.
' Clicking the print button runs the GetLastBill stored procedure with the machine name, company,
' location, language and selected row value. The returned DataSet goes to Printbills, which names
' its tables and passes it to clsBillPrint. Any failure is shown in an error message box.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Grid
Imports Newtonsoft.Json


Partial Public Class frmcollectionpayment
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Feilds"

#End Region

#Region "Event Handling"

    Private Sub btnPrintBill_Click(sender As System.Object, e As System.EventArgs) Handles btnPrintBill.Click
        Try
            ' The value returned here is sent as @Sal_Gid, which picks the bill the procedure
            ' returns.
            Dim RowValue As Integer = SelectRowValue()
            Dim DS As New DataSet()
            Dim Param As SqlClient.SqlParameter() = New SqlClient.SqlParameter(5) {}
            Param(0) = New SqlClient.SqlParameter("@Sal_Sys", My.Computer.Name.ToString)
            Param(1) = New SqlClient.SqlParameter("@COID", G_COID)
            Param(2) = New SqlClient.SqlParameter("@Sal_LID", G_LID)
            Param(3) = New SqlClient.SqlParameter("@Print", "YN")
            Param(4) = New SqlClient.SqlParameter("@Language", POSSettings.RegionalLanguage)
            Param(5) = New SqlClient.SqlParameter("@Sal_Gid", RowValue)
            DS = clsdb._sqlDataAdapter("[GetLastBill]", Param)
            ' Errstr is passed ByRef, so any message that Printbills or Bill2Print writes into it
            ' is added to the error box.
            If Printbills(DS, Errstr) = False Then
                Dim msg As String = "Printing issue" & Environment.NewLine & Errstr
                DevExpress.XtraEditors.XtraMessageBox.Show(msg, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("Printing issue" & Environment.NewLine & ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Function Printbills(ByVal ds As DataSet, ByRef ErrorMsg As String) As Boolean

        Try
            ' The procedure's result sets are named by position, so it must return at least four
            ' tables in this order. Fewer tables throw here, and the catch returns False with that
            ' message.
            ds.Tables(0).TableName = "Sales_Master"
            ds.Tables(1).TableName = "Sales_Items"
            ds.Tables(2).TableName = "FreeItems"
            ds.Tables(3).TableName = "Customer"

            Dim objbill As clsBillPrint = New clsBillPrint()
            If objbill.Bill2Print(ds, ErrorMsg) = False Then
                Return False
            End If
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    Private Sub GridViewRecieptPay_RowStyle(sender As Object, e As RowStyleEventArgs) Handles GridViewRecieptPay.RowStyle
        Try
            Dim View As GridView = CType(sender, GridView)
            ' Negative row handles are skipped, so only data rows are styled.
            If (e.RowHandle >= 0) Then
                Dim AdjValue As String = View.GetRowCellDisplayText(e.RowHandle, View.Columns("Adjamt"))
                ' The cell's display text is parsed. For example, "12.50" gives a blue row, while
                ' "0" gives default colours. If the text does not parse, the exception is
                ' swallowed and the row keeps its current look.
                If CDbl(AdjValue) > 0 Then

                    e.Appearance.BackColor = Color.Blue
                    e.Appearance.BackColor2 = Color.Blue
                    e.Appearance.ForeColor = Color.White
                    e.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                    e.HighPriority = True
                Else
                    ' Both branches set every appearance property and HighPriority, so a reused
                    ' row never keeps blue from an earlier value.
                    e.Appearance.BackColor = DefaultBackColor
                    e.Appearance.BackColor2 = DefaultBackColor
                    e.Appearance.ForeColor = DefaultForeColor
                    e.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                    e.HighPriority = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
