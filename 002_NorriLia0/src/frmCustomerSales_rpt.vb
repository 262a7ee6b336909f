''' <summary>
''' The "Customer Bill Report" window that the main menu's Customer Bill Report item opens: the bills
''' of the chosen customer over a date range (CustomerSales_rpt). The menu enables the customer box
''' and the Search button after showing it.
''' </summary>
Public Class frmCustomerSales_rpt
    Private _dataSet As DataSet
    Dim clsdb As New dbClass
    Dim caption As String = "Customer Bill Report"
    Dim Errstr As String = String.Empty

    ''' <summary>
    ''' Fills the grid; returns False with ErrorMsg set (and the grid emptied) when nothing is found
    ''' (no customer chosen included) or the query throws.
    ''' </summary>
    Private Function Getdata(ByRef ErrorMsg As String) As Boolean
        Dim WaitDlg As New DevExpress.Utils.WaitDialogForm
        Try
            WaitDlg.Caption = "Searching..."
            Dim para(3) As SqlClient.SqlParameter
            para(0) = New SqlClient.SqlParameter("@H_Code", cmbcustomerr.EditValue)
            para(1) = New SqlClient.SqlParameter("@frmdate", barfromdate.EditValue)
            para(2) = New SqlClient.SqlParameter("@todate", bartodate.EditValue)
            para(3) = New SqlClient.SqlParameter("@COID", G_COID)
            _dataSet = clsdb._sqlDataAdapter("[CustomerSales_rpt]", para)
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

    Private Sub frmCustomerSales_rpt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The customers are the third result set of ProfileLoad for "Cust", as the POS reads them.
            Dim para(0) As SqlClient.SqlParameter
            para(0) = New SqlClient.SqlParameter("@status", "Cust")
            cmbcustomerr.Properties.DataSource = clsdb._sqlDataAdapter("[ProfileLoad]", para).Tables(2)
            barfromdate.EditValue = Now.Date
            bartodate.EditValue = Now.Date
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, caption, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    Private Sub barbtnsearch_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnsearch.ItemClick
        If Getdata(Errstr) = False Then
            MDIForm.AlertControl1.Show(Me, caption, Errstr, MDIForm.ImageCollection1.Images(0))
        Else
            MDIForm.AlertControl1.Show(Me, caption, _dataSet.Tables(0).Rows.Count & " Record Found", MDIForm.ImageCollection1.Images(1))
        End If
    End Sub
End Class
