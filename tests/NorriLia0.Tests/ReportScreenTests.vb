Imports NorriLia._0

''' <summary>002's report screens that the menus open, each opened by its main menu item,
''' over what the accounts, purchase and POS procedures saved on one day.</summary>
Public Class ReportScreenTests

    ''' <summary>
    ''' Saved deletes every voucher, bill and purchase dated on this day before saving its own, so
    ''' the counts and totals asserted below cover only what Saved adds.
    ''' </summary>
    Private Shared ReadOnly Day As New Date(2032, 7, 17)
    ''' <summary>
    ''' Shared by every test in the class. It is set only as the last step of Saved, so if an
    ''' assertion inside Saved fails, the next test repeats the whole cleanup and save.
    ''' </summary>
    Private Shared _saved As Boolean

    ''' <summary>Procedure parameters as the program builds them (its own SqlClient), from name/value pairs.</summary>
    Private Shared Function P(ParamArray pairs As Object()) As Array
        ' The type is looked up in the program's own assembly. The arrays built here must match
        ' what dbClass's methods take, which the test project's own SqlParameter might not.
        Dim t = GetType(dbClass).Assembly.GetType("System.Data.SqlClient.SqlParameter")
        ' Integer division sets the length, so an odd count of arguments drops the last name with
        ' no value. For example, seven arguments give three parameters.
        Dim a = Array.CreateInstance(t, pairs.Length \ 2)
        For i = 0 To a.Length - 1
            ' Each parameter is built from its (name, value) pair through the type's two-argument
            ' constructor. A null value must be passed as DBNull.Value, as the purchase's @SID is.
            a.SetValue(Activator.CreateInstance(t, pairs(2 * i), pairs(2 * i + 1)), i)
        Next
        Return a
    End Function

    ''' <summary>
    ''' Once per run, after removing what earlier runs saved: customers R17C1 (opening 100 Dr) and R17C2
    ''' (Customer_Insert); on Day a receipt of 30 from R17C1 into cash (journalPayment) and a journal of
    ''' 50 from R17C2 to R17C1 (journalPayment2); a purchase of 10 tea at 4, 2 jam at 30 and 5 salt at 2
    ''' (Purchase_Insert); cash bills R17-1 of R17C1 (3 tea, 24) and R17-2 (1 tea, 1 jam: 48) (Sales_Insert).
    ''' </summary>
    Private Shared Sub Saved()
        ' Install runs on every call, before the once-per-run check. Only the deletes and inserts
        ' below are skipped after the first success.
        Install("1")
        If _saved Then Return
        Dim d = "'" & Day.ToString("yyyy-MM-dd") & "'"
        ' The deletes run child-to-parent through LEFT JOINs, so a voucher with no entries or
        ' adjustments is still removed. Anything on Day from other runs would otherwise change the
        ' record counts.
        Query("DELETE a, j, v FROM JOUR_VOUCHER v LEFT JOIN JOUR_ENTRY j ON j.RefId = v.RefId LEFT JOIN JOUR_ADJ a ON a.RefId = v.RefId WHERE v.ENTRY_DATE = " & d)
        Query("DELETE h, c FROM M_Customer c LEFT JOIN M_Header h ON h.HEAD_ID = c.HEAD_ID WHERE c.CU_Code LIKE 'R17C%'")
        Query("DELETE m, i, p, c FROM SalesMaster m LEFT JOIN SalesItems i ON i.Sal_ID = m.Sal_ID LEFT JOIN SalesPayment p ON p.Sal_ID = m.Sal_ID " &
              "LEFT JOIN CustomerPoint c ON c.Sal_ID = m.Sal_ID WHERE DATE(m.Sal_Date) = " & d)
        ' The GRN number is also matched, so a purchase saved under R17GRN1 on another date cannot
        ' survive to clash with the new insert.
        Query("DELETE p, e, m FROM PurchaseMaster p LEFT JOIN PurchaseEntry e ON e.PM_ID = p.PM_ID LEFT JOIN PurchasePaymode m ON m.PM_ID = p.PM_ID WHERE p.GRNDate = " & d & " OR p.GRNNo = 'R17GRN1'")
        ' Stock rows hang off M_MaterialTR, so the one statement clears the earlier stock as well.
        ' The stock report then sees only this run's purchase and bills.
        Query("DELETE s, t, m FROM M_Material m LEFT JOIN M_MaterialTR t ON t.M_ID = m.M_ID LEFT JOIN M_Stock s ON s.M_TRID = t.M_TRID WHERE m.MaterialName LIKE 'TEST R17%'")
        Dim ids As New List(Of Integer)
        ' Each entry is a name, a purchase rate and a sales rate. The barcode becomes "R17" plus
        ' the name, for example R17TEA with a purchase rate of 4 and a sales and MRP rate of 8.
        For Each m In {({"TEA", "4", "8"}), ({"JAM", "30", "40"}), ({"SALT", "2", "3"})}
            ' Both inserts go in one batch because LAST_INSERT_ID() must give the M_ID of the
            ' material just inserted.
            Query("INSERT INTO M_Material (MaterialName, ShortName, MC_ID, UID, THID) VALUES ('TEST R17 " & m(0) & "', '" & m(0) & "', 1, 1, 1); " &
                  "INSERT INTO M_MaterialTR (M_ID, MBarcode, BatchCode, PurchaseRate, SalesRate, MRPRate) VALUES (LAST_INSERT_ID(), 'R17" & m(0) & "', '', " & m(1) & ", " & m(2) & ", " & m(2) & ")")
            ' The M_TRIDs are kept in the order TEA, JAM, SALT. The purchase and bill strings
            ' below refer to them as ids(0), ids(1) and ids(2).
            ids.Add(CInt(Scalar("SELECT M_TRID FROM M_MaterialTR WHERE MBarcode = 'R17" & m(0) & "'")))
        Next
        Dim db As New dbClass
        Dim err = ""
        Dim heads As New List(Of Integer)
        ' Each customer is a code, a name and an opening amount. R17C1 opens at 100 Dr, which is
        ' the Opening Balance row of the ledger report and the 100.00 debit the trial balance
        ' shows the day before.
        For Each c In {({"R17C1", "R17 Customer One", 100D}), ({"R17C2", "R17 Customer Two", 0D})}
            db._sqlDataAdapter("[Customer_Insert]", P("@CU_Code", c(0), "@CU_CustomerName", c(1), "@CU_MobileNo", "9000000017", "@AMOUNT", c(2), "@DR_CR", "DR", "@COID", 1))
            ' The customer's account head is read back by code, because the journal procedures
            ' take HEAD_IDs rather than customer codes.
            heads.Add(CInt(Scalar("SELECT HEAD_ID FROM M_Customer WHERE CU_Code = '" & c(0) & "'")))
        Next
        ' err receives the procedure's error text and is also the assertion message, so a failing
        ' save reports why.
        Assert.True(db._ExecuteNonQuery("[journalPayment]", P("@Customer", heads(0) & ":received:30:0:0:]", "@ENTRY_DATE", Day, "@COID", 1, "@HEAD_ID", 7,
            "@JStatus", 1, "@USERName", "admin", "@Adjustmenttxt", ""), err), err)
        ' The first record puts 50 in the first amount field for R17C1 and the second record puts
        ' 50 in the second field for R17C2. The reports read these as a 50 debit to R17C1 and a 50
        ' credit to R17C2. Each record ends with "]".
        Assert.True(db._ExecuteNonQuery("[journalPayment2]", P("@Customer", heads(0) & ":moved:50:0:0:]" & heads(1) & ":moved:0:50:0:]", "@ENTRY_DATE", Day,
            "@COID", 1, "@HEAD_ID", heads(0), "@JStatus", 2, "@USERName", "admin"), err), err)
        ' There is one record per material, each starting with its M_TRID. Line amounts are 40 (10
        ' at 4), 60 (2 at 30) and 10 (5 at 2). Their sum of 110 matches @totAmount and the single
        ' pay mode 1 record "1:110:]".
        Assert.True(db._ExecuteNonQuery("[Purchase_Insert]", P("@GRNNo", "R17GRN1", "@BillNo", "SUP-17", "@PurchaseDate", Day, "@SID", DBNull.Value,
            "@Customer", ids(0) & ":4:1:0:0:4:0:1:0:0:0:40:10:4:0.00/0.00:]" & ids(1) & ":30:1:0:0:30:0:1:0:0:0:60:2:30:0.00/0.00:]" & ids(2) & ":2:1:0:0:2:0:1:0:0:0:10:5:2:0.00/0.00:]",
            "@Paymodetxt", "1:110:]", "@totAmount", 110D, "@COID", 1, "@BillAmount", 110D, "@GivenTotal", 110D, "@GRNDate", Day, "@USID", 1), err), err)
        ' Each tuple holds the item string, the net amount, the bill number, the head code, the
        ' number of items and the quantity. R17-1 is 3 tea at 8 = 24. R17-2 is 1 tea at 8 plus 1
        ' jam at 40 = 48, billed to CU000.
        For Each bill In {({ids(0) & ":3:8:8:0:0:0:1:24:AP:0:TEST R17 TEA:]", 24D, "R17-1", "R17C1", 1, 3}),
                          ({ids(0) & ":1:8:8:0:0:0:1:8:AP:0:TEST R17 TEA:]" & ids(1) & ":1:40:40:0:0:0:1:40:AP:0:TEST R17 JAM:]", 48D, "R17-2", "CU000", 2, 2})}
            ' The bills are dated 10:00 on Day. The ageing stock test expects exactly this time as
            ' the tea's and jam's last sale date.
            db._sqlDataAdapter("[Sales_Insert]", P("@Sal_BillNo", bill(2), "@Sa_NoItem", bill(4), "@Sal_Qty", bill(5), "@Sal_TotAmt", bill(1), "@Sal_NetAmt", bill(1),
                "@HEADCode", bill(3), "@Sal_UserID", 1, "@Sal_Date", Day.AddHours(10), "@Sal_LID", 1, "@COID", 1, "@Customer", bill(0),
                "@Paymodetxt", "1:" & bill(1) & ":]", "@PaymodeString", "Cash", "@Sal_GivenAmt", bill(1)))
        Next
        ' This is reached only after every save above has passed its assertions.
        _saved = True
    End Sub

    ''' <summary>Logs in (when the main window is not open) and opens a report screen by its main menu item.</summary>
    Private Shared Function Opened(Of T As Form)(item As Func(Of MDIForm, DevExpress.XtraBars.BarItem)) As T
        ' Saved comes first so the data exists before any screen queries it.
        Saved()
        ' The main window stays open between tests, so the login runs only for the first screen of
        ' a run.
        If Not Application.OpenForms.OfType(Of MDIForm)().Any() Then LogIn("admin", "admin")
        ' The form opens through the menu item's own click handler, so the screen is built exactly
        ' as a user would open it.
        item(NorriLia._0.My.MyProject.Forms.MDIForm).PerformClick()
        ' DoEvents lets the new form show and run its load before it is looked up.
        Application.DoEvents()
        ' Last picks the newest open form of type T. The tests close each form in their Finally
        ' blocks.
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    ''' <summary>Clicks Search and returns the alerts it showed (closed).</summary>
    Private Shared Function Search(f As Form, button As DevExpress.XtraBars.BarItem) As List(Of String)
        ' Open forms are listed before the click, so alerts left from earlier searches are not
        ' counted.
        Dim before = Application.OpenForms.Cast(Of Form).ToList()
        button.PerformClick()
        Dim shown As New List(Of String)
        ' An alert counts only if its form is named AlertForm and it appeared during the click.
        ' Its text is taken from its first Label.
        For Each a In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Name = "AlertForm" AndAlso Not before.Contains(x)).ToList()
            shown.Add(a.Controls.OfType(Of Label).First().Text)
            ' Each alert is closed so the next search does not see it as already open.
            a.Close()
        Next
        Return shown
    End Function

    ''' <summary>The grid's rows in order; with column, only those whose value there starts with prefix.</summary>
    Private Shared Function Rows(grid As DevExpress.XtraGrid.GridControl, Optional column As String = Nothing, Optional prefix As String = "") As DataRow()
        ' The grid must be bound to a DataTable. After a search that finds nothing the DataSource
        ' is Nothing, so this is called only after a search that found rows.
        Return DirectCast(grid.DataSource, DataTable).Rows.Cast(Of DataRow)().Where(Function(r) column Is Nothing OrElse r(column).ToString().StartsWith(prefix)).ToArray()
    End Function

    ''' <summary>The trial balance up to toDate: the rows of the heads whose name starts with prefix, as "debit/credit".</summary>
    Private Shared Function DebitCredit(f As frmtrailbalance, toDate As Date, prefix As String) As IEnumerable(Of String)
        ' The to-date is the only filter set. Search's alerts are ignored here.
        f.bartodate.EditValue = toDate
        Search(f, f.barbtnsearch)
        ' Debit and credit are formatted with two decimals, for example 150 and 30 become
        ' "150.00/30.00".
        Return Rows(f.GridControl1, "HEAD_NAME", prefix).Select(Function(r) CDec(r("Debit")).ToString("0.00") & "/" & CDec(r("Credit")).ToString("0.00"))
    End Function

    Private Shared Function Total(column As DevExpress.XtraGrid.Columns.GridColumn) As Decimal
        ' This takes the first summary item defined on the column. The asserted totals depend on
        ' that item being the footer sum.
        Return CDec(column.Summary(0).SummaryValue)
    End Function

    <Fact>
    Public Sub Ledger_report_shows_a_heads_opening_and_entries_with_the_running_balance()
        Dim f = Opened(Of frmLedgerReport)(Function(m) m.barbtnLedgerReport)
        Try
            ' The ledger combo takes the account head's HEAD_ID from M_Header, not the customer
            ' code.
            f.barcmbledger.EditValue = CInt(Scalar("SELECT HEAD_ID FROM M_Header WHERE HEAD_Code = 'R17C1'"))
            f.barfromdate.EditValue = Day : f.bartodate.EditValue = Day
            Assert.Equal({"3 Record Found"}, Search(f, f.barbtnsearch))
            ' The opening row has an empty VoucherType, so its DESCRIP is shown instead. The
            ' balance runs 100 opening, minus the 30 receipt for 70 Dr, then plus the 50 journal
            ' for 120 Dr.
            Assert.Equal({"Opening Balance:100.00 Dr", "Receipt:70.00 Dr", "Journal:120.00 Dr"},
                         Rows(f.GridControl1).Select(Function(r) If(r("VoucherType").ToString() = "", r("DESCRIP"), r("VoucherType")) & ":" & CDec(r("Balance")).ToString("0.00") & " " & r("DrCr").ToString()))
            ' Debits 100 + 50 = 150 and credits 30 are the footer totals over the three rows.
            Assert.Equal({150D, 30D}, {Total(f.GridColumn5), Total(f.GridColumn6)})
        Finally
            f.Close()
        End Try
    End Sub

    ''' <summary>
    ''' A customer (tag & "C1", tag & " Credit Buyer") and a material (barcode tag & item) made anew,
    ''' and a credit bill (tag & "-1", pay mode 3) of one of it at amount on day, whose vouchers are
    ''' removed; their HEAD_ID and M_TRID.
    ''' </summary>
    Private Shared Function CreditSale(tag As String, item As String, amount As Decimal, day As Date) As (Head As Integer, Item As Object)
        ' With tag R22 and item BAG, the code is R22C1, the material name is "TEST R22 BAG" and
        ' the barcode is R22BAG.
        Dim code = tag & "C1", name = "TEST " & tag & " " & item
        ' Every voucher on the given day is removed, not just this customer's. The callers
        ' therefore pass days a year or more away from Day.
        Query("DELETE a, j, v FROM JOUR_VOUCHER v LEFT JOIN JOUR_ENTRY j ON j.RefId = v.RefId LEFT JOIN JOUR_ADJ a ON a.RefId = v.RefId WHERE v.ENTRY_DATE = '" & day.ToString("yyyy-MM-dd") & "'")
        ' Bills are matched by the customer code in H_Code, so only this customer's earlier bills
        ' go.
        Query("DELETE m, p FROM SalesMaster m LEFT JOIN SalesPayment p ON p.Sal_ID = m.Sal_ID WHERE m.H_Code = '" & code & "'")
        Query("DELETE h, c FROM M_Customer c LEFT JOIN M_Header h ON h.HEAD_ID = c.HEAD_ID WHERE c.CU_Code = '" & code & "'")
        Query("DELETE s, t, m FROM M_Material m LEFT JOIN M_MaterialTR t ON t.M_ID = m.M_ID LEFT JOIN M_Stock s ON s.M_TRID = t.M_TRID WHERE m.MaterialName = '" & name & "'")
        ' The material has a purchase rate of 4, and its sales and MRP rates are the bill amount.
        ' The sale of one item at amount therefore equals its line total.
        Query("INSERT INTO M_Material (MaterialName, ShortName, MC_ID, UID, THID) VALUES ('" & name & "', '" & item & "', 1, 1, 1); " &
              "INSERT INTO M_MaterialTR (M_ID, MBarcode, BatchCode, PurchaseRate, SalesRate, MRPRate) VALUES (LAST_INSERT_ID(), '" & tag & item & "', '', 4, " & amount & ", " & amount & ")")
        ' The M_TRID is kept as Scalar returns it. It is only ever concatenated into procedure
        ' strings.
        Dim id = Scalar("SELECT M_TRID FROM M_MaterialTR WHERE MBarcode = '" & tag & item & "'")
        Dim db As New dbClass
        db._sqlDataAdapter("[Customer_Insert]", P("@CU_Code", code, "@CU_CustomerName", tag & " Credit Buyer", "@AMOUNT", 0D, "@DR_CR", "DR", "@COID", 1))
        ' The item record carries quantity 1, with the amount as rate and line total. The pay mode
        ' record "3:amount:]" and the PaymodeString Credit make this a credit bill.
        db._sqlDataAdapter("[Sales_Insert]", P("@Sal_BillNo", tag & "-1", "@Sal_TotAmt", amount, "@Sal_NetAmt", amount, "@HEADCode", code, "@Sal_UserID", 1,
            "@Sal_Date", day.AddHours(9), "@Sal_LID", 1, "@COID", 1, "@Customer", id & ":1:" & amount & ":" & amount & ":0:0:0:1:" & amount & ":AP:0:" & name & ":]",
            "@Sa_NoItem", 1, "@Sal_Qty", 1, "@Paymodetxt", "3:" & amount & ":]", "@PaymodeString", "Credit"))
        ' The HEAD_ID is read after Sales_Insert, from the customer saved by Customer_Insert
        ' above.
        Return (CInt(Scalar("SELECT HEAD_ID FROM M_Customer WHERE CU_Code = '" & code & "'")), id)
    End Function

    ''' <summary>
    ''' A customer's credit bill of 75.00 and receipts of 30.00 and 25.00: the ledger report closes at
    ''' the 20.00 Dr that Ledger Entry shows (LedgerClosingBal), and the trial balance gives 75.00/55.00.
    ''' </summary>
    <Fact>
    Public Sub Ledger_report_and_trial_balance_count_the_credit_bills_as_the_balance_does()
        Dim f = Opened(Of frmLedgerReport)(Function(m) m.barbtnLedgerReport)
        ' Moving a year past Day keeps CreditSale's whole-day voucher delete away from the
        ' vouchers Saved made on Day.
        Dim d2 = Day.AddYears(1)
        Dim head = CreditSale("R22", "BAG", 75D, d2).Head
        Dim db As New dbClass
        Dim err = ""
        ' The receipts are saved after the credit bill, so the ledger runs 75 Dr, then 75 − 30 =
        ' 45 Dr, then 45 − 25 = 20 Dr.
        For Each amount In {30, 25}
            Assert.True(db._ExecuteNonQuery("[journalPayment]", P("@Customer", head & ":received:" & amount & ":0:0:]", "@ENTRY_DATE", d2, "@COID", 1, "@HEAD_ID", 7,
                "@JStatus", 1, "@USERName", "admin", "@Adjustmenttxt", ""), err), err)
        Next
        ' LedgerClosingBal is called directly and its closeing and DR columns are read. The
        ' report's last running balance is then checked against the same 20.00 Dr.
        Dim shown = Query("CALL LedgerClosingBal(1, '" & head & "', 0)").Rows(0)
        Assert.Equal("20.00 Dr", CDec(shown("closeing")).ToString("0.00") & " " & shown("DR").ToString())
        Try
            f.barcmbledger.EditValue = head
            f.barfromdate.EditValue = d2 : f.bartodate.EditValue = d2
            Search(f, f.barbtnsearch)
            Assert.Equal({"Sales:75.00 Dr", "Receipt:45.00 Dr", "Receipt:20.00 Dr"},
                         Rows(f.GridControl1).Select(Function(r) r("VoucherType") & ":" & CDec(r("Balance")).ToString("0.00") & " " & r("DrCr").ToString()))
        Finally
            f.Close()
        End Try
        ' The trial balance opens only after the ledger form is closed in the Finally above.
        Dim t = Opened(Of frmtrailbalance)(Function(m) m.barbtntrailbalance)
        Try
            ' The credit bill's 75 stands as the debit and the receipts 30 + 25 = 55 as the
            ' credit.
            Assert.Equal({"75.00/55.00"}, DebitCredit(t, d2, "R22 Credit Buyer"))
        Finally
            t.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Day_book_lists_every_voucher_line_of_the_days_and_says_when_there_is_none()
        Dim f = Opened(Of DaybookReport)(Function(m) m.barbtnDaybook)
        Try
            f.barfromdate.EditValue = Day : f.bartodate.EditValue = Day
            ' Each of the two vouchers on Day gives two lines. The receipt of 30 has a cash side
            ' and a customer side, and the journal of 50 has an R17C1 side and an R17C2 side.
            Assert.Equal({"4 Record Found"}, Search(f, f.barbtnsearch))
            Assert.Equal({"Receipt", "Receipt", "Journal", "Journal"}, Rows(f.GridControl1).Select(Function(r) r("VoucherType").ToString()))
            ' Both sides total 30 + 50 = 80.
            Assert.Equal({80D, 80D}, {Total(f.GridColumn6), Total(f.GridColumn7)})
            f.barfromdate.EditValue = Day.AddDays(1) : f.bartodate.EditValue = Day.AddDays(1)
            ' The day after Day has no vouchers. The search then shows this single alert and
            ' leaves the grid with no DataSource.
            Assert.Equal({"No Record Found"}, Search(f, f.barbtnsearch))
            Assert.Null(f.GridControl1.DataSource)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Journal_report_lists_only_the_journal_vouchers()
        Dim f = Opened(Of frmJournalRpt)(Function(m) m.btnJournalReport)
        Try
            f.barfromdate.EditValue = Day : f.bartodate.EditValue = Day
            ' Only the journal of 50 appears, one row per head. The receipt of 30 is left out.
            Assert.Equal({"2 Record Found"}, Search(f, f.barbtnsearch))
            Assert.Equal({"R17 Customer One", "R17 Customer Two"}, Rows(f.GridControl1).Select(Function(r) r("HEAD_NAME").ToString()))
            Assert.Equal({50D, 50D}, {Total(f.GridColumn5), Total(f.GridColumn6)})
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Trial_balance_totals_each_heads_debits_and_credits_up_to_the_date()
        Dim f = Opened(Of frmtrailbalance)(Function(m) m.barbtntrailbalance)
        Try
            ' R17C1 has 100 opening plus 50 journal debit, against 30 received. R17C2 has only the
            ' 50 journal credit. The rows come in that order.
            Assert.Equal({"150.00/30.00", "0.00/50.00"}, DebitCredit(f, Day, "R17 Customer"))
            Dim all = Rows(f.GridControl1)
            ' The footer totals are checked against the sums over every row, not just the R17
            ' rows.
            Assert.Equal(all.Sum(Function(r) CDec(r("Debit"))), Total(f.GridColumn3))
            Assert.Equal(all.Sum(Function(r) CDec(r("Credit"))), Total(f.GridColumn4))
            ' The day before: only the opening balance.
            Assert.Equal({"100.00/0.00"}, DebitCredit(f, Day.AddDays(-1), "R17 Customer"))
        Finally
            f.Close()
        End Try
    End Sub

    ''' <summary>
    ''' A credit sale of 74.50, a receipt of 30.00 from that customer into cash and a credit purchase of
    ''' 40.00 on one day leave the trial balance's totals as far apart as the day before: the bills'
    ''' other sides stand on the Credit Sales and Credit Purchases rows.
    ''' </summary>
    <Fact>
    Public Sub Trial_balance_totals_stay_level_over_credit_bills_and_a_receipt()
        Dim t = Opened(Of frmtrailbalance)(Function(m) m.barbtntrailbalance)
        ' Two years past Day keeps this day's vouchers apart from those of Day and of the
        ' credit-bill test's day.
        Dim d3 = Day.AddYears(2)
        ' The purchase goes before the supplier, since it refers to the supplier by S_ID.
        Query("DELETE p, e, m FROM PurchaseMaster p LEFT JOIN PurchaseEntry e ON e.PM_ID = p.PM_ID LEFT JOIN PurchasePaymode m ON m.PM_ID = p.PM_ID WHERE p.GRNNo = 'R25GRN1'")
        Query("DELETE h, s FROM M_Supplier s LEFT JOIN M_Header h ON h.HEAD_TYPE = 'SU' AND h.REF_ID = s.S_ID WHERE s.S_Code = 'R25S1'")
        ' The header insert runs in the same batch, so LAST_INSERT_ID() links it to the new
        ' supplier through REF_ID, with HEAD_TYPE SU.
        Query("INSERT INTO M_Supplier (S_Code, C_CompanyName, S_SupplierName, COID) VALUES ('R25S1', 'R25 Supplier', 'R25 Supplier', 1); " &
              "INSERT INTO M_Header (HEAD_Code, HEAD_NAME, HEAD_TYPE, AMOUNT, DR_CR, COID, REF_ID) VALUES ('R25S1', 'R25 Supplier', 'SU', 0, 'CR', 1, LAST_INSERT_ID())")
        Dim sale = CreditSale("R25", "CUP", 74.5D, d3)
        Dim db As New dbClass
        Dim err = ""
        Assert.True(db._ExecuteNonQuery("[journalPayment]", P("@Customer", sale.Head & ":received:30:0:0:]",
            "@ENTRY_DATE", d3, "@COID", 1, "@HEAD_ID", 7, "@JStatus", 1, "@USERName", "admin", "@Adjustmenttxt", ""), err), err)
        ' The purchase buys 10 of the sale's material at 4, for a total of 40. Its pay mode record
        ' "2:40:]" is the credit purchase, billed to the R25S1 supplier.
        Assert.True(db._ExecuteNonQuery("[Purchase_Insert]", P("@GRNNo", "R25GRN1", "@BillNo", "SUP-25", "@PurchaseDate", d3, "@SID", Scalar("SELECT S_ID FROM M_Supplier WHERE S_Code = 'R25S1'"),
            "@Customer", sale.Item & ":4:1:0:0:4:0:1:0:0:0:40:10:4:0.00/0.00:]", "@Paymodetxt", "2:40:]", "@totAmount", 40D, "@COID", 1, "@BillAmount", 40D,
            "@GivenTotal", 40D, "@GRNDate", d3, "@USID", 1), err), err)
        Try
            ' Only the search matters here: it fills the grid up to the day before, and the rows
            ' returned are not used.
            DebitCredit(t, d3.AddDays(-1), "")
            ' This difference is taken before d3's entries count. If d3 added unequal debits and
            ' credits, the difference asserted next would change.
            Dim apart = Total(t.GridColumn3) - Total(t.GridColumn4)
            ' The prefix R25 matches both R25 Credit Buyer (74.50 sale debit, 30 receipt credit)
            ' and R25 Supplier (40 purchase credit), in that order.
            Assert.Equal({"74.50/30.00", "0.00/40.00"}, DebitCredit(t, d3, "R25"))
            Assert.Equal(apart, Total(t.GridColumn3) - Total(t.GridColumn4))
            ' The trailing space in the prefix keeps the match to heads whose name begins with the
            ' word Credit.
            Assert.Equal(2, Rows(t.GridControl1, "HEAD_NAME", "Credit ").Length)
        Finally
            t.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Sales_report_lists_the_bill_lines_of_the_days()
        Dim f = Opened(Of frmSalesDetail_rpt)(Function(m) m.barbtnsalesreport)
        Try
            f.barfromdate.EditValue = Day : f.bartodate.EditValue = Day
            ' The three lines are R17-1's tea and R17-2's tea and jam.
            Assert.Equal({"3 Record Found"}, Search(f, f.barbtnsearch))
            Assert.Equal({"TEST R17 TEA", "TEST R17 TEA", "TEST R17 JAM"}, Rows(f.GridControl1).Select(Function(r) r("MaterialName").ToString()))
            ' Quantities total 3 + 1 + 1 = 5 and amounts total 24 + 8 + 40 = 72.
            Assert.Equal({5D, 72D}, {Total(f.GridColumn5), Total(f.GridColumn9)})
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Sales_summary_gives_quantity_and_amount_per_material()
        Dim f = Opened(Of frmSalesstocksummarys)(Function(m) m.barbtnSalessummary)
        Try
            f.barfromdate.EditValue = Day : f.bartodate.EditValue = Day
            Assert.Equal({"2 Record Found"}, Search(f, f.barbtnsearch))
            ' The tea from both bills is summed to 3 + 1 = 4 for 24 + 8 = 32. Jam is 1 for 40. The
            ' rows come in name order.
            Assert.Equal({"TEST R17 JAM:1:40", "TEST R17 TEA:4:32"}, Rows(f.GridControl1).Select(Function(r) r("MaterialName") & ":" & CDec(r("Quantity")).ToString("0") & ":" & CDec(r("Amount")).ToString("0")))
            Assert.Equal(72D, Total(f.GridColumn3))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Customer_bill_report_lists_the_chosen_customers_bills()
        Dim f = Opened(Of frmCustomerSales_rpt)(Function(m) m.barbtnCutomerbill)
        Try
            ' The customer combo and Search must be enabled as soon as the screen opens.
            Assert.True(f.cmbcustomerr.Enabled AndAlso f.barbtnsearch.Enabled)
            ' The combo is set by customer code. Its displayed text is checked after the search.
            f.cmbcustomerr.EditValue = "R17C1"
            f.barfromdate.EditValue = Day : f.bartodate.EditValue = Day
            Assert.Equal({"1 Record Found"}, Search(f, f.barbtnsearch))
            Assert.Equal("R17 Customer One", f.cmbcustomerr.Text)
            Assert.Equal("R17-1", Rows(f.GridControl1).Single()("Sal_BillNo"))
            ' Only R17-1's 3 tea for 24 count, since R17-2 went to CU000.
            Assert.Equal({3D, 24D}, {Total(f.GridColumn3), Total(f.GridColumn4)})
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Stock_report_shows_the_stock_of_each_material_and_location()
        Dim f = Opened(Of frmStock_rpt)(Function(m) m.BarbtnStockRpt)
        Try
            ' No filter is set, so every material is returned. Only the R17 barcodes are checked.
            Search(f, f.barbtnsearch)
            ' Stock is the purchase less the bills. Tea is 10 − 3 − 1 = 6, jam is 2 − 1 = 1, and
            ' salt is 5 with no sale.
            Assert.Equal({"R17JAM:Main Branch:1", "R17SALT:Main Branch:5", "R17TEA:Main Branch:6"},
                         Rows(f.GridControl1, "MBarcode", "R17").Select(Function(r) r("MBarcode") & ":" & r("LocationName") & ":" & CDec(r("S_Quantity")).ToString("0")))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Purchase_summary_lists_the_purchase_lines_of_the_days()
        Dim f = Opened(Of frmPurchaseReportDetail)(Function(m) m.barbtnPurchaseDetailsreport)
        Try
            f.barfromdate.EditValue = Day : f.bartodate.EditValue = Day
            Assert.Equal({"3 Record Found"}, Search(f, f.barbtnsearch))
            ' The three lines all belong to the one purchase, R17GRN1.
            Assert.Equal({"R17GRN1"}, Rows(f.GridControl1).Select(Function(r) r("GRNNo").ToString()).Distinct())
            ' Quantities total 10 + 2 + 5 = 17 and amounts total 40 + 60 + 10 = 110.
            Assert.Equal({17D, 110D}, {Total(f.GridColumn8), Total(f.GridColumn11)})
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Ageing_stock_lists_what_is_in_stock_and_unsold_since_the_date_with_its_last_sale()
        Dim f = Opened(Of frmdeadstock)(Function(m) m.barbtnageingstock)
        Try
            f.barfromdate.EditValue = Day
            Search(f, f.barbtnsearch)
            ' From Day on, tea and jam were sold at 10:00 on Day, so only salt is listed. It has
            ' never been sold, so its last sale date is empty.
            Assert.Equal({"R17SALT:"}, Rows(f.GridControl1, "MBarcode", "R17").Select(Function(r) r("MBarcode") & ":" & r("LastSaleDate").ToString()))
            f.barfromdate.EditValue = Day.AddDays(1)
            Search(f, f.barbtnsearch)
            ' From the day after, none of the three has been sold since, so all are listed. Tea
            ' and jam show their last sale at 10:00 on Day.
            Assert.Equal({"R17SALT:", "R17JAM:" & Day.AddHours(10).ToString(), "R17TEA:" & Day.AddHours(10).ToString()},
                         Rows(f.GridControl1, "MBarcode", "R17").Select(Function(r) r("MBarcode") & ":" & r("LastSaleDate").ToString()))
        Finally
            f.Close()
        End Try
    End Sub

End Class
