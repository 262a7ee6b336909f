' Runs a sales profit report for a date range through a stored procedure and binds the results to
' a grid. The search handler checks that both date editors have values, then calls Getdata, which
' fills the shared _dataSet field and the grid and lookup data sources, and passes any failure
' text back through a ByRef string. The handler then reads the row count of the second table from
' that same field, so Getdata must run first.
Imports NorriLia._0.MGeneral
Public Class frmSalesProfitReport
    Private _dataSet As DataSet
    Dim clsdb As New dbClass
    Dim caption As String = "Sales Master Report"
    ''' <summary>
    ''' Reused on every search; Getdata only writes it on failure, so it holds the last failure
    ''' message.
    ''' </summary>
    Dim Errstr As String = String.Empty
    ''' <summary>
    ''' Returns True when either result table has rows. Any exception becomes False, with its
    ''' message in ErrorMsg. The Finally block closes the wait dialog on every path.
    ''' </summary>
    Private Function Getdata(ByRef ErrorMsg As String) As Boolean
        Dim WaitDlg As New DevExpress.Utils.WaitDialogForm
        Try
            WaitDlg.Caption = "Searching..."
            _dataSet = New DataSet

            ' In VB, para(3) means upper bound 3, so the array holds the four parameters below.
            Dim para(3) As SqlClient.SqlParameter
            para(0) = New System.Data.SqlClient.SqlParameter("@frmdate", barfromdate.EditValue)
            para(1) = New System.Data.SqlClient.SqlParameter("@todate", bartodate.EditValue)
            para(2) = New System.Data.SqlClient.SqlParameter("@COID", G_COID)
            para(3) = New System.Data.SqlClient.SqlParameter("@LID", G_LID)


            _dataSet = clsdb._sqlDataAdapter("[SalesDetailProfit_rpt]", para)
            ' The procedure must return two tables in this order: table 0 is the tax list for the
            ' lookup editor, table 1 the sold lines for the grid. These counts check that either
            ' table has rows; an empty sales table is handled by the caller.
            If _dataSet.Tables(0).Rows.Count > 0 OrElse _dataSet.Tables(1).Rows.Count > 0 Then
                RepositoryItemLookUpEdit1.DataSource = _dataSet.Tables(0)
                GridControl1.DataSource = _dataSet.Tables(1)
                Return True
            Else
                GridControl1.DataSource = Nothing
                ErrorMsg = "No Record Found"
                Return False

            End If

        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        Finally
            WaitDlg.Close()
        End Try
    End Function

    Private Sub frmSalesProfitReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            barfromdate.EditValue = Now.Date
            ' Loading on a given day sets the range from that day to the next.
            bartodate.EditValue = Now.Date.AddDays(1)

        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, caption, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    Private Sub barbtnsearch_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnsearch.ItemClick
        Try
            If bartodate.EditValue Is Nothing Then
                MDIForm.AlertControl1.Show(Me, caption, "Kindly Select the To date", MDIForm.ImageCollection1.Images(0))
                Exit Sub
            End If
            If barfromdate.EditValue Is Nothing Then
                MDIForm.AlertControl1.Show(Me, caption, "Kindly Select the From date", MDIForm.ImageCollection1.Images(0))
                Exit Sub
            End If
            If Getdata(Errstr) = False Then
                MDIForm.AlertControl1.Show(Me, caption, Errstr, MDIForm.ImageCollection1.Images(0))
            Else
                If _dataSet IsNot Nothing Then
                    ' Reached when Getdata succeeded only because the first table had rows.
                    If _dataSet.Tables(1).Rows.Count <= 0 Then
                        MDIForm.AlertControl1.Show(Me, caption, "No Record Found", MDIForm.ImageCollection1.Images(0))
                        GridControl1.DataSource = Nothing
                    Else
                        MDIForm.AlertControl1.Show(Me, caption, _dataSet.Tables(1).Rows.Count & " Record Found", MDIForm.ImageCollection1.Images(1))
                    End If

                End If
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


End Class
