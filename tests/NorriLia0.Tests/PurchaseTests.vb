Imports System.Reflection
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports NorriLia._0

''' <summary>002's purchase and stock jobs: purchase entry (frmGRN2), purchase entry with schemes and
''' discounts (frmGRN3), stock transfer and physical stock.</summary>
Public Class PurchaseTests

    ''' <summary>
    ''' The state a login leaves (company, location, user), with a test supplier and two test materials
    ''' (TP1001 taxed 10%, TP1002 untaxed) and no stock; what earlier runs saved is removed.
    ''' </summary>
    Private Shared Sub LoggedIn()
        ' Install runs before the globals are set, so forms opened later read company 1, location
        ' 1, store 1 and user admin.
        Install("1")
        G_COID = 1 : G_LID = 1 : G_StID = 1 : G_UserID = "admin"
        ' One multi-table DELETE removes each GRN master with its lines, other expenses and pay
        ' modes, and the LEFT JOINs let a master with no lines go too. Only GRNs of supplier TPS01
        ' are touched, so the supplier must still exist here, which is why it is deleted
        ' afterwards.
        Query("DELETE p, e, o, m FROM PurchaseMaster p JOIN M_Supplier s ON s.S_ID = p.S_ID LEFT JOIN PurchaseEntry e ON e.PM_ID = p.PM_ID " &
              "LEFT JOIN PurchaseOtherExp o ON o.PM_ID = p.PM_ID LEFT JOIN PurchasePaymode m ON m.PM_ID = p.PM_ID WHERE s.S_Code = 'TPS01'")
        ' Purchase orders of TPS01 and their lines are cleared the same way; the Open PO test
        ' creates them.
        Query("DELETE o, d FROM PurchaseOrder o JOIN M_Supplier s ON s.S_ID = o.S_ID LEFT JOIN PurchaseOrderDetail d ON d.PO_ID = o.PO_ID WHERE s.S_Code = 'TPS01'")
        ' Stock rows hang off M_MaterialTR, which hangs off M_Material, so joining outward from
        ' the material removes all three for every material named TEST PUR..., at any location.
        Query("DELETE s, t, m FROM M_Material m LEFT JOIN M_MaterialTR t ON t.M_ID = m.M_ID LEFT JOIN M_Stock s ON s.M_TRID = t.M_TRID WHERE m.MaterialName LIKE 'TEST PUR%'")
        ' Each M_MaterialTR insert uses LAST_INSERT_ID(), so it must come straight after its own
        ' M_Material insert to link to it. The rates set here are what later checks compare
        ' against: the 80 reported as the soap's old rate, and the sale rate 140 that a save
        ' overwrites.
        Query("DELETE FROM M_Supplier WHERE S_Code = 'TPS01'; DELETE FROM M_Location WHERE LocationName = 'TEST PUR STORE'; " &
              "INSERT INTO M_Supplier (S_Code, C_CompanyName, S_SupplierName, COID) VALUES ('TPS01', 'TEST PUR SUPPLIER', 'TEST PUR SUPPLIER', 1); " &
              "INSERT INTO M_Material (MaterialName, ShortName, MC_ID, UID, THID, TaxType) VALUES ('TEST PUR SOAP', 'TEST PUR SOAP', 1, 1, 3, 0); " &
              "INSERT INTO M_MaterialTR (M_ID, MBarcode, BatchCode, PurchaseRate, SalesRate, WholesaleRate, MRPRate) VALUES (LAST_INSERT_ID(), 'TP1001', 'TP1001', 80, 140, 130, 150); " &
              "INSERT INTO M_Material (MaterialName, ShortName, MC_ID, UID, THID, TaxType) VALUES ('TEST PUR TEA', 'TEST PUR TEA', 1, 1, 1, 0); " &
              "INSERT INTO M_MaterialTR (M_ID, MBarcode, BatchCode, PurchaseRate, SalesRate, WholesaleRate, MRPRate) VALUES (LAST_INSERT_ID(), 'TP1002', 'TP1002', 20, 25, 24, 30);")
    End Sub

    ''' <summary>
    ''' Barcodes are unique after setup, so this yields the material's M_TRID, the key that
    ''' PurchaseEntry, M_Stock and PurchaseOrderDetail rows use.
    ''' </summary>
    Private Shared Function IdOf(barcode As String) As Integer
        Return CInt(Scalar("SELECT M_TRID FROM M_MaterialTR WHERE MBarcode = '" & barcode & "'"))
    End Function

    ''' <summary>
    ''' This is the only supplier LoggedIn creates; the GRN dialogs and the raw inserts need its ID.
    ''' </summary>
    Private Shared Function SupplierID() As Integer
        Return CInt(Scalar("SELECT S_ID FROM M_Supplier WHERE S_Code = 'TPS01'"))
    End Function

    ''' <summary>The stock of a test material at a location.</summary>
    Private Shared Function Stock(barcode As String, Optional lid As Integer = 1) As Decimal
        ' When no stock row exists at the location, the Nothing result becomes 0 through If, so a
        ' material that was never stocked reads 0. lid defaults to location 1, the logged-in one.
        Return CDec(If(Scalar("SELECT S_Quantity FROM M_Stock WHERE LID = " & lid & " AND M_TRID = " & IdOf(barcode)), 0D))
    End Function

    ''' <summary>
    ''' Types a value into the focused row's cell as a user does: the cell's editor gets the value and
    ''' the key (KeyDown, KeyUp), then the value is posted to the cell as the editor closes.
    ''' </summary>
    Private Shared Sub Type(view As GridView, column As GridColumn, value As Object, Optional key As Keys = Keys.Enter)
        ' The editor is built from the column's repository item only to carry the value while the
        ' item's KeyDown and KeyUp fire, so handlers that read the editor see the typed value. The
        ' cell itself gets the value afterwards, and the editor is disposed, since the grid keeps
        ' only the posted value.
        Dim item = column.ColumnEdit
        Dim ed As Control = item.CreateEditor()
        ' EditValue is reached late-bound through CObj, because the Control type has no such
        ' member.
        CObj(ed).EditValue = value
        item.RaiseKeyDown(ed, New KeyEventArgs(key))
        item.RaiseKeyUp(ed, New KeyEventArgs(key))
        view.SetFocusedRowCellValue(column, value)
        ed.Dispose()
    End Sub

    ''' <summary>A dialog handler that acts once, however often the dialog's messages let the timer tick again.</summary>
    Private Shared Function Once(act As Action(Of Form)) As Action(Of Form)
        ' done lives in the closure, so each handler returned has its own flag. A second call to
        ' the same handler does nothing, while handlers from two separate calls act independently.
        Dim done = False
        Return Sub(d)
                   If done Then Return
                   done = True
                   act(d)
               End Sub
    End Function

    ''' <summary>Fills the GRN entry dialog (supplier, bill no and amount) and presses OK.</summary>
    Private Shared Function GRNEntry(supplier As Object, billNo As String, amount As Decimal) As Action(Of Form)
        ' Wrapping the fill in Once means OK is pressed a single time, even if the handler is
        ' invoked again while the dialog is still closing.
        Return Once(Sub(d)
                        Dim g = DirectCast(d, frmGRNEntry)
                        g.cmbsupplier.EditValue = supplier
                        g.txtbillno.EditValue = billNo
                        g.txttotalbillamount.EditValue = amount
                        g.btnOk.PerformClick()
                    End Sub)
    End Function

    ' ---------------------------------------------------------------- frmGRN2

    ''' <summary>frmGRN2: picks a material in the search list as the screen does (Enter on its row).</summary>
    Private Shared Sub PickGRN2(f As frmGRN2, barcode As String)
        ' Enter on the search row adds the material to the GRN grid. Focusing its row there
        ' afterwards makes the following Type calls write into that line, not into whichever row
        ' was focused.
        f.GridView2.FocusedRowHandle = RowOf(f.GridView2, "MBarcode", barcode)
        f.GridView2.PerformKeyDown(Keys.Enter)
        f.GridViewGRN.FocusedRowHandle = RowOf(f.GridViewGRN, "MBarcode", barcode)
    End Sub

    <Fact>
    Public Sub Purchase_entry_saves_opens_updates_and_deletes_a_GRN_and_stock_follows()
        ' Each test starts from LoggedIn, so no test material has stock and no TPS01 GRN exists.
        LoggedIn()
        Dim f = Opened(Forms.frmGRN2)
        ' The number is read before New GRN is pressed; the GRN created next should take the same
        ' number, which the following assert checks.
        Dim grnNo = CStr(Scalar("CALL GetBillNoFormate('GRN', 0, 0)"))
        ' The typed bill amount of 505.50 need not match the lines: it is saved as GivenTotal,
        ' while TotAmount comes from the lines.
        WithDialogs(AddressOf f.barbtnNewGRN.PerformClick, GRNEntry(SupplierID(), "PB-2001", 505.5D))
        Assert.Equal(grnNo, f.VGridControlGRNDetails.GetCellValue(f.EditorRowGRNNo, 0))

        ' Soap: 5 at 80 less 20 discount, taxed; tea: 10 at 20, no tax. Sale rates set in the grid.
        PickGRN2(f, "TP1001")
        Type(f.GridViewGRN, f.colQty, 5D)
        Type(f.GridViewGRN, f.colRate, 80D)
        Type(f.GridViewGRN, f.colDiscAmt, 20D)
        Type(f.GridViewGRN, f.colSaleRate, 145D)
        PickGRN2(f, "TP1002")
        Type(f.GridViewGRN, f.colQty, 10D)
        Type(f.GridViewGRN, f.colRate, 20D)
        Type(f.GridViewGRN, f.colSaleRate, 26D)
        Dim soap = f.GridViewGRN.GetDataRow(RowOf(f.GridViewGRN, "MBarcode", "TP1001"))
        ' For the soap, purchase amount is 5 x 80 = 400 and gross is 400 - 20 = 380. Tax and net
        ' are rounded to two places before comparing, because the stored values can carry more
        ' decimals.
        Assert.Equal(New Object() {400D, 380D, 34.55D, 414.55D}, {soap("PDTL_PURCHASEAMT"), soap("PDTL_GROSSAMT"), Math.Round(CDec(soap("PDTL_TAXAMT")), 2), Math.Round(CDec(soap("PDTL_NETAMT")), 2)})

        Dim shown As List(Of String) = Nothing
        ' The save question is answered Yes, and the messages shown are kept to check that
        ' question. AlertsOf returns the success notice raised after it.
        Assert.Equal({"Successfully Saved."}, AlertsOf(Sub() shown = MessagesOf(AddressOf f.barbtnsaveGRN.PerformClick, DialogResult.Yes)))
        Assert.Equal("Are you sure to Save?", shown(0))
        Dim saved = Query("SELECT p.PM_Type, p.BillNo, p.TotAmount, p.GivenTotal, COUNT(e.PE_ID) FROM PurchaseMaster p JOIN PurchaseEntry e ON e.PM_ID = p.PM_ID WHERE p.GRNNo = '" & grnNo & "' GROUP BY p.PM_ID").Rows(0)
        ' TotAmount 614.55 is the soap's net 414.55 plus the tea's 10 x 20 = 200, and GivenTotal
        ' keeps the typed 505.50. COUNT comes back as a Long, hence 2L. PM_Type "P" marks a
        ' purchase, against the "R" of the return test.
        Assert.Equal(New Object() {"P", "PB-2001", 614.55D, 505.5D, 2L}, saved.ItemArray)
        ' Stock started at zero, so it now equals the quantities received. Saving also wrote the
        ' grid's sale rate of 145 over the material's 140.
        Assert.Equal({5D, 10D}, {Stock("TP1001"), Stock("TP1002")})
        Assert.Equal(145D, CDec(Scalar("SELECT SalesRate FROM M_MaterialTR WHERE MBarcode = 'TP1001'")))
        ' After a save the grid is emptied for the next GRN.
        Assert.Equal(0, f.GridViewGRN.RowCount)

        ' Opened again by its number, the tea's quantity changed and updated.
        f.bartxtGRN.EditValue = grnNo
        ' Finding by number reloads the saved GRN, turns the save button into Update, and brings
        ' back the bill amount that was saved.
        f.barbtnfindgrn.PerformClick()
        Assert.Equal("Update", f.barbtnsaveGRN.Caption)
        Assert.Equal(2, f.GridViewGRN.RowCount)
        Assert.Equal(505.5D, CDec(f.VGridControlGRNDetails.GetCellValue(f.EditorRowBillAmount, 0)))
        f.GridViewGRN.FocusedRowHandle = RowOf(f.GridViewGRN, "MBarcode", "TP1002")
        ' 12 x 20 = 240 replaces 200, so the total becomes 414.55 + 240 = 654.55. The tea's stock
        ' moves to 12, not 10 + 12.
        Type(f.GridViewGRN, f.colQty, 12D)
        Assert.Equal({"Successfully Updated."}, AlertsOf(Sub() MessagesOf(AddressOf f.barbtnsaveGRN.PerformClick, DialogResult.Yes)))
        Assert.Equal({5D, 12D}, {Stock("TP1001"), Stock("TP1002")})
        Assert.Equal(654.55D, CDec(Scalar("SELECT TotAmount FROM PurchaseMaster WHERE GRNNo = '" & grnNo & "'")))

        ' Opened again, the soap's line is deleted (Delete key), then the GRN: the stock is taken back.
        f.barbtnOpenfileGRN.PerformClick()
        f.GridViewGRN.FocusedRowHandle = RowOf(f.GridViewGRN, "MBarcode", "TP1001")
        ' The Delete key on a loaded line removes that line, after the Yes answer, and takes its 5
        ' soaps back out of stock; the tea is untouched.
        Assert.Equal({"Deleted Successfully."}, AlertsOf(Sub() MessagesOf(Sub() f.GridViewGRN.PerformKeyDown(Keys.Delete), DialogResult.Yes)))
        Assert.Equal({0D, 12D}, {Stock("TP1001"), Stock("TP1002")})
        Assert.Equal(1, f.GridViewGRN.RowCount)
        ' Deleting the GRN removes its master row and takes back the remaining 12 teas.
        Assert.Equal({"Successfully Deleted"}, AlertsOf(Sub() MessagesOf(AddressOf f.barbtnDeleteGRN.PerformClick, DialogResult.Yes)))
        Assert.Null(Scalar("SELECT PM_ID FROM PurchaseMaster WHERE GRNNo = '" & grnNo & "'"))
        Assert.Equal({0D, 0D}, {Stock("TP1001"), Stock("TP1002")})
        f.Close()
    End Sub

    <Fact>
    Public Sub Purchase_entry_takes_a_discount_percent_off_the_line_and_updates_the_GRN_found_last()
        LoggedIn()
        Dim f = Opened(Forms.frmGRN2)
        ' Both GRNs take their numbers from the same procedure, so each number is read just before
        ' its own New GRN.
        Dim first = CStr(Scalar("CALL GetBillNoFormate('GRN', 0, 0)"))
        WithDialogs(AddressOf f.barbtnNewGRN.PerformClick, GRNEntry(SupplierID(), "PB-2101", 392.73D))
        ' Soap: 5 at 80 less 10 %.
        PickGRN2(f, "TP1001")
        Type(f.GridViewGRN, f.colQty, 5D)
        Type(f.GridViewGRN, f.colRate, 80D)
        Type(f.GridViewGRN, f.colDiscPer, 10D)
        Type(f.GridViewGRN, f.colSaleRate, 145D)
        ' 10 % of 5 x 80 = 400 is 40, leaving a gross of 360; the percent column sets the discount
        ' itself.
        Assert.Equal(360D, CDec(f.GridViewGRN.GetFocusedRowCellValue("PDTL_GROSSAMT")))
        Assert.Equal({"Successfully Saved."}, AlertsOf(Sub() MessagesOf(AddressOf f.barbtnsaveGRN.PerformClick, DialogResult.Yes)))
        f.Close()
        ' The form is closed and opened again, so the second GRN starts from a fresh screen.
        f = Opened(Forms.frmGRN2)
        Dim second = CStr(Scalar("CALL GetBillNoFormate('GRN', 0, 0)"))
        WithDialogs(AddressOf f.barbtnNewGRN.PerformClick, GRNEntry(SupplierID(), "PB-2102", 200D))
        PickGRN2(f, "TP1002")
        Type(f.GridViewGRN, f.colQty, 10D)
        Type(f.GridViewGRN, f.colRate, 20D)
        Type(f.GridViewGRN, f.colSaleRate, 26D)
        Assert.Equal({"Successfully Saved."}, AlertsOf(Sub() MessagesOf(AddressOf f.barbtnsaveGRN.PerformClick, DialogResult.Yes)))

        ' The first GRN found, then the second: the update keeps the second's own bill no.
        For Each grn In {first, second}
            ' Finding the first GRN and then the second leaves the second loaded. The update must
            ' write only the second's data, keeping PB-2102 rather than the first's PB-2101.
            f.bartxtGRN.EditValue = grn
            f.barbtnfindgrn.PerformClick()
        Next
        Assert.Equal({"Successfully Updated."}, AlertsOf(Sub() MessagesOf(AddressOf f.barbtnsaveGRN.PerformClick, DialogResult.Yes)))
        Assert.Equal("PB-2102", Scalar("SELECT BillNo FROM PurchaseMaster WHERE GRNNo = '" & second & "'"))
        ' Both GRNs are removed directly by bill no, since neither is deleted through the screen.
        Query("DELETE e, p FROM PurchaseMaster p LEFT JOIN PurchaseEntry e ON e.PM_ID = p.PM_ID WHERE p.BillNo IN ('PB-2101', 'PB-2102')")
        f.Close()
    End Sub

    <Fact>
    Public Sub GRN_entry_refuses_a_missing_supplier_and_bill_no()
        LoggedIn()
        ' result stays None unless ShowDialog returns, so the final OK check shows that the dialog
        ' closed through its own OK.
        Dim shown As List(Of String) = Nothing, result = DialogResult.None
        shown = MessagesOf(Sub() WithDialogs(Sub() result = Forms.frmGRNEntry.ShowDialog(),
            Once(Sub(d)
                     Dim g = DirectCast(d, frmGRNEntry)
                     ' OK is pressed three times in one pass: with no supplier, with a supplier
                     ' but no bill no, and with both. Only the first two are refused, each with
                     ' its own message, and the third closes the dialog with OK.
                     g.cmbsupplier.EditValue = Nothing
                     g.btnOk.PerformClick()
                     g.cmbsupplier.EditValue = SupplierID()
                     g.btnOk.PerformClick()
                     g.txtbillno.EditValue = "PB-1"
                     g.btnOk.PerformClick()
                 End Sub)))
        Assert.Equal({"Kindly Select the Supplier.", "Kindly Enter the Bill No."}, shown)
        Assert.Equal(DialogResult.OK, result)
    End Sub

    <Fact>
    Public Sub Purchase_entry_refuses_a_sale_rate_below_the_purchase_rate()
        LoggedIn()
        Dim f = Opened(New frmGRN2)
        ' A bill amount of 0 is accepted here; the refusal under test concerns the rates alone.
        WithDialogs(AddressOf f.barbtnNewGRN.PerformClick, GRNEntry(SupplierID(), "PB-2002", 0D))
        PickGRN2(f, "TP1002")
        Type(f.GridViewGRN, f.colQty, 2D)
        Type(f.GridViewGRN, f.colRate, 30D)
        ' A sale rate of 25 below the purchase rate of 30 is what the save must refuse, naming the
        ' barcode in the message.
        Type(f.GridViewGRN, f.colSaleRate, 25D)
        Dim grnNo = f.VGridControlGRNDetails.GetCellValue(f.EditorRowGRNNo, 0)
        Assert.Equal({"Please Check the Purchase Price and Sales Price " & Environment.NewLine & "Barcode No :TP1002"},
                     AlertsOf(Sub() MessagesOf(AddressOf f.barbtnsaveGRN.PerformClick, DialogResult.Yes)))
        ' Nothing was saved under the GRN number shown, and no stock was added.
        Assert.Null(Scalar("SELECT PM_ID FROM PurchaseMaster WHERE GRNNo = '" & grnNo & "'"))
        Assert.Equal(0D, Stock("TP1002"))
        f.Close()
    End Sub

    ' ---------------------------------------------------------------- frmGRN3

    ''' <summary>Clicks a bar check item until it shows value (at least once, so its handler runs).</summary>
    Private Shared Sub Check(item As DevExpress.XtraBars.BarCheckItem, value As Boolean)
        ' The loop tests only after clicking, so an item already showing value still gets clicked,
        ' twice (true to false to true), and its handler runs both times. An item showing the
        ' other value takes one click.
        Do
            item.PerformClick()
        Loop Until item.Checked = value
    End Sub

    ''' <summary>
    ''' frmGRN3's discount layout: trade discount a percent per unit, scheme an amount per unit, both
    ''' taken before tax (the layout is kept between screens, as the code keeps it).
    ''' </summary>
    Private Shared Sub Layout(f As frmGRN3)
        ' Each click runs its handler in turn. These choices are what the scheme test later finds
        ' saved as Dis 0, DisUnity 1, SchDis 1 and SchUnity 1.
        Check(f.BarChkDisAmount, False) : Check(f.BarChkDisUnity, True)
        Check(f.barchkschdisamt, True) : Check(f.Barchkschunity, True)
        Check(f.barchkaftertaxScheme, False) : Check(f.barchkaftertaxdiscount, False)
    End Sub

    ''' <summary>frmGRN3: fills the focused line as a user types it, cell by cell; the tax is chosen in its cell's list.</summary>
    Private Shared Sub Line3(f As frmGRN3, barcode As String, tax As String, taxType As Integer, qty As Decimal, free As Decimal, rate As Decimal, dis As Decimal, sch As Decimal)
        ' The barcode goes in first, so the tax, quantity and rate cells that follow act on that
        ' material.
        Type(f.GridViewGRN, f.ColumnBarcode, barcode)
        ' The tax cell's editor opened, its list dropped down by its button, the tax marked, then Enter
        ' takes it and Enter leaves the cell.
        f.GridViewGRN.FocusedColumn = f.ColumnPTaxID
        f.GridViewGRN.ShowEditor()
        Dim lookUp = DirectCast(f.GridViewGRN.ActiveEditor, DevExpress.XtraEditors.LookUpEdit)
        lookUp.PerformClick(Nothing)
        ' The open list is taken as the one visible ListBox on the form. Single throws if the
        ' drop-down did not open or if several lists are visible, failing the test at that point.
        Dim list = f.Controls.OfType(Of ListBox)().Single(Function(l) l.Visible)
        ' FindStringExact matches the whole item text, so the tax name must be spelled as listed,
        ' e.g. "SST 10%" or "NO TAX".
        list.SelectedIndex = list.FindStringExact(tax)
        Press(lookUp, Keys.Enter)
        Press(lookUp, Keys.Enter)
        ' The tax type is typed as a number: 0 for the soap's tax on top and 1 for the untaxed tea
        ' in these calls. The remaining cells follow in a user's order, since each cell's handlers
        ' may work the line out again.
        Type(f.GridViewGRN, f.ColumnTaxtype, taxType)
        Type(f.GridViewGRN, f.ColumnQuantity, qty)
        Type(f.GridViewGRN, f.BandedGridColumnFreeQty, free)
        Type(f.GridViewGRN, f.ColumnPurchaseRate, rate)
        Type(f.GridViewGRN, f.ColumnPDis, dis)
        Type(f.GridViewGRN, f.ColumnSchDiscount, sch)
    End Sub

    Private Shared Function Cell(f As frmGRN3, barcode As String, column As String) As Decimal
        ' frmGRN3 names its barcode column Barcode, whereas frmGRN2 uses MBarcode.
        Return CDec(f.GridViewGRN.GetRowCellValue(RowOf(f.GridViewGRN, "Barcode", barcode), column))
    End Function

    <Fact>
    Public Sub Purchase_entry_with_schemes_saves_opens_updates_and_deletes_a_GRN_and_stock_follows()
        LoggedIn()
        Dim f = Opened(Forms.frmGRN3)
        Layout(f)
        Dim grnNo = CStr(Scalar("CALL GetBillNoFormate('GRN', 0, 0)"))
        WithDialogs(AddressOf f.barbtnNewGRN.PerformClick, GRNEntry(SupplierID(), "PB-3001", 1040.5D))
        Assert.Equal(grnNo, f.VGridControlGRNDetails.GetCellValue(f.EditorRowGRNNo, 0))

        ' Soap: 10 + 2 free at 100, 10% off, 5 scheme, 10% tax on top: (100 - 5) less 10% = 85.50,
        ' taxed 94.05, 940.50 for the line, cost 78.375 over the 12 received. Tea: 5 at 20, no tax.
        Dim shown = MessagesOf(Sub()
                                   ' The new GRN has an empty first line at handle 0, which takes
                                   ' the first material; Add new row provides the line for the
                                   ' second.
                                   f.GridViewGRN.FocusedRowHandle = 0
                                   Line3(f, "TP1001", "SST 10%", 0, 10D, 2D, 100D, 10D, 5D)
                                   f.barbtnaddnewrow.PerformClick()
                                   Line3(f, "TP1002", "NO TAX", 1, 5D, 0D, 20D, 0D, 0D)
                               End Sub)
        ' Entering both lines raised no message at all.
        Assert.Empty(shown)
        ' Vatamt holds the unit value before tax, 85.50. Cost price spreads the line's 940.50 over
        ' 10 + 2 free = 12 units, giving 78.375.
        Assert.Equal({94.05D, 940.5D, 85.5D, 78.375D}, {Cell(f, "TP1001", "NetRate"), Cell(f, "TP1001", "TotalPurchase"), Cell(f, "TP1001", "Vatamt"), Cell(f, "TP1001", "CostPrice")})
        ' The total is 940.50 + 5 x 20 = 1040.50, equal to the typed bill, so the save below asks
        ' only its confirmation.
        Assert.Equal(1040.5D, CDec(f.txttotalpurchase.EditValue))

        ' Rate difference: the soap was last bought at 80.
        Assert.Equal({"TP1001 : 80.00 -> 100.00" & Environment.NewLine}, MessagesOf(AddressOf f.barbtnRatediff.PerformClick))

        Assert.Equal({"Successfully Saved."}, AlertsOf(Sub() shown = MessagesOf(AddressOf f.barbtnsaveGRN.PerformClick, DialogResult.Yes)))
        Assert.Equal({"Are you sure to Save?"}, shown)
        Dim saved = Query("SELECT p.PM_Type, p.TotAmount, p.GivenTotal, p.SchDis, p.SchUnity, p.Dis, p.DisUnity FROM PurchaseMaster p WHERE p.GRNNo = '" & grnNo & "'").Rows(0)
        ' The saved flags follow the menus Layout set: discount not as amount (0), discount per
        ' unit, scheme as amount, scheme per unit.
        Assert.Equal(New Object() {"P", 1040.5D, 1040.5D, 1, 1, 0, 1}, saved.ItemArray)
        Dim line = Query("SELECT e.Quantity, e.FreeQty, e.PRate, e.PDis, e.SchDis, e.PTaxpec, e.TaxType, e.NetRate, e.TotalPurchase, e.CostPrice FROM PurchaseEntry e JOIN PurchaseMaster p ON p.PM_ID = e.PM_ID WHERE p.GRNNo = '" & grnNo & "' AND e.M_TRID = " & IdOf("TP1001")).Rows(0)
        ' The line keeps the typed percent 10, the scheme 5 and the tax percent 10, together with
        ' the worked-out net rate, total and cost.
        Assert.Equal(New Object() {10D, 2D, 100D, 10D, 5D, 10D, 0, 94.05D, 940.5D, 78.375D}, line.ItemArray)
        ' Free units go into stock as well: 10 + 2 = 12 soaps.
        Assert.Equal({12D, 5D}, {Stock("TP1001"), Stock("TP1002")})
        ' The material's purchase rate moves from 80 to the 100 paid.
        Assert.Equal(100D, CDec(Scalar("SELECT PurchaseRate FROM M_MaterialTR WHERE MBarcode = 'TP1001'")))

        ' Found in the GRN list and opened: the lines come back worked out as saved.
        WithDialogs(AddressOf f.barbtnGRNFind.PerformClick, Once(Sub(d)
                                                                     ' In the GRN list the saved GRN's row is focused by
                                                                     ' its number before OK, so the main form loads that
                                                                     ' GRN.
                                                                     Dim s = DirectCast(d, frmSelectGRN)
                                                                     s.GridViewGRN.FocusedRowHandle = RowOf(s.GridViewGRN, "GRNNo", grnNo)
                                                                     s.btnOk.PerformClick()
                                                                 End Sub))
        Assert.Equal("Update", f.barbtnsaveGRN.Caption)
        ' Reloaded lines show the same net rate and total that were saved.
        Assert.Equal({94.05D, 940.5D}, {Cell(f, "TP1001", "NetRate"), Cell(f, "TP1001", "TotalPurchase")})

        ' The tea's quantity changed to 8: the bill no longer matches, which the user accepts.
        f.GridViewGRN.FocusedRowHandle = RowOf(f.GridViewGRN, "Barcode", "TP1002")
        ' 8 x 20 = 160 replaces 100, so 940.50 + 160 = 1100.50 no longer matches the 1040.50 bill.
        ' A warning follows the confirmation, and answering Yes lets the update go on.
        Type(f.GridViewGRN, f.ColumnQuantity, 8D)
        Assert.Equal({"Successfully Updated."}, AlertsOf(Sub() shown = MessagesOf(AddressOf f.barbtnsaveGRN.PerformClick, DialogResult.Yes)))
        ' shown(0) is the confirmation and shown(1) the mismatch warning.
        Assert.StartsWith("Bill Amount is not Correct", shown(1))
        ' The tea's stock takes the new quantity 8, not 5 + 8.
        Assert.Equal({12D, 8D}, {Stock("TP1001"), Stock("TP1002")})
        Assert.Equal(1100.5D, CDec(Scalar("SELECT TotAmount FROM PurchaseMaster WHERE GRNNo = '" & grnNo & "'")))

        ' Opened by its number: the soap's line deleted, then the whole GRN.
        f.bartxtGRN.EditValue = grnNo
        ' The open-file button loads the GRN whose number was typed; Delete Row then removes the
        ' focused soap line, including its 2 free units, so its stock falls from 12 to 0.
        f.barbtnOpenfileGRN.PerformClick()
        f.GridViewGRN.FocusedRowHandle = RowOf(f.GridViewGRN, "Barcode", "TP1001")
        Assert.Equal({"Deleted Successfully."}, AlertsOf(Sub() MessagesOf(AddressOf f.barbtnDeleteRow.PerformClick, DialogResult.Yes)))
        Assert.Equal({0D, 8D}, {Stock("TP1001"), Stock("TP1002")})
        Assert.Equal({"Successfully Deleted"}, AlertsOf(Sub() MessagesOf(AddressOf f.barbtnDeleteGRN.PerformClick, DialogResult.Yes)))
        Assert.Null(Scalar("SELECT PM_ID FROM PurchaseMaster WHERE GRNNo = '" & grnNo & "'"))
        Assert.Equal({0D, 0D}, {Stock("TP1001"), Stock("TP1002")})
        f.Close()
    End Sub

    ''' <summary>A discount typed as 5 in its cell is 5 %: 10 at 10.00 comes to 95.00, and 5 is saved.</summary>
    <Fact>
    Public Sub A_discount_typed_in_its_cell_is_a_percent_kept_as_typed()
        LoggedIn()
        Dim f = Opened(New frmGRN3)
        Layout(f)
        Dim grnNo = CStr(Scalar("CALL GetBillNoFormate('GRN', 0, 0)"))
        WithDialogs(AddressOf f.barbtnNewGRN.PerformClick, GRNEntry(SupplierID(), "PB-3005", 95D))
        f.GridViewGRN.FocusedRowHandle = 0
        ' The line has no discount, no scheme and no tax: 10 x 10 = 100 before any discount is
        ' typed.
        Line3(f, "TP1002", "NO TAX", 1, 10D, 0D, 10D, 0D, 0D)
        f.GridViewGRN.FocusedColumn = f.ColumnPDis
        f.GridViewGRN.ShowEditor()
        Dim editor = DirectCast(f.GridViewGRN.ActiveEditor, DevExpress.XtraEditors.TextEdit)
        ' The text is set and KeyUp is raised for the 5 key before Enter commits, as if typed. The
        ' 5 is taken as a percent: 100 less 5 % = 95.
        editor.Text = "5"
        Invoke(editor, "OnKeyUp", New KeyEventArgs(Keys.D5))
        Press(editor, Keys.Enter)
        Assert.Equal(95D, Cell(f, "TP1002", "TotalPurchase"))
        ' Only the saved discount matters here, so the alerts are not checked.
        AlertsOf(Sub() MessagesOf(AddressOf f.barbtnsaveGRN.PerformClick, DialogResult.Yes))
        ' PDis is stored as 5, the percent as typed.
        Assert.Equal(5D, CDec(Scalar("SELECT e.PDis FROM PurchaseEntry e JOIN PurchaseMaster p ON p.PM_ID = e.PM_ID WHERE p.GRNNo = '" & grnNo & "'")))
        f.Close()
    End Sub

    ''' <summary>The new purchase dialog works out its bill as typed: 145 at 5% is 7.25 off, 137.75 due, which the GRN details show.</summary>
    <Fact>
    Public Sub The_new_purchase_dialog_works_out_the_discount_and_the_bill_amount()
        LoggedIn()
        Dim f = Opened(New frmGRN3)
        WithDialogs(AddressOf f.barbtnNewGRN.PerformClick, Once(Sub(d)
                                                                    Dim g = DirectCast(d, frmGRNEntry)
                                                                    g.cmbsupplier.EditValue = SupplierID()
                                                                    g.txtbillno.EditValue = "PB-3006"
                                                                    ' Basic rate and discount percent are typed in that
                                                                    ' order, each followed by a KeyUp, so the amounts
                                                                    ' are worked out again after each: 145 x 5 % = 7.25
                                                                    ' off, 145 - 7.25 = 137.75 due.
                                                                    For Each typed In {(g.txtbasicrate, "145"), (g.txtdiscountpercentage, "5")}
                                                                        typed.Item1.Text = typed.Item2
                                                                        Invoke(typed.Item1, "OnKeyUp", New KeyEventArgs(Keys.D5))
                                                                    Next
                                                                    Assert.Equal({7.25D, 137.75D}, {g.txtdiscountamt.EditValue, g.txttotalbillamount.EditValue})
                                                                    g.btnOk.PerformClick()
                                                                End Sub))
        ' After OK, the GRN details carry the dialog's total as the bill amount and show the
        ' percent with two decimals and a percent sign.
        Assert.Equal(137.75D, CDec(f.VGridControlGRNDetails.GetCellValue(f.EditorRowBillAmount, 0)))
        Assert.Equal("5.00 %", f.VGridControlGRNDetails.GetCellDisplayText(f.rowdiscper, 0))
        ' Any question raised on closing is answered Yes, since the GRN is left unsaved.
        MessagesOf(AddressOf f.Close, DialogResult.Yes)
    End Sub

    <Fact>
    Public Sub Discount_scheme_and_tax_are_taken_in_the_order_the_menus_set()
        LoggedIn()
        Dim f = Opened(New frmGRN3)
        Layout(f)
        WithDialogs(AddressOf f.barbtnNewGRN.PerformClick, GRNEntry(SupplierID(), "PB-3002", 0D))
        f.GridViewGRN.FocusedRowHandle = 0
        ' One taxed line: 10 at 100 with a 10 % discount, a scheme of 5 and no free units. total()
        ' reads TotalPurchase afresh on each call, so every menu change shows.
        Line3(f, "TP1001", "SST 10%", 0, 10D, 0D, 100D, 10D, 5D)
        Dim total = Function() Cell(f, "TP1001", "TotalPurchase")
        ' Scheme, discount, then tax: (100 - 5) x 0.9 x 1.1 = 94.05 a unit.
        Assert.Equal(940.5D, total())
        ' Scheme after tax: 100 x 0.9 = 90, taxed 99, less 5 = 94.
        Check(f.barchkaftertaxScheme, True)
        ' 94 a unit x 10 = 940.
        Assert.Equal(940D, total())
        ' Both after tax: 110, less 5 = 105, less 10% = 94.50.
        Check(f.barchkaftertaxdiscount, True)
        Assert.Equal(945D, total())
        ' Discount only after tax: 95, taxed 104.50, less 10% = 94.05.
        Check(f.barchkaftertaxScheme, False)
        Assert.Equal(940.5D, total())
        Check(f.barchkaftertaxdiscount, False)
        ' A line discount (not per unit) of 10% spreads over the 10 units: 1% a unit.
        Check(f.BarChkDisUnity, False)
        ' (100 - 5) x 0.99 x 1.1 = 103.455 a unit, which is 1034.55 for 10.
        Assert.Equal(1034.55D, total())
        Check(f.BarChkDisUnity, True)
        ' Tax included in the rate: 85.50 a unit with its tax inside.
        f.barbtnallinclude.PerformClick()
        ' With tax included the unit stays 85.50, giving 855, and the line's TaxType turns to 1.
        ' Excluding tax again restores 940.50.
        Assert.Equal({855D, 1D}, {total(), Cell(f, "TP1001", "TaxType")})
        f.barbtnExeculed.PerformClick()
        Assert.Equal(940.5D, total())
        ' The bill's discount in the GRN details: 5% of a 1000 total is 50, net 950.
        Dim basic = f.RepositoryItemTextEditBasicamt.CreateEditor(), per = f.RepositoryItemTextEditdisper.CreateEditor()
        ' The basic amount is raised through its editor's KeyUp and also written to the details
        ' cell, so the percent's KeyUp that follows works from 1000.
        CObj(basic).EditValue = 1000D
        f.RepositoryItemTextEditBasicamt.RaiseKeyUp(basic, New KeyEventArgs(Keys.D0))
        f.VGridControlGRNDetails.SetCellValue(f.rowBasicamt, 0, 1000D)
        CObj(per).EditValue = 5D
        f.RepositoryItemTextEditdisper.RaiseKeyUp(per, New KeyEventArgs(Keys.D5))
        Assert.Equal({50D, 950D}, {CDec(f.VGridControlGRNDetails.GetCellValue(f.rowdiscamt, 0)), CDec(f.VGridControlGRNDetails.GetCellValue(f.EditorRowBillAmount, 0))})
        ' Get Material Schema: the discount and scheme the soap was last bought at from this supplier.
        Query("INSERT INTO PurchaseMaster (GRNNo, S_ID, COID, CreatedOn) VALUES ('TPGRN-OLD', " & SupplierID() & ", 1, NOW()); " &
              "INSERT INTO PurchaseEntry (PM_ID, M_TRID, LID, Quantity, PRate, PDis, SchDis) VALUES (LAST_INSERT_ID(), " & IdOf("TP1001") & ", 1, 0, 100, 10, 5)")
        ' The older soap line from this supplier carries discount 10 and scheme 5. With both
        ' zeroed on the current line the total is 100 x 1.1 x 10 = 1100, so the button's effect
        ' can be seen.
        Type(f.GridViewGRN, f.ColumnPDis, 0D)
        Type(f.GridViewGRN, f.ColumnSchDiscount, 0D)
        Assert.Equal(1100D, total())
        ' Get Material Schema refills PDis 10 and SchDis 5 from that older line, which brings the
        ' total back to 940.50.
        f.barbtnGetMaterialSchema.PerformClick()
        Assert.Equal({10D, 5D, 940.5D}, {Cell(f, "TP1001", "PDis"), Cell(f, "TP1001", "SchDis"), total()})
        ' A dozen price: 1320 for 12 makes the rate 110, so (110 - 5) x 0.9 x 1.1 = 103.95 a unit.
        Type(f.GridViewGRN, f.GridColumn2, "1320/12")
        ' Typing "1320/12" in that column sets PRate to 1320 / 12 = 110.
        Assert.Equal({110D, 1039.5D}, {Cell(f, "TP1001", "PRate"), total()})
        MessagesOf(AddressOf f.Close, DialogResult.Yes)
    End Sub

    <Fact>
    Public Sub A_purchase_return_lowers_the_stock_and_is_not_mixed_with_a_purchase()
        LoggedIn()
        ' The tea starts with 10 in stock, so a return of 3 leaves 7.
        Query("INSERT INTO M_Stock (M_TRID, LID, S_Quantity) VALUES (" & IdOf("TP1002") & ", 1, 10)")
        Dim f = Opened(New frmGRN3)
        Layout(f)
        Dim grnNo = CStr(Scalar("CALL GetBillNoFormate('GRN', 0, 0)"))
        WithDialogs(AddressOf f.barbtnNewGRN.PerformClick, GRNEntry(SupplierID(), "PR-3003", 60D))
        f.GridViewGRN.FocusedRowHandle = 0
        ' A negative quantity makes the tea line a return. The positive soap line added next mixes
        ' purchase and return, which the save must refuse without saving anything.
        Line3(f, "TP1002", "NO TAX", 1, -3D, 0D, 20D, 0D, 0D)
        f.barbtnaddnewrow.PerformClick()
        Line3(f, "TP1001", "SST 10%", 0, 1D, 0D, 100D, 0D, 0D)
        Dim shown = MessagesOf(AddressOf f.barbtnsaveGRN.PerformClick, DialogResult.Yes)
        ' The refusal is the last message shown, because the confirmation comes before it.
        Assert.Equal("you can't save or update in purchase entry and purchase return in both ", shown.Last())
        Assert.Null(Scalar("SELECT PM_ID FROM PurchaseMaster WHERE GRNNo = '" & grnNo & "'"))

        ' Without the soap the return is saved, 3 x 20 = 60, and the tea's stock goes down by 3.
        MessagesOf(AddressOf f.barbtnDeleteRow.PerformClick, DialogResult.Yes)
        ' After Delete Row removes the focused soap line, only the return remains. It is saved
        ' with PM_Type "R" and a positive TotAmount of 3 x 20 = 60.
        Assert.Equal({"Successfully Saved."}, AlertsOf(Sub() MessagesOf(AddressOf f.barbtnsaveGRN.PerformClick, DialogResult.Yes)))
        Assert.Equal(New Object() {"R", 60D}, Query("SELECT PM_Type, TotAmount FROM PurchaseMaster WHERE GRNNo = '" & grnNo & "'").Rows(0).ItemArray)
        Assert.Equal(7D, Stock("TP1002"))

        ' Opened again and changed to 2 returned through File, Update.
        f.bartxtGRN.EditValue = grnNo
        f.barbtnfindgrn.PerformClick()
        f.GridViewGRN.FocusedRowHandle = 0
        ' -2 replaces -3, so one unit comes back: 7 + 1 = 8.
        Type(f.GridViewGRN, f.ColumnQuantity, -2D)
        ' The update is made through File, Update rather than the save button.
        Assert.Equal({"Successfully Updated."}, AlertsOf(Sub() MessagesOf(AddressOf f.barbtnUpdate.PerformClick, DialogResult.Yes)))
        Assert.Equal(8D, Stock("TP1002"))
        f.Close()
    End Sub

    <Fact>
    Public Sub Open_PO_takes_an_orders_lines_into_a_new_GRN_for_its_supplier()
        LoggedIn()
        ' The order has two lines: 6 soaps at 90 and 4 teas at 20. MAX(PO_ID) picks the order just
        ' inserted.
        Query("INSERT INTO PurchaseOrder (PONo, PODate, S_ID) VALUES ('PO-1', CURDATE(), " & SupplierID() & "); " &
              "INSERT INTO PurchaseOrderDetail (PO_ID, M_TRID, Quantity, PRate) VALUES (LAST_INSERT_ID(), " & IdOf("TP1001") & ", 6, 90), (LAST_INSERT_ID(), " & IdOf("TP1002") & ", 4, 20)")
        Dim po = CStr(Scalar("SELECT MAX(PO_ID) FROM PurchaseOrder"))
        Dim f = Opened(New frmGRN3)
        Layout(f)
        ' handled remembers every dialog already acted on. A single Once handler would cover only
        ' one dialog, while this flow shows a number input box and then the GRN entry dialog.
        Dim handled As New List(Of Form), supplier As Object = Nothing
        ' The order number typed in the input box; a number no order has is refused.
        Dim typeNo = Sub(no As String) WithDialogs(AddressOf f.barbtnOpenPO.PerformClick,
            Sub(d)
                If handled.Contains(d) Then Return
                handled.Add(d)
                If TypeOf d Is frmGRNEntry Then
                    ' The GRN entry dialog arrives with a supplier already set. It is read back
                    ' for comparison with the order's supplier, then passed again while the bill
                    ' no and amount are filled and OK is pressed.
                    supplier = DirectCast(d, frmGRNEntry).cmbsupplier.EditValue
                    GRNEntry(supplier, "PB-PO1", 640D)(d)
                Else
                    ' Any other dialog is taken as the number input box: its first TextBox gets
                    ' the number and its OK button is clicked.
                    d.Controls.OfType(Of TextBox).First().Text = no
                    d.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
                End If
            End Sub)
        ' A number matching no order is refused with a single message.
        Assert.Equal({"Kindly Enter the PO No Correctly."}, MessagesOf(Sub() typeNo("999999")))
        Assert.Empty(MessagesOf(Sub() typeNo(po)))
        Assert.Equal(SupplierID(), CInt(supplier))
        ' The grid's lines take their quantities from the order.
        Assert.Equal({6D, 4D}, {Cell(f, "TP1001", "Quantity"), Cell(f, "TP1002", "Quantity")})
        ' 6 x 90 taxed 10% = 594, and 4 x 20 = 80 untaxed.
        Assert.Equal(674D, CDec(f.txttotalpurchase.EditValue))
        Dim grnNo = f.VGridControlGRNDetails.GetCellValue(f.EditorRowGRNNo, 0)
        AlertsOf(Sub() MessagesOf(AddressOf f.barbtnsaveGRN.PerformClick, DialogResult.Yes))
        ' The saved GRN keeps the PO_ID of the order it came from.
        Assert.Equal(CInt(po), CInt(Scalar("SELECT PO_ID FROM PurchaseMaster WHERE GRNNo = '" & grnNo & "'")))
        Assert.Equal({6D, 4D}, {Stock("TP1001"), Stock("TP1002")})
        f.Close()
    End Sub

    ' ----------------------------------------------------------------

    <Fact>
    Public Sub Stock_transfer_moves_the_ticked_quantities_to_the_other_location()
        LoggedIn()
        ' A second location is created, and location 1 starts with 10 soaps and 6 teas.
        Query("INSERT INTO M_Location (COID, LocationName) VALUES (1, 'TEST PUR STORE'); " &
              "INSERT INTO M_Stock (M_TRID, LID, S_Quantity) VALUES (" & IdOf("TP1001") & ", 1, 10), (" & IdOf("TP1002") & ", 1, 6)")
        Dim store = CInt(Scalar("SELECT LID FROM M_Location WHERE LocationName = 'TEST PUR STORE'"))
        Dim f = Opened(Forms.frmStockTransfer)
        ' Next is refused before any source location is chosen.
        Assert.Equal({"Kindly Select the From Location"}, AlertsOf(Sub() MessagesOf(AddressOf f.btnNext.PerformClick)))

        f.cmbLocationfrom.EditValue = 1
        f.btnsearchfrm.PerformClick()
        For Each barcode In {"TP1001", "TP1002"}
            Dim row = RowOf(f.GridView1, "MBarcode", barcode)
            ' PerformEdit returns True when the cell accepts the value. It ticks chk and sets Qty:
            ' 4 of the 10 soaps and all 6 teas.
            Assert.True(f.GridView1.PerformEdit(row, f.GridView1.Columns("chk"), 1))
            Assert.True(f.GridView1.PerformEdit(row, f.GridView1.Columns("Qty"), If(barcode = "TP1001", 4D, 6D)))
        Next
        f.cmblocationto.EditValue = store
        Dim shown As List(Of String) = Nothing
        Assert.Equal({"Transferred Sucessfully."}, AlertsOf(Sub() shown = MessagesOf(AddressOf f.btnNext.PerformClick, DialogResult.Yes)))
        Assert.Equal({"Are you Sure to Transfer the Stock?"}, shown)
        ' The source drops to 10 - 4 = 6 and 6 - 6 = 0, and the new store goes from nothing to 4
        ' and 6.
        Assert.Equal({6D, 0D, 4D, 6D}, {Stock("TP1001"), Stock("TP1002"), Stock("TP1001", store), Stock("TP1002", store)})
        ' The destination's list shows what arrived.
        Assert.Equal(4D, CDec(f.GridView2.GetRowCellValue(RowOf(f.GridView2, "MBarcode", "TP1001"), "S_Quantity")))
        ' The source list is searched again, so Next once more moves nothing.
        Assert.Equal({"Kindly Select the Record"}, AlertsOf(Sub() MessagesOf(AddressOf f.btnNext.PerformClick, DialogResult.Yes)))
        ' The refused Next left every quantity as it was.
        Assert.Equal({6D, 0D, 4D, 6D}, {Stock("TP1001"), Stock("TP1002"), Stock("TP1001", store), Stock("TP1002", store)})
        f.Close()
    End Sub

    <Fact>
    Public Sub Physical_stock_sets_the_counted_quantities()
        LoggedIn()
        ' The soap starts at 10 in stock, and the tea has no stock row.
        Query("INSERT INTO M_Stock (M_TRID, LID, S_Quantity) VALUES (" & IdOf("TP1001") & ", 1, 10)")
        Dim f = Opened(Forms.frmPhysicalStock2)
        ' Two soaps and a tea scanned; a barcode not on file is refused.
        Dim shown = MessagesOf(Sub()
                                   ' Each scan sets the text and presses Enter. The second TP1001
                                   ' scan adds to the existing line, so two lines remain with the
                                   ' soap counted 2, and only the unknown TP9999 raises a message.
                                   For Each barcode In {"TP1001", "TP1002", "TP1001", "TP9999"}
                                       f.cmbMaterialSearch.Text = barcode
                                       Press(f.cmbMaterialSearch, Keys.Enter)
                                   Next
                               End Sub)
        Assert.Equal({"Material is not Exists" & Environment.NewLine & "Please Check it."}, shown)
        Assert.Equal(2, f.GridViewPOS.RowCount)
        Assert.Equal(2D, CDec(f.GridViewPOS.GetRowCellValue(RowOf(f.GridViewPOS, "Barcode", "TP1001"), "Quantity")))
        ' The tea counted as 7.
        Assert.True(f.GridViewPOS.PerformEdit(RowOf(f.GridViewPOS, "Barcode", "TP1002"), f.GridColumnQty, 7D))
        Assert.Equal({"Successfully Saved."}, AlertsOf(Sub() MessagesOf(AddressOf f.btnSave.PerformClick, DialogResult.Yes)))
        ' The counted quantities replace the stock: the soap goes from 10 to 2, and the tea from
        ' none to 7.
        Assert.Equal({2D, 7D}, {Stock("TP1001"), Stock("TP1002")})
        ' The newest PhysicalStock row for the soap, by PS_ID, keeps the quantity held before the
        ' count, 10.
        Assert.Equal(10D, CDec(Scalar("SELECT OldQty FROM PhysicalStock WHERE M_TRID = " & IdOf("TP1001") & " ORDER BY PS_ID DESC LIMIT 1")))
        ' After the save the grid is emptied.
        Assert.Equal(0, f.GridViewPOS.RowCount)
        f.Close()
    End Sub

End Class
