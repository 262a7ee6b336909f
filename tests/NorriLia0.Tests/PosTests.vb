Imports System.Reflection
Imports DevExpress.XtraGrid.Views.Grid
Imports NorriLia._0

''' <summary>002's point-of-sale jobs on the Sale form: the bill, payment, hold and
''' recent bills, returns, printing, counter close, manual rate and quantity, the customer.</summary>
Public Class PosTests

    ''' <summary>A test material (added on the first run), its rates set again, 100 in stock at location 1.</summary>
    Private Shared Function Material(barcode As String, name As String, cost As Decimal, rate As Decimal, taxId As Integer, taxType As Integer, discount As Decimal) As Integer
        If Scalar("SELECT M_TRID FROM M_MaterialTR WHERE MBarcode = '" & barcode & "'") Is Nothing Then
            Query(String.Format("CALL sp_MaterialMaster('A', NULL, '', '{0}', '{1}', '{1}', 0, 0, 0, 0, 1, 1, 0, 1, 1, 1, 1, 0, NULL, 'D', 0, 0, 0, 0, 'A')", barcode, name))
        End If
        Dim id = CInt(Scalar("SELECT M_TRID FROM M_MaterialTR WHERE MBarcode = '" & barcode & "'"))
        Query(String.Format(Globalization.CultureInfo.InvariantCulture, "UPDATE M_MaterialTR t JOIN M_Material m ON m.M_ID = t.M_ID SET t.PurchaseRate = {1}, t.SalesRate = {2}, t.WholesaleRate = 0, t.MRPRate = {2}, m.THID = {3}, m.TaxType = {4}, m.Discountno = {5}, m.NoDiscount = 0, m.Status = 'A' WHERE t.M_TRID = {0}", id, cost, rate, taxId, taxType, discount))
        Query("INSERT INTO M_Stock (M_TRID, LID, S_Quantity) VALUES (" & id & ", 1, 100) ON DUPLICATE KEY UPDATE S_Quantity = 100")
        Return id
    End Function

    ''' <summary>The state the main window leaves after a login: company, location, user, POS settings, rights, pay-mode table.</summary>
    Private Shared Sub LoggedIn()
        Install("1")
        G_COID = 1 : G_LID = 1 : G_StID = 1 : G_UserID = "admin" : G_UserName = "Administrator"
        exeStatus = 0
        ReadPOSSettings(Nothing, Nothing, "")
        dtpaymodecreation("")
        Dim db As New dbClass
        db.POSUserRightsReading("admin", "")
        For Each f In {"HoldMaster.xml", "Hold.xml", "POSRecentData.xml"}
            IO.File.Delete(IO.Path.Combine(AppPath, "Reports", f))
        Next
    End Sub

    Private Shared Function Soap() As Integer
        Return Material("POSB01", "POS TEST SOAP", 6D, 10D, 2, 0, 0D)
    End Function

    Private Shared Function Rice() As Integer
        Return Material("POSB02", "POS TEST RICE", 20D, 25D, 1, 0, 10D)
    End Function

    ''' <summary>The sale screen as the POS login opens it.</summary>
    Private Shared Function OpenSale() As Sale
        If Forms.Sale.Visible Then Forms.Sale.Close()
        Dim sale = Forms.Sale
        sale.Show()
        Application.DoEvents()
        Return sale
    End Function

    ''' <summary>Scans a barcode into the search box.</summary>
    Private Shared Function Scan(sale As Sale, code As String) As List(Of String)
        Return MessagesOf(Sub()
                              sale.cmbMaterialSearch.Text = code
                              Press(sale.cmbMaterialSearch, Keys.Enter)
                          End Sub)
    End Function

    Private Shared Function Lines(sale As Sale) As DataTable
        Return DirectCast(sale.GridControlBilling.DataSource, DataTable)
    End Function

    Private Shared Function Line(sale As Sale, id As Integer) As DataRow
        Return Lines(sale).Select("M_TRID = " & id).Single()
    End Function

    ''' <summary>Types an amount into a pay mode's row as the cashier does.</summary>
    Private Shared Sub PayAmount(pay As frmPOSPayMode, row As Integer, amount As Decimal)
        ' The first click puts the balance on the row and unlocks its amount; the second opens the amount's editor.
        ClickCell(pay.GridControlPaymode, row, pay.ColAmt)
        ClickCell(pay.GridControlPaymode, row, pay.ColAmt)
        Dim editor = DirectCast(pay.GridViewPOSPaymode.ActiveEditor, DevExpress.XtraEditors.TextEdit)
        editor.Text = amount.ToString(Globalization.CultureInfo.InvariantCulture)
        Press(editor, Keys.Enter)
    End Sub

    ''' <summary>Pays the bill: settle fills the payment window, then the cash given is entered.</summary>
    Private Shared Function Pay(sale As Sale, settle As Action(Of frmPOSPayMode), given As Decimal) As List(Of String)
        Return Dialogs(AddressOf sale.btnPaymode.PerformClick,
                       Sub(f)
                           If TypeOf f Is frmPOSPayMode Then settle(DirectCast(f, frmPOSPayMode))
                           If TypeOf f Is frmGiveAmt Then
                               Dim give = DirectCast(f, frmGiveAmt)
                               give.txtgivenamt.EditValue = given
                               give.btnOk.PerformClick()
                           End If
                       End Sub)
    End Function

    ''' <summary>shown, after checking that the raw printer (cash drawer, paper cut) showed nothing: its stand-in takes the codes.</summary>
    Private Shared Function Drawer(shown As List(Of String)) As List(Of String)
        Assert.DoesNotContain(shown, Function(m) m.Contains("winspool"))
        Return shown
    End Function

    ''' <summary>Enter on a pay mode's row puts the balance left on it.</summary>
    Private Shared Sub PayRest(pay As frmPOSPayMode, row As Integer)
        pay.GridViewPOSPaymode.FocusedRowHandle = row
        pay.GridViewPOSPaymode.PerformKeyDown(Keys.Enter)
    End Sub

    ''' <summary>The whole bill in cash: a click on the cash row puts the balance on it.</summary>
    Private Shared Sub PayAllCash(pay As frmPOSPayMode)
        pay.GridViewPOSPaymode.PerformRowClick(0)
        pay.btnok.PerformClick()
    End Sub

    ''' <summary>Types a value into a line's cell and presses Enter in its editor.</summary>
    Private Shared Sub EditCell(sale As Sale, id As Integer, column As DevExpress.XtraGrid.Columns.GridColumn, value As Decimal, editor As DevExpress.XtraEditors.Repository.RepositoryItem)
        Dim view = sale.GridViewPOS
        Dim row = Enumerable.Range(0, view.RowCount).First(Function(i) CInt(view.GetRowCellValue(i, "M_TRID")) = id)
        Assert.True(view.PerformEdit(row, column, value))
        editor.RaiseKeyDown(New DevExpress.XtraEditors.TextEdit With {.EditValue = value}, New KeyEventArgs(Keys.Enter))
    End Sub

    Private Shared Sub Focus(sale As Sale, id As Integer)
        Dim view = sale.GridViewPOS
        view.FocusedRowHandle = Enumerable.Range(0, view.RowCount).First(Function(i) CInt(view.GetRowCellValue(i, "M_TRID")) = id)
    End Sub

    ''' <summary>The bill this test saved last: the one printed last (its number is on the print).</summary>
    Private Shared Function LastBill() As DataRow
        Dim no = Text.RegularExpressions.Regex.Match(If(DevExpress.XtraPrinting.TextPrinter.LastPrintedText, ""), "Bill No  : (\S+)").Groups(1).Value
        Return Query("SELECT * FROM SalesMaster WHERE Sal_BillNo = '" & no & "' ORDER BY Sal_ID DESC LIMIT 1").Rows(0)
    End Function

    Private Shared Function Stock(id As Integer) As Decimal
        Return CDec(Scalar("SELECT S_Quantity FROM M_Stock WHERE LID = 1 AND M_TRID = " & id))
    End Function

    ''' <summary>
    ''' The POS login opens the sale screen; one item is scanned, another picked in
    ''' the search list, a quantity, a rate and a discount are changed with round off on; the cash
    ''' paid and the change are entered. The bill is stored with the totals the screen shows,
    ''' stock follows, the bill is printed (dot-matrix) and the screen starts a new bill.
    ''' </summary>
    <Fact>
    Public Sub A_bill_by_barcode_and_search_is_saved_with_its_totals()
        LoggedIn()
        Dim soapId = Soap(), riceId = Rice()
        _PrinterType = PrinterType.Dotmatrix
        Dim login = Opened(Forms.POsLogIn)
        login.txtUserID.EditValue = "admin"
        login.txtPassword.EditValue = "admin"
        login.btnLogin.PerformClick()
        Dim sale = Forms.Sale
        Application.DoEvents()
        Assert.True(sale.Visible)
        Dim billNo = CStr(sale.VGridControl1.GetCellValue(sale.editorRowInvoiceNumber, 1))

        Assert.Empty(Scan(sale, "POSB01"))
        Assert.Equal({"This Barcode is not Exists" & Environment.NewLine & "Kindly Refresh(F5) the Windows and Try Again."}, Scan(sale, "NO-SUCH-CODE"))
        ' Enter on an empty box opens the search list; the name typed filters it, Enter takes the row.
        Press(sale.cmbMaterialSearch, Keys.Enter)
        sale.txtsearch2.Text = "POS TEST RICE"
        Invoke(sale, "txtsearch2_KeyUp", sale.txtsearch2, New KeyEventArgs(Keys.E))
        sale.GridView2.FocusedRowHandle = 0
        sale.GridView2.PerformKeyDown(Keys.Enter)
        Assert.Equal(2, Lines(sale).Rows.Count)

        EditCell(sale, soapId, sale.GridColumnQty, 3D, sale.RepositoryItemTextEditQty)
        EditCell(sale, riceId, sale.GridColumnSalesPrice, 24D, sale.RepositoryItemTextEditSalesRate)
        Focus(sale, soapId)
        sale.RepositoryItemTextEditDis.RaiseEditValueChanged(New DevExpress.XtraEditors.TextEdit With {.EditValue = 5D}, EventArgs.Empty)
        Assert.True(sale.barchkRoundOff.Checked)

        ' Soap: 10.00 less 5% is 9.50, with 6% tax 10.07, times 3 is 30.21. Rice: 24.00 less its 10% is
        ' 21.60. 51.81 is rounded to 51.80.
        Assert.Equal(10.07D, CDec(Line(sale, soapId)("SalesRate")))
        Assert.Equal(30.21D, CDec(Line(sale, soapId)("TotalSales")))
        Assert.Equal(21.6D, CDec(Line(sale, riceId)("TotalSales")))
        Assert.Equal(51.8D, CDec(sale.txtNetAmount.EditValue))

        Dim soapStock = Stock(soapId), riceStock = Stock(riceId)
        ' After printing, the drawer is opened and the paper cut through winspool.drv's stand-in.
        Assert.Empty(Drawer(Pay(sale, AddressOf PayAllCash, 60D)))

        Dim bill = LastBill()
        Assert.Equal({"51.80", "2", "Cash", "60.00", "8.20", "SS", "CU000"},
                     {bill("Sal_NetAmt").ToString(), bill("Sa_NoItem").ToString(), bill("Paymodetxt").ToString(), bill("Sal_GivenAmt").ToString(), bill("Sal_BalanceAmt").ToString(), bill("Sal_Type").ToString(), bill("H_Code").ToString()})
        Assert.Equal("POS TEST RICE:1.000:21.60:21.60|POS TEST SOAP:3.000:10.07:30.21",
                     Scalar("SELECT GROUP_CONCAT(CONCAT(MaterialName, ':', Quantity, ':', SalesRate, ':', TotalSales) ORDER BY MaterialName SEPARATOR '|') FROM SalesItems WHERE Sal_ID = " & bill("Sal_ID")))
        Assert.Equal("1:51.80", Scalar("SELECT GROUP_CONCAT(CONCAT(PMO_ID, ':', Amount)) FROM SalesPayment WHERE Sal_ID = " & bill("Sal_ID")))
        Assert.Equal(soapStock - 3D, Stock(soapId))
        Assert.Equal(riceStock - 1D, Stock(riceId))
        Assert.Contains("Bill No  : " & bill("Sal_BillNo").ToString(), DevExpress.XtraPrinting.TextPrinter.LastPrintedText)
        Assert.Matches("Net +51.80", DevExpress.XtraPrinting.TextPrinter.LastPrintedText)
        ' A new bill: no lines, the next number.
        Assert.Equal(0, Lines(sale).Rows.Count)
        Assert.NotEqual(billNo, CStr(sale.VGridControl1.GetCellValue(sale.editorRowInvoiceNumber, 1)))
        sale.Close()
    End Sub
    ''' <summary>
    ''' The bill split over cash and card. A pay total short of the bill is refused by the pay
    ''' window, and cash given short of the cash part by the change window, as the code does.
    ''' </summary>
    <Fact>
    Public Sub Payment_splits_the_bill_and_a_total_that_does_not_match_is_refused()
        LoggedIn()
        Dim soapId = Soap()
        Dim sale = OpenSale()
        Scan(sale, "POSB01")
        Scan(sale, "POSB01")
        Assert.Equal(21.2D, CDec(sale.txtNetAmount.EditValue))
        Dim shown = Dialogs(AddressOf sale.btnPaymode.PerformClick,
            Sub(f)
                If TypeOf f Is frmPOSPayMode Then
                    Dim p = DirectCast(f, frmPOSPayMode)
                    PayAmount(p, 0, 10D)
                    p.btnok.PerformClick()
                    PayRest(p, 1)
                    p.cmbBankName.EditValue = "BK001"
                    p.btnok.PerformClick()
                ElseIf TypeOf f Is frmGiveAmt Then
                    Dim give = DirectCast(f, frmGiveAmt)
                    ' Ok with no cash given, then with 5, is refused.
                    give.btnOk.PerformClick()
                    give.txtgivenamt.EditValue = 5D
                    give.btnOk.PerformClick()
                    give.txtgivenamt.EditValue = 20D
                    give.btnOk.PerformClick()
                End If
            End Sub)
        Assert.Equal({"Please Check the amount", "Please Check the Amount", "Please Check the Amount"}, Drawer(shown))
        Dim bill = LastBill()
        Assert.Equal({"21.20", "Cash, Card", "BK001", "20.00", "10.00"},
                     {bill("Sal_NetAmt").ToString(), bill("Paymodetxt").ToString(), bill("BankID").ToString(), bill("Sal_GivenAmt").ToString(), bill("Sal_BalanceAmt").ToString()})
        Assert.Equal("1:10.00,2:11.20", Scalar("SELECT GROUP_CONCAT(CONCAT(PMO_ID, ':', Amount) ORDER BY PMO_ID) FROM SalesPayment WHERE Sal_ID = " & bill("Sal_ID")))
        ' The printed bill shows what each pay mode paid, then the cash given and the change.
        Assert.Matches("Net +21\.20\r?\nCash +10\.00\r?\nCard +11\.20\r?\nGiven +20\.00\r?\nChange +10\.00", DevExpress.XtraPrinting.TextPrinter.LastPrintedText)
        sale.Close()
    End Sub

    ''' <summary>Chooses the bill's customer in the customer selection window; the messages shown.</summary>
    Private Shared Function ChooseCustomer(sale As Sale, code As Object) As List(Of String)
        Return Dialogs(AddressOf sale.barbtncustomerSelection.PerformClick,
                       Sub(f)
                           Dim pick = DirectCast(f, frmcustomer)
                           pick.cmbaccountname.EditValue = code
                           pick.btnLogin.PerformClick()
                       End Sub)
    End Function

    ''' <summary>F6 on a line of a held bill opened again asks the admin password; without it the line stays.</summary>
    <Fact>
    Public Sub Deleting_a_recalled_line_asks_the_admin_password()
        LoggedIn()
        Soap()
        Dim sale = OpenSale()
        Scan(sale, "POSB01")
        sale.barbtnBillHold.PerformClick()
        sale.GridViewhold.PerformRowClick(0)
        Dim asked = False
        Dialogs(AddressOf sale.btnDeleteitem.PerformClick, Sub(f) asked = TypeOf f Is frmAdminPass)
        Assert.True(asked)
        Assert.Equal(1, Lines(sale).Rows.Count)
        sale.Close()
    End Sub

    ''' <summary>A customer saved without a mobile number is put on the bill with an empty mobile and no error.</summary>
    <Fact>
    Public Sub A_customer_without_a_mobile_number_is_chosen_for_the_bill()
        LoggedIn()
        Dim code = Scalar("SELECT CU_Code FROM M_Customer WHERE CU_CustomerName = 'POS NO MOBILE'")
        If code Is Nothing Then code = Scalar("CALL Customer_Insert(NULL, 'POS NO MOBILE', NULL, NULL, NULL, NULL, NULL, NULL, NULL, 'A', NULL, NULL, NULL, NULL, NULL, NULL, 0, 'DR', 0, NULL, 1)")
        Dim sale = OpenSale()
        Assert.Empty(ChooseCustomer(sale, code))
        Assert.Equal({"POS NO MOBILE", ""}, {sale.txtcustomerName.Text, sale.txtmobileno.Text})
        sale.Close()
    End Sub

    ''' <summary>Saves the bill on the screen as the Cash key does, with the cash given.</summary>
    Private Shared Function SaveCash(sale As Sale, given As Decimal, Optional answer As DialogResult = DialogResult.None) As List(Of String)
        Return Dialogs(AddressOf sale.btnSave.PerformClick,
                       Sub(f)
                           If TypeOf f Is frmGiveAmt Then
                               DirectCast(f, frmGiveAmt).txtgivenamt.EditValue = given
                               DirectCast(f, frmGiveAmt).btnOk.PerformClick()
                           End If
                       End Sub, answer)
    End Function

    ''' <summary>
    ''' A bill is held and opened again from the held list, saved (the held bill goes), the
    ''' last bill is loaded again (recent bill), changed and saved as an update (stock follows),
    ''' opened from the day's bill list, and the lines last on the screen come back (recent data).
    ''' </summary>
    <Fact>
    Public Sub A_bill_is_held_opened_again_loaded_and_updated()
        LoggedIn()
        Dim soapId = Soap(), riceId = Rice()
        Dim sale = OpenSale()
        Scan(sale, "POSB01")
        Scan(sale, "POSB01")
        sale.barbtnBillHold.PerformClick()
        Assert.Equal(0, Lines(sale).Rows.Count)
        Assert.Equal(1, sale.GridViewhold.RowCount)
        Assert.True(IO.File.Exists(IO.Path.Combine(AppPath, "Reports", "Hold.xml")))
        ' Opened again, held again with another line and opened once more: nothing is lost.
        sale.GridViewhold.PerformRowClick(0)
        Assert.Equal(2D, CDec(Line(sale, soapId)("Quantity")))
        Scan(sale, "POSB02")
        sale.barbtnBillHold.PerformClick()
        Assert.Equal(1, sale.GridViewhold.RowCount)
        sale.GridViewhold.PerformRowClick(0)
        Assert.Equal(2, Lines(sale).Rows.Count)
        Dim soapStock = Stock(soapId)
        Assert.Empty(Drawer(SaveCash(sale, 50D)))
        Dim bill = LastBill()
        Assert.Equal(43.7D, CDec(bill("Sal_NetAmt")))
        Assert.Equal(0, sale.GridViewhold.RowCount)
        Assert.Equal(soapStock - 2D, Stock(soapId))

        ' Recent bill: the last bill comes back to be changed; its update takes stock again.
        sale.btnRecentBill.PerformClick()
        Assert.Equal("Update F12", sale.btnSave.Caption)
        Assert.Equal(bill("Sal_BillNo"), sale.VGridControl1.GetCellValue(sale.editorRowInvoiceNumber, 1))
        EditCell(sale, soapId, sale.GridColumnQty, 3D, sale.RepositoryItemTextEditQty)
        Assert.Empty(Drawer(SaveCash(sale, 60D)))
        Assert.Equal(bill("Sal_ID"), LastBill()("Sal_ID"))
        Assert.Equal(54.3D, CDec(LastBill()("Sal_NetAmt")))
        Assert.Equal("POS TEST RICE:1.000|POS TEST SOAP:3.000", Scalar("SELECT GROUP_CONCAT(CONCAT(MaterialName, ':', Quantity) ORDER BY MaterialName SEPARATOR '|') FROM SalesItems WHERE Sal_ID = " & bill("Sal_ID")))
        Assert.Equal(soapStock - 3D, Stock(soapId))
        Assert.Equal("Cash F12", sale.btnSave.Caption)

        ' Open bill: the day's bills of this counter; the one chosen is loaded for update.
        Dialogs(AddressOf sale.barbtnopenbill.PerformClick,
                Sub(f)
                    Dim pick = DirectCast(f, frmSelectbill)
                    pick.GridViewBill.FocusedRowHandle = Enumerable.Range(0, pick.GridViewBill.RowCount).First(Function(i) CInt(pick.GridViewBill.GetRowCellValue(i, "Sal_ID")) = CInt(bill("Sal_ID")))
                    pick.btnOk.PerformClick()
                End Sub)
        Assert.Equal("Update F12", sale.btnSave.Caption)
        Assert.Equal(3D, CDec(Line(sale, soapId)("Quantity")))
        Assert.Equal(54.3D, CDec(sale.txtNetAmount.EditValue))

        ' Recent data: after a new bill, the lines last worked out come back.
        sale.btnNew.PerformClick()
        Assert.Equal("Cash F12", sale.btnSave.Caption)
        Scan(sale, "POSB02")
        sale.btnNew.PerformClick()
        Assert.Equal(0, Lines(sale).Rows.Count)
        sale.barbtnRecentData.PerformClick()
        Assert.Equal(22.5D, CDec(Line(sale, riceId)("TotalSales")))
        Assert.Equal(22.5D, CDec(sale.txtNetAmount.EditValue))
        sale.Close()
    End Sub
    ''' <summary>
    ''' Goods returned. With Sales Return on, the scanned item goes on the bill with a
    ''' negative quantity. Saying No to the return leaves the bill unsaved; Yes asks for the bill
    ''' they were sold on, and a number that is no sales bill is asked again. The return is stored
    ''' against that bill and the stock comes back; the shift close counts both bills.
    ''' </summary>
    <Fact>
    Public Sub Goods_are_returned_against_their_bill()
        LoggedIn()
        Dim soapId = Soap()
        ' A shift is closed first (a second apart from bills before and after it).
        Threading.Thread.Sleep(1100)
        Query("CALL sp_dayclose('Chk', 0)")
        Threading.Thread.Sleep(1100)
        Dim sale = OpenSale()
        Scan(sale, "POSB01")
        Dim soapStock = Stock(soapId)
        Assert.Empty(Drawer(SaveCash(sale, 20D)))
        Dim sold = LastBill()

        sale.barreturnsales.PerformClick()
        Assert.Equal("    Sales Return    ", sale.txtreturnsalescaption.Text)
        Scan(sale, "POSB01")
        Assert.Equal(-1D, CDec(Line(sale, soapId)("Quantity")))
        Assert.Equal(-10.6D, CDec(sale.txtNetAmount.EditValue))
        Assert.Equal({"Are you sure to accept the sales return in this bill"}, MessagesOf(AddressOf sale.btnSave.PerformClick, DialogResult.No))
        Assert.Equal(sold("Sal_ID"), LastBill()("Sal_ID"))
        Assert.Equal(1, Lines(sale).Rows.Count)

        Dim asked = 0
        Dim shown = Dialogs(AddressOf sale.btnSave.PerformClick,
                            Sub(f)
                                asked += 1
                                DirectCast(f, frmReturnBill).TextEdit1.EditValue = If(asked = 1, "NO-SUCH-BILL", sold("Sal_BillNo"))
                                DirectCast(f, frmReturnBill).btnOk.PerformClick()
                            End Sub, DialogResult.Yes)
        Assert.Equal({"Are you sure to accept the sales return in this bill"}, Drawer(shown))
        Assert.Equal(2, asked)
        Dim ret = LastBill()
        Assert.Equal({"SR", "-10.60", "10.60", sold("Sal_BillNo").ToString()},
                     {ret("Sal_Type").ToString(), ret("Sal_NetAmt").ToString(), ret("ReturnAmt").ToString(), ret("ReturnBillNo").ToString()})
        Assert.Equal(soapStock, Stock(soapId))
        Assert.False(sale.barreturnsales.Checked)
        Threading.Thread.Sleep(1100)
        ' The shift closed now counts the two bills (and any other counter's bills of the shift).
        Dim shift = Query("CALL sp_dayclose('Chk', 0)").Rows(0)
        Dim window = String.Format("Sal_Status = 'A' AND Sal_CreatedOn >= '{0:yyyy-MM-dd HH:mm:ss}' AND Sal_CreatedOn < '{1:yyyy-MM-dd HH:mm:ss}'", shift("OpenDate"), shift("CloseDate"))
        Assert.Equal(2L, CLng(Scalar("SELECT COUNT(*) FROM SalesMaster WHERE Sal_ID IN (" & sold("Sal_ID").ToString() & "," & ret("Sal_ID").ToString() & ") AND " & window)))
        Assert.Equal(Scalar("SELECT CONCAT(COUNT(*), ':', IFNULL(SUM(Sal_NetAmt), 0)) FROM SalesMaster WHERE " & window), shift("BillCount").ToString() & ":" & shift("SalesTotal").ToString())
        sale.Close()
    End Sub

    ''' <summary>
    ''' With a thermal printer set, the last bill is printed again through the bill report
    ''' (Billing_rpt); the day's bill list prints the bill chosen (SelectedBillPrint).
    ''' </summary>
    <Fact>
    Public Sub The_last_bill_and_a_chosen_bill_are_printed_again()
        LoggedIn()
        Soap()
        Dim sale = OpenSale()
        Scan(sale, "POSB01")
        _PrinterType = PrinterType.Dotmatrix
        Assert.Empty(Drawer(SaveCash(sale, 20D)))
        Dim bill = LastBill()
        Try
            _PrinterType = PrinterType.Thermal
            DevExpress.XtraPrinting.TextPrinter.LastPrintedText = ""
            sale.barbtnprintLastbill.PerformClick()
            Dim text = DevExpress.XtraPrinting.TextPrinter.LastPrintedText
            Assert.Contains("INVOICE", text)
            Assert.Contains(bill("Sal_BillNo").ToString(), text)
            Assert.Contains("10.60", text)
        Finally
            _PrinterType = PrinterType.Dotmatrix
        End Try
        ' The main menu's reprint: the day's bill list, Find, then Print on the bill chosen.
        Dim list = Opened(Forms.frmSelectbill)
        Try
            list.dateBill.EditValue = Date.Today
            list.btnFind.PerformClick()
            list.GridViewBill.FocusedRowHandle = Enumerable.Range(0, list.GridViewBill.RowCount).First(Function(i) CInt(list.GridViewBill.GetRowCellValue(i, "Sal_ID")) = CInt(bill("Sal_ID")))
            DevExpress.XtraPrinting.TextPrinter.LastPrintedText = ""
            Assert.Empty(MessagesOf(AddressOf list.btnPrint.PerformClick))
            Assert.Contains("Bill No  : " & bill("Sal_BillNo").ToString(), DevExpress.XtraPrinting.TextPrinter.LastPrintedText)
        Finally
            list.Close()
        End Try
        sale.Close()
    End Sub
    ''' <summary>Types a count into a denomination's row (opening or closing) as the cashier does.</summary>
    Private Shared Sub Count(counter As frmCounterDenamnation, rupees As Decimal, n As Integer, opening As Boolean)
        Dim view = counter.BandedGridView1
        Dim row = Enumerable.Range(0, view.RowCount).First(Function(i) CDec(view.GetRowCellValue(i, If(opening, "OpeningRupees", "ClosingRupees"))) = rupees)
        view.FocusedRowHandle = row
        view.PerformEdit(row, If(opening, counter.BandedGridColumn2, counter.BandedGridColumn4), n)
        Dim editor = If(opening, counter.txtR_openCount, counter.txtR_CloseCount)
        editor.RaiseEditValueChanged(New DevExpress.XtraEditors.TextEdit With {.EditValue = n}, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' The counter is opened with its cash counted by denomination, a cash bill is taken, and
    ''' the counter is closed with the cash counted: the counter and its denominations are stored,
    ''' the close shows what the counter took, and the counter report is printed.
    ''' </summary>
    <Fact>
    Public Sub The_counter_is_opened_and_closed_with_its_cash_by_denomination()
        LoggedIn()
        Soap()
        Query("UPDATE M_Counter SET Status = 'C' WHERE Status = 'O'")
        Dim sale = OpenSale()
        Dialogs(AddressOf sale.barbtnCounterClose.PerformClick,
                Sub(f)
                    Dim counter = DirectCast(f, frmCounterDenamnation)
                    Assert.Equal("Open", counter.btnsave.Text)
                    Count(counter, 100D, 2, True)
                    Count(counter, 10D, 5, True)
                    Assert.Equal(250, CInt(counter.txtopeningbalance.EditValue))
                    counter.btnsave.PerformClick()
                End Sub)
        Dim id = CInt(Scalar("SELECT CountID FROM M_Counter WHERE Status = 'O' AND CounterName = '" & Environment.MachineName & "'"))
        Assert.Equal("250.00:7:250.00", Scalar("SELECT CONCAT(c.OpeningAmt, ':', COUNT(*), ':', SUM(d.OTotal)) FROM M_Counter c JOIN CounterDetails d ON d.CountID = c.CountID WHERE c.CountID = " & id))

        Scan(sale, "POSB01")
        Assert.Empty(Drawer(SaveCash(sale, 20D)))

        DevExpress.XtraPrinting.TextPrinter.LastPrintedText = ""
        Dim shown = Dialogs(AddressOf sale.barbtnCounterClose.PerformClick,
                Sub(f)
                    Dim counter = DirectCast(f, frmCounterDenamnation)
                    Assert.Equal("Close", counter.btnsave.Text)
                    ' What the counter took: this bill (and any other bill billed at this machine meanwhile).
                    Assert.Equal(Scalar("SELECT CONCAT(SUM(m.Sal_NetAmt), ':', COUNT(*), ':', 250 + SUM(p.Amount)) FROM SalesMaster m JOIN SalesPayment p ON p.Sal_ID = m.Sal_ID WHERE m.Sal_Status = 'A' AND m.Sal_SYS = '" & Environment.MachineName & "' AND m.Sal_CreatedOn >= (SELECT OpeningDate FROM M_Counter WHERE CountID = " & id & ")"),
                                 CDec(counter.txttotalbillamt.EditValue).ToString("0.00") & ":" & counter.txttotalbillcount.EditValue.ToString() & ":" & CDec(counter.txtcashonhand.EditValue).ToString("0.00"))
                    Assert.True(CDec(counter.txttotalbillamt.EditValue) >= 10.6D)
                    Count(counter, 100D, 2, False)
                    Count(counter, 50D, 1, False)
                    Count(counter, 10D, 1, False)
                    Assert.Equal(260, CInt(counter.txtclosingbalance.EditValue))
                    counter.btnsave.PerformClick()
                End Sub, DialogResult.Yes)
        Assert.Equal({"Are you Sure to Close the Counter?"}, Drawer(shown))
        Dim closed = Query("SELECT c.Status, c.ClosingAmt, c.TotalAmt, SUM(d.CTotal) AS Counted FROM M_Counter c JOIN CounterDetails d ON d.CountID = c.CountID WHERE c.CountID = " & id & " GROUP BY c.CountID").Rows(0)
        Assert.Equal("C:260.00:260.00", closed("Status").ToString() & ":" & closed("ClosingAmt").ToString() & ":" & closed("Counted").ToString())
        Dim text = DevExpress.XtraPrinting.TextPrinter.LastPrintedText
        Assert.Contains("ClosingCount", text)
        Assert.Contains(closed("TotalAmt").ToString(), text)
        sale.Close()
    End Sub

    ''' <summary>The denomination grid draws each denomination (its text is on screen) under its band's and its own caption.</summary>
    <Fact>
    Public Sub The_denomination_grid_shows_its_values_under_band_and_column_captions()
        LoggedIn()
        Dim sale = OpenSale()
        Dim header = "", inked = 0
        Dialogs(AddressOf sale.barbtnCounterClose.PerformClick,
                Sub(f)
                    Dim table = DirectCast(f, frmCounterDenamnation).GridControl1.Controls.OfType(Of DataGridView)().First()
                    header = table.Columns(0).HeaderText
                    Dim cell = table.GetCellDisplayRectangle(0, 0, False)
                    Using shot As New Drawing.Bitmap(table.Width, table.Height)
                        table.DrawToBitmap(shot, New Drawing.Rectangle(0, 0, table.Width, table.Height))
                        Dim paper = shot.GetPixel(cell.Left + 2, cell.Top + 2).GetBrightness()
                        For x = cell.Left + 2 To cell.Right - 3
                            For y = cell.Top + 2 To cell.Bottom - 3
                                If Math.Abs(shot.GetPixel(x, y).GetBrightness() - paper) > 0.3 Then inked += 1
                            Next
                        Next
                    End Using
                End Sub)
        Assert.Equal("Opening Balance" & vbLf & "Ringgit", header)
        Assert.True(inked > 20, "no text drawn in the 100 cell")
        sale.Close()
    End Sub

    ''' <summary>The counter window's Hide ends its dialog as on Windows: the sale screen is usable again.</summary>
    <Fact>
    Public Sub Hiding_the_counter_window_returns_to_the_sale_screen()
        LoggedIn()
        Dim sale = OpenSale()
        Dialogs(AddressOf sale.barbtnCounterClose.PerformClick, Sub(f) DirectCast(f, frmCounterDenamnation).btnHide.PerformClick())
        Application.DoEvents()
        Assert.True(sale.Enabled)
        Assert.False(Forms.frmCounterDenamnation.Visible)
        sale.Close()
    End Sub

    ''' <summary>
    ''' A double-click on a line opens the manual rate window with its cost price; the rate
    ''' and quantity given there go on the line. Weighing takes the newest line's quantity from the
    ''' quantity window (no scale is set to start). Without the manual rate right, the window is
    ''' refused.
    ''' </summary>
    <Fact>
    Public Sub Manual_rate_and_quantity_change_a_line()
        LoggedIn()
        Dim soapId = Soap(), riceId = Rice()
        Dim sale = OpenSale()
        Scan(sale, "POSB01")
        Scan(sale, "POSB02")
        Focus(sale, soapId)
        Dialogs(Sub() sale.GridViewPOS.PerformDoubleClick(sale.GridViewPOS.FocusedRowHandle),
                Sub(f)
                    Dim manual = DirectCast(f, frmmanualRate)
                    Assert.Equal(6D, CDec(manual.txtMRPRate.EditValue))
                    Assert.Equal(10D, CDec(manual.txtSalesRate.EditValue))
                    manual.txtSalesRate.EditValue = 12D
                    manual.txtQuantity.EditValue = 2D
                    manual.btnLogin.PerformClick()
                End Sub)
        ' 12.00 with 6% tax is 12.72, times 2 is 25.44.
        Assert.Equal(12.72D, CDec(Line(sale, soapId)("SalesRate")))
        Assert.Equal(25.44D, CDec(Line(sale, soapId)("TotalSales")))

        Dialogs(AddressOf sale.BarChkWeighing.PerformClick,
                Sub(f)
                    Dim qty = DirectCast(f, frmQuantity)
                    qty.txtQuantity.EditValue = 1.5D
                    qty.btnLogin.PerformClick()
                End Sub)
        ' Rice, the newest line: 1.5 at 22.50 is 33.75.
        Assert.Equal(1.5D, CDec(Line(sale, riceId)("Quantity")))
        Assert.Equal(33.75D, CDec(Line(sale, riceId)("TotalSales")))
        Assert.Equal(59.2D, CDec(sale.txtNetAmount.EditValue))
        Assert.False(sale.BarChkWeighing.Checked)

        POSUserRights.ManualRate = 0
        Try
            Assert.Equal({"You dont have a Rights." & Environment.NewLine & "Kindly Contact the Administrator."},
                         MessagesOf(Sub() sale.GridViewPOS.PerformDoubleClick(0)))
        Finally
            POSUserRights.ManualRate = 1
        End Try
        sale.Close()
    End Sub

    ''' <summary>
    ''' Wholesale takes the wholesale rate; Delete Item takes the newest line off and records
    ''' it; a cash discount is given as a percentage; a new bill clears the screen. The settings
    ''' items (product code vs name, sales type, show double price) act and keep what they are set to.
    ''' </summary>
    <Fact>
    Public Sub Wholesale_delete_item_and_new_bill()
        LoggedIn()
        Dim soapId = Soap(), riceId = Rice()
        Query("UPDATE M_MaterialTR SET WholesaleRate = 22 WHERE M_TRID = " & riceId)
        Dim sale = OpenSale()
        Scan(sale, "POSB01")
        sale.barbtnwholesales.PerformClick()
        Assert.True(sale.barbtnwholesales.Checked)
        Scan(sale, "POSB02")
        ' 22.00 less 10% is 19.80.
        Assert.Equal(19.8D, CDec(Line(sale, riceId)("TotalSales")))
        Dim billNo = CStr(sale.VGridControl1.GetCellValue(sale.editorRowInvoiceNumber, 1))
        Dim logged = "SELECT COUNT(*) FROM ItemDeleteLog WHERE BillNo = '" & billNo & "' AND Description = 'POS TEST RICE' AND M_TRID = " & riceId
        Dim before = CLng(Scalar(logged))
        sale.btnDeleteitem.PerformClick()
        Assert.Equal(1, Lines(sale).Rows.Count)
        Assert.Equal(10.6D, CDec(sale.txtNetAmount.EditValue))
        Assert.Equal(before + 1, CLng(Scalar(logged)))
        ' A cash discount typed as a percentage: 10% of 10.60 is 1.06; 9.54 rounds to 9.55.
        sale.txtdicountperc.RaiseEditValueChanged(New DevExpress.XtraEditors.TextEdit With {.EditValue = 10D}, EventArgs.Empty)
        Assert.Equal("1.06", sale.VGridControl1.GetCellValue(sale.editorRowCashDiscAmt, 9))
        Assert.Equal(9.55D, CDec(sale.txtNetAmount.EditValue))
        sale.btnNew.PerformClick()
        Assert.Equal(0, Lines(sale).Rows.Count)
        Assert.False(sale.barbtnwholesales.Checked)

        ' Product code vs name: a typed code is looked up by the short (print) name.
        sale.barbtnProductvsName.PerformClick()
        Try
            Assert.Equal(1, POSSettings.ProductCodeVSName)
            Assert.Empty(Scan(sale, "POS TEST SOAP"))
            Assert.Equal(1D, CDec(Line(sale, soapId)("Quantity")))
        Finally
            sale.barbtnProductvsName.PerformClick()
        End Try
        Assert.Equal(0, POSSettings.ProductCodeVSName)
        sale.btnNew.PerformClick()

        ' Sales type: checked is "Sales 2" (account type 0), unchecked "Sales 1" (type 1).
        Dim wasChecked = sale.barchkaccounttype.Checked
        sale.barchkaccounttype.PerformClick()
        Try
            Assert.Equal(If(wasChecked, "   Sales 1     ", "    Sales 2    "), sale.lblsalesacct.Text)
            Assert.Equal(If(wasChecked, 1, 0), POSSettings.AccountType)
        Finally
            sale.barchkaccounttype.PerformClick()
        End Try

        ' Show double price shows the rate before discount and tax; it is kept in the POS settings.
        sale.barchkShowDoubleMRP.PerformClick()
        Assert.True(sale.GridColumn7Rate.Visible)
        POSSettings.ShowDoubleMRP = 0
        ReadPOSSettings(Nothing, Nothing, "")
        Assert.Equal(1, POSSettings.ShowDoubleMRP)
        sale.barchkShowDoubleMRP.PerformClick()
        Assert.False(sale.GridColumn7Rate.Visible)
        ReadPOSSettings(Nothing, Nothing, "")
        Assert.Equal(0, POSSettings.ShowDoubleMRP)
        sale.Close()
    End Sub
    ''' <summary>The test customer's code (added on the first run).</summary>
    Private Shared Function Customer() As String
        Dim code = Scalar("SELECT CU_Code FROM M_Customer WHERE CU_CustomerName = 'POS TEST CUSTOMER'")
        If code Is Nothing Then
            code = Scalar("CALL Customer_Insert(NULL, 'POS TEST CUSTOMER', NULL, NULL, NULL, NULL, '0123456789', NULL, 'Jalan Contoh 1', 'A', NULL, NULL, NULL, NULL, NULL, NULL, 0, 'DR', 0, NULL, 1)")
        End If
        Return CStr(code)
    End Function

    ''' <summary>
    ''' The customer chosen for the bill is shown with its balance; its bill earns points by
    ''' the points plan (1 point a full 10.00), its next bill is paid partly with points, and
    ''' points beyond what it has are refused (the bill is then paid in cash).
    ''' </summary>
    <Fact>
    Public Sub A_customer_on_the_bill_earns_and_spends_points()
        LoggedIn()
        Soap()
        Dim code = Customer()
        Query("CALL CustomerScheme_Insert('PP', 1, 10, 'A')")
        Dim points = CDec(Scalar("SELECT IFNULL(SUM(Points - PointsUsed), 0) FROM CustomerPoint WHERE CU_Code = '" & code & "'"))
        Dim sale = OpenSale()
        Assert.Empty(ChooseCustomer(sale, code))
        Assert.Equal("POS TEST CUSTOMER", sale.txtcustomerName.Text)
        Assert.Equal("0123456789", sale.txtmobileno.Text)
        Assert.EndsWith("Dr", sale.txtbalance.Text)
        Scan(sale, "POSB01") : Scan(sale, "POSB01") : Scan(sale, "POSB01")
        Assert.Empty(Drawer(Pay(sale, AddressOf PayAllCash, 40D)))
        Dim bill = LastBill()
        Assert.Equal(code, bill("H_Code"))
        ' 31.80 earns 3 points.
        Assert.Equal("3.00:0.00", Scalar("SELECT CONCAT(Points, ':', PointsUsed) FROM CustomerPoint WHERE Sal_ID = " & bill("Sal_ID")))
        Assert.Equal(points + 3D, CDec(Scalar("SELECT Pos_PointBalance('" & code & "')")))

        ' The next bill: the customer is chosen in the pay window, 2.00 is paid with points, the rest in cash.
        Scan(sale, "POSB01")
        Assert.Empty(Drawer(Pay(sale, Sub(p)
                                          p.cmbaccountname.EditValue = code
                                          Assert.Equal(points + 3D, CDec(p.txtPointAmt.EditValue))
                                          PayAmount(p, 3, 2D)
                                          PayRest(p, 0)
                                          p.btnok.PerformClick()
                                      End Sub, 10D)))
        bill = LastBill()
        ' The bill names the cash, card and credit modes it was paid by, not points.
        Assert.Equal("Cash", bill("Paymodetxt"))
        Assert.Equal("1:8.60,4:2.00", Scalar("SELECT GROUP_CONCAT(CONCAT(PMO_ID, ':', Amount) ORDER BY PMO_ID) FROM SalesPayment WHERE Sal_ID = " & bill("Sal_ID")))
        Assert.Equal(points + 2D, CDec(Scalar("SELECT Pos_PointBalance('" & code & "')")))

        ' More points than the customer has are refused, and the bill is not saved.
        Scan(sale, "POSB01") : Scan(sale, "POSB01") : Scan(sale, "POSB01") : Scan(sale, "POSB01") : Scan(sale, "POSB01")
        Dim spend = points + 3D
        Dim shown = Pay(sale, Sub(p)
                                  p.cmbaccountname.EditValue = code
                                  PayAmount(p, 3, spend)
                                  PayRest(p, 0)
                                  p.btnok.PerformClick()
                              End Sub, 100D)
        Assert.Equal({"The Customer Points are not enough."}, shown)
        Assert.Equal(bill("Sal_ID"), LastBill()("Sal_ID"))
        ' Paid again in cash, in the same pay window: saved, with its points.
        Assert.Empty(Drawer(Pay(sale, Sub(p)
                                          p.cmbaccountname.EditValue = code
                                          PayAllCash(p)
                                      End Sub, 60D)))
        Assert.Equal("53.00:5.00:0.00", Scalar("SELECT CONCAT(m.Sal_NetAmt, ':', c.Points, ':', c.PointsUsed) FROM SalesMaster m JOIN CustomerPoint c ON c.Sal_ID = m.Sal_ID WHERE m.Sal_ID = " & LastBill()("Sal_ID")))
        sale.Close()
    End Sub

    ''' <summary>
    ''' SMS: clsSMSCode reads the gateway from the SMS settings (pointed here at a gateway
    ''' stand-in listening on 127.0.0.1), fills the message with the customer's name and points and
    ''' sends it; the gateway receives the number and the message.
    ''' </summary>
    <Fact>
    Public Sub The_points_message_goes_to_the_SMS_gateway_of_the_settings()
        LoggedIn()
        Dim port = New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        port.Start()
        Dim free = CType(port.LocalEndpoint, Net.IPEndPoint).Port
        port.Stop()
        Dim saved = Scalar("SELECT SMSURL FROM SMSSettings ORDER BY SMS_ID LIMIT 1")
        Query("UPDATE SMSSettings SET SMSURL = 'http://127.0.0.1:" & free & "/pushsms.php?'")
        Dim received As String = Nothing
        Using gateway As New Net.HttpListener
            gateway.Prefixes.Add("http://127.0.0.1:" & free & "/")
            gateway.Start()
            Dim serving = Threading.Tasks.Task.Run(Sub()
                                                       Dim ctx = gateway.GetContext()
                                                       received = Uri.UnescapeDataString(ctx.Request.Url.Query.Replace("+", " "))
                                                       Dim body = Text.Encoding.ASCII.GetBytes("OK")
                                                       ctx.Response.OutputStream.Write(body, 0, body.Length)
                                                       ctx.Response.Close()
                                                   End Sub)
            Try
                Dim sms As New clsSMSCode
                Dim err As String = ""
                Dim settings As New ArrayList
                Assert.True(sms.ReadSMSSettings(err, settings), err)
                Dim msg = CStr(Scalar("SELECT SMSMessage FROM SMSSettings ORDER BY SMS_ID LIMIT 1"))
                Assert.True(sms.SMSMessage(msg, "12", "POS TEST CUSTOMER", err))
                Assert.True(sms.SMSApicall(CStr(settings(2)), CStr(settings(3)), CStr(settings(0)), CStr(settings(1)), "0123456789", msg, err), err)
                Assert.True(serving.Wait(5000))
            Finally
                Query("UPDATE SMSSettings SET SMSURL = '" & CStr(saved) & "'")
            End Try
        End Using
        Assert.Contains("username=shop", received)
        Assert.Contains("to=0123456789", received)
        Assert.Contains("message=Dear POS TEST CUSTOMER, you have 12 points.", received)
    End Sub
End Class
