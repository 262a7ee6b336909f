' Runs the data side of a purchase receipt form. It loads materials and suppliers, builds
' in-memory header and line tables, and turns scanned or picked items into detail rows shown in
' GridViewGRN. Tablecreation must run before the new-receipt button or any item entry, because
' those handlers write into dtGRNDetails and dtGRNDtl without creating them. Items come either
' from txtsearch (a typed code with an optional leading quantity) or from the popConSearchItem
' grid. Both routes call Get_product_info, which reads the material through clsdb.GetMeterial_ID
' and passes its fields to _InsertDt, which then calls gridviewUpdateTax. The GridViewGRN column
' layout is kept in PurchaseXml.xml under the application path.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository


Partial Public Class frmGRN2
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Scope"

#End Region

#Region "Combo Load Method"
    Private Sub ComboLoadMethod()
        Try
            _DataSet = New DataSet
            ' The procedure is filtered by the current company id, and its result set is read by
            ' position: table 1 holds materials and table 3 holds suppliers, so any change in the
            ' procedure's result order breaks these bindings.
            Dim _sqlParam() As SqlClient.SqlParameter = {New SqlClient.SqlParameter("@COID", G_COID)}
            _DataSet = clsdb._sqlDataAdapter("GRN_Load2", _sqlParam)

            ' Table 1 is shared by dtview, the material combo and GridControl1, so a filter or
            ' edit through one of them is seen by the others.
            dtview = _DataSet.Tables(1).AsDataView
            cmbMaterialSerach.DataSource = _DataSet.Tables(1)
            cmbMaterialSerach.DisplayMember = "MBarcode"
            cmbMaterialSerach.ValueMember = "M_TRID"
            GridControl1.DataSource = _DataSet.Tables(1)

            Me.RepositoryItemLookUpEditSupplier.DataSource = _DataSet.Tables(3)
        Catch ex As Exception
            ' Any failure, including a result with fewer than four tables, is shown to the user
            ' and leaves earlier bindings in place.
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region
#Region "Table creation"
    ''' <summary>
    ''' Returns True once all four tables exist. Each table is built only when its field is Nothing,
    ''' so repeated calls keep existing rows and columns.
    ''' </summary>
    Private Function Tablecreation() As Boolean
        Try
            If dtGRNHdr Is Nothing Then
                dtGRNHdr = New DataTable
                dtGRNHdr.TableName = "GrnHdr"
                dtGRNHdr.Columns.Add("PHDR_GRNNo", GetType(System.String))
                dtGRNHdr.Columns.Add("PHDR_GRNDATE", GetType(System.DateTime))
                dtGRNHdr.Columns.Add("PHDR_BillNo", GetType(System.String))
                dtGRNHdr.Columns.Add("PHDR_PurchaseDate", GetType(System.DateTime))
                dtGRNHdr.Columns.Add("PHDR_SupplierID", GetType(System.Int32))
                dtGRNHdr.Columns.Add("PHDR_TOTALQTY", GetType(System.Decimal)).DefaultValue = 0.0
                dtGRNHdr.Columns.Add("PHDR_INVAMT", GetType(System.Decimal)).DefaultValue = 0.0
                dtGRNHdr.Columns.Add("PHDR_DISCPER", GetType(System.Decimal)).DefaultValue = 0.0
                dtGRNHdr.Columns.Add("PHDR_DISCAMT", GetType(System.Decimal)).DefaultValue = 0.0
                dtGRNHdr.Columns.Add("PHDR_BILLDISCPER", GetType(System.Decimal)).DefaultValue = 0.0
                dtGRNHdr.Columns.Add("PHDR_BILLDISCAMT", GetType(System.Decimal)).DefaultValue = 0.0
                dtGRNHdr.Columns.Add("PHDR_GROSSAMT", GetType(System.Decimal)).DefaultValue = 0.0
                dtGRNHdr.Columns.Add("PHDR_TAXAMT", GetType(System.Decimal)).DefaultValue = 0.0
                dtGRNHdr.Columns.Add("PHDR_NETAMT", GetType(System.Decimal)).DefaultValue = 0.0
                dtGRNHdr.Columns.Add("PHDR_ROUNDOFF", GetType(System.Decimal)).DefaultValue = 0.0
                dtGRNHdr.Columns.Add("PHDR_GIVENAMT", GetType(System.Decimal)).DefaultValue = 0.0
                dtGRNHdr.Columns.Add("PHDR_BASICAMT", GetType(System.Decimal)).DefaultValue = 0.0
                dtGRNHdr.Columns.Add("PHDR_ACTYPE", GetType(System.Int32)).DefaultValue = 1
                dtGRNHdr.Columns.Add("PHDR_SHIFTNO", GetType(System.Int32))
                dtGRNHdr.Columns.Add("PHDR_DAYNO", GetType(System.Int32))
                dtGRNHdr.Columns.Add("PHDR_STAUTS", GetType(System.String))
                ' Default values are read once, when the column is created, so a later change to
                ' G_StID, G_COID or G_LID does not reach rows added afterwards.
                dtGRNHdr.Columns.Add("PHDR_USERID", GetType(System.Int32)).DefaultValue = G_StID
                dtGRNHdr.Columns.Add("PHDR_COMID", GetType(System.Int32)).DefaultValue = G_COID
                dtGRNHdr.Columns.Add("PHDR_LOCID", GetType(System.Int32)).DefaultValue = G_LID
                dtGRNHdr.Columns.Add("PHDR_MACHINEID", GetType(System.Int32)).DefaultValue = 0
            End If

            If dtGRNDtl Is Nothing Then
                ' Column order matters: _InsertDt fills these columns by position through
                ' Rows.Add, so inserting or moving a column shifts every value after it.
                dtGRNDtl = New DataTable
                dtGRNDtl.TableName = "GRNDtl"
                dtGRNDtl.Columns.Add("M_TRID", GetType(Integer)).DefaultValue = -1
                dtGRNDtl.Columns.Add("MaterialName", GetType(System.String))
                dtGRNDtl.Columns.Add("MBarcode", GetType(System.String))
                dtGRNDtl.Columns.Add("PDTL_PURCHASERATE", GetType(System.Decimal)).DefaultValue = 0.0
                dtGRNDtl.Columns.Add("PDTL_PURCHASEQTY", GetType(System.Decimal)).DefaultValue = 0.0
                dtGRNDtl.Columns.Add("PDTL_PURCHASEAMT", GetType(System.Decimal)).DefaultValue = 0.0
                dtGRNDtl.Columns.Add("PDTL_DISCP", GetType(System.Decimal)).DefaultValue = 0.0
                dtGRNDtl.Columns.Add("PDTL_DISCAMT", GetType(System.Decimal)).DefaultValue = 0.0
                dtGRNDtl.Columns.Add("PDTL_GROSSAMT", GetType(System.Decimal)).DefaultValue = 0.0
                dtGRNDtl.Columns.Add("PDTL_TAXID", GetType(System.Int32))
                dtGRNDtl.Columns.Add("PDTL_TAX", GetType(System.Decimal)).DefaultValue = 0.0
                dtGRNDtl.Columns.Add("PDTL_TAXTYPE", GetType(System.Int32))
                dtGRNDtl.Columns.Add("PDTL_TAXAMT", GetType(System.Decimal)).DefaultValue = 0.0
                dtGRNDtl.Columns.Add("PDTL_NETAMT", GetType(System.Decimal)).DefaultValue = 0.0
                dtGRNDtl.Columns.Add("PDTL_COSTPRICE", GetType(System.Decimal)).DefaultValue = 0.0
                dtGRNDtl.Columns.Add("PDTL_SALERATE", GetType(System.Decimal)).DefaultValue = 0.0
                dtGRNDtl.Columns.Add("PDTL_WHOLESALERATE", GetType(System.Decimal)).DefaultValue = 0.0
                dtGRNDtl.Columns.Add("PDTL_MARGIN", GetType(System.Decimal)).DefaultValue = 0.0
                dtGRNDtl.Columns.Add("PDTL_COMID", GetType(System.Int32)).DefaultValue = G_COID
                dtGRNDtl.Columns.Add("PDTL_LOCID", GetType(System.Int32)).DefaultValue = G_LID
                ' The string default is converted to the column's Int32 type.
                dtGRNDtl.Columns.Add("PDTL_MACHINEID", GetType(System.Int32)).DefaultValue = "1"
                dtGRNDtl.Columns.Add("PDTL_STAUTS", GetType(System.String)).DefaultValue = "H"
                dtGRNDtl.Columns.Add("PDTL_TRID", GetType(System.Int32)).DefaultValue = 0
                dtGRNDtl.Columns.Add("PDTL_EXCISEAMT", GetType(System.Decimal)).DefaultValue = 0.0
                dtGRNDtl.Columns.Add("PDTL_TRADEDED", GetType(System.Decimal)).DefaultValue = 0.0
            End If


            If dtGRNDetails Is Nothing Then
                dtGRNDetails = New DataTable
                ' Filled by position in bbtnnew_ItemClick, in this column order.
                dtGRNDetails.Columns.Add("GRNNo", GetType(System.String))
                dtGRNDetails.Columns.Add("GRNDate", GetType(System.DateTime))
                dtGRNDetails.Columns.Add("BillNo", GetType(System.String))
                dtGRNDetails.Columns.Add("PurchaseDate", GetType(System.DateTime))
                dtGRNDetails.Columns.Add("SupplierID", GetType(System.Int32))
                dtGRNDetails.Columns.Add("BillAmt", GetType(System.Decimal))
                dtGRNDetails.Columns.Add("CForm", GetType(System.Int32))
                dtGRNDetails.Columns.Add("Basicamt", GetType(System.Decimal))
                dtGRNDetails.Columns.Add("Discper", GetType(System.Decimal))
                dtGRNDetails.Columns.Add("Discamt", GetType(System.Decimal))
            End If


            If dtoHeader Is Nothing Then
                dtoHeader = New DataTable
                dtoHeader.Columns.Add("Header", GetType(System.Int32))
                dtoHeader.Columns.Add("Amt", GetType(System.Decimal))
                ' HID numbers each added row automatically, starting from 0 with step 1 by
                ' DataColumn defaults.
                With dtoHeader.Columns.Add("HID", GetType(System.Int32))
                    .AutoIncrement = True
                End With
            End If
            Tablecreation = True
        Catch ex As Exception
            Tablecreation = False
        End Try
    End Function
#End Region
#Region "Load Layout"
    Private Sub LoadLayOut()
        Try
            ' Only an existing file is restored, and any restore error is silently ignored.
            If System.IO.File.Exists(M_Details._appPath + "\Layout\PurchaseXml.xml") Then
                GridViewGRN.RestoreLayoutFromXml(M_Details._appPath + "\Layout\PurchaseXml.xml")
            End If

        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Save Layout Click"
    Private Sub bbtnSaveLayout_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbtnSaveLayout.ItemClick
        Try
            If System.IO.File.Exists(M_Details._appPath + "\Layout\PurchaseXml.xml") Then
                GridViewGRN.SaveLayoutToXml(M_Details._appPath + "\Layout\PurchaseXml.xml")
            Else
                ' When the file is missing, the first click only creates an empty file; the grid
                ' layout is written on the next click.
                System.IO.File.Create(M_Details._appPath + "\Layout\PurchaseXml.xml").Dispose()
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "New bar button item"
    Private Sub bbtnnew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnNewGRN.ItemClick
        Try
            Dim _GrnNo As String

            barbtnsaveGRN.Caption = "Save"

            ' Nothing changes unless the entry dialog returns OK.
            If frmGRNEntry.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                _GrnNo = clsdb.GetBillFormat("GRN", 0, 0)
                ' Only the summary and header tables are cleared; lines already in dtGRNDtl stay
                ' in the grid.
                dtGRNDetails.Rows.Clear()
                dtGRNHdr.Rows.Clear()
                Me.GridControlGRN.Update()
                ' Values map by position onto dtGRNDetails: number, receipt date, bill number,
                ' purchase date, supplier, bill total, a fixed 0 for CForm, basic amount, discount
                ' percent and discount amount.
                dtGRNDetails.Rows.Add(_GrnNo, frmGRNEntry.DateGRN.EditValue, frmGRNEntry.txtbillno.EditValue, frmGRNEntry.DatePurchase.EditValue, frmGRNEntry.cmbsupplier.EditValue, frmGRNEntry.txttotalbillamount.EditValue, 0, frmGRNEntry.txtbasicrate.EditValue, frmGRNEntry.txtdiscountpercentage.EditValue, frmGRNEntry.txtdiscountamt.EditValue)
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Errors, including a NullReferenceException when Tablecreation has not run, clear
            ' AppSettings.Flag after the message.
            AppSettings.Flag = False
        End Try
    End Sub
#End Region

    Private Sub txtsearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtsearch.KeyDown
        Try
            Dim q, w, e1 As String
            Dim st As String()
            If e.KeyCode = Keys.Down Then
                GridViewGRN.Focus()
                GridViewGRN.FocusedColumn = GridViewGRN.Columns("PDTL_PURCHASEQTY")


            ElseIf e.KeyCode = Keys.Enter Then
                q = txtsearch.Text
                w = "0"
                e1 = "1"
                ' Text with no letter at all is ignored, so a purely numeric entry adds nothing
                ' and stays in the box.
                If q.Any(AddressOf Char.IsLetter) Then
                    If q.Any(AddressOf Char.IsWhiteSpace) Then
                        ' With a space, the first token is the quantity and the second is the
                        ' code. For example, "5 AB12" gives quantity "5" and code "AB12". A
                        ' leading space makes the first token empty, which falls back to quantity
                        ' 1.
                        st = q.Split(New Char() {" "c})
                        e1 = st(0)
                        w = st(1)
                        If e1 = "" OrElse e1 = "0" Then
                            ' The integer is converted to the string "1".
                            e1 = 1
                        End If
                    Else
                        ' Without a space, the whole text is the code and the quantity stays "1".
                        w = q
                    End If
                    Get_product_info(w, e1)
                    txtsearch.Text = ""
                End If
            ElseIf e.KeyCode = Keys.F2 Then
                ' F2 carries the typed text into the popup's own search box and clears the main
                ' box.
                popConSearchItem.Show()
                txtsearch2.Text = txtsearch.Text
                txtsearch.Text = ""
                popConSearchItem.Focus()
                txtsearch2.Select()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Public Sub Get_product_info(ByRef _productCode As String, ByRef itemQty As String)
        Try
            Dim pid As String = _productCode
            Dim _MTRID As String = ""
            Dim _item As String = ""
            Dim _barcode As String = ""
            Dim _CostPrice As String = ""
            Dim _SaleRate As String = ""
            Dim _WholeSaleRate As String = ""
            Dim _Taxinex As String = ""
            Dim _TaxID As String = ""
            Dim _TaxValue As String = ""


            Dim ds As DataSet = New DataSet

            ds = clsdb.GetMeterial_ID(_productCode)
            ' When no row matches, nothing is added. With several matches, the loop keeps the last
            ' row's values.
            If ds.Tables(0).Rows.Count > 0 Then
                For Each r In ds.Tables(0).Rows
                    _MTRID = r("M_TRID")
                    _item = r("MaterialName")
                    _barcode = r("MBarcode")
                    _CostPrice = r("PurchaseRate")
                    _SaleRate = r("SalesRate")
                    _WholeSaleRate = r("WholesaleRate")
                    _Taxinex = r("Tax_ID")
                    _TaxID = r("Tax")
                    _TaxValue = r("TaxType")
                Next
                ' Arguments go by position, so Tax_ID reaches _taxId, Tax reaches _taxValue and
                ' TaxType reaches _taxInEx. The string values are converted implicitly to the
                ' Integer and Double parameters, and a non-numeric value throws and is swallowed.
                _InsertDt(_MTRID, _item, _barcode, _SaleRate, _CostPrice, _WholeSaleRate, _Taxinex, _TaxID, _TaxValue, itemQty)


            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Adds one line for a material, or, when _ItemMount is set and exactly one line already has
    ''' that M_TRID, adds 1 to that line's quantity. The merge path ignores _qty.
    ''' </summary>
    Sub _InsertDt(ByRef _code As Integer, ByRef _item As String, ByRef _barcode As String, ByRef _srate As Double, ByRef _prate As Double, ByRef _wrate As Double, ByRef _taxId As Integer, ByRef _taxValue As Double, ByRef _taxInEx As Integer, ByRef _qty As String)
        Try

            Dim _qink As Double

            Dim _total As Double = 0
            Dim _Discount As Double = 0
            Dim _discAmount As Double = 0
            Dim _GSTAmount As Double = 0
            Dim _netAmount As Double = 0

            _qink = CDbl(_qty)
            _total = 1
            Dim _itemCode As Integer = _code

            dtGRNDtl.BeginInit()
            ' If no matching line exists, or somehow more than one does, control jumps to the
            ' insert path.
            If _GlobalSettings._ItemMount = True Then
                Dim s As Integer
                Dim rr = From r1 As DataRow In dtGRNDtl Where r1.Field(Of Integer)("M_TRID") = _itemCode Select r1

                If rr.Count = 1 Then
                    For Each r As DataRow In rr
                        ' The quantity passes through Integer s, so a fractional quantity is
                        ' rounded before 1 is added.
                        s = r("PDTL_PURCHASEQTY")
                        r("PDTL_PURCHASEQTY") = s + 1
                        ' Amounts are recomputed from the new quantity. For example, quantity 2
                        ' becoming 3 at rate 10 gives amount and gross 30. Tax is added to net
                        ' only when _taxInEx is 0, which here is the incoming TaxType, not the
                        ' stored row value.
                        r("PDTL_PURCHASEAMT") = r("PDTL_PURCHASEQTY") * r("PDTL_PURCHASERATE")
                        r("PDTL_GROSSAMT") = r("PDTL_PURCHASEAMT")
                        r("PDTL_TAXAMT") = mCal._ReturnGst(r("PDTL_TAXTYPE"), r("PDTL_TAX"), r("PDTL_GROSSAMT"))
                        If _taxInEx = 0 Then
                            r("PDTL_NETAMT") = r("PDTL_GROSSAMT") + r("PDTL_TAXAMT")
                        Else
                            r("PDTL_NETAMT") = r("PDTL_GROSSAMT")
                        End If
                        ' AcceptChanges leaves every line Unchanged, so RowState cannot separate
                        ' new lines from edited ones.
                        dtGRNDtl.AcceptChanges()
                    Next


                Else
                    GoTo nulINST
                End If

            Else
nulINST:
                ' Both amounts equal quantity times purchase rate. For example, "3" at rate 10
                ' gives 30, which feeds the tax call and net.
                _Discount = _qink * _prate
                _discAmount = _qink * _prate
                _GSTAmount = mCal._ReturnGst(_taxInEx, _taxValue, _Discount)
                If _taxInEx = 0 Then
                    _netAmount = _Discount + _GSTAmount
                Else
                    _netAmount = _Discount
                End If

                ' Positional fill: amount 30 goes to PURCHASEAMT, DISCAMT and GROSSAMT, _total (1)
                ' goes to DISCP, and cost price, wholesale rate and margin are 0. The last three
                ' columns take their defaults.
                dtGRNDtl.Rows.Add(_code, _item, _barcode, _prate, _qink, _Discount, _total, _Discount, _discAmount, _taxId, _taxValue, _taxInEx, _GSTAmount, _netAmount, 0, _srate, 0, 0, G_COID, G_LID, 1, "H")
                dtGRNDtl.AcceptChanges()
                dtGRNDtl.EndInit()
                ' Rebinding and MoveNext follow each insert so the grid shows the new line.
                Me.GridControlGRN.DataSource = dtGRNDtl
                GridViewGRN.MoveNext()
            End If
            ' Runs after both the merge and the insert path.
            gridviewUpdateTax()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtsearch_EditValueChanged(sender As Object, e As EventArgs) Handles txtsearch.EditValueChanged
        Try
            ' SelectionLength counts selected characters, not typed ones. While typing it is
            ' usually 0, so most edits open the popup, move focus to its box and clear txtsearch;
            ' the clearing itself raises this event again.
            If txtsearch.SelectionLength < 3 Then
                popConSearchItem.Show()
                txtsearch2.Select()
                txtsearch.Text = ""
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtsearch2_KeyDown(sender As Object, e As KeyEventArgs) Handles txtsearch2.KeyDown
        Try
            ' Down moves into the popup's result grid, and Escape closes the popup and returns to
            ' the main search box.
            If e.KeyCode = Keys.Down Then
                GridView2.Focus()
            ElseIf e.KeyCode = Keys.Escape Then
                popConSearchItem.Hide()
                txtsearch.Select()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextEdit2_KeyUp(sender As Object, e As KeyEventArgs) Handles txtsearch2.KeyUp
        Try
            ' Up, released in the popup box, reselects that box.
            If e.KeyCode = Keys.Up Then
                txtsearch2.Select()
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView2_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView2.KeyDown
        Try
            Dim MTRID As String = ""
            Dim itemName As String = ""
            Dim _salePrice As Double = 0.0
            Dim _Qty As Double = 1
            Dim _vatAmt As Double = 0
            If e.KeyCode = Keys.Enter Then
                ' The focused row's M_TRID is passed where txtsearch passes a typed code. Both go
                ' to clsdb.GetMeterial_ID with quantity "1".
                MTRID = GridView2.GetFocusedRowCellValue("M_TRID")
                Get_product_info(MTRID, "1")
                ' Focus lands on the quantity cell of the current GridViewGRN row so the quantity
                ' can be edited next.
                GridViewGRN.SelectCell(GridViewGRN.FocusedRowHandle, colQty)
                popConSearchItem.Hide()
                txtsearch.Text = ""
                txtsearch.Select()
            ElseIf e.KeyCode = Keys.Escape Then
                popConSearchItem.Hide()
                txtsearch.Select()
            ElseIf e.KeyCode = Keys.F12 Then
                ' F12 returns from the grid to the popup's search box without closing it.
                txtsearch2.Select()
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
