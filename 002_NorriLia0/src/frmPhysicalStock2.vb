' Keeps a physical stock count list: each scanned barcode or chosen material is looked up, its
' details are fetched with clsdb.GetMeterial, and a row is added to the in-memory table dtPOS that
' is bound to the billing grid. A repeat scan of the same material merges into one row. After
' every scan the rows are renumbered and the whole table is written to an XML file, which the
' Recent Data button reads back. Saving sends each row's material ID and quantity through
' clsdb._ExecuteNonQuery, then NewBill empties the grid and reloads the lookup data. Tablecreation
' must run before dtPOS is used, and the Load handler calls it first.
Imports DevExpress.XtraEditors

Public Class frmPhysicalStock2
    ''' <summary>
    ''' Filled by Loadcmb from LoadPOS: table 0 is the material list searched by barcode, table 1
    ''' feeds the tax lookup and table 2 the salesman lookup.
    ''' </summary>
    Dim _DataSet As DataSet
    Private clsdb As New dbClass
    ''' <summary>
    ''' Material details for the current scan, replaced on each OnSearch; AddMaterial reads only row
    ''' 0 of its first table.
    ''' </summary>
    Dim _dsM As DataSet
    ''' <summary>
    ''' Holds the barcode as left by MGeneral.SplitManualQty; this is the value matched against
    ''' MBarcode.
    ''' </summary>
    Dim Barcode As String = String.Empty
    ''' <summary>
    ''' Created once by Tablecreation and bound to GridControlBilling; each row is one counted item.
    ''' </summary>
    Dim dtPOS As DataTable
    Dim ManualQuantity As Boolean = False
    Dim SalesStatus As String = "AP"
    Dim UnitStatus As String = "NO"
    ''' <summary>
    ''' Assigning Nothing to a value type gives its default, so these start at zero; AddMaterial
    ''' overwrites them from each looked-up material.
    ''' </summary>
    Dim SalesRate As Decimal = Nothing
    Dim MRPRate As Decimal = Nothing
    Dim DiscountAmt As Decimal = Nothing
    Dim TaxID As Integer = Nothing
    Dim Errstr As String = String.Empty
    Dim caption As String = "Point of Sales"
    Private dtpos1 As New DataTable
    Private dtCOM As New DataTable
    Private Qtytot As Decimal = Nothing
    Dim _NewLine As Boolean = False
    Dim blnBreakout As Boolean = False

    Dim dthold As New DataTable
    Dim dtholdM As New DataTable
    Dim HoldID As Integer = 0
    Private _Menu As New DevExpress.Utils.Menu.DXMenuItem
    Private _PosGridMenu As New DevExpress.Utils.Menu.DXMenuItem
    Private _RecentDataMenu As New DevExpress.Utils.Menu.DXMenuItem
    Private _dtsf As DataTable
    Dim dtfree As DataTable
    Dim dtfree1 As New DataTable
    Dim dspos As DataSet
    Dim itemdt As New DataTable

    Dim dtview As New DataView
    ''' <summary>
    ''' Builds dtPOS only when it is Nothing, so later calls keep the existing table and grid
    ''' binding. Column order matters because AddMaterial fills rows positionally: its 18 values run
    ''' from M_TRID through Order, leaving Salit_ID at its default and A_ID to auto-increment.
    ''' </summary>
    Private Function Tablecreation() As Boolean
        Try
            If dtPOS Is Nothing Then

                dspos = New DataSet
                dtPOS = New DataTable
                dtPOS.TableName = "POS"
                dtPOS.Columns.Add("M_TRID", GetType(Integer))
                dtPOS.Columns.Add("MaterialName", GetType(String))
                dtPOS.Columns.Add("Barcode", GetType(String))
                dtPOS.Columns.Add("Batch", GetType(String))
                dtPOS.Columns.Add("STaxID", GetType(Integer))
                dtPOS.Columns.Add("STaxAmt", GetType(Decimal)).DefaultValue = 0.0
                dtPOS.Columns.Add("SaleDiscountamt", GetType(Decimal)).DefaultValue = 0.0
                dtPOS.Columns.Add("DiscPer", GetType(Decimal)).DefaultValue = 0.0
                dtPOS.Columns.Add("SalesRate", GetType(Decimal))
                dtPOS.Columns.Add("Quantity", GetType(Decimal)).DefaultValue = 1.0
                dtPOS.Columns.Add("TotalSales", GetType(Decimal))
                dtPOS.Columns.Add("MRP", GetType(Decimal))
                dtPOS.Columns.Add("SalesManID", GetType(Integer))
                dtPOS.Columns.Add("Unit", GetType(String))
                dtPOS.Columns.Add("Sal_Status", GetType(String))
                dtPOS.Columns.Add("S_Quantity", GetType(Decimal)).DefaultValue = 0.0
                dtPOS.Columns.Add("SNo", GetType(Decimal)).DefaultValue = 0
                dtPOS.Columns.Add("Order", GetType(Decimal)).DefaultValue = 1
                dtPOS.Columns.Add("Salit_ID", GetType(Decimal)).DefaultValue = 0
                ' The auto-incremented A_ID gives each new row a larger id; SalesGrandtotal
                ' numbers rows by it, newest first, and deletion finds rows by it.
                dtPOS.Columns.Add("A_ID", GetType(Integer)).AutoIncrement = True
                ' The grid is bound only here, so clearing rows later keeps the same binding.
                GridControlBilling.DataSource = dtPOS
                GridViewPOSFree.Columns("M_TRID").Visible = False
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Adds the material in _dsM row 0 with quantity Qty. If the material has a nonzero M_TRID and
    ''' an "AP" row for it already exists, the quantities are summed and the old row is replaced by
    ''' a new one, which takes a new A_ID and so moves to the top. Example: rate 12.50, existing
    ''' quantity 2, scanned quantity 1 gives 3 and a total of 37.50. Returns False on every path.
    ''' </summary>
    Private Function AddMaterial(Optional Qty As Decimal = 1) As Boolean
        Try
            For Each dro As DataRow In dtPOS.Rows
                ' Every existing row's Order is reset to 1 because the row added below gets Order
                ' 0, so the newest row is the only one marked 0.
                dro("Order") = 1
            Next
            dtPOS.AcceptChanges()
            Dim Uqty As Decimal = 0D, StaxPer As Decimal = 1D
            Dim Isunit As Boolean = False

            Dim totval As Decimal = 0.0D
            Dim Qtyt As Decimal = Qty
            Dim SDisc As Decimal = 0.0D
            Dim TaxPerc As Decimal = 0.0D
            Dim Stoc As Decimal = 0.0D


            ' Materials whose unit is "Number" are stored with unit status "NO"; any other unit
            ' name is stored as it stands.
            If _dsM.Tables(0).Rows(0)("UnitName") = "Number" Then
                Isunit = False
                UnitStatus = "NO"
            Else
                Isunit = True
                UnitStatus = _dsM.Tables(0).Rows(0)("UnitName")
            End If
            Stoc = _dsM.Tables(0).Rows(0)("S_Quantity")
            TaxID = _dsM.Tables(0).Rows(0)("Tax_ID")

            'Checking the Discount for this Specific Item 
            DiscountAmt = _dsM.Tables(0).Rows(0)("SaleDiscountamt")
            SalesRate = _dsM.Tables(0).Rows(0)("SalesRate")
            MRPRate = _dsM.Tables(0).Rows(0)("MRPRate")
            SDisc = _dsM.Tables(0).Rows(0)("Discountno")

            TaxPerc = _dsM.Tables(0).Rows(0)("Tax")
            '-----------------Find the Total Value 

            SalesStatus = "AP"
            ' Math.Round with two digits uses round-half-to-even, so rate 12.345 with quantity 1
            ' gives 12.34, not 12.35.
            totval = Math.Round((SalesRate * Qtyt), 2)
            ' Materials with M_TRID 0 skip the merge and always get their own row.
            If _dsM.Tables(0).Rows(0)("M_TRID") = 0 Then
            Else
                ' Matches only rows for the same material with status "AP"; the query is re-run
                ' each time drfind(0) is read.
                Dim drfind = From dtrow As DataRow In dtPOS Where dtrow("M_TRID") = _dsM.Tables(0).Rows(0)("M_TRID") AndAlso dtrow("Sal_Status") = "AP"
                If drfind.Any = True Then
                    Qtyt += drfind(0).Item("Quantity")
                    totval = Math.Round(_dsM.Tables(0).Rows(0)("SalesRate") * Qtyt, 2)
                    Dim dr As DataRow = drfind(0)
                    ' Deleting and committing removes the old row outright before its replacement
                    ' is added, so the grid never shows both.
                    drfind(0).Delete()


                    dtPOS.AcceptChanges()
                    dtPOS.Rows.Add(_dsM.Tables(0).Rows(0)("M_TRID"), _dsM.Tables(0).Rows(0)("MaterialName"), _dsM.Tables(0).Rows(0)("MBarcode"),
                                                       _dsM.Tables(0).Rows(0)("BatchCode"),
                                                       TaxID, TaxPerc,
                                                       DiscountAmt, SDisc, SalesRate, Qtyt, totval, MRPRate, MGeneral.G_StaffNoneID, UnitStatus, SalesStatus, Stoc, 0, 0)
                    ' Returning here stops the merged material from also being added again by the
                    ' plain add below.
                    Return False
                End If
            End If
            dtPOS.Rows.Add(_dsM.Tables(0).Rows(0)("M_TRID"), _dsM.Tables(0).Rows(0)("MaterialName"), _dsM.Tables(0).Rows(0)("MBarcode"),
                                                           _dsM.Tables(0).Rows(0)("BatchCode"),
                                                           TaxID, TaxPerc,
                                                           DiscountAmt, SDisc, SalesRate, Qtyt, totval, MRPRate, MGeneral.G_StaffNoneID, UnitStatus, SalesStatus, Stoc, 0, 0)


            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Resolves the input to one material: by barcode when _Barcode is given, otherwise by _M_TRID.
    ''' The barcode "0000" first opens frmStarItems for a hand-entered name, rates and quantity. A
    ''' barcode is matched case-insensitively against the loaded list; several matches open MSearch
    ''' to pick one, and none gives an error. The found material is added, rows are renumbered and
    ''' the list is written to XML.
    ''' </summary>
    Private Function OnSearch(_Barcode As String, _M_TRID As Integer, ByRef ErrorMsg As String) As Boolean
        Try
            Dim ManQty As Decimal = 1
            _dsM = New DataSet
            Dim blnStar As Boolean = False
            Dim StartMRP As Decimal = 0
            Dim StartSale As Decimal = 0
            Dim StartQty As Decimal = 0
            Dim StartMat As String = ""
            If Not _Barcode Is Nothing Then
                If _Barcode = "0000" Then
                    blnStar = True
                    If frmStarItems.ShowDialog = Windows.Forms.DialogResult.OK Then
                        StartMRP = frmStarItems.txtMRPRate.EditValue
                        StartSale = frmStarItems.txtSalesRate.EditValue
                        ManQty = frmStarItems.txtQuantity.EditValue
                        StartMat = frmStarItems.cmbMaterialName.Text
                        ' The dialog fields are reset to 0, 0 and 1 so the next "0000" entry
                        ' starts from defaults.
                        frmStarItems.txtMRPRate.EditValue = 0.0
                        frmStarItems.txtSalesRate.EditValue = 0.0
                        frmStarItems.txtQuantity.EditValue = 1.0
                    Else
                        Return False
                    End If
                End If
                ' Receives the raw input together with ManQty and Barcode; the Barcode left
                ' afterwards is what the lookup below uses.
                MGeneral.SplitManualQty(_Barcode, ManQty, Barcode)
                MGeneral.G_Barcode = Barcode
                Dim finddtrow = From dtrow As DataRow In _DataSet.Tables(0) Where String.Equals(dtrow("MBarcode"), Barcode, StringComparison.CurrentCultureIgnoreCase)
                ' The same barcode on more than one material needs the user to choose; after OK
                ' the chosen ID is read from MGeneral.G_M_TRID.
                If finddtrow.Count > 1 Then
                    cmbMaterialSearch.EditValue = Nothing
                    MSearch.ShowDialog(0, 0)
                    If CBool(MSearch.DialogResult = Windows.Forms.DialogResult.OK) Then
                        _dsM = clsdb.GetMeterial(MGeneral.G_M_TRID, 0, 1)
                    Else
                        ErrorMsg = "Cancel"
                        Return False
                    End If
                ElseIf Not finddtrow.Any Then
                    cmbMaterialSearch.EditValue = Nothing
                    ErrorMsg = "Material is not Exists" + Environment.NewLine + "Please Check it."
                    Return False
                Else
                    _dsM = clsdb.GetMeterial(finddtrow(0).Item("M_TRID"), 0, 1)
                End If
            Else
                ' Without a barcode the given material ID is used directly.
                _dsM = clsdb.GetMeterial(_M_TRID, 0, 1)
                cmbMaterialSearch.EditValue = Nothing
            End If
            ' Hand-entered values replace the looked-up name and rates only when the lookup
            ' returned a row, and AcceptChanges leaves no pending edits on _dsM.
            If blnStar = True Then
                If _dsM.Tables(0).Rows.Count > 0 Then
                    _dsM.Tables(0).Rows(0)("MRPRate") = StartMRP
                    _dsM.Tables(0).Rows(0)("SalesRate") = StartSale
                    _dsM.Tables(0).Rows(0)("MaterialName") = StartMat
                    _dsM.AcceptChanges()
                End If
            End If

            ' When the lookup returns no row nothing is added, but the rows are still renumbered,
            ' the file is rewritten and True is returned.
            If _dsM.Tables(0).Rows.Count > 0 Then
                AddMaterial(ManQty)
            End If
            SalesGrandtotal()
            cmbMaterialSearch.EditValue = Nothing
            cmbMaterialSearch.Text = ""
            GridViewPOS.FocusedRowHandle = 0
            ' Saves a snapshot of the whole list after each scan; barbtnRecentData_ItemClick reads
            ' this same file back.
            dtPOS.WriteXml(MGeneral.AppPath + "\Reports\PhysicalRecentData.xml", True, False)
            Return True
        Catch ex As Exception
            ErrorMsg = "Error Find on Search Material" + Environment.NewLine _
                              + ex.Message
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Renumbers SNo from 1 in descending A_ID order, so the newest row is 1; rows with A_ID 0, 1
    ''' and 2 get SNo 3, 2 and 1. Also fits column widths and keeps the grid sorted the same way.
    ''' Returns False on any exception.
    ''' </summary>
    Private Function SalesGrandtotal() As Boolean
        Try
            Dim totbalamt As Decimal = Nothing
            Dim GrandTotal As Decimal = 0.0D
            Dim totqty As Integer = 0

            ' SNo is not the sort key, so assigning it while looping over the ordered rows does
            ' not change their order.
            Dim drOrderby = (From dtrows In dtPOS.AsEnumerable Order By dtrows.Item("A_ID") Descending)
            Dim sNoCount As Integer = 0
            For Each dr As DataRow In drOrderby
                sNoCount = sNoCount + 1
                dr.Item("SNo") = sNoCount

                If dr.Item("Quantity") > 0 Then
                    totqty += dr.Item("Quantity")
                End If
                totbalamt += dr.Item("TotalSales")
            Next
            dtPOS.AcceptChanges()
            GridViewPOS.BestFitColumns()
            GridColumnAID.SortOrder = DevExpress.Data.ColumnSortOrder.Descending
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Ctrl+Down moves focus into the grid; Enter searches the typed text as a barcode with no
    ''' material ID. Exceptions here are ignored.
    ''' </summary>
    Private Sub cmbMaterialSearch_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbMaterialSearch.KeyDown
        Try
            If My.Computer.Keyboard.CtrlKeyDown AndAlso e.KeyCode = Keys.Down Then
                GridViewPOS.Focus()
            ElseIf e.KeyCode = Keys.Enter Then
                Dim Errstr As String = String.Empty
                If OnSearch(cmbMaterialSearch.Text, 0, Errstr) = False Then
                    XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Used to Call TheLoadCmb to Load Date in to This Window
    ''' </summary>
    ''' <param name="ErrorMsg">return Error Message if Not Load</param>
    ''' <returns>Return Boolean Value True If Not ErrorMsg Or Return False</returns>
    ''' 
    Private Function Loadcmb(ByRef ErrorMsg As String) As Boolean
        Try
            _DataSet = New DataSet
            Dim Params(1) As SqlClient.SqlParameter
            Params(0) = New SqlClient.SqlParameter("@COID", MGeneral.G_COID)
            Params(1) = New SqlClient.SqlParameter("@LID", MGeneral.G_LID)
            ' The material table is also exposed through dtview.
            _DataSet = clsdb._sqlDataAdapter("LoadPOS", Params)
            dtview = _DataSet.Tables(0).AsDataView

            ''------------This code is used for Load the ComboBoxes
            'tax
            RepositoryItemLookUpEditTax.DataSource = _DataSet.Tables(1)
            RepositoryItemLookUpEditTax.ValueMember = "THID"
            RepositoryItemLookUpEditTax.DisplayMember = "Taxheader"
            'Sales Man
            RepositoryItemLookUpEditSalesManID.DataSource = _DataSet.Tables(2)
            RepositoryItemLookUpEditSalesManID.ValueMember = "St_ID"
            RepositoryItemLookUpEditSalesManID.DisplayMember = "St_StaffName"
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Tablecreation runs before any lookup loading, so dtPOS exists before the first scan; load
    ''' errors are shown in the MDI alert control.
    ''' </summary>
    Private Sub frmPhysicalStock2_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Tablecreation()


            If Loadcmb(Errstr) = False Then
                MDIForm.AlertControl1.Show(Me, MGeneral.Version, Errstr, MDIForm.ImageCollection1.Images(0))
            End If
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, MGeneral.Version, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub
    ''' <summary>
    ''' Empties the count list without saving. Tablecreation keeps the existing table, and the
    ''' lookups are reloaded so the material list reflects current data.
    ''' </summary>
    Private Function NewBill() As Boolean
        Try
            dtPOS.Rows.Clear()
            Tablecreation()

            If Loadcmb(Errstr) = False Then
                MDIForm.AlertControl1.Show(Me, MGeneral.Version, Errstr, MDIForm.ImageCollection1.Images(0))
                Return False
            End If

            Return True

        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, MGeneral.Version, ex.Message, MDIForm.ImageCollection1.Images(0))
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sends one material's counted quantity with the company and location IDs; an exception
    ''' becomes ErrorMsg and False.
    ''' </summary>
    Private Function SaveData(M_TRIDValue As Integer, Qty As Decimal, ByRef ErrorMsg As String) As Boolean
        Try
            Dim Paras(3) As SqlClient.SqlParameter
            Paras(0) = New SqlClient.SqlParameter("@COID", MGeneral.G_COID)
            Paras(1) = New SqlClient.SqlParameter("@LID", MGeneral.G_LID)
            Paras(2) = New SqlClient.SqlParameter("@S_Quantity", Qty)
            Paras(3) = New SqlClient.SqlParameter("@M_TRID", M_TRIDValue)
            clsdb._ExecuteNonQuery("PhyicalStockAdd", Paras)
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' After confirmation, sends rows one at a time and shows progress as "row/total", e.g. "3/10".
    ''' The first failure stops the loop, and rows already sent stay sent. Only a full run clears
    ''' the list through NewBill. The Finally block closes the wait dialog on every exit.
    ''' </summary>
    Private Sub btnSave_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSave.ItemClick
        If XtraMessageBox.Show("Are You Sure?", MGeneral.Version, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim fm As New DevExpress.Utils.WaitDialogForm()

            Try
                Dim rowcount As Integer = 0
                For Each RowData As DataRow In dtPOS.Rows
                    rowcount = rowcount + 1
                    fm.Caption = rowcount & "/" & dtPOS.Rows.Count


                    If SaveData(RowData("M_TRID"), RowData("Quantity"), Errstr) = False Then
                        MDIForm.AlertControl1.Show(Me, MGeneral.Version, Errstr, MDIForm.ImageCollection1.Images(0))
                        fm.Close()
                        Exit Sub
                    End If
                Next

                MDIForm.AlertControl1.Show(Me, MGeneral.Version, "Successfully Saved.", MDIForm.ImageCollection1.Images(1))
                NewBill()
            Catch ex As Exception
                MDIForm.AlertControl1.Show(Me, MGeneral.Version, ex.Message, MDIForm.ImageCollection1.Images(0))
            Finally

                fm.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Reloads the material list and lookups only; rows already in the grid are untouched.
    ''' </summary>
    Private Sub barbtnRefresh_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnRefresh.ItemClick
        Try
            If Loadcmb(Errstr) = False Then
                MDIForm.AlertControl1.Show(Me, MGeneral.Version, Errstr, MDIForm.ImageCollection1.Images(0))
            End If
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, MGeneral.Version, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub


    Private Sub barbtnRecentData_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnRecentData.ItemClick
        Try
            ' The grid is cleared first, so the rows from the file replace what it held.
            dtPOS.Rows.Clear()
            ' Restores the list as it stood after the last scan in OnSearch.
            dtPOS.ReadXml(MGeneral.AppPath + "\Reports\PhysicalRecentData.xml")
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, MGeneral.Version, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    ''' <summary>
    ''' A confirmed New discards the current rows without saving them.
    ''' </summary>
    Private Sub btnNew_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNew.ItemClick
        Try

            If XtraMessageBox.Show("Are You Sure?", MGeneral.Version, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                NewBill()
            End If
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, MGeneral.Version, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the selected grid rows one by one, finding each in dtPOS by A_ID, since grid row
    ''' handles are view positions, not table indexes.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            ' Commits any in-progress cell edit to dtPOS before rows are removed.
            GridViewPOS.CloseEditor()
            GridViewPOS.UpdateCurrentRow()
            ' Parses as (Show = Yes) = True, so it is the same as testing for Yes.
            If XtraMessageBox.Show("Are you sure to Delete the Record?", MGeneral.Version, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes = True Then
ReLoad:
                Dim i As Integer
                Dim index As Integer()
                index = GridViewPOS.GetSelectedRows()
                For i = 0 To index.Count - 1
                    Dim drfind = From row As DataRow In dtPOS Where row("A_ID") = GridViewPOS.GetRowCellValue(index(i), "A_ID")
                    drfind(0).Delete()
                    dtPOS.AcceptChanges()
                    ' When more than one row was selected, control jumps back to ReLoad after each
                    ' deletion and reads the selection again rather than using handles taken
                    ' before the delete; with one row left the loop ends.
                    If index.Count - 1 <> i Then
                        GoTo ReLoad
                    End If
                Next
            End If
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, MGeneral.Version, ex.Message, MDIForm.ImageCollection1.Images(0))
        Finally

            ' Commits deletions even when an exception stopped the loop part way.
            dtPOS.AcceptChanges()
        End Try
    End Sub

End Class
