''' <summary>
''' The "Purchase Summary" window that the main menu's Purchase Summary item opens: the lines of the
''' purchases of a date range (PurchaseDetail_rpt).
''' </summary>
Public Class frmPurchaseReportDetail
    Private _dataSet As DataSet
    Dim clsdb As New dbClass
    Dim caption As String = "Purchase Summary"
    Dim Errstr As String = String.Empty

    ''' <summary>
    ''' Fills the grid; returns False with ErrorMsg set (and the grid emptied) when nothing is found
    ''' or the query throws.
    ''' </summary>
    Private Function Getdata(ByRef ErrorMsg As String) As Boolean
        Dim WaitDlg As New DevExpress.Utils.WaitDialogForm
        Try
            WaitDlg.Caption = "Searching..."
            Dim para(2) As SqlClient.SqlParameter
            para(0) = New SqlClient.SqlParameter("@frmdate", barfromdate.EditValue)
            para(1) = New SqlClient.SqlParameter("@todate", bartodate.EditValue)
            para(2) = New SqlClient.SqlParameter("@COID", G_COID)
            _dataSet = clsdb._sqlDataAdapter("[PurchaseDetail_rpt]", para)
            If _dataSet.Tables(0).Rows.Count > 0 Then
                GridControl1.DataSource = _dataSet.Tables(0)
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

    Private Sub frmPurchaseReportDetail_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        barfromdate.EditValue = Now.Date
        bartodate.EditValue = Now.Date
    End Sub

    Private Sub barbtnsearch_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnsearch.ItemClick
        If Getdata(Errstr) = False Then
            MDIForm.AlertControl1.Show(Me, caption, Errstr, MDIForm.ImageCollection1.Images(0))
        Else
            MDIForm.AlertControl1.Show(Me, caption, _dataSet.Tables(0).Rows.Count & " Record Found", MDIForm.ImageCollection1.Images(1))
        End If
    End Sub
End Class
