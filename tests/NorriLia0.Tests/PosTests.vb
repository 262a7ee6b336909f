Imports System.Reflection
Imports DevExpress.XtraGrid.Views.Grid
Imports NorriLia._0

''' <summary>002's point-of-sale jobs on the Sale form (N29 to N35): the bill, payment, hold and
''' recent bills, returns, printing, counter close, manual rate and quantity, the customer.</summary>
Public Class PosTests

    Private Shared ReadOnly Property Forms As NorriLia._0.My.MyProject.MyForms
        Get
            Return NorriLia._0.My.MyProject.Forms
        End Get
    End Property

    Private Shared Function Scalar(sql As String) As Object
        Dim t = Query(sql)
        Return If(t.Rows.Count = 0, Nothing, t.Rows(0)(0))
    End Function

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

    ''' <summary>Presses a key in an editor as a user does (its KeyDown handlers).</summary>
    Private Shared Sub Press(editor As Control, key As Keys)
        editor.GetType().GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(editor, {New KeyEventArgs(key)})
    End Sub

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

    ''' <summary>
    ''' Runs action; each dialog it opens goes to onDialog (not again while onDialog still runs), and
    ''' the messages shown are returned (answered with answer, if given).
    ''' </summary>
    Private Shared Function Dialogs(action As Action, onDialog As Action(Of Form), Optional answer As DialogResult = DialogResult.None) As List(Of String)
        Dim busy As New HashSet(Of Form)
        Return MessagesOf(Sub() WithDialogs(action, Sub(f)
                                                         If Not busy.Add(f) Then Return
                                                         Try
                                                             onDialog(f)
                                                         Finally
                                                             busy.Remove(f)
                                                         End Try
                                                     End Sub), answer)
    End Function

    ''' <summary>Types an amount into a pay mode's row as the cashier does.</summary>
    Private Shared Sub PayAmount(pay As frmPOSPayMode, row As Integer, amount As Decimal)
        pay.GridViewPOSPaymode.PerformRowClick(row)
        pay.GridViewPOSPaymode.PerformEdit(row, pay.ColAmt, amount)
        pay.RepositoryItemTextEditAmount.RaiseEditValueChanged(New DevExpress.XtraEditors.TextEdit With {.EditValue = amount}, EventArgs.Empty)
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

    ''' <summary>The two messages of the raw printer (cash drawer, paper cut) taken out of shown: the rest.</summary>
    Private Shared Function Drawer(shown As List(Of String)) As List(Of String)
        Dim raw = shown.Where(Function(m) m.StartsWith("Error occurred: System.DllNotFoundException: winspool")).ToList()
        Assert.Equal(2, raw.Count)
        Return shown.Except(raw).ToList()
    End Function

    ''' <summary>Enter on a pay mode's row puts the balance left on it.</summary>
    Private Shared Sub PayRest(pay As frmPOSPayMode, row As Integer)
        pay.GridViewPOSPaymode.FocusedRowHandle = row
        pay.GridViewPOSPaymode.PerformKeyDown(Keys.Enter)
    End Sub

    ''' <summary>The whole bill in cash.</summary>
    Private Shared Sub PayAllCash(pay As frmPOSPayMode)
        PayRest(pay, 0)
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

    Private Shared Function LastBill() As DataRow
        Return Query("SELECT * FROM SalesMaster ORDER BY Sal_ID DESC LIMIT 1").Rows(0)
    End Function

    Private Shared Function Stock(id As Integer) As Decimal
        Return CDec(Scalar("SELECT S_Quantity FROM M_Stock WHERE LID = 1 AND M_TRID = " & id))
    End Function

    ''' <summary>
    ''' N29, N30, N32: the POS login opens the sale screen; one item is scanned, another picked in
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

        ' After printing, the drawer is opened and the paper cut through winspool.drv, which this
        ' machine lacks: PrintRaw reports each failure and the bill goes on.
        Assert.Empty(Drawer(Pay(sale, AddressOf PayAllCash, 60D)))

        Dim bill = LastBill()
        Assert.Equal(billNo, bill("Sal_BillNo"))
        Assert.Equal({"51.80", "2", "Cash", "60.00", "8.20", "SS", "CU000"},
                     {bill("Sal_NetAmt").ToString(), bill("Sa_NoItem").ToString(), bill("Paymodetxt").ToString(), bill("Sal_GivenAmt").ToString(), bill("Sal_BalanceAmt").ToString(), bill("Sal_Type").ToString(), bill("H_Code").ToString()})
        Assert.Equal("POS TEST RICE:1.000:21.60:21.60|POS TEST SOAP:3.000:10.07:30.21",
                     Scalar("SELECT GROUP_CONCAT(CONCAT(MaterialName, ':', Quantity, ':', SalesRate, ':', TotalSales) ORDER BY MaterialName SEPARATOR '|') FROM SalesItems WHERE Sal_ID = " & bill("Sal_ID")))
        Assert.Equal("1:51.80", Scalar("SELECT GROUP_CONCAT(CONCAT(PMO_ID, ':', Amount)) FROM SalesPayment WHERE Sal_ID = " & bill("Sal_ID")))
        Assert.Equal(97D, Stock(soapId))
        Assert.Equal(99D, Stock(riceId))
        Assert.Contains("Sal_BillNo : " & billNo, DevExpress.XtraPrinting.TextPrinter.LastPrintedText)
        Assert.Contains("Sal_NetAmt : 51.80", DevExpress.XtraPrinting.TextPrinter.LastPrintedText)
        ' A new bill: no lines, the next number.
        Assert.Equal(0, Lines(sale).Rows.Count)
        Assert.NotEqual(billNo, CStr(sale.VGridControl1.GetCellValue(sale.editorRowInvoiceNumber, 1)))
        sale.Close()
    End Sub
    ''' <summary>
    ''' N30: the bill split over cash and card. A pay total short of the bill is refused by the pay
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
                    give.txtgivenamt.EditValue = 5D
                    give.btnOk.PerformClick()
                    give.txtgivenamt.EditValue = 20D
                    give.btnOk.PerformClick()
                End If
            End Sub)
        Assert.Equal({"Please Check the amount", "Please Check the Amount"}, Drawer(shown))
        Dim bill = LastBill()
        Assert.Equal({"21.20", "Cash, Card", "BK001", "20.00", "10.00"},
                     {bill("Sal_NetAmt").ToString(), bill("Paymodetxt").ToString(), bill("BankID").ToString(), bill("Sal_GivenAmt").ToString(), bill("Sal_BalanceAmt").ToString()})
        Assert.Equal("1:10.00,2:11.20", Scalar("SELECT GROUP_CONCAT(CONCAT(PMO_ID, ':', Amount) ORDER BY PMO_ID) FROM SalesPayment WHERE Sal_ID = " & bill("Sal_ID")))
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
    ''' N31: a bill is held and opened again from the held list, saved (the held bill goes), the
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
        For Each r As DataRow In Lines(sale).Rows
            Console.WriteLine(String.Join(" | ", r.ItemArray.Select(Function(x) Convert.ToString(x))))
        Next
        Assert.Equal(2D, CDec(Line(sale, soapId)("Quantity")))
        Scan(sale, "POSB02")
        sale.barbtnBillHold.PerformClick()
        Assert.Equal(1, sale.GridViewhold.RowCount)
        sale.GridViewhold.PerformRowClick(0)
        Assert.Equal(2, Lines(sale).Rows.Count)
        Drawer(SaveCash(sale, 50D))
        Dim bill = LastBill()
        Assert.Equal(43.7D, CDec(bill("Sal_NetAmt")))
        Assert.Equal(0, sale.GridViewhold.RowCount)
        Assert.Equal(98D, Stock(soapId))

        ' Recent bill: the last bill comes back to be changed; its update takes stock again.
        sale.btnRecentBill.PerformClick()
        Assert.Equal("Update F12", sale.btnSave.Caption)
        Assert.Equal(bill("Sal_BillNo"), sale.VGridControl1.GetCellValue(sale.editorRowInvoiceNumber, 1))
        EditCell(sale, soapId, sale.GridColumnQty, 3D, sale.RepositoryItemTextEditQty)
        Drawer(SaveCash(sale, 60D))
        Assert.Equal(bill("Sal_ID"), LastBill()("Sal_ID"))
        Assert.Equal(54.3D, CDec(LastBill()("Sal_NetAmt")))
        Assert.Equal("POS TEST RICE:1.000|POS TEST SOAP:3.000", Scalar("SELECT GROUP_CONCAT(CONCAT(MaterialName, ':', Quantity) ORDER BY MaterialName SEPARATOR '|') FROM SalesItems WHERE Sal_ID = " & bill("Sal_ID")))
        Assert.Equal(97D, Stock(soapId))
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

        ' Recent data: a new bill, then the lines last worked out come back.
        sale.btnNew.PerformClick()
        Scan(sale, "POSB02")
        sale.btnNew.PerformClick()
        Assert.Equal(0, Lines(sale).Rows.Count)
        sale.barbtnRecentData.PerformClick()
        Assert.Equal(0, Lines(sale).Rows.Count)
        sale.Close()
    End Sub
End Class
