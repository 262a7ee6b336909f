Imports System.Reflection
Imports NorriLia._0

''' <summary>The POS, quotation and stock adjustment totals, the admin password, the
''' screens joined to the main window and the printed till bill.</summary>
Public Class PosTotalsTests

    ''' <summary>A test material (added on the first run), its rate and tax set again, no stock elsewhere, stock 100 at location 1.</summary>
    Private Shared Function Material(barcode As String, rate As Decimal, taxId As Integer) As Integer
        ' The material is created only when no row has this barcode. Later runs reuse it, and the
        ' update below resets its rates and tax each time.
        If Scalar("SELECT M_TRID FROM M_MaterialTR WHERE MBarcode = '" & barcode & "'") Is Nothing Then
            Query(String.Format("CALL sp_MaterialMaster('A', NULL, '', '{0}', 'I15 {0}', 'I15 {0}', 0, 0, 0, 0, 1, 1, 0, 1, 1, 1, 1, 0, NULL, 'D', 0, 0, 0, 0, 'A')", barcode))
        End If
        ' The id is read again after the possible insert, so it is valid on both the first run and
        ' later runs.
        Dim id = CInt(Scalar("SELECT M_TRID FROM M_MaterialTR WHERE MBarcode = '" & barcode & "'"))
        ' The invariant culture formats a rate such as 25.9 with a dot, whatever the machine's
        ' culture is. Purchase rate 1, no discounts and tax type 0 give each test the same
        ' pricing.
        Query(String.Format(Globalization.CultureInfo.InvariantCulture, "UPDATE M_MaterialTR t JOIN M_Material m ON m.M_ID = t.M_ID SET t.PurchaseRate = 1, t.SalesRate = {1}, t.WholesaleRate = 0, t.MRPRate = {1}, m.THID = {2}, m.TaxType = 0, m.Discountno = 0, m.NoDiscount = 0, m.Status = 'A' WHERE t.M_TRID = {0}", id, rate, taxId))
        ' Every stock row of the material is deleted first, so stock at other locations from
        ' earlier tests is gone. The only stock left is 100 at location 1.
        Query("DELETE FROM M_Stock WHERE M_TRID = " & id & "; INSERT INTO M_Stock (M_TRID, LID, S_Quantity) VALUES (" & id & ", 1, 100)")
        Return id
    End Function

    ''' <summary>The state the main window leaves after a login.</summary>
    Private Shared Sub LoggedIn()
        ' Puts in place the globals, POS settings, payment modes and user rights that the screens
        ' read. It then deletes the held-bill and recent-data XML files under Reports, so a test
        ' does not start with bills or lines left by an earlier test.
        Install("1")
        G_COID = 1 : G_LID = 1 : G_StID = 1 : G_UserID = "admin" : G_UserName = "Administrator"
        exeStatus = 0
        ReadPOSSettings(Nothing, Nothing, "")
        dtpaymodecreation("")
        Call New dbClass().POSUserRightsReading("admin", "")
        For Each f In {"HoldMaster.xml", "Hold.xml", "POSRecentData.xml", "PhysicalRecentData.xml"}
            IO.File.Delete(IO.Path.Combine(AppPath, "Reports", f))
        Next
    End Sub

    ''' <summary>
    ''' Returns the messages shown while the code is typed and Enter is pressed. An empty list means
    ''' the item was taken without a message.
    ''' </summary>
    Private Shared Function Scan(search As Control, code As String) As List(Of String)
        Return MessagesOf(Sub()
                              search.Text = code
                              Press(search, Keys.Enter)
                          End Sub)
    End Function

    Private Shared Function OpenSale() As Sale
        ' Closing an open sale screen first gives each test an empty bill.
        If Forms.Sale.Visible Then Forms.Sale.Close()
        Dim sale = Opened(Forms.Sale)
        ' Dot matrix printing sends the saved bill through the text report that the till bill test
        ' reads back.
        _PrinterType = PrinterType.Dotmatrix
        Return sale
    End Function

    ''' <summary>Saves the bill on the screen with the cash given; the bill stored.</summary>
    Private Shared Function SaveCash(sale As Sale, given As Decimal) As DataRow
        ' The highest bill id before saving marks the start point. IFNULL turns an empty table
        ' into 0, so the first bill ever is still found.
        Dim last = Scalar("SELECT IFNULL(MAX(Sal_ID), 0) FROM SalesMaster")
        ' Only the amount dialog is filled and confirmed. Any other dialog the save opens is left
        ' to the dialog handling.
        Dialogs(AddressOf sale.btnSave.PerformClick, Sub(f)
                                                         If TypeOf f Is frmGiveAmt Then
                                                             DirectCast(f, frmGiveAmt).txtgivenamt.EditValue = given
                                                             DirectCast(f, frmGiveAmt).btnOk.PerformClick()
                                                         End If
                                                     End Sub)
        ' The newest bill above the start point from this machine is taken, so bills saved by
        ' other machines are ignored.
        Return Query("SELECT * FROM SalesMaster WHERE Sal_ID > " & last.ToString() & " AND Sal_SYS = '" & Environment.MachineName & "' ORDER BY Sal_ID DESC LIMIT 1").Rows(0)
    End Function

    ''' <summary>1.250 kg, 2 and 1: the bill's quantity is 4.250 on the screen and when saved.</summary>
    <Fact>
    Public Sub A_bill_keeps_the_fractions_of_its_total_quantity()
        LoggedIn()
        Material("I15KG", 4D, 1) : Material("I15PC", 10D, 1) : Material("I15EA", 3D, 1)
        Dim sale = OpenSale()
        ' The quantity*code form sets the line quantity. The lines give 1.25 + 2 + 1 = 4.25.
        For Each code In {"1.25*I15KG", "2*I15PC", "I15EA"}
            Assert.Empty(Scan(sale.cmbMaterialSearch, code))
        Next
        ' Reads the total quantity cell of the sale screen's summary grid.
        Assert.Equal(4.25D, CDec(sale.VGridControl1.GetCellValue(sale.editorRowTotalQty, 13)))
        Assert.Equal(4.25D, CDec(SaveCash(sale, 30D)("Sal_Qty")))
        sale.Close()
    End Sub

    ''' <summary>The printed bill: shop, location, number, date, cashier, customer, one line per item, the totals.</summary>
    <Fact>
    Public Sub A_bill_prints_as_a_till_bill()
        LoggedIn()
        Material("I15TX", 10D, 2) : Material("I15KG", 4D, 1)
        Dim sale = OpenSale()
        ' This line uses 2 at the taxed rate and the 1.25 kg line uses 4.00, giving 21.20 + 5.00 =
        ' 26.20 gross. Of that, 1.20 is tax (2 × 0.60), and change from 30 is 3.80.
        Scan(sale.cmbMaterialSearch, "2*I15TX")
        Scan(sale.cmbMaterialSearch, "1.25*I15KG")
        Dim bill = SaveCash(sale, 30D)
        sale.Close()
        Dim file = clsDotMatrixPrinter.ReportFile("DotMatrix_billing")
        ' The text sent to the printer must match the report file exactly.
        Assert.Equal(IO.File.ReadAllText(file), DevExpress.XtraPrinting.TextPrinter.LastPrintedText)
        Dim printed = IO.File.ReadAllLines(file)
        ' The item lines come in the order the bill stores them.
        Array.Sort(printed, 10, 2)
        ' Sorting indexes 10 and 11 puts the I15KG line before the I15TX line alphabetically.
        Assert.Equal({"              Sample Store", "              Main Branch", "                  BILL", New String("-"c, 40),
                      "Bill No  : " & bill("Sal_BillNo").ToString(), "Date     : " & CDate(bill("Sal_Date")).ToString("dd/MM/yyyy HH:mm"),
                      "Cashier  : Administrator", "Customer : Cash", New String("-"c, 40),
                      "Item                 Qty    Rate  Amount",
                      "I15 I15KG          1.250    4.00    5.00",
                      "I15 I15TX          2.000   10.60   21.20", New String("-"c, 40),
                      "Gross                              26.20",
                      "Discount                            0.00",
                      "Tax                                 1.20",
                      "Net                                26.20",
                      "Cash                               26.20",
                      "Given                              30.00",
                      "Change                              3.80", New String("-"c, 40)}, printed)
    End Sub

    ''' <summary>A 25.90 item with 6% tax stays at 27.45 as two more lines come: the quotation is 36.15.</summary>
    <Fact>
    Public Sub A_three_line_quotation_adds_the_tax_once()
        LoggedIn()
        Dim taxed = Material("I15Q1", 25.9D, 2)
        Material("I15Q2", 4D, 1) : Material("I15Q3", 4.7D, 1)
        Dim main = Forms.MDIForm
        ' Calls the main window's RightMenu by reflection so that its menu items are enabled by
        ' the user's rights before they are clicked.
        Invoke(main, "RightMenu", "")
        ' A quotation screen that is already open is closed, so the three lines below go onto a
        ' new one.
        If Forms.SalesOrder.Visible Then Forms.SalesOrder.Close()
        MessagesOf(AddressOf main.barbtnSalesOrder.PerformClick)
        Dim quote = Forms.SalesOrder
        For Each code In {"I15Q1", "I15Q2", "I15Q3"}
            Assert.Empty(Scan(quote.cmbMaterialSearch, code))
        Next
        ' The taxed line shows its rate with tax included: 25.90 × 1.06 = 27.454, which rounds to
        ' 27.45.
        Assert.Equal(27.45D, CDec(DirectCast(quote.GridControlBilling.DataSource, DataTable).Select("M_TRID = " & taxed)(0)("SalesRate")))
        ' The net is 27.45 + 4.00 + 4.70 = 36.15. The tax is already inside the first line and is
        ' not added a second time.
        Assert.Equal(36.15D, CDec(quote.txtNetAmount.EditValue))
        quote.Close()
    End Sub

    ''' <summary>Stock adjustment: a star item ("0000") comes with the quantity typed for it, and a scanned item shows its stock over every location.</summary>
    <Fact>
    Public Sub Stock_adjustment_takes_a_star_items_quantity_and_shows_the_stock()
        LoggedIn()
        ' Makes sure the star item barcode exists as a material with rate 0.
        Material("0000", 0D, 1)
        Dim counted = Material("I15ST", 6D, 1)
        ' Location 1 is set to 7 and location 2 gets 5, so the stock shown over every location
        ' should be 12.
        Query("UPDATE M_Stock SET S_Quantity = 7 WHERE M_TRID = " & counted & "; INSERT INTO M_Stock (M_TRID, LID, S_Quantity) VALUES (" & counted & ", 2, 5)")
        If Forms.frmPhysicalStock2.Visible Then Forms.frmPhysicalStock2.Close()
        Dim f = Opened(Forms.frmPhysicalStock2)
        ' Scanning the star barcode opens the star item dialog. There, the name, both rates and
        ' the quantity 3 are typed before OK.
        Dialogs(Sub() Scan(f.cmbMaterialSearch, "0000"), Sub(d)
                                                             Dim star = DirectCast(d, frmStarItems)
                                                             star.cmbMaterialName.Text = "I15 LOOSE BEANS"
                                                             star.txtMRPRate.EditValue = 5D
                                                             star.txtSalesRate.EditValue = 4D
                                                             star.txtQuantity.EditValue = 3D
                                                             star.btnOk.PerformClick()
                                                         End Sub)
        Assert.Empty(Scan(f.cmbMaterialSearch, "I15ST"))
        Dim lines = DirectCast(f.GridControlBilling.DataSource, DataTable)
        ' The format 0.### drops trailing zeros, so a quantity of 3.000 compares as 3.
        Assert.Equal("I15 LOOSE BEANS:3", lines.Select("Barcode = '0000'").Select(Function(r) r("MaterialName").ToString() & ":" & CDec(r("Quantity")).ToString("0.###")).Single())
        ' 7 at location 1 plus 5 at location 2.
        Assert.Equal(12D, CDec(lines.Select("M_TRID = " & counted).Single()("S_Quantity")))
        f.Close()
    End Sub

    ''' <summary>
    ''' The cash drawer's admin password: after the right password once, a wrong one is refused
    ''' with its message, and closing the window (Escape) then opens nothing.
    ''' </summary>
    <Fact>
    Public Sub A_wrong_admin_password_is_refused_even_after_a_right_one()
        LoggedIn()
        Dim sale = OpenSale()
        ' Returns the messages shown during the cash drawer click. Escape is pressed only when OK
        ' left the password window open, so a refused password does not block the test.
        Dim typed = Function(password As String) Dialogs(AddressOf sale.barbtnCashDrawer.PerformClick,
                                                          Sub(d)
                                                              Dim pass = DirectCast(d, frmAdminPass)
                                                              pass.txtPassword.Text = password
                                                              pass.btnOk.PerformClick()
                                                              If pass.Visible Then Press(pass, Keys.Escape)
                                                          End Sub)
        typed("admin")
        ' The right password closes the window with OK.
        Assert.Equal(DialogResult.OK, Forms.frmAdminPass.DialogResult)
        Dim shown = typed("wrong")
        ' The wrong password brings exactly one message, even though the right one was accepted
        ' earlier.
        Assert.Equal({"Invalid User ID or Password"}, shown)
        ' Escape leaves the window with Cancel rather than the earlier OK.
        Assert.Equal(DialogResult.Cancel, Forms.frmAdminPass.DialogResult)
        sale.Close()
    End Sub

    ''' <summary>
    ''' The main window's Link Retail Product and Scan Product (under the material master right)
    ''' and Lock (under the POS right) open their screens; the lock screen's Log In opens the POS
    ''' login.
    ''' </summary>
    <Fact>
    Public Sub The_joined_screens_open_from_their_ribbon_items()
        LoggedIn()
        Dim main = Forms.MDIForm
        ' Applies the user's rights to the ribbon, as after a login, before the enabled states are
        ' checked.
        Invoke(main, "RightMenu", "")
        Assert.True(main.barbtnLinkRetailProduct.Enabled AndAlso main.barbtnScanProduct.Enabled AndAlso main.barbtnLock.Enabled)
        MessagesOf(AddressOf main.barbtnLinkRetailProduct.PerformClick)
        Assert.True(Forms.frmLinkRetailProduct.Visible)
        Forms.frmLinkRetailProduct.Close()
        MessagesOf(AddressOf main.barbtnScanProduct.PerformClick)
        Assert.True(Forms.frmScanProduct.Visible)
        Forms.frmScanProduct.Close()
        ' A POS login that is already open is closed, so the visible login checked below comes
        ' from the lock screen.
        If Forms.POsLogIn.Visible Then Forms.POsLogIn.Close()
        Dim locked = False
        ' The flag records that the lock button opened the lock screen. Its Log In button is then
        ' clicked.
        Dialogs(AddressOf main.barbtnLock.PerformClick, Sub(d)
                                                            locked = TypeOf d Is frmlock
                                                            DirectCast(d, frmlock).btnlogins.PerformClick()
                                                        End Sub)
        Assert.True(locked)
        Assert.True(Forms.POsLogIn.Visible)
        Forms.POsLogIn.Close()
    End Sub
End Class
