' Turns keyboard input on the point-of-sale screen into sale lines. Keys pressed in the search
' combo or its popup grid pick a lookup mode: a short name code, or a barcode with an optional
' split quantity or weight. Get_product_info matches the text against the first table of _DataSet
' to find an M_TRID and loads that material into _dsM through clsdb.GetMeterial. AddMaterial then
' turns that row into a line of dtPOS, merging it with an existing line for the same item. The
' methods share form-level state: _dsM must be filled before AddMaterial reads it, and the Barcode
' and BRate fields carry values from the split helpers into the lookup and the rate choice.
Imports MyPosServer.POSLookAndFeel
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports System.Data
Imports System.Math
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraPrinting

Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils

Partial Public Class Sale
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Ctrl+Down and Down move the cashier into the quantity column of the sale grid, Enter looks
    ''' up the typed text, and Escape leaves the screen only when the sale grid has no lines.
    ''' </summary>
    Private Sub cmbMaterialSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbMaterialSearch.KeyDown
        Try
            Dim iQty As Decimal = 1 'Qty numeric places
            Dim _Ldmsg As String = String.Empty
            If My.Computer.Keyboard.CtrlKeyDown AndAlso e.KeyCode = Keys.Down Then
                GridViewPOS.Focus()
                GridViewPOS.FocusedColumn = GridViewPOS.Columns("Quantity")
                ' Unless manual quantity entry is on, focus goes straight back to the search box,
                ' so only the grid's current column changes.
                If Not barbtnManualQuantity.Checked Then cmbMaterialSearch.Focus()
            ElseIf e.KeyCode = Keys.Down Then
                ' Plain Down needs at least one line because it focuses row handle 0. With manual
                ' quantity on, the quantity column is made editable and focusable so the cashier
                ' can type over the first line's quantity.
                If GridViewPOS.RowCount > 0 Then
                    GridViewPOS.Focus()
                    GridViewPOS.FocusedColumn = GridViewPOS.Columns("Quantity")
                    GridViewPOS.FocusedRowHandle = 0
                    If Not barbtnManualQuantity.Checked Then
                        cmbMaterialSearch.Focus()
                    Else
                        GridColumnQty.OptionsColumn.AllowEdit = True
                        GridColumnQty.OptionsColumn.AllowFocus = True

                    End If

                End If
            ElseIf e.KeyCode = Keys.Enter Then
                ' Enter on blank text opens the drop-down list instead of looking anything up,
                ' resets the manual quantity to 1 and clears the second search box.
                If String.IsNullOrWhiteSpace(cmbMaterialSearch.Text.ToString) Then
                    cmbMaterialSearch.ShowPopup()
                    txtMqty.EditValue = 1
                    txtsearch2.Text = ""
                    txtsearch2.SelectAll()
                    Exit Sub
                End If
                Dim search As String = cmbMaterialSearch.Text
                ' When ProductCodeVSName is 1 the text is treated as a short name code:
                ' SplitManualQty fills iQty and the Barcode field, and the match is made on
                ' ShortName.
                If MGeneral.POSSettings.ProductCodeVSName = 1 Then
                    SplitManualQty(search, iQty, Barcode)
                    If Not Get_product_info(Barcode, iQty, "ItemCode", _Ldmsg) Then
                        XtraMessageBox.Show(_Ldmsg, MGeneral.Version, _
                                  MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        cmbMaterialSearch.Text = ""
                        cmbMaterialSearch.Focus()
                        cmbMaterialSearch.EditValue = Nothing
                    End If
                    Exit Sub
                End If

                ' Text starting with 21 goes through SplitManualWeight, which also fills the BRate
                ' field that AddMaterial later uses as the line rate. The length check keeps
                ' Substring(0, 2) from running on a single character, and empty text has already
                ' left above.
                If search.Length <> 1 AndAlso search.Substring(0, 2).ToString = "21" Then
                    Call SplitManualWeight(search, iQty, Barcode, BRate)
                    If Not Get_product_info(Barcode, iQty, "BarcodeSplitQty", _Ldmsg) Then
                        XtraMessageBox.Show(_Ldmsg, MGeneral.Version, _
                                  MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        cmbMaterialSearch.Text = ""
                        cmbMaterialSearch.Focus()
                        cmbMaterialSearch.EditValue = Nothing
                    End If
                Else
                    ' Any other text is read as a barcode with an optional quantity and is matched
                    ' on MBarcode.
                    SplitManualQty(search, iQty, Barcode)

                    If Not Get_product_info(Barcode, iQty, "BarcodeSplitQty", _Ldmsg) Then
                        XtraMessageBox.Show(_Ldmsg, MGeneral.Version, _
                                  MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        cmbMaterialSearch.Text = ""
                        cmbMaterialSearch.Focus()
                        cmbMaterialSearch.EditValue = Nothing
                    End If
                End If

            ElseIf e.KeyCode = Keys.Escape Then
                ' The sale form is closed and ClientPosMdi shown only when the sale grid is empty,
                ' so Escape never drops a sale in progress.
                If GridViewPOS.RowCount = 0 Then
                    Me.Close()
                    ClientPosMdi.Show()
                End If

            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, _
                              MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Enter picks the focused row of the popup list, and ProductCodeVSName decides which column
    ''' identifies it. Ctrl+Up returns focus to the second search box.
    ''' </summary>
    Private Sub GridView2_KeyDown(sender As Object, e As KeyEventArgs) Handles GridView2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                txtsearch2.Text = ""
                Dim Errstr As String = String.Empty
                Dim M_TRID As Integer = 0
                ' Setting 0 passes the row's MBarcode and M_TRID to OnSearch. Setting 1 reads
                ' MN_ID and looks it up in ItemCode mode with quantity 1. Any other value adds
                ' nothing.
                If MGeneral.POSSettings.ProductCodeVSName = 0 Then
                    M_TRID = CInt(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "M_TRID"))
                    If Not OnSearch(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "MBarcode"), M_TRID, Errstr) Then
                        XtraMessageBox.Show(Errstr, MGeneral.Version, _
                              MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        cmbMaterialSearch.Focus()
                        cmbMaterialSearch.ClosePopup()
                        cmbMaterialSearch.Text = ""
                    End If


                Else
                    ' MN_ID is passed where Get_product_info takes a string code, so it is
                    ' converted to text and compared with the ShortName column.
                    M_TRID = CInt(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "MN_ID"))
                    If MGeneral.POSSettings.ProductCodeVSName = 1 Then
                        If Not Get_product_info(M_TRID, 1, "ItemCode", Errstr) Then
                            XtraMessageBox.Show(Errstr, MGeneral.Version, _
                                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Else
                            cmbMaterialSearch.Text = ""
                            cmbMaterialSearch.Focus()
                            cmbMaterialSearch.ClosePopup()
                            cmbMaterialSearch.EditValue = Nothing
                        End If

                    End If
                End If

            ElseIf My.Computer.Keyboard.CtrlKeyDown AndAlso e.KeyCode = Keys.Up Then


                txtsearch2.Focus()
                ' Puts the caret after the existing text so the cashier can keep typing the
                ' search.
                txtsearch2.Select(txtsearch2.Text.Length, 1)


            End If
        Catch ex As Exception
            ' Failures here are shown through the alert control rather than a message box.
            AlertControlPOSGift.Show(Me, MGeneral.Version, ex.Message, ImageCollectionGift.Images(0))
        End Try
    End Sub


    ''' <summary>
    ''' Takes the quantity from txtMqty, or 1 when that is zero. It uses ItemCode mode for an empty
    ''' barcode, or for a missing one when ProductCodeVSName is 1, and BarcodeSplitQty otherwise.
    ''' Lookup failures are shown here from the Errstr field and still return True; only an
    ''' exception returns False with ErrorMsg set.
    ''' </summary>
    Function OnSearch(ByVal _Barcode As String, _M_TRID As Integer, ByRef ErrorMsg As String) As Boolean
        Try
            Dim iQty As Decimal = 1 'Qty numeric places
            If txtMqty.EditValue <> 0 Then iQty = CDec(txtMqty.EditValue)
            ' _dsM is replaced before the lookup, so an early return leaves no earlier material
            ' row in it.
            _dsM = New DataSet
            Dim _bRate As Decimal = 0
            Dim order As Integer = 0
            If (MGeneral.POSSettings.ProductCodeVSName = 1 And _Barcode Is Nothing) OrElse _Barcode = "" Then

                If Not Get_product_info(_Barcode, iQty, "ItemCode", Errstr) Then
                    XtraMessageBox.Show(Errstr, MGeneral.Version, _
                                     MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    cmbMaterialSearch.Text = ""
                    cmbMaterialSearch.Focus()
                    cmbMaterialSearch.EditValue = Nothing

                End If
            Else
                If Not Get_product_info(_Barcode, iQty, "BarcodeSplitQty", Errstr) Then
                    XtraMessageBox.Show(Errstr, MGeneral.Version, _
                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    cmbMaterialSearch.Text = ""
                    cmbMaterialSearch.Focus()
                    cmbMaterialSearch.EditValue = Nothing

                End If

            End If

            Return True
        Catch ex As Exception
            ErrorMsg = "OnSearch Method." & Environment.NewLine & ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Finds the M_TRID for the code in the first table of _DataSet, loads the material into _dsM
    ''' and hands it to AddMaterial. All parameters are ByRef, so the caller's itemQty is negated
    ''' too when return sales is on.
    ''' </summary>
    Function Get_product_info(ByRef _productCode As String, ByRef itemQty As Decimal, ByRef _Mode As String, ByRef ErrorMsg As String) As Boolean
        Try
            Dim _ID As Integer
            Dim _code As String = _productCode
            ' In Visual Basic a String compared with Nothing also equals it when empty, so both a
            ' null and an empty code return False here without setting ErrorMsg.
            If (_code = Nothing) Then

                Return False
            End If
            If _Mode = "BarcodeSplitQty" Then
                ' Only the first row with a matching barcode is used; any later duplicates are
                ' ignored.
                Dim _materials = From s In _DataSet.Tables(0) Where s.Field(Of String)("MBarcode") = _code Select s
                If Not _materials.Any Then
                    cmbMaterialSearch.EditValue = Nothing
                    ErrorMsg = "This Barcode is not Exists" & Environment.NewLine & "Kindly Refresh(F5) the Windows and Try Again."

                    Return False
                End If
                _ID = CInt(_materials(0).Item("M_TRID"))
            ElseIf _Mode = "ItemCode" Then
                _code = _productCode
                ' ItemCode mode matches the ShortName column instead of MBarcode. Any other mode
                ' leaves _ID at 0 before the load.
                Dim _materials = From s In _DataSet.Tables(0) Where s.Field(Of String)("ShortName") = _code Select s

                If Not _materials.Any Then
                    cmbMaterialSearch.EditValue = Nothing
                    ErrorMsg = "This Barcode is not Exists" & Environment.NewLine & "Kindly Refresh(F5) the Windows and Try Again."

                    Return False
                End If
                _ID = CInt(_materials(0).Item("M_TRID"))

            End If
            ' The result replaces _dsM, which AddMaterial reads from its first row.
            _dsM = clsdb.GetMeterial(_ID, 1, itemQty)
            If Not _dsM Is Nothing Then
                ' An empty result adds no line and still returns True.
                If _dsM.Tables(0).Rows.Count > 0 Then
                    If barreturnsales.Checked Then
                        ' On a return sale the quantity becomes negative, so a scan of 1 merged
                        ' into an existing line of 3 leaves a line of 2.
                        itemQty = itemQty * -1
                    End If
                    If Not AddMaterial(itemQty, ErrorMsg) Then

                        Return False


                    End If
                End If
            Else
                ErrorMsg = "Error Find on Error in OnSearch." & Environment.NewLine & "Please Check it."

                Return False
            End If
            Return True
        Catch ex As Exception
            ErrorMsg = "Get_product_info Method." & Environment.NewLine & ex.Message
            Return False
        End Try
    End Function

    'Add materials to List
    Private Function AddMaterial(Optional ByVal Qty As Decimal = 1, Optional ByRef ErrorMsg As String = "") As Boolean
        ' Builds one dtPOS line from the first row of _dsM. The rate is the wholesale rate when
        ' wholesale is on and that rate is non-zero, otherwise the sales rate, unless a positive
        ' BRate from a weight barcode overrides both.
        Try
            ' Every existing line gets Order 1, and the changes are accepted before the new line
            ' is built.
            For Each row As DataRow In dtPOS.Rows
                row("Order") = 1
            Next
            dtPOS.AcceptChanges()

            Dim TaxTypeId As Integer
            Dim PurRate As Decimal = 0
            Dim StkQty As Decimal = 0
            Dim CALC As Boolean = False
            Dim Gtotal As Decimal = 0
            Dim GSalesRate As Decimal = 1
            Dim ItemQty As Decimal = Qty
            Dim DiscPer As Decimal = 0
            Dim discAmt As Decimal
            Dim Qtyval As Decimal = 0
            Dim GrandST_PER As Decimal = 0
            Dim CessPer As Decimal = 0
            Dim disType As Char = "S"
            Dim taxableamt As Decimal = 0
            Dim DiscountAmt_Spare As Decimal = 0
            Dim CESSTaxamt As Decimal = 0
            Dim PurchaseRate As Decimal = 0
            Dim SaleDiscountAmt As Decimal = 0
            ' Only the unit named Number is stored as NO; any other unit name is kept on the line
            ' as it stands.
            If _dsM.Tables(0).Rows(0)("UnitName") = "Number" Then
                CALC = False
                UnitStatus = "NO" 'unit Name
            Else
                CALC = True
                UnitStatus = _dsM.Tables(0).Rows(0)("UnitName")
            End If

            StkQty = _dsM.Tables(0).Rows(0)("S_Quantity") 'Stock Quantity
            TaxTypeId = _dsM.Tables(0).Rows(0)("TaxType") 'Tax type
            disType = _dsM.Tables(0).Rows(0)("DisType") 'Discount type
            TaxID = _dsM.Tables(0).Rows(0)("Tax_ID") 'Tax ID
            DiscountAmt = _dsM.Tables(0).Rows(0)("SaleDiscountamt") 'DisCount Account Mater Led_Id
            If barbtnwholesales.Checked Then
                If MCaluation.ConvertDecimal(_dsM.Tables(0).Rows(0)("WholesaleRate")) = 0 Then
                    SalesRate = _dsM.Tables(0).Rows(0)("SalesRate") 'Selling Rate
                Else
                    SalesRate = _dsM.Tables(0).Rows(0)("WholesaleRate") 'Selling Rate
                End If
            Else
                SalesRate = _dsM.Tables(0).Rows(0)("SalesRate") 'Selling Rate

            End If
            ' A positive BRate overrides the chosen rate and is cleared at once, so it affects
            ' this line only.
            If MCaluation.ConvertDecimal(BRate) > 0 Then
                SalesRate = BRate
                BRate = 0
            End If
            PurchaseRate = _dsM.Tables(0).Rows(0)("PurchaseRate") 'Purchase Rate
            MRPRate = _dsM.Tables(0).Rows(0)("MRPRate") 'MRP Rate
            ' A zero rate, whether stored or left after the wholesale and weight checks, opens the
            ' keypad. An accepted positive amount becomes both the selling and MRP rate. An
            ' accepted amount of zero or less keeps the zero rate. Cancelling clears the search
            ' text and returns True without adding a line.
            If MCaluation.ConvertDecimal(SalesRate) = 0 Then
                frmKeypad.ShowDialog()
                If _functionKey.mkeynostatus Then
                    If _functionKey.MKeyQtyAmt > 0 Then
                        SalesRate = CDec(_functionKey.MKeyQtyAmt)
                        MRPRate = SalesRate
                    End If

                Else
                    cmbMaterialSearch.Text = ""
                    Return True
                End If


            End If
            DiscPer = _dsM.Tables(0).Rows(0)("Discountno") 'Discount Percentage
            GrandST_PER = _dsM.Tables(0).Rows(0)("Tax") 'Tax Percentage
            CessPer = _dsM.Tables(0).Rows(0)("FixedPrice")
            SalesStatus = "AP"
            ' Math.Round on Decimal rounds midpoints to even, so a rate of 0.125 at quantity 1
            ' gives a total of 0.12.
            Gtotal = Math.Round(SalesRate * ItemQty, 2)
            ' Items with M_TRID 0 are never merged. Any other item is merged with the first sale
            ' line that has the same M_TRID.
            If Not _dsM.Tables(0).Rows(0)("M_TRID") = 0 Then
                Dim _materials = From s In dtPOS Where s.Field(Of Integer)("M_TRID") = _dsM.Tables(0).Rows(0)("M_TRID") Select s

                If _materials.Any Then
                    ' Merging adds the old quantity, so an existing line of 2 plus a scan of 1
                    ' gives a line of 3. The old line's DiscPer is kept when it is above 0.
                    ItemQty = ItemQty + _materials(0)("Quantity")
                    SaleDiscountAmt = _materials(0)("DiscPer")
                    'Delete old Rows Item at first
                    If Not DiscountAddTax(_materials(0)("SalesRate"), _materials(0)("DiscPer"), _materials(0)("STaxAmt"), _materials(0)("TaxType"), discAmt, Qtyval, taxableamt, ErrorMsg) Then
                        Return False
                    End If
                    ' The per-unit amounts are scaled to the merged quantity and rounded to two
                    ' places by Format.
                    DiscountAmt_Spare = Format(taxableamt * ItemQty, "0.00")
                    CESSTaxamt = Format(Qtyval * ItemQty, "0.00")
                    ' The merged total is taken from the SalesRate column of _dsM rather than from
                    ' the SalesRate variable chosen above.
                    Gtotal = Math.Round(_dsM.Tables(0).Rows(0)("SalesRate") * ItemQty, 2)
                    If SaleDiscountAmt > 0 Then DiscPer = SaleDiscountAmt
                    Dim dr As DataRow = _materials(0)
                    ' The old line is deleted and committed before the merged line is added, so
                    ' the item moves to the end of the table.
                    _materials(0).Delete()
                    dtPOS.AcceptChanges()


                    ' Values are positional and must follow dtPOS's column order. A merged line
                    ' carries DiscountAmt_Spare and CESSTaxamt, while a new line carries 0 in
                    ' those places.
                    dtPOS.Rows.Add(_dsM.Tables(0).Rows(0)("M_TRID"), _dsM.Tables(0).Rows(0)("MaterialName"),
                                         _dsM.Tables(0).Rows(0)("ShortName"), _dsM.Tables(0).Rows(0)("MBarcode"),
                                     _dsM.Tables(0).Rows(0)("BatchCode"), TaxID, GrandST_PER, DiscountAmt,
                                     DiscPer, SalesRate, ItemQty, Gtotal, MRPRate, MGeneral.G_StaffNoneID, UnitStatus, SalesStatus, SalesRate,
                                     StkQty, CessPer, TaxTypeId, disType, DiscountAmt_Spare, CESSTaxamt, 0, 0, 0, 0, PurchaseRate)

                Else
                    dtPOS.Rows.Add(_dsM.Tables(0).Rows(0)("M_TRID"), _dsM.Tables(0).Rows(0)("MaterialName"),
                                       _dsM.Tables(0).Rows(0)("ShortName"), _dsM.Tables(0).Rows(0)("MBarcode"),
                                     _dsM.Tables(0).Rows(0)("BatchCode"), TaxID, GrandST_PER, DiscountAmt,
                                     DiscPer, SalesRate, ItemQty, Gtotal, MRPRate, MGeneral.G_StaffNoneID, UnitStatus, SalesStatus, SalesRate,
                                     StkQty, CessPer, TaxTypeId, disType, 0.0, 0.0, 0, 0, 0, 0, PurchaseRate)
                End If
            Else
                dtPOS.Rows.Add(_dsM.Tables(0).Rows(0)("M_TRID"), _dsM.Tables(0).Rows(0)("MaterialName"),
                                         _dsM.Tables(0).Rows(0)("ShortName"), _dsM.Tables(0).Rows(0)("MBarcode"),
                                     _dsM.Tables(0).Rows(0)("BatchCode"), TaxID, GrandST_PER, DiscountAmt,
                                     DiscPer, SalesRate, ItemQty, Gtotal, MRPRate, MGeneral.G_StaffNoneID, UnitStatus, SalesStatus, SalesRate,
                                     StkQty, CessPer, TaxTypeId, disType, 0.0, 0.0, 0, 0, 0, 0, PurchaseRate)
            End If

            ' SalesGrandtotal runs after every added line, and its failure message is passed back
            ' through ErrorMsg.
            If Not SalesGrandtotal(ErrorMsg) Then
                Return False

            End If
            Return True
        Catch ex As Exception
            ErrorMsg = "AddMaterial Method." & Environment.NewLine & ex.Message
            Return False
        End Try
    End Function

End Class
