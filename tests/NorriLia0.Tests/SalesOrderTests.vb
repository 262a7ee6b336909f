Imports System.Reflection
Imports NorriLia._0

''' <summary>002's sales order / quotation job: the SalesOrder screen from the main window's
''' Sales group, and a quotation taken into a bill by the POS's "Sales Order" item.</summary>
Public Class SalesOrderTests

    ''' <summary>A test material (added on the first run), its rates set again, 100 in stock at location 1.</summary>
    Private Shared Function Material(barcode As String, name As String, rate As Decimal) As Integer
        If Scalar("SELECT M_TRID FROM M_MaterialTR WHERE MBarcode = '" & barcode & "'") Is Nothing Then
            Query(String.Format("CALL sp_MaterialMaster('A', NULL, '', '{0}', '{1}', '{1}', 0, 0, 0, 0, 1, 1, 0, 1, 1, 1, 1, 0, NULL, 'D', 0, 0, 0, 0, 'A')", barcode, name))
        End If
        Dim id = CInt(Scalar("SELECT M_TRID FROM M_MaterialTR WHERE MBarcode = '" & barcode & "'"))
        Query(String.Format(Globalization.CultureInfo.InvariantCulture, "UPDATE M_MaterialTR t JOIN M_Material m ON m.M_ID = t.M_ID SET t.PurchaseRate = 5, t.SalesRate = {1}, t.WholesaleRate = 0, t.MRPRate = {1}, m.THID = 1, m.TaxType = 0, m.Discountno = 0, m.NoDiscount = 0, m.Status = 'A' WHERE t.M_TRID = {0}", id, rate))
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

    Private Shared Function Scan(search As Control, code As String) As List(Of String)
        Return MessagesOf(Sub()
                              search.Text = code
                              Press(search, Keys.Enter)
                          End Sub)
    End Function

    ''' <summary>The cash given (when the change window asks) and the quotation picked in the day's list.</summary>
    Private Shared Sub Answer(f As Form, quoteId As Integer)
        If TypeOf f Is frmGiveAmt Then
            DirectCast(f, frmGiveAmt).txtgivenamt.EditValue = 100D
            DirectCast(f, frmGiveAmt).btnOk.PerformClick()
        ElseIf TypeOf f Is frmSelectbill Then
            Dim pick = DirectCast(f, frmSelectbill)
            pick.GridViewBill.FocusedRowHandle = Enumerable.Range(0, pick.GridViewBill.RowCount).First(Function(i) CInt(pick.GridViewBill.GetRowCellValue(i, "Sal_ID")) = quoteId)
            pick.btnOk.PerformClick()
        End If
    End Sub

    Private Shared Function Items(table As String, id As Object) As Object
        Return Scalar("SELECT GROUP_CONCAT(CONCAT(MaterialName, ':', Quantity, ':', TotalSales) ORDER BY MaterialName SEPARATOR '|') FROM " & table & " WHERE Sal_ID = " & id.ToString())
    End Function

    Private Shared Function Stock(id As Integer) As Decimal
        Return CDec(Scalar("SELECT S_Quantity FROM M_Stock WHERE LID = 1 AND M_TRID = " & id))
    End Function

    ''' <summary>
    ''' The main window's Sales Order opens the quotation screen; two items are quoted (an
    ''' unknown barcode adds nothing), the quotation is saved and printed, opened again, changed and
    ''' saved as an update. The POS's Sales Order item takes it into a bill, which is saved; the
    ''' quotation is then released and no longer offered. Only the bill moves stock.
    ''' </summary>
    <Fact>
    Public Sub A_quotation_is_saved_updated_printed_and_taken_into_a_bill()
        LoggedIn()
        Dim pen = Material("SOQ01", "SO TEST PEN", 10D)
        Material("SOQ02", "SO TEST INK", 25D)
        Dim main = Forms.MDIForm
        Invoke(main, "RightMenu", "")
        Assert.True(main.barbtnSalesOrder.Enabled)
        MessagesOf(AddressOf main.barbtnSalesOrder.PerformClick)
        Dim quote = Forms.SalesOrder
        Application.DoEvents()
        Assert.True(quote.Visible)
        Dim quoteNo = CStr(quote.VGridControl1.GetCellValue(quote.editorRowInvoiceNumber, 1))
        Assert.StartsWith("Q", quoteNo)

        Assert.Empty(Scan(quote.cmbMaterialSearch, "SOQ01"))
        Assert.Empty(Scan(quote.cmbMaterialSearch, "SOQ01"))
        ' An unknown barcode is not found in the screen's item list: nothing is added, and the
        ' lookup's message is shown.
        Assert.Equal({"This Barcode is not Exists" & Environment.NewLine & "Kindly Refresh(F5) the Windows and Try Again."}, Scan(quote.cmbMaterialSearch, "NO-SUCH-CODE"))
        Assert.Equal(1, DirectCast(quote.GridControlBilling.DataSource, DataTable).Rows.Count)
        Assert.Empty(Scan(quote.cmbMaterialSearch, "SOQ02"))
        Assert.Equal(45D, CDec(quote.txtNetAmount.EditValue))
        Dialogs(AddressOf quote.btnSave.PerformClick, Sub(f) Answer(f, 0))
        Dim saved = Query("SELECT * FROM SalesQuoteMaster WHERE Sal_BillNo = '" & quoteNo & "'").Rows(0)
        Assert.Equal({"45.00", "2", "SQ", "A"}, {saved("Sal_NetAmt").ToString(), saved("Sa_NoItem").ToString(), saved("Sal_Type").ToString(), saved("Sal_Status").ToString()})
        Assert.Equal("SO TEST INK:1.000:25.00|SO TEST PEN:2.000:20.00", Items("SalesQuoteItems", saved("Sal_ID")))
        Assert.Contains("Quote No : " & quoteNo, DevExpress.XtraPrinting.TextPrinter.LastPrintedText)
        Assert.Equal(100D, Stock(pen))
        Assert.NotEqual(quoteNo, CStr(quote.VGridControl1.GetCellValue(quote.editorRowInvoiceNumber, 1)))

        ' Opened again from the day's quotations, the pen's quantity changed to 3 and saved as an update.
        Dialogs(AddressOf quote.barbtnopenbill.PerformClick, Sub(f) Answer(f, CInt(saved("Sal_ID"))))
        Assert.Equal("Update F12", quote.btnSave.Caption)
        Dim view = quote.GridViewPOS
        Dim penRow = Enumerable.Range(0, view.RowCount).First(Function(i) CInt(view.GetRowCellValue(i, "M_TRID")) = pen)
        Assert.True(view.PerformEdit(penRow, quote.GridColumnQty, 3D))
        quote.RepositoryItemTextEditQty.RaiseKeyDown(New DevExpress.XtraEditors.TextEdit With {.EditValue = 3D}, New KeyEventArgs(Keys.Enter))
        Assert.Equal(55D, CDec(quote.txtNetAmount.EditValue))
        Dialogs(AddressOf quote.btnSave.PerformClick, Sub(f) Answer(f, 0))
        Assert.Equal(55D, CDec(Scalar("SELECT Sal_NetAmt FROM SalesQuoteMaster WHERE Sal_ID = " & saved("Sal_ID").ToString())))
        Assert.Equal("SO TEST INK:1.000:25.00|SO TEST PEN:3.000:30.00", Items("SalesQuoteItems", saved("Sal_ID")))
        Assert.Matches("Net +55.00", DevExpress.XtraPrinting.TextPrinter.LastPrintedText)
        quote.Close()

        ' The POS takes the quotation into a bill; saved, the bill holds its lines and the quotation is released.
        If Forms.Sale.Visible Then Forms.Sale.Close()
        Dim sale = Forms.Sale
        sale.Show()
        Application.DoEvents()
        Dialogs(AddressOf sale.barbtnSalesOrder.PerformClick, Sub(f) Answer(f, CInt(saved("Sal_ID"))))
        Assert.Equal(55D, CDec(sale.txtNetAmount.EditValue))
        Assert.Equal("Cash F12", sale.btnSave.Caption)
        Dim lastBill = Scalar("SELECT IFNULL(MAX(Sal_ID), 0) FROM SalesMaster")
        Dim saleShown = Dialogs(AddressOf sale.btnSave.PerformClick, Sub(f) Answer(f, 0))
        Assert.Empty(saleShown)
        Dim bill = Query("SELECT m.* FROM SalesMaster m WHERE m.Sal_ID > " & lastBill.ToString() & " AND EXISTS (SELECT 1 FROM SalesItems i WHERE i.Sal_ID = m.Sal_ID AND i.M_TRID = " & pen & ")").Rows(0)
        Assert.Equal("55.00", bill("Sal_NetAmt").ToString())
        Assert.Equal("SO TEST INK:1.000:25.00|SO TEST PEN:3.000:30.00", Items("SalesItems", bill("Sal_ID")))
        Assert.Equal(97D, Stock(pen))
        Assert.Equal("C", Scalar("SELECT Sal_Status FROM SalesQuoteMaster WHERE Sal_ID = " & saved("Sal_ID").ToString()))
        Assert.Equal(0, Query("CALL SalesQuoteMaster_rpt(CURDATE(), CURDATE(), 1, 1, 1, NULL)").Select("Sal_ID = " & saved("Sal_ID").ToString()).Length)
        sale.Close()
    End Sub

    ''' <summary>3 + 1.5 + 1: the quotation's total quantity is 5.500 on the screen and when saved.</summary>
    <Fact>
    Public Sub A_quotation_keeps_the_fractions_of_its_total_quantity()
        LoggedIn()
        Material("SOQ01", "SO TEST PEN", 10D) : Material("SOQ02", "SO TEST INK", 25D) : Material("SOQ03", "SO TEST WIRE", 6D)
        Dim main = Forms.MDIForm
        Invoke(main, "RightMenu", "")
        If Forms.SalesOrder.Visible Then Forms.SalesOrder.Close()
        MessagesOf(AddressOf main.barbtnSalesOrder.PerformClick)
        Dim quote = Forms.SalesOrder
        Dim quoteNo = CStr(quote.VGridControl1.GetCellValue(quote.editorRowInvoiceNumber, 1))
        For Each code In {"3*SOQ01", "1.5*SOQ03", "SOQ02"}
            Assert.Empty(Scan(quote.cmbMaterialSearch, code))
        Next
        Assert.Equal(5.5D, CDec(quote.VGridControl1.GetCellValue(quote.editorRowTotalQty, 13)))
        Assert.Empty(Dialogs(AddressOf quote.btnSave.PerformClick, Sub(f) Answer(f, 0)))
        Assert.Equal(5.5D, CDec(Scalar("SELECT Sal_Qty FROM SalesQuoteMaster WHERE Sal_BillNo = '" & quoteNo & "'")))
        quote.Close()
    End Sub

    ''' <summary>
    ''' The screen takes its search mode (0 starts with, 1 contains, 2 ends with) from the POS
    ''' settings' SearchMode row at load.
    ''' </summary>
    <Fact>
    Public Sub The_search_mode_of_the_POS_settings_is_taken_at_load()
        LoggedIn()
        Dim row = MCaluation.POSSettingsdt.Rows.Add("SearchMode", "1")
        Try
            Dim quote = Opened(New SalesOrder)
            Assert.True(quote.barchkcontain.Checked)
            Assert.False(quote.barchkstartwith.Checked)
            quote.Close()
        Finally
            MCaluation.POSSettingsdt.Rows.Remove(row)
        End Try
    End Sub
End Class
