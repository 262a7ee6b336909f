' Lists sales bills for a date range in a master-detail grid and offers actions on the selected
' bill. A search runs the SalesMaster_rpt procedure, links its master, item and pay-mode tables by
' Sal_ID and binds them to the grid views. The row context menu then reads Sal_ID or Sal_BillNo
' from the focused row to print, preview, add customer points or change the home delivery state.
' Stored procedures are reached through one dbClass instance, and failures come back through the
' shared Errstr field to the MDI form's alert control or a message box.
Imports System.Data
Imports System.Data.SqlClient
Imports System.IO
Imports System.Drawing.Printing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Views.Grid

Public Class frmSalesMasterrpt
    ''' <summary>
    ''' Result of the last search: table 0 feeds the master grid, tables 1 and 2 are its detail
    ''' levels and table 3 feeds the tax lookup.
    ''' </summary>
    Dim _dataSet As DataSet
    Dim clsdb As New dbClass
    Dim caption As String = "Sales Master Report"
    ''' <summary>
    ''' Shared ByRef target for the error text of _LoadMethod, Getdata and the print helpers, so
    ''' each call overwrites the previous message.
    ''' </summary>
    Dim Errstr As String = String.Empty
    Private BtnBillPrint As New DXMenuItem
    Private BtnSetCustomerPoint As New DevExpress.Utils.Menu.DXMenuItem
    Private BtnSetHomeDelivery As New DevExpress.Utils.Menu.DXMenuItem
    Private BtnSetHomeNotDelivery As New DevExpress.Utils.Menu.DXMenuItem
    Private BtnSetHomeDeliveryMenu As New DevExpress.Utils.Menu.DXSubMenuItem
    Private BtnPreview As New DevExpress.Utils.Menu.DXSubMenuItem
    ''' <summary>
    ''' Customer table filled by _LoadMethod and handed to the customer dialog.
    ''' </summary>
    Dim _dtsf As DataTable
    Public Sub New()
        InitializeComponent()
        ' Of the PrintBill overloads, this binds to the parameterless Sub, which works on the
        ' focused row.
        AddHandler BtnBillPrint.Click, AddressOf PrintBill
        AddHandler BtnPreview.Click, AddressOf PrintPreviewBill
        AddHandler BtnSetCustomerPoint.Click, AddressOf SetCustomerPoint
        AddHandler BtnSetHomeDelivery.Click, AddressOf SetHomeDelivery
        AddHandler BtnSetHomeNotDelivery.Click, AddressOf SetHomeNotDelivery
        ' The Delivered and Waiting items are attached to the sub-menu once here, and the popup
        ' handler only adds the parent item.
        BtnSetHomeDeliveryMenu.Items.Add(BtnSetHomeDelivery)
        BtnSetHomeDeliveryMenu.Items.Add(BtnSetHomeNotDelivery)
        BtnBillPrint.Image = My.Resources.BtnPrint
    End Sub
    Private Function _LoadMethod(ByRef ErrorMsg As String) As Boolean
        Try
            _dtsf = New DataTable()
            Dim _spar(0) As SqlParameter : _spar(0) = New SqlParameter("@status", "Cust")
            ' Only the third result set (index 2) of ProfileLoad with status Cust is kept, and any
            ' exception becomes ErrorMsg with a False result.
            _dtsf = clsdb._sqlDataAdapter("[ProfileLoad]", _spar).Tables(2)
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    Sub SetCustomerPoint()
        Try
            If _LoadMethod(Errstr) = False Then
                XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' The dialog gets the customer table, and on OK or Yes the value then held in
            ' MGeneral.G_HeaderID is sent as the customer code for the focused bill number.
            frmcustomer.ShowDialog(_dtsf)
            If frmcustomer.DialogResult = DialogResult.OK Or frmcustomer.DialogResult = DialogResult.Yes Then
                Dim _Spar(2) As SqlParameter
                _Spar(0) = New SqlParameter("@CU_Code", MGeneral.G_HeaderID)
                _Spar(1) = New SqlParameter("@Sal_BillNo", GridViewPurchaseMaster.GetFocusedRowCellValue("Sal_BillNo"))
                _Spar(2) = New SqlParameter("@COID", MGeneral.G_COID)
                clsdb._ExecuteNonQuery("[AddCustomerPoint]", _Spar)
                MDIForm.AlertControl1.Show(Me, MGeneral.Version, "Successfully Changed.", MDIForm.ImageCollection1.Images(1))
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Sub SetHomeDelivery()
        Try
            Dim _Spar(1) As SqlParameter
            _Spar(0) = New SqlParameter("@Sal_ID", GridViewPurchaseMaster.GetFocusedRowCellValue("Sal_ID"))
            ' 2 stands for delivered and 1 for waiting, matching the Delivered and Waiting
            ' captions set in the popup handler.
            _Spar(1) = New SqlParameter("@HomeDelivery", 2)
            clsdb._ExecuteNonQuery("[SetHomeDelivery]", _Spar)
            MDIForm.AlertControl1.Show(Me, MGeneral.Version, "Successfully Changed.", MDIForm.ImageCollection1.Images(1))
            ' Writing the same value into the focused row keeps the grid in step with the database
            ' without another search, and it runs only when the procedure call did not throw.
            GridViewPurchaseMaster.SetFocusedRowCellValue("HomeDelivery", 2)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Sub SetHomeNotDelivery()
        Try
            Dim _Spar(1) As SqlParameter
            _Spar(0) = New SqlParameter("@Sal_ID", GridViewPurchaseMaster.GetFocusedRowCellValue("Sal_ID"))
            ' Same procedure as SetHomeDelivery, with state 1 (Waiting).
            _Spar(1) = New SqlParameter("@HomeDelivery", 1)
            clsdb._ExecuteNonQuery("[SetHomeDelivery]", _Spar)
            MDIForm.AlertControl1.Show(Me, MGeneral.Version, "Successfully Changed.", MDIForm.ImageCollection1.Images(1))
            GridViewPurchaseMaster.SetFocusedRowCellValue("HomeDelivery", 1)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Sub PrintBill()
        Try
            Dim ID As Integer = GridViewPurchaseMaster.GetFocusedRowCellValue("Sal_ID")

            ' Printing is handed to dbClass.PrintSelectedBill, and a False result shows its
            ' message with the error image (index 0).
            If clsdb.PrintSelectedBill(ID, Errstr) = False Then
                MDIForm.AlertControl1.Show(Me, caption, Errstr, MDIForm.ImageCollection1.Images(0))
            End If
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, caption, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub
    'Bill getting
    Private Function Getdata(ByRef ErrorMsg As String) As Boolean
        ' Created before the Try so the Finally block can close it on every path, including
        ' exceptions and empty results.
        Dim _WaitDialogDisplay As New DevExpress.Utils.WaitDialogForm 'InstanceOf WaitDialogForm Class
        Try
            _WaitDialogDisplay.Caption = "Searching..."
            _dataSet = New DataSet
            Dim _SPar(5) As SqlParameter : _SPar(0) = New SqlParameter("@frmdate", barfromdate.EditValue)
            _SPar(1) = New SqlParameter("@todate", bartodate.EditValue)
            _SPar(2) = New SqlParameter("@COID", MGeneral.G_COID)
            _SPar(3) = New SqlParameter("@LID", MGeneral.G_LID)
            _SPar(4) = New SqlParameter("@exeStatus", MGeneral.exeStatus)
            ' The machine name is sent as @Sal_Sys alongside the date range, company, location and
            ' exeStatus.
            _SPar(5) = New SqlParameter("@Sal_Sys", My.Computer.Name.ToString)
            _dataSet = clsdb._sqlDataAdapter("[SalesMaster_rpt]", _SPar)
            ' Table 1 is saved with its schema to Ts.xml in the application folder on every
            ' search, before the row check, so it is written even when nothing is found.
            _dataSet.Tables(1).WriteXml(MGeneral.AppPath & "\Ts.xml", XmlWriteMode.WriteSchema, True)
            If _dataSet.Tables(0).Rows.Count > 0 Then
                ' Adding a relation also adds a unique constraint on table 0's Sal_ID and a
                ' foreign key on the child. A duplicate master Sal_ID, or a child row whose Sal_ID
                ' is missing from table 0, throws, and the search ends in the Catch.
                _dataSet.Relations.Clear()
                Dim column1 As DataColumn = _dataSet.Tables(0).Columns("Sal_ID")
                Dim column2 As DataColumn = _dataSet.Tables(1).Columns("Sal_ID")
                _dataSet.Relations.Add("ProductDetails", column1, column2)
                Dim column11 As DataColumn = _dataSet.Tables(0).Columns("Sal_ID")
                Dim column22 As DataColumn = _dataSet.Tables(2).Columns("Sal_ID")
                _dataSet.Relations.Add("Paymode", column11, column22)
                GridControlPurchaseMasterrpt.DataSource = _dataSet.Tables(0)
                GridControlPurchaseMasterrpt.ForceInitialize()
                ' The node names must equal the relation names above so the item and pay-mode
                ' views appear as detail levels under each master row.
                GridControlPurchaseMasterrpt.LevelTree.Nodes.Add("ProductDetails", GridViewPurchaseDetails)
                GridControlPurchaseMasterrpt.LevelTree.Nodes.Add("Paymode", GridViewPaymode)
                ' Lets detail cells holding a THID show the matching Taxheader text from table 3.
                RepositoryItemLookUpEditTax.DataSource = _dataSet.Tables(3)
                RepositoryItemLookUpEditTax.DisplayMember = "Taxheader"
                RepositoryItemLookUpEditTax.ValueMember = "THID"
                GridViewPurchaseDetails.BestFitColumns()
                GridViewPaymode.BestFitColumns()
                ErrorMsg = "Completed"
                Return True
            Else
                ' An empty master table counts as a failure, so the caller shows this text as its
                ' alert.
                ErrorMsg = ("No Record Found")
                Return False
            End If
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        Finally
            _WaitDialogDisplay.Close()
        End Try

    End Function
    Private Sub barbtnsearch_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barbtnsearch.ItemClick
        Try
            ' The To date is checked before the From date, and either one missing stops the search
            ' before any database call.
            If Me.bartodate.EditValue Is Nothing Then
                MDIForm.AlertControl1.Show(Me, caption, "Kindly Select the To date", MDIForm.ImageCollection1.Images(0))
                Exit Sub
            End If
            If Me.barfromdate.EditValue Is Nothing Then
                MDIForm.AlertControl1.Show(Me, caption, "Kindly Select the From date", MDIForm.ImageCollection1.Images(0))
                Exit Sub
            End If
            If Getdata(Errstr) = False Then
                MDIForm.AlertControl1.Show(Me, caption, Errstr, MDIForm.ImageCollection1.Images(0))
            Else
                If Not _dataSet Is Nothing Then
                    If _dataSet.Tables(0).Rows.Count <= 0 Then
                        MDIForm.AlertControl1.Show(Me, caption, "No Record Found", MDIForm.ImageCollection1.Images(0))
                        GridControlPurchaseMasterrpt.DataSource = Nothing
                    Else
                        ' For example, 12 master rows give "12 Record Found" with the success
                        ' image (index 1).
                        MDIForm.AlertControl1.Show(Me, caption, _dataSet.Tables(0).Rows.Count & " Record Found", MDIForm.ImageCollection1.Images(1))
                        GridViewPurchaseMaster.BestFitColumns()
                    End If
                End If
            End If
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, caption, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    Private Sub frmSalesMasterrpt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            barfromdate.EditValue = Now.Date
            ' From starts at today's midnight and To at the next midnight, so the default range
            ' spans exactly one day.
            bartodate.EditValue = Now.Date.AddDays(1)
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, caption, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub
    Private Sub GridViewPurchaseMaster_PopupMenuShowing(sender As Object, e As PopupMenuShowingEventArgs) Handles GridViewPurchaseMaster.PopupMenuShowing
        Try
            ' The bill actions are added only to row menus, leaving column and footer menus
            ' unchanged.
            If e.MenuType = GridMenuType.Row Then
                BtnBillPrint.Caption = "Bill Print"
                e.Menu.Items.Add(BtnBillPrint)
                BtnPreview.Caption = "Bill Preview"
                e.Menu.Items.Add(BtnPreview)
                BtnSetCustomerPoint.Caption = "Set Customerpoints"
                e.Menu.Items.Add(BtnSetCustomerPoint)
                e.Menu.Items.Add(BtnSetHomeDeliveryMenu)
                ' Captions are set on the same item objects each time the menu opens, so setting
                ' them after the Add still takes effect.
                BtnSetHomeDeliveryMenu.Caption = "Home Delivery"
                BtnSetHomeDelivery.Caption = "Delivered"
                BtnSetHomeNotDelivery.Caption = "Waiting"
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    'For Print
    Private Sub PrintPreviewBill(sender As Object, e As EventArgs)
        Try
            Dim ID As Integer = GridViewPurchaseMaster.GetFocusedRowCellValue("Sal_ID")
            Dim ds1 As New DataSet
            Dim _SPar(5) As SqlParameter
            _SPar(0) = New SqlParameter("@Sal_Sys", My.Computer.Name.ToString)
            _SPar(1) = New SqlParameter("@COID", MGeneral.G_COID)
            _SPar(2) = New SqlParameter("@Sal_LID", MGeneral.G_LID)
            ' GetLastBill is asked for the focused bill through @Sal_Gid, together with machine,
            ' company, location, the print flag YN and the regional language setting.
            _SPar(3) = New SqlParameter("@Print", "YN")
            _SPar(4) = New SqlParameter("@Language", MGeneral.POSSettings.RegionalLanguage)
            _SPar(5) = New SqlParameter("@Sal_Gid", ID)
            ds1 = clsdb._sqlDataAdapter("[GetLastBill]", _SPar)
            ' Passing a third argument selects the A4 overload of PrintBill.
            If PrintBill(ds1, Errstr, "A") = False Then
                Dim Msg As String = "Printing issue" & Environment.NewLine & Errstr
            End If
        Catch ex As Exception
        End Try
    End Sub
    'A4 Size
    Private Function PrintBill(ds As DataSet, ByRef ErrorMsg As String, ByRef a As String) As Boolean
        Try
            ' The four result sets get fixed names before they are written out and passed to
            ' clsBillPrint, so the procedure must return at least four tables or the indexing
            ' throws and the message is returned.
            ds.Tables(0).TableName = "Sales_Master"
            ds.Tables(1).TableName = "Sales_Items"
            ds.Tables(2).TableName = "FreeItems"
            ds.Tables(3).TableName = "Customer"
            ' The whole dataset, schema included, is written to Reports\Sales.xml, which replaces
            ' the file from the previous print.
            ds.WriteXml(MGeneral.AppPath & "\Reports\Sales.xml", XmlWriteMode.WriteSchema)
            Dim _Bill As New clsBillPrint
            If _Bill.Billa4Print(ds, ErrorMsg) = False Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    Private Function PrintBill(ds As DataSet, ByRef ErrorMsg As String) As Boolean
        Try
            ' Same table naming as the A4 overload, but nothing is written to XML here.
            ds.Tables(0).TableName = "Sales_Master"
            ds.Tables(1).TableName = "Sales_Items"
            ds.Tables(2).TableName = "FreeItems"
            ds.Tables(3).TableName = "Customer"
            Dim _Bill As New clsBillPrint
            ' The dot-matrix step is skipped when Bill2Preview reports failure, and its message
            ' stays in ErrorMsg.
            If _Bill.Bill2Preview(ds, ErrorMsg) = False Then
                Return False
            End If
            Dim _Dot As New clsDotMatrixPrinter
            ' Passes the report name DotMatrix_billing and the Reports folder under the
            ' application path to pdfConverter.
            _Dot.pdfConverter("DotMatrix_billing", IO.Path.Combine(MGeneral.M_Details._appPath, "Reports\"), 0)
            Process.Start(MGeneral.M_Details._appPath, "\Reports\")
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

End Class
