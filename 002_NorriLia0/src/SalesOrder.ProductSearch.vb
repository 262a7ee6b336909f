' Handles product entry on the sales order form: keystrokes in the search box or its popup grid
' turn typed text or a picked row into a product lookup, and each product found becomes a line in
' the order table. Typed text is split into a code and a quantity (or, for codes starting with
' "21", a quantity and a rate). Get_product_info then finds the product's M_TRID in the cached
' product table, loads its full record into _dsM and calls AddMaterial. AddMaterial prices the
' line, merges it with an open line for the same product, and recalculates totals. _dsM, BRate,
' Barcode and the rate fields are form-level state shared by these steps, so the lookup must fill
' them before AddMaterial reads them.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraTab
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports System.Math
Imports MyPosServer
Imports DevExpress.Utils

Partial Public Class SalesOrder
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Ctrl+Down is tested before plain Down, so it moves focus to the Quantity column without
    ''' changing the focused row. Plain Down needs at least one line and jumps to row 0. Unless
    ''' manual quantity is on, focus goes straight back to the search box so scanning can continue.
    ''' </summary>
    Private Sub cmbMaterialSearch_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbMaterialSearch.KeyDown
        Try
            Dim Q As Decimal = 1
            Dim Rcode As String = String.Empty
            If My.Computer.Keyboard.CtrlKeyDown AndAlso e.KeyCode = Keys.Down Then
                GridViewPOS.Focus()
                GridViewPOS.FocusedColumn = GridViewPOS.Columns.Item("Quantity")
                If barbtnManualQuantity.Checked = False Then
                    cmbMaterialSearch.Focus()
                End If
            ElseIf e.KeyCode = Keys.Down AndAlso GridViewPOS.RowCount > 0 Then
                GridViewPOS.Focus()
                GridViewPOS.FocusedColumn = GridViewPOS.Columns.Item("Quantity")
                GridViewPOS.FocusedRowHandle = 0
                If barbtnManualQuantity.Checked = False Then
                    cmbMaterialSearch.Focus()
                Else
                    ' Manual quantity mode leaves focus in the grid and unlocks the Quantity cell
                    ' for typing; exiting here skips handing focus back.
                    GridColumnQty.OptionsColumn.AllowEdit = True
                    GridColumnQty.OptionsColumn.AllowFocus = True
                    Exit Sub
                End If
            ElseIf e.KeyCode = Keys.Enter Then
                ' Enter on an empty box opens the product popup instead of searching, and resets
                ' the popup quantity to 1 and its filter text.
                If String.IsNullOrWhiteSpace(cmbMaterialSearch.Text.ToString()) Then
                    cmbMaterialSearch.ShowPopup()
                    txtMqty.EditValue = 1
                    txtsearch2.Text = ""
                    txtsearch2.SelectAll()
                    Exit Sub
                Else
                    Dim tt As String = cmbMaterialSearch.Text
                    ' Setting 1 means the text holds an item code; otherwise it is read as a
                    ' barcode. In each branch a failed lookup leaves the text in place so it can
                    ' be corrected, and an empty message shows no dialog.
                    If MGeneral.POSSettings.ProductCodeVSName = 1 Then
                        MGeneral.SplitManualQty(tt, Q, Barcode)
                        If Not Get_product_info(Barcode, Q, "ItemCode", Rcode) Then
                            If Rcode <> "" Then XtraMessageBox.Show(Rcode, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        Else
                            cmbMaterialSearch.Text = ""
                            cmbMaterialSearch.Focus()
                            cmbMaterialSearch.EditValue = Nothing
                        End If
                    Else
                        ' Text beginning with "21" is read as a weighed-item barcode:
                        ' SplitManualWeight fills Q and also BRate, a rate that AddMaterial uses
                        ' once in place of the stored rate. The length test keeps a single
                        ' character from reaching Substring(0, 2), which would throw.
                        If tt.Length <> 1 AndAlso tt.Substring(0, 2).ToString = "21" Then
                            MGeneral.SplitManualWeight(tt, Q, Barcode, BRate)
                            If Not Get_product_info(Barcode, Q, "BarcodeSplitQty", Rcode) Then
                                If Rcode <> "" Then XtraMessageBox.Show(Rcode, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit Sub
                            Else
                                cmbMaterialSearch.Text = ""
                                cmbMaterialSearch.Focus()
                                cmbMaterialSearch.EditValue = Nothing
                            End If
                        Else
                            MGeneral.SplitManualQty(tt, Q, Barcode)
                            If Not Get_product_info(Barcode, Q, "BarcodeSplitQty", Rcode) Then
                                If Rcode <> "" Then XtraMessageBox.Show(Rcode, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit Sub
                            Else
                                cmbMaterialSearch.Text = ""
                                cmbMaterialSearch.Focus()
                                cmbMaterialSearch.EditValue = Nothing
                            End If
                        End If
                    End If
                End If
            ElseIf e.KeyCode = Keys.Escape Then
                ' Escape closes the order form and shows ClientPosMdi.
                Me.Close()
                ClientPosMdi.Show()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown
        Try
            ' Enter on the popup grid adds the focused row. With setting 0 the row's MBarcode and
            ' M_TRID go through OnSearch, and the popup closes when OnSearch returns True.
            If e.KeyCode = System.Windows.Forms.Keys.Enter Then
                txtsearch2.Text = ""
                Dim ErrorMsg As String = String.Empty
                Dim itemID As Integer = 0
                If MGeneral.POSSettings.ProductCodeVSName = 0 Then
                    itemID = CInt(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "M_TRID"))
                    If OnSearch(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "MBarcode"), itemID, ErrorMsg) Then
                        cmbMaterialSearch.Focus()
                        cmbMaterialSearch.ClosePopup()
                        cmbMaterialSearch.Text = ""
                        Exit Sub
                    Else
                        Exit Sub
                    End If
                End If
                ' In the other settings the row's MN_ID is used; only setting 1 acts on it,
                ' passing it as the item code with a quantity of 1.
                itemID = CInt(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "MN_ID"))
                If MGeneral.POSSettings.ProductCodeVSName = 1 Then
                    If Not Get_product_info(itemID, 1, "ItemCode", ErrorMsg) Then
                        If ErrorMsg <> "" Then XtraMessageBox.Show(ErrorMsg, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    Else
                        cmbMaterialSearch.Text = ""
                        cmbMaterialSearch.Focus()
                        cmbMaterialSearch.ClosePopup()
                        cmbMaterialSearch.EditValue = Nothing
                        Exit Sub
                    End If
                End If
            ElseIf My.Computer.Keyboard.CtrlKeyDown AndAlso e.KeyCode = Keys.Up Then
                ' Ctrl+Up hands focus back to the filter box with the caret placed after its last
                ' character.
                txtsearch2.Focus()
                txtsearch2.Select(txtsearch2.Text.Length, 1)
            End If
        Catch ex As Exception
            AlertControlPOSGift.Show(Me, MGeneral.Version, ex.Message, Me.ImageCollectionGift.Images(0))
        End Try
    End Sub

    ''' <summary>
    ''' Looks up a product picked from the popup, using the quantity in txtMqty, or 1 when that is
    ''' 0. A failed lookup is shown here in a message box using Errstr, and the function still
    ''' returns True; False comes only from an exception.
    ''' </summary>
    Function OnSearch(ByVal _Barcode As String, ByVal _M_TRID As Integer, ByRef ErrorMsg As String) As Boolean
        Try
            Dim Q As Decimal = 1
            If txtMqty.EditValue <> 0 Then
                Q = txtMqty.EditValue
            End If
            _dsM = New DataSet

            Dim Qty As Decimal = 0
            Dim MId As Integer = 0

            ' And binds tighter than OrElse, and VB compares Nothing as equal to "", so an empty
            ' or Nothing barcode takes the item-code path whatever the setting.
            If MGeneral.POSSettings.ProductCodeVSName = 1 And _Barcode Is Nothing OrElse _Barcode = "" Then
                If Not Get_product_info(_Barcode, Q, "ItemCode", Errstr) Then
                    XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    cmbMaterialSearch.Text = ""
                    cmbMaterialSearch.Focus()
                    cmbMaterialSearch.EditValue = Nothing
                End If
            Else

                If Not Get_product_info(_Barcode, Q, "BarcodeSplitQty", Errstr) Then
                    XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    cmbMaterialSearch.Text = ""
                    cmbMaterialSearch.Focus()
                    cmbMaterialSearch.EditValue = Nothing
                End If
            End If

            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Finds the product's M_TRID in the first table of _DataSet, by MBarcode in BarcodeSplitQty
    ''' mode or by ItemCode in ItemCode mode. It then loads the full record into _dsM and adds it
    ''' through AddMaterial. A Nothing code returns True with nothing added. Failures return False
    ''' with ErrorMsg set instead of throwing.
    ''' </summary>
    Function Get_product_info(ByRef _productCode As String, ByRef itemQty As Decimal, ByRef _Mode As String, ByRef ErrorMsg As String) As Boolean
        Try
            Dim MId As Integer
            Dim productCode As String = _productCode
            If productCode Is Nothing Then Return True
            If _Mode = "BarcodeSplitQty" Then
                Dim foundRows = From row In _DataSet.Tables(0)
                                Where row.Field(Of String)("MBarcode") = productCode
                                Select row
                If Not foundRows.Any Then
                    cmbMaterialSearch.EditValue = Nothing
                    ErrorMsg = "This Barcode is not Exists" & Environment.NewLine & _
                          "Kindly Refresh(F5) the Windows and Try Again."
                    Return False
                End If
                ' Only the first match is used when several rows share a barcode.
                MId = foundRows(0)("M_TRID")
            ElseIf _Mode = "ItemCode" Then
                productCode = _productCode
                Dim foundRows = From row In _DataSet.Tables(0)
                                Where row!ItemCode = productCode
                                Select row
                If Not foundRows.Any Then
                    cmbMaterialSearch.EditValue = Nothing
                    ErrorMsg = "This Barcode is not Exists" & Environment.NewLine & _
                          "Kindly Refresh(F5) the Windows and Try Again."
                    Return False
                End If
                MId = foundRows(0)("M_TRID")
            End If
            ' The record is fetched for the matched id; an empty result returns True without
            ' adding a line, while Nothing is reported as an error.
            _dsM = clsdb.GetMeterial(MId, 1, itemQty)

            If Not _dsM Is Nothing Then
                If _dsM.Tables(0).Rows.Count > 0 Then
                    ' Return mode stores the quantity as negative, and because itemQty is ByRef
                    ' the caller's variable is negated too. Example: 2 becomes -2, and merged into
                    ' an open line of 5 it leaves 3.
                    If barreturnsales.Checked = True Then
                        itemQty = -itemQty
                    End If
                    If Not AddMaterial(itemQty, ErrorMsg) Then Return False
                End If
            Else
                ErrorMsg = "Error Find on Error in OnSearch." & Environment.NewLine & _
                                    "Please Check it."
                Return False
            End If
            Return True
        Catch ex As Exception
            ErrorMsg = "Get_product_info Method." & Environment.NewLine & ex.Message
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Adds the product held in _dsM as a line in dtPOS, or merges it into an open line for the
    ''' same product, then recalculates totals. It relies on Get_product_info having just filled
    ''' _dsM. It also sets the form fields UnitStatus, TaxID, DiscountAmt, SalesRate and MRPRate
    ''' from the product row.
    ''' </summary>
    Private Function AddMaterial(Optional ByVal Qty As Decimal = 1, Optional ByRef ErrorMsg As String = "") As Boolean
        Try
            ' Every existing line is reset to Order 1 and the edits are committed before this item
            ' is added.
            For Each dr As DataRow In dtPOS.Rows
                dr("Order") = 1
            Next
            dtPOS.AcceptChanges()
            Dim TSizeQty As Decimal = 0
            Dim TaxTemptFlag As Boolean
            Dim FreeStock As Decimal = 1
            Dim SalesAmt As Decimal = 0
            Dim Qtys As Decimal = Qty
            Dim Dis As Decimal = 0
            Dim STax As Decimal = 0
            Dim Stock As Decimal = 0
            Dim TaxTemp As Integer = 0
            Dim DisTemp As Char = "S"
            Dim MRPAmt As Decimal = 0
            Dim MRPSTaxAmt As Decimal = 0
            Dim DisAmt As Decimal = 0
            Dim MRPDisAmt As Decimal = 0
            Dim MPRate As Decimal = 0
            Dim MRPDisTotal As Decimal = 0
            Dim FixedPrice As Decimal = 0
            Dim PurchaseRate As Decimal = 0
            ' Only the unit name "Number" is stored as "NO"; any other unit name is kept as is and
            ' sets TaxTemptFlag.
            If _dsM.Tables(0).Rows(0).Item("UnitName") = "Number" Then
                TaxTemptFlag = False
                UnitStatus = "NO"
            Else
                TaxTemptFlag = True
                UnitStatus = _dsM.Tables(0).Rows(0).Item("UnitName")
            End If
            FreeStock = _dsM.Tables(0).Rows(0).Item("S_Quantity")
            TaxTemp = _dsM.Tables(0).Rows(0).Item("TaxType")
            DisTemp = _dsM.Tables(0).Rows(0).Item("DisType")
            TaxID = _dsM.Tables(0).Rows(0).Item("Tax_ID")
            DiscountAmt = _dsM.Tables(0).Rows(0).Item("SaleDiscountamt")
            ' Wholesale mode uses WholesaleRate unless it is 0, in which case the retail SalesRate
            ' applies.
            If barbtnwholesales.Checked Then
                If MCaluation.ConvertDecimal(_dsM.Tables(0).Rows(0).Item("WholesaleRate")) = 0 Then
                    SalesRate = _dsM.Tables(0).Rows(0).Item("SalesRate")
                Else
                    SalesRate = _dsM.Tables(0).Rows(0).Item("WholesaleRate")
                End If

            Else

                SalesRate = _dsM.Tables(0).Rows(0).Item("SalesRate")
            End If
            ' A rate taken from a weighed-item barcode overrides the stored rate and is cleared at
            ' once, so it applies to this one line only.
            If MCaluation.ConvertDecimal(BRate) > 0 Then
                SalesRate = BRate
                BRate = 0
            End If
            PurchaseRate = _dsM.Tables(0).Rows(0).Item("PurchaseRate")
            MRPRate = _dsM.Tables(0).Rows(0).Item("MRPRate")

            ' A zero rate asks for a price on the keypad. Cancelling returns True without adding
            ' a line. An entered amount of 0 or less keeps
            ' the rate at 0 and the item is still added.
            If MCaluation.ConvertDecimal(SalesRate) = 0 Then
                frmKeypad.ShowDialog()
                If MGeneral._functionKey.mkeynostatus = True Then
                    If MGeneral._functionKey.MKeyQtyAmt > 0 Then
                        SalesRate = MGeneral._functionKey.MKeyQtyAmt
                        MRPRate = SalesRate
                    End If
                Else
                    cmbMaterialSearch.Text = ""
                    Return True
                End If
            End If
            Dis = _dsM.Tables(0).Rows(0).Item("Discountno")
            STax = _dsM.Tables(0).Rows(0).Item("Tax")
            FixedPrice = _dsM.Tables(0).Rows(0).Item("FixedPrice")
            SalesStatus = "AP"
            ' Example: a rate of 12.50 and a quantity of 3 give 37.50; a return quantity of -3
            ' gives -37.50.
            SalesAmt = Math.Round(SalesRate * Qtys, 2)
            ' Id 0 skips merging and always adds a new line. Otherwise the code looks for an open
            ' ("AP") line for the same product on this cash counter.
            If _dsM.Tables(0).Rows(0).Item("M_TRID") = 0 Then
            Else
                Dim foundRows = From row In dtPOS
                                Where row!MNo = _dsM.Tables(0).Rows(0).Item("M_TRID") AndAlso row.Field(Of String)("OSta") = SalesStatus AndAlso row!CashCounterID = MGeneral.CashCounterID

                If foundRows.Any Then
                    ' Merging adds the existing quantity to the new one and keeps that line's
                    ' discount if it is above 0. Example: 2 already on the order plus 1 scanned at
                    ' 10.00 gives a line of 3 with SalesAmt 30.00, taken from the product's
                    ' SalesRate column.
                    Qtys += foundRows(0)("Quantity")
                    DisAmt = foundRows(0)("DiscPer")
                    ' DiscountAddTax works out per-unit MRP, tax and discount amounts from the old
                    ' line. These are scaled by the merged quantity and rounded to two decimals
                    ' into MPRate and MRPDisTotal.
                    If Not DiscountAddTax(foundRows(0)("SalesRate"), foundRows(0)("DiscPer"), foundRows(0)("STaxAmt"), foundRows(0)("TaxType"), MRPSTaxAmt, MRPDisAmt, MRPAmt, ErrorMsg) Then
                        Return False
                    End If
                    MPRate = Format((MRPAmt * Qtys), "0.00")
                    MRPDisTotal = Format((MRPDisAmt * Qtys), "0.00")
                    SalesAmt = Math.Round((_dsM.Tables(0).Rows(0).Item("SalesRate") * Qtys), 2)
                    If DisAmt > 0 Then
                        Dis = DisAmt
                    End If
                    Dim Dr As DataRow = foundRows(0)
                    ' The old line is deleted and committed before the merged line is appended, so
                    ' the product keeps exactly one line and moves to the end of the grid.
                    foundRows(0).Delete()
                    dtPOS.AcceptChanges()


                    ' Values are positional and must keep dtPOS's column order; SalesRate fills
                    ' two positions.
                    dtPOS.Rows.Add(_dsM.Tables(0).Rows(0).Item("M_TRID"), _
                    _dsM.Tables(0).Rows(0).Item("MaterialName"), _dsM.Tables(0).Rows(0).Item("ShortName"), _
                    _dsM.Tables(0).Rows(0).Item("MBarcode"), _
                    _dsM.Tables(0).Rows(0).Item("BatchCode"), _
                    TaxID, STax, DiscountAmt, Dis, _
                   SalesRate, Qtys, SalesAmt, MRPRate, MGeneral.G_StaffNoneID, UnitStatus, SalesStatus, SalesRate, _
                     FreeStock, FixedPrice, TaxTemp, DisTemp, MPRate, MRPDisTotal, 0, 0, 0, 0, PurchaseRate)
                    GoTo Skips
                End If

            End If
            ' A new line has no MRP totals yet, so those positions are 0.0; otherwise it matches
            ' the merged line.
            dtPOS.Rows.Add(_dsM.Tables(0).Rows(0).Item("M_TRID"), _
                _dsM.Tables(0).Rows(0).Item("MaterialName"), _dsM.Tables(0).Rows(0).Item("ShortName"), _
                _dsM.Tables(0).Rows(0).Item("MBarcode"), _
                _dsM.Tables(0).Rows(0).Item("BatchCode"), _
                TaxID, STax, DiscountAmt, Dis, _
               SalesRate, Qtys, SalesAmt, MRPRate, MGeneral.G_StaffNoneID, UnitStatus, SalesStatus, SalesRate, _
                 FreeStock, FixedPrice, TaxTemp, DisTemp, 0.0, 0.0, 0, 0, 0, 0, PurchaseRate)
Skips:
            ' Both paths end here, so totals are recomputed after any added or merged line. A
            ' failure there makes the add return False although the line is already in dtPOS.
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
