Imports DevExpress.XtraPrinting
Imports NorriLia._0

''' <summary>002's report jobs: sales master, sales profit, overall stock, pay mode and
''' purchase master reports, over a purchase and two bills saved by the purchase and POS procedures.</summary>
Public Class ReportTests

    ''' <summary>
    ''' Saved removes every bill and purchase dated on this day before saving its own, so the report
    ''' counts below cover only those.
    ''' </summary>
    Private Shared ReadOnly Day As New Date(2030, 2, 10)

    Private Shared Function IdOf(barcode As String) As Integer
        ' The barcode is assumed to belong to one saved material row.
        Return CInt(Scalar("SELECT M_TRID FROM M_MaterialTR WHERE MBarcode = '" & barcode & "'"))
    End Function

    ''' <summary>The parameters of a procedure call as the program builds them (its own SqlClient's
    ''' SqlParameter, a name the test project sees twice), from name/value pairs.</summary>
    Private Shared Function P(ParamArray pairs As Object()) As Array
        ' The SqlParameter type must come from dbClass's assembly for its procedure methods to
        ' take the array. An odd count of arguments drops the last name.
        Dim t = GetType(dbClass).Assembly.GetType("System.Data.SqlClient.SqlParameter")
        Dim a = Array.CreateInstance(t, pairs.Length \ 2)
        For i = 0 To a.Length - 1
            a.SetValue(Activator.CreateInstance(t, pairs(2 * i), pairs(2 * i + 1)), i)
        Next
        Return a
    End Function

    ''' <summary>
    ''' A login's state, then (after removing what earlier runs saved on Day) two test materials with no
    ''' stock, one purchase of 10 soap at 6 and 5 rice at 20 with 15 freight (Purchase_Insert, as frmGRN3
    ''' saves), and two bills (Sales_Insert, as the POS saves): 2 soap paid cash 20, and 1 soap + 1 rice
    ''' paid 10 cash and 25 card.
    ''' </summary>
    Private Shared Sub Saved()
        ' There is no once-per-run flag here, so every test repeats the cleanup and saves anew,
        ' and each starts from the same stock.
        Install("1")
        G_COID = 1 : G_LID = 1 : G_StID = 1 : G_UserID = "admin" : G_UserName = "Administrator"
        exeStatus = 0
        Dim d = "'" & Day.ToString("yyyy-MM-dd") & "'"
        ' The RPT- bill numbers are also matched, so bills saved under those numbers on another
        ' date are removed too. SalesFree rows go with their bills.
        Query("DELETE m, i, p, c, f FROM SalesMaster m LEFT JOIN SalesItems i ON i.Sal_ID = m.Sal_ID LEFT JOIN SalesPayment p ON p.Sal_ID = m.Sal_ID " &
              "LEFT JOIN CustomerPoint c ON c.Sal_ID = m.Sal_ID LEFT JOIN SalesFree f ON f.Sal_ID = m.Sal_ID WHERE DATE(m.Sal_Date) = " & d & " OR m.Sal_BillNo LIKE 'RPT-%'")
        Query("DELETE p, e, o, m FROM PurchaseMaster p LEFT JOIN PurchaseEntry e ON e.PM_ID = p.PM_ID LEFT JOIN PurchaseOtherExp o ON o.PM_ID = p.PM_ID " &
              "LEFT JOIN PurchasePaymode m ON m.PM_ID = p.PM_ID WHERE p.GRNDate = " & d & " OR p.GRNNo = 'RPTGRN1'")
        ' Deleting the materials also removes their M_Stock rows, so the stock starts at zero
        ' before the purchase.
        Query("DELETE s, t, m FROM M_Material m LEFT JOIN M_MaterialTR t ON t.M_ID = m.M_ID LEFT JOIN M_Stock s ON s.M_TRID = t.M_TRID WHERE m.MaterialName LIKE 'TEST RPT%'")
        ' Soap (TR1001) has a purchase rate of 6 and sells at 10. Rice (TR1002) has a purchase
        ' rate of 20 and sells at 25. Each M_MaterialTR insert follows its material so that
        ' LAST_INSERT_ID() gives that material's M_ID.
        Query("INSERT INTO M_Material (MaterialName, ShortName, MC_ID, UID, THID, TaxType) VALUES ('TEST RPT SOAP', 'TEST RPT SOAP', 1, 1, 1, 0); " &
              "INSERT INTO M_MaterialTR (M_ID, MBarcode, BatchCode, PurchaseRate, SalesRate, MRPRate) VALUES (LAST_INSERT_ID(), 'TR1001', 'TR1001', 6, 10, 10); " &
              "INSERT INTO M_Material (MaterialName, ShortName, MC_ID, UID, THID, TaxType) VALUES ('TEST RPT RICE', 'TEST RPT RICE', 1, 1, 1, 0); " &
              "INSERT INTO M_MaterialTR (M_ID, MBarcode, BatchCode, PurchaseRate, SalesRate, MRPRate) VALUES (LAST_INSERT_ID(), 'TR1002', 'TR1002', 20, 25, 25);")
        ' The ids must be read after the inserts. The purchase and bill strings start each record
        ' with them.
        Dim soap = IdOf("TR1001"), rice = IdOf("TR1002")
        Dim db As New dbClass
        Dim err As String = ""
        ' The lines are 10 soap at 6 = 60 and 5 rice at 20 = 100. With the other expense record
        ' "11:15:]" that makes 175, paid in one cash record "1:175:]". The purchase master test
        ' checks 175, one expense and 15.
        Assert.True(db._ExecuteNonQuery("[Purchase_Insert]", P("@GRNNo", "RPTGRN1", "@BillNo", "SUP-77", "@PurchaseDate", Day, "@SID", DBNull.Value,
            "@Customer", soap & ":6:1:0:0:6:0:1:0:0:0:60:10:6:0.00/0.00:]" & rice & ":20:1:0:0:20:0:1:0:0:0:100:5:20:0.00/0.00:]",
            "@Paymodetxt", "1:175:]", "@OtherExptxt", "11:15:]", "@accountname", "", "@totAmount", 175D, "@COID", 1, "@BillAmount", 175D,
            "@GivenTotal", 175D, "@GRNDate", Day, "@USID", 1), err), err)
        ' Each tuple holds the item string, the pay mode records, the net amount and the bill
        ' number. RPT-1 is 2 soap = 20 in cash. RPT-2 is 1 soap + 1 rice = 35, split into pay mode
        ' 1 for 10 and pay mode 2 for 25.
        For Each bill In {({soap & ":2:10:10:0:0:0:1:20:AP:0:TEST RPT SOAP:]", "1:20:]", 20D, "RPT-1"}),
                          ({soap & ":1:10:10:0:0:0:1:10:AP:0:TEST RPT SOAP:]" & rice & ":1:25:25:0:0:0:1:25:AP:0:TEST RPT RICE:]", "1:10:]2:25:]", 35D, "RPT-2"})}
            db._sqlDataAdapter("[Sales_Insert]", P("@Sal_BillNo", bill(3), "@Sa_NoItem", 1, "@Sal_Qty", 2, "@Sal_TotAmt", bill(2), "@Sal_NetAmt", bill(2),
                "@HEADCode", "CU000", "@Sal_UserID", 1, "@Sal_Date", Day.AddHours(10), "@Sal_LID", 1, "@Sal_Type", "SS", "@COID", 1,
                "@Customer", bill(0), "@Paymodetxt", bill(1), "@Sal_SYS", Environment.MachineName, "@Sal_GivenAmt", bill(2)))
        Next
    End Sub

    Private Shared Function Opened(Of T As Form)(f As T) As T
        ' Unlike the menu route, the given form instance is shown directly. DoEvents lets its load
        ' run before the test sets its filters.
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub Sales_master_report_lists_the_days_bills_with_lines_and_pay_modes_and_sets_home_delivery()
        Saved()
        Dim f = Opened(Forms.frmSalesMasterrpt)
        Try
            f.barfromdate.EditValue = Day : f.bartodate.EditValue = Day
            ' The alert is matched with Contains, since the click may show other alerts as well.
            Assert.Contains("2 Record Found", AlertsOf(Sub() f.barbtnsearch.PerformClick()))
            Dim bills = DirectCast(f.GridControlPurchaseMasterrpt.DataSource, DataTable)
            ' 20 + 35 = 55 over the two bills.
            Assert.Equal(55D, bills.Rows.Cast(Of DataRow)().Sum(Function(r) CDec(r("Sal_NetAmt"))))
            ' Rows(1) is RPT-2, with its soap and rice lines and its cash and card records as
            ' child rows.
            Assert.Equal(2, bills.Rows(1).GetChildRows("ProductDetails").Length)
            Assert.Equal({"Cash", "Card"}, bills.Rows(1).GetChildRows("Paymode").Select(Function(r) CStr(r("PayModeType"))))
            ' Pop-up menu on the second bill: Home Delivery > Delivered.
            Dim menu = f.GridViewPurchaseMaster.PerformPopupMenu(1)
            Dim delivery = menu.Items.OfType(Of DevExpress.Utils.Menu.DXSubMenuItem).Single(Function(m) m.Caption = "Home Delivery")
            AlertsOf(Sub() delivery.Items.Cast(Of DevExpress.Utils.Menu.DXMenuItem).Single(Function(m) m.Caption = "Delivered").PerformClick())
            ' Delivered is checked as stored in SalesMaster as HomeDelivery 2.
            Assert.Equal(2, CInt(Scalar("SELECT HomeDelivery FROM SalesMaster WHERE Sal_ID = " & CInt(bills.Rows(1)("Sal_ID")))))
            ' Set Customerpoints: the customer picked in the dialog is put on the bill.
            WithDialogs(Sub() menu.Items.Cast(Of DevExpress.Utils.Menu.DXMenuItem).Single(Function(m) m.Caption = "Set Customerpoints").PerformClick(),
                        Sub(dlg)
                            ' The handler sees every dialog the click opens and only acts on the
                            ' customer one.
                            Dim c = TryCast(dlg, frmcustomer)
                            If c Is Nothing Then Return
                            c.cmbaccountname.EditValue = "CU001"
                            c.btnLogin.PerformClick()
                        End Sub)
            ' Choosing CU001 in the dialog changes the bill's H_Code from CU000.
            Assert.Equal("CU001", CStr(Scalar("SELECT H_Code FROM SalesMaster WHERE Sal_ID = " & CInt(bills.Rows(1)("Sal_ID")))))
            ' Bill Preview shows the bill's A4 print.
            Dim preview As String = Nothing
            ' The preview text is captured from the dialog, and the bill number must appear in it.
            WithDialogs(Sub() menu.Items.Cast(Of DevExpress.Utils.Menu.DXMenuItem).Single(Function(m) m.Caption = "Bill Preview").PerformClick(),
                        Sub(dlg) preview = TryCast(dlg, TextPreviewForm)?.PreviewText)
            Assert.Contains(CStr(bills.Rows(1)("Sal_BillNo")), preview)
            ' A day with no bills: the search says so, nothing fails.
            f.barfromdate.EditValue = Day.AddDays(1) : f.bartodate.EditValue = Day.AddDays(1)
            ' Exactly one alert is shown, and the search does not fail on the empty result.
            Assert.Equal({"No Record Found"}, AlertsOf(Sub() f.barbtnsearch.PerformClick()))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Sales_profit_report_shows_each_sold_line_with_its_cost_and_profit()
        Saved()
        Dim f = Opened(Forms.frmSalesProfitReport)
        Try
            f.barfromdate.EditValue = Day : f.bartodate.EditValue = Day
            ' The three lines are RPT-1's soap and RPT-2's soap and rice.
            Assert.Contains("3 Record Found", AlertsOf(Sub() f.barbtnsearch.PerformClick()))
            Dim lines = DirectCast(f.GridControl1.DataSource, DataTable)
            Assert.Equal(55D, lines.Rows.Cast(Of DataRow)().Sum(Function(r) CDec(r("TotalAmt"))))
            ' Cost is taken at the purchase rates: 3 soap at 6 = 18 plus 1 rice at 20 = 20, total
            ' 38. The 15 expense is not spread into it.
            Assert.Equal(38D, lines.Rows.Cast(Of DataRow)().Sum(Function(r) CDec(r("CostTot"))))
            ' Profit is 55 − 38 = 17.
            Assert.Equal(17D, lines.Rows.Cast(Of DataRow)().Sum(Function(r) CDec(r("GridColumnProfit"))))
            f.barfromdate.EditValue = Day.AddDays(1) : f.bartodate.EditValue = Day.AddDays(1)
            Assert.Equal({"No Record Found"}, AlertsOf(Sub() f.barbtnsearch.PerformClick()))
            Assert.Null(f.GridControl1.DataSource)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Overall_stock_report_shows_the_stock_purchases_and_bills_leave_and_filters_by_barcode()
        Saved()
        Dim f = Opened(Forms.frmStockadm_rpt)
        Try
            ' Fetching may show other alerts, but exactly one of them must end with Record Found.
            Assert.Single(AlertsOf(Sub() f.barbtnFetching.PerformClick()).Where(Function(a) a.EndsWith("Record Found")))
            Columntype = 0
            f.BareditBarcode.EditValue = "TR1001"
            ' The barcode filter keeps soap and hides rice in the rendered pivot.
            f.bareditSearch.PerformClick()
            Dim shown = f.PivotGridControl_Stock.GetRenderedText()
            Assert.Contains("TEST RPT SOAP", shown)
            Assert.DoesNotContain("TEST RPT RICE", shown)
            ' Soap stock is 10 bought − 2 − 1 sold = 7. The pivot must show the same figure.
            Assert.Equal(7D, CDec(Scalar("SELECT S_Quantity FROM M_Stock WHERE LID = 1 AND M_TRID = " & IdOf("TR1001"))))
            Assert.Contains("7", shown)
            ' Clearing the filter brings rice back into the rendered pivot.
            f.barbtnclearfilter.PerformClick()
            Assert.Contains("TEST RPT RICE", f.PivotGridControl_Stock.GetRenderedText())
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Pay_mode_report_shows_the_amount_of_each_pay_mode_of_the_days_bills()
        Saved()
        Dim f = Opened(Forms.frmpaymode_rpt)
        Try
            f.barfromdate.EditValue = Day : f.bartodate.EditValue = Day
            ' One row per payment record: cash 20, cash 10 and card 25.
            Assert.Contains("3 Record Found", AlertsOf(Sub() f.barbtnsearch.PerformClick()))
            Dim rows = DirectCast(f.PivotGridControl1.DataSource, DataTable).Rows.Cast(Of DataRow)()
            ' Cash is 20 + 10 = 30 and card is 25, summed from the pivot's source rows.
            Assert.Equal(30D, rows.Where(Function(r) CStr(r("PayModeType")) = "Cash").Sum(Function(r) CDec(r("Amount"))))
            Assert.Equal(25D, rows.Where(Function(r) CStr(r("PayModeType")) = "Card").Sum(Function(r) CDec(r("Amount"))))
            Assert.Contains("Card", f.PivotGridControl1.GetRenderedText())
            f.barfromdate.EditValue = Day.AddDays(1) : f.bartodate.EditValue = Day.AddDays(1)
            Assert.Equal({"No Record Found"}, AlertsOf(Sub() f.barbtnsearch.PerformClick()))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Purchase_master_report_shows_the_purchase_with_its_lines_expenses_and_payments_and_a_detail_view()
        Saved()
        Dim f = Opened(Forms.frmrptPurchaseMaster)
        Try
            ' This screen uses its own date editors, barfromdated and bartodated.
            f.barfromdated.EditValue = Day : f.bartodated.EditValue = Day
            Assert.Contains("1 Record Found", AlertsOf(Sub() f.barbtnsearch.PerformClick()))
            Dim master = DirectCast(f.GridControlPurchaseMasterrpt.DataSource, DataTable)
            Assert.Equal("RPTGRN1", CStr(master.Rows(0)("GRNNo")))
            Assert.Equal(175D, CDec(master.Rows(0)("TotalAmt")))
            ' The single other expense of 15 is counted on the master row and listed as its child.
            Assert.Equal(1, CInt(master.Rows(0)("OtherCount")))
            Assert.Equal(2, master.Rows(0).GetChildRows("ProductDetails").Length)
            Assert.Equal(15D, CDec(master.Rows(0).GetChildRows("OtherExpenses").Single()("OAmount")))
            ' The detail view rebinds the grid to a flat table with one row per purchase line.
            f.barDetailview.PerformClick()
            Assert.True(f.barDetailview.Checked)
            Dim flat = DirectCast(f.GridControlPurchaseMasterrpt.DataSource, DataTable)
            Assert.Equal({"TEST RPT SOAP", "TEST RPT RICE"}, flat.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("MaterialName"))))
            ' A second click leaves the detail view before the empty-day search.
            f.barDetailview.PerformClick()
            f.barfromdated.EditValue = Day.AddDays(1) : f.bartodated.EditValue = Day.AddDays(1)
            Assert.Equal({"No Record Found"}, AlertsOf(Sub() f.barbtnsearch.PerformClick()))
        Finally
            f.Close()
        End Try
    End Sub

End Class
