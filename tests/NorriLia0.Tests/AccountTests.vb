Imports NorriLia._0

''' <summary>002's accounts: ledger entry (payment, receipt, journal), receipts against bills,
''' credit sales collection and the current outstanding.</summary>
Public Class AccountTests

    ''' <summary>The state a login leaves: company, location, user, admin settings.</summary>
    Private Shared Sub LoggedIn()
        Install("1")
        G_COID = 1 : G_LID = 1 : G_StID = 1 : G_UserID = "admin"
        AdmApply("")
    End Sub

    ''' <summary>
    ''' shown, after checking that the cash drawer a saved voucher opens (winspool.drv's stand-in)
    ''' showed nothing.
    ''' </summary>
    Private Shared Function Drawer(shown As List(Of String)) As List(Of String)
        ' The list is returned unchanged, so a call can be wrapped straight into a further
        ' assertion, as in Assert.Empty(Drawer(shown)).
        Assert.DoesNotContain(shown, Function(m) m.Contains("winspool"))
        Return shown
    End Function

    ''' <summary>The lines of voucher ref as account:DR:CR, in order, joined by '|'.</summary>
    Private Shared Function Lines(ref As Object) As String
        ' Lines are ordered by IFNULL(Contra_J_ID, J_ID) and then J_ID, so a line that has a
        ' Contra_J_ID sorts beside the line it points to. For example, Rent with J_ID 10 and Cash
        ' with Contra_J_ID 10 and J_ID 11 both sort under 10, giving "Rent:…|Cash:…". The ref is
        ' joined into the SQL as it stands, so it must be numeric.
        Return CStr(Scalar("SELECT GROUP_CONCAT(h.HEAD_NAME, ':', j.DR, ':', j.CR ORDER BY IFNULL(j.Contra_J_ID, j.J_ID), j.J_ID SEPARATOR '|') FROM JOUR_ENTRY j JOIN M_Header h ON h.HEAD_ID = j.HEAD_ID WHERE j.RefId = " & ref))
    End Function

    ''' <summary>An account's closing balance as LedgerClosingBal gives it (debit positive): by HEAD_ID, or with st 1 by code.</summary>
    Private Shared Function Balance(head As String, Optional st As Integer = 0) As Decimal
        Dim r = Query("CALL LedgerClosingBal(1, '" & head & "', " & st & ")").Rows(0)
        ' The sign is turned only when the DR column reads "Cr". For example, closeing 300 with
        ' "Cr" gives -300, and any other value gives +300.
        Return If(r("DR").ToString() = "Cr", -1, 1) * CDec(r("closeing"))
    End Function

    ''' <summary>A balance as the screens show it: "1700.00 Cr".</summary>
    Private Shared Function AsShown(balance As Decimal) As String
        ' For example, -1700 gives "1700.00 Cr" and 0 gives "0.00 Dr", because only negative
        ' balances are shown as Cr.
        Return Math.Abs(balance).ToString("0.00") & If(balance < 0, " Cr", " Dr")
    End Function

    Private Shared Function Head(code As String) As Integer
        ' Scalar returns Nothing when no row matches, and CInt(Nothing) is 0. An unknown code
        ' therefore yields head 0 rather than an error.
        Return CInt(Scalar("SELECT HEAD_ID FROM M_Header WHERE HEAD_Code = '" & code & "'"))
    End Function

    ''' <summary>Types a row of the ledger grid: the particular, narration and amount (credit in journal mode), debit.</summary>
    Private Shared Sub TypeRow(f As frmLedgerEntry, row As Integer, headID As Integer, narration As String, amount As Decimal, Optional debit As Decimal = 0)
        Dim v = f.GridViewJournal
        ' At most one row is added per call, and only when row equals RowCount. Rows must
        ' therefore be typed in order 0, 1, 2 and so on.
        If row >= v.RowCount Then v.AddNewRow()
        v.FocusedRowHandle = row
        v.SetRowCellValue(row, "Head_ID", headID)
        v.SetRowCellValue(row, "DESCRIP", narration)
        v.SetRowCellValue(row, "Amt", amount)
        v.SetRowCellValue(row, "DR", debit)
    End Sub

    ''' <summary>A customer with its ledger head (as the customer profile makes them), without vouchers; returns its HEAD_ID.</summary>
    Private Shared Function Customer(code As String, name As String) As Integer
        ' Every voucher with an entry on this customer's head is removed, together with its
        ' entries and its adjustments. The LEFT JOIN means vouchers without an adjustment go too.
        ' The inner select is wrapped in the derived table x because MySQL won't let a DELETE's
        ' subquery read a table the DELETE removes rows from.
        Query("DELETE a, j, v FROM JOUR_VOUCHER v JOIN JOUR_ENTRY j ON j.RefId = v.RefId LEFT JOIN JOUR_ADJ a ON a.RefId = v.RefId " &
              "WHERE v.RefId IN (SELECT x.RefId FROM (SELECT j2.RefId FROM JOUR_ENTRY j2 JOIN M_Header h ON h.HEAD_ID = j2.HEAD_ID WHERE h.HEAD_Code = '" & code & "') x)")
        ' The customer and its head are inserted only on the first call. Later calls reuse them,
        ' and the name passed to those calls is ignored.
        If Scalar("SELECT CU_ID FROM M_Customer WHERE CU_Code = '" & code & "'") Is Nothing Then
            Query("INSERT INTO M_Customer (CU_Code, CU_CustomerName, CU_MobileNo, COID) VALUES ('" & code & "', '" & name & "', '9000000001', 1)")
            ' The head copies its code and name from M_Customer, points back to it through REF_ID
            ' = CU_ID, and opens at 0 DR.
            Query("INSERT INTO M_Header (HEAD_Code, HEAD_NAME, HEAD_TYPE, HEAD_GROUP, AMOUNT, DR_CR, COID, REF_ID) " &
                  "SELECT CU_Code, CU_CustomerName, 'CU', 'Sundry Debtors', 0, 'DR', 1, CU_ID FROM M_Customer WHERE CU_Code = '" & code & "'")
        End If
        Return Head(code)
    End Function

    ''' <summary>A POS bill of customer code for net, credit of it on the credit pay mode (as a credit sale leaves it), days old; returns its Sal_ID.</summary>
    Private Shared Function CreditBill(code As String, billNo As String, net As Decimal, credit As Decimal, days As Integer) As Integer
        ' Removes any earlier bill with this number and its payments, so a rerun leaves exactly
        ' one bill with that number.
        Query("DELETE p, m FROM SalesMaster m LEFT JOIN SalesPayment p ON p.Sal_ID = m.Sal_ID WHERE m.Sal_BillNo = '" & billNo & "'")
        ' Sal_Date is set days before today, so a larger days value makes an older bill. net is
        ' written as both the total and the net amount.
        Query("INSERT INTO SalesMaster (Sal_BillNo, Sal_TotAmt, Sal_NetAmt, H_Code, Sal_Date, Sal_LID, COID, Paymodetxt, Sal_CreatedOn) VALUES ('" &
              billNo & "', " & net & ", " & net & ", '" & code & "', CURDATE() - INTERVAL " & days & " DAY, 1, 1, 'Credit', NOW())")
        Dim id = CInt(Scalar("SELECT Sal_ID FROM SalesMaster WHERE Sal_BillNo = '" & billNo & "'"))
        Query("INSERT INTO SalesPayment (Sal_ID, PMO_ID, Amount) SELECT " & id & ", PMO_ID, " & credit & " FROM M_Paymode WHERE PType = 'credi'")
        ' The part of net not on credit is paid in cash. For example, CreditBill(…, 600, 500, 2)
        ' writes 500 on credit and 100 in cash, and the bill then owes 500.
        If net > credit Then Query("INSERT INTO SalesPayment (Sal_ID, PMO_ID, Amount) SELECT " & id & ", PMO_ID, " & (net - credit) & " FROM M_Paymode WHERE PType = 'cash'")
        Return id
    End Function

    ''' <summary>What bill billNo still owes, as the bill lists show it (GetBillDetails).</summary>
    Private Shared Function Due(headID As Integer, billNo As String) As String
        Dim t = Query("CALL GetBillDetails(" & headID & ", 1, 1, 0)")
        For Each r As DataRow In t.Rows
            ' A bill missing from the list counts as "paid". An amount is formatted to two
            ' decimals so it compares with strings such as "300.00".
            If r("Billno").ToString() = billNo Then Return CDec(r("balamt")).ToString("0.00")
        Next
        Return "paid"
    End Function

    ''' <summary>Picks bill billNo in the bill list dialog (frmBalanceBill) and confirms it.</summary>
    Private Shared Sub PickBill(d As Form, billNo As String)
        Dim bills = DirectCast(d, frmBalanceBill)
        ' The last matching row is the one focused. If no row matches, the focus is left as it
        ' was, and OK is still pressed.
        For i = 0 To bills.GridViewBill.RowCount - 1
            If bills.GridViewBill.GetRowCellValue(i, "Billno").ToString() = billNo Then bills.GridViewBill.FocusedRowHandle = i
        Next
        bills.btnOk.PerformClick()
    End Sub

    ''' <summary>Open: picks voucher ref in the day's list (frmLedgerLoad) and loads it.</summary>
    Private Shared Sub OpenVoucher(f As frmLedgerEntry, ref As Object)
        WithDialogs(AddressOf f.barbtnopen.PerformClick,
                    Sub(d)
                        Dim load = DirectCast(d, frmLedgerLoad)
                        For i = 0 To load.GridViewLedger.RowCount - 1
                            ' The ids are compared as strings, because the grid cell and the
                            ' Scalar result need not share a numeric type.
                            If load.GridViewLedger.GetRowCellValue(i, "RefId").ToString() = ref.ToString() Then load.GridViewLedger.FocusedRowHandle = i
                        Next
                        load.btnOk.PerformClick()
                    End Sub)
    End Sub

    <Fact>
    Public Sub Ledger_payment_is_saved_opened_changed_deleted_and_printed()
        LoggedIn()
        ' This is the balance of head 7 before anything is saved. The form opens with head 7
        ' selected and shows that balance in the AsShown format.
        Dim cash = Balance("7")
        Dim f = Opened(Forms.frmLedgerEntry)
        Assert.Equal(7, f.CmbHeader.EditValue)
        Assert.Equal(AsShown(cash), f.txtbalance.Text)
        TypeRow(f, 0, Head("EXP01"), "monthly rent", 500)
        TypeRow(f, 1, Head("EXP02"), "june salary", 1200)
        ' The save reports success as an alert. Message boxes are collected apart from alerts, and
        ' Drawer checks that none of them mentions winspool.
        Dim shown = MessagesOf(Sub() Assert.Equal({"Data Saved Successfully."}, AlertsOf(AddressOf f.barbtnsave.PerformClick)))
        Assert.Empty(Drawer(shown))
        ' The two rows of 500 and 1200 add up to 1700, which comes off the shown balance. For
        ' example, 5000.00 Dr would become 3300.00 Dr.
        Assert.Equal(AsShown(cash - 1700), f.txtbalance.Text)
        Dim ref = Scalar("SELECT MAX(RefId) FROM JOUR_VOUCHER")
        ' Each particular is saved with its own Cash line on the other side, so two rows make four
        ' journal lines, each pair in typed order.
        Assert.Equal("Rent:500.00:0.00|Cash:0.00:500.00|Salary:1200.00:0.00|Cash:0.00:1200.00", Lines(ref))
        ' The printout lists the particulars' head names, joined by ", ".
        Assert.Contains("Rent, Salary", DevExpress.XtraPrinting.TextPrinter.LastPrintedText)

        ' Open lists the day's vouchers; the one picked comes back with its rows.
        OpenVoucher(f, ref)
        Assert.Equal(2, f.GridViewJournal.RowCount)
        Assert.Equal({"monthly rent", "500.00"}, {f.GridViewJournal.GetRowCellValue(0, "DESCRIP"), CDec(f.GridViewJournal.GetRowCellValue(0, "Amt")).ToString("0.00")})
        Assert.Equal("     Payment     ", f.txtstatus.Text)
        ' Rent goes from 500 to 600 on the same voucher. The balance then falls by 1800 in all
        ' (600 + 1200), and the ref is rewritten, not duplicated.
        f.GridViewJournal.SetRowCellValue(0, "Amt", 600D)
        MessagesOf(Sub() AlertsOf(AddressOf f.barbtnsave.PerformClick))
        Assert.Equal(AsShown(cash - 1800), f.txtbalance.Text)
        Assert.Equal("Rent:600.00:0.00|Cash:0.00:600.00|Salary:1200.00:0.00|Cash:0.00:1200.00", Lines(ref))

        ' Delete takes the focused row (and the cash line that balances it) out of the voucher.
        OpenVoucher(f, ref)
        ' Row 1 (Salary) is focused and the confirmation is answered Yes. The Salary line and its
        ' Cash line go, and only the Rent pair remains.
        f.GridViewJournal.FocusedRowHandle = 1
        Assert.Equal({"Are you sure to Delete?"}, MessagesOf(AddressOf f.barbtnDelete.PerformClick, DialogResult.Yes))
        Assert.Equal(1, f.GridViewJournal.RowCount)
        Assert.Equal("Rent:600.00:0.00|Cash:0.00:600.00", Lines(ref))
        f.Close()
    End Sub
    <Fact>
    Public Sub Receipt_against_a_bill_settles_it_and_is_changed_and_deleted()
        LoggedIn()
        Dim cust = Customer("ACT01", "Acct Test One")
        ' ACT-B1 is two days old and owes 500 (600 net, 100 of it paid in cash). ACT-B2 is one day
        ' old and owes all of its 300.
        CreditBill("ACT01", "ACT-B1", 600, 500, 2)
        CreditBill("ACT01", "ACT-B2", 300, 300, 1)
        Dim f = Opened(Forms.frmPaymentReceipt)
        f.cmbcustomerCode.EditValue = cust
        ' Get fills the name and lists the customer's bills that are still due: the one picked comes with its balance.
        WithDialogs(AddressOf f.btn_get.PerformClick, Sub(d) PickBill(d, "ACT-B1"))
        Assert.Equal({"Acct Test One", "ACT-B1", "500.00"}, {f.txtHeaderName.Text, f.txtbillno.Text, CDec(f.txtopeningbalance.EditValue).ToString("0.00")})
        ' Pays 200 of ACT-B1's 500 in cash ("CA").
        f.txtopeningbalance.EditValue = 200D
        f.cmbpaymenttype.EditValue = "CA"
        f.MemoEdit1.Text = "part paid"
        AlertsOf(AddressOf f.btnSave.PerformClick)
        ' ACT-B1 falls from 500 to 300. ACT-B2 is untouched and still owes its full 300.
        Assert.Equal("300.00", Due(cust, "ACT-B1"))
        Assert.Equal("300.00", Due(cust, "ACT-B2"))
        Dim ref = Scalar("SELECT MAX(RefId) FROM JOUR_VOUCHER WHERE Status = 'RP'")
        ' The receipt credits the customer's head and debits Cash.
        Assert.Equal("Acct Test One:0.00:200.00|Cash:200.00:0.00", Lines(ref))
        ' The customer owes 500 + 300 = 800 on credit, less the 200 received, which leaves a debit
        ' of 600.
        Assert.Equal(600D, Balance(CStr(cust)))

        ' The day's receipts are listed; a double-click loads one for an update, by bank transfer (RFT) this time.
        Dim row = -1
        For i = 0 To f.GridViewRecieptPay.RowCount - 1
            ' The receipt list's BillNo column holds the voucher's RefId, so the row is found by
            ' the ref. If no row matches, row stays -1.
            If f.GridViewRecieptPay.GetRowCellValue(i, "BillNo").ToString() = ref.ToString() Then row = i
        Next
        f.GridViewRecieptPay.PerformDoubleClick(row)
        ' The double-click loads every saved field back into the form and switches the save button
        ' to "Update".
        Assert.Equal({CStr(cust), "200.00", "part paid", "CA", "ACT-B1", "Update"},
                     {CStr(f.cmbcustomerCode.EditValue), CDec(f.txtopeningbalance.EditValue).ToString("0.00"), f.MemoEdit1.Text, CStr(f.cmbpaymenttype.EditValue), f.txtbillno.Text, f.btnSave.Text})
        f.cmbpaymenttype.EditValue = "RF"
        f.txtchequeno.Text = "CHQ123"
        f.ExpDateCheque.EditValue = Today
        ' The payment is now a bank transfer with a cheque number and date, and the amount is
        ' raised to 450.
        f.txtopeningbalance.EditValue = 450D
        AlertsOf(AddressOf f.btnSave.PerformClick)
        ' 500 - 450 leaves 50, so the update replaced the earlier 200 instead of adding to it.
        Assert.Equal("50.00", Due(cust, "ACT-B1"))
        ' The debit has moved from Cash to State Bank, and the voucher keeps its ref.
        Assert.Equal("Acct Test One:0.00:450.00|State Bank:450.00:0.00", Lines(ref))
        ' The voucher itself now records the mode, the cheque number and a bank id.
        Assert.Equal("RF:CHQ123:39", Scalar("SELECT CONCAT(ModeType, ':', ChequeNo, ':', BankID) FROM JOUR_VOUCHER WHERE RefId = " & ref))

        ' Delete takes the receipt back: the bill is due in full again.
        f.GridViewRecieptPay.PerformDoubleClick(row)
        Assert.Equal("RF", CStr(f.cmbpaymenttype.EditValue))
        ' The delete asks for confirmation, which is answered Yes. Afterwards the voucher row is
        ' gone and ACT-B1 owes its full 500 again.
        Assert.Equal({"Are You Sure to Delete?"}, MessagesOf(Sub() AlertsOf(AddressOf f.btnDelete.PerformClick), DialogResult.Yes))
        Assert.Equal("500.00", Due(cust, "ACT-B1"))
        Assert.Null(Scalar("SELECT RefId FROM JOUR_VOUCHER WHERE RefId = " & ref))
        f.Close()
    End Sub

    <Fact>
    Public Sub Receipt_without_a_customer_or_a_cheques_bank_or_with_a_colon_in_the_remarks_is_refused()
        LoggedIn()
        Dim cust = Customer("ACT01", "Acct Test One")
        ' The voucher count taken here is checked at the end to show that none of the refused
        ' saves wrote a voucher.
        Dim before = Scalar("SELECT COUNT(*) FROM JOUR_VOUCHER")
        Dim f = Opened(Forms.frmPaymentReceipt)
        f.cmbpaymenttype.EditValue = "CA"
        f.txtopeningbalance.EditValue = 100D
        ' With no customer chosen, the first refusal is "Kindly Select the value".
        Assert.Equal({"Kindly Select the value"}, AlertsOf(AddressOf f.btnSave.PerformClick))
        f.cmbcustomerCode.EditValue = cust
        f.MemoEdit1.Text = "note: cash"
        ' Once a customer is set, a ':' anywhere in the remarks is the next refusal.
        Assert.Equal({"This Character ':' is not Supported on Remarks. Kindly Check it."}, AlertsOf(AddressOf f.btnSave.PerformClick))
        f.MemoEdit1.Text = "cheque"
        f.cmbpaymenttype.EditValue = "CH"
        f.cmbBankName.EditValue = Nothing
        ' A cheque with no bank is refused through a message box rather than an alert, so
        ' MessagesOf is wrapped around AlertsOf.
        Assert.Equal({"Kindly Select the Bank."}, MessagesOf(Sub() AlertsOf(AddressOf f.btnSave.PerformClick)))
        Assert.Equal(before, Scalar("SELECT COUNT(*) FROM JOUR_VOUCHER"))
        f.Close()
    End Sub

    <Fact>
    Public Sub Collection_auto_adjusts_the_oldest_bills_first_and_the_outstanding_shows_what_is_left()
        LoggedIn()
        Dim cust = Customer("ACT02", "Acct Test Two")
        ' ACT-C1 is three days old and owes 500. ACT-C2 is one day old and owes the 300 on credit
        ' out of its 450. Together they owe 800.
        CreditBill("ACT02", "ACT-C1", 500, 500, 3)
        CreditBill("ACT02", "ACT-C2", 450, 300, 1)
        Dim f = Opened(Forms.frmcollectionpayment)
        f.cmbcustomerCode.EditValue = cust
        f.btnfind.PerformClick()
        Dim v = f.GridViewRecieptPay
        Assert.Equal(2, v.RowCount)
        ' The older bill comes first in the list.
        Assert.Equal({"ACT-C1", "ACT-C2"}, {v.GetRowCellValue(0, "Billno"), v.GetRowCellValue(1, "Billno")})
        Assert.Equal("800.00", f.txtoutstanding.Text)

        ' Save before any bill is adjusted is refused; 600 received goes to the oldest bill first.
        Assert.Equal({"Kindly Click Adjust"}, AlertsOf(AddressOf f.btnsave.PerformClick))
        f.txtopeningbalance.EditValue = "600"
        f.btnAutoAdjust.PerformClick()
        ' Of the 600 received, ACT-C1 takes its full 500. The remaining 100 goes to ACT-C2, whose
        ' 300 falls to 200 after the adjustment.
        Assert.Equal({"500.00", "100.00", "200.00"}, {CDec(v.GetRowCellValue(0, "Adjamt")).ToString("0.00"), CDec(v.GetRowCellValue(1, "Adjamt")).ToString("0.00"), CDec(v.GetRowCellValue(1, "Aftbal")).ToString("0.00")})
        ' The outstanding shown is 800 - 600 = 200.
        Assert.Equal("200.00", f.txtoutstanding.Text)
        ' A cheque with no bank is refused by the save, and nothing is taken.
        f.cmbpaymenttype.EditValue = "CH"
        f.cmbBankName.EditValue = Nothing
        Assert.Equal({"Kindly Select the Bank."}, MessagesOf(Sub() AlertsOf(AddressOf f.btnsave.PerformClick)))
        ' ACT-C1 still owes 500, so the refused save took nothing.
        Assert.Equal("500.00", Due(cust, "ACT-C1"))
        f.cmbpaymenttype.EditValue = "CA"
        Assert.Empty(Drawer(MessagesOf(Sub() AlertsOf(AddressOf f.btnsave.PerformClick))))
        Assert.Equal("paid", Due(cust, "ACT-C1"))
        Assert.Equal("200.00", Due(cust, "ACT-C2"))
        ' The cash save settles ACT-C1 in full, leaves 200 on ACT-C2, and empties the grid.
        Assert.Equal(0, v.RowCount)
        Assert.Contains("Acct Test Two", DevExpress.XtraPrinting.TextPrinter.LastPrintedText)
        f.Close()

        Dim o = Opened(Forms.frmCurrentOutstanding)
        o.barbuttonfind.PerformClick()
        Dim row = -1
        For i = 0 To o.GridView1.RowCount - 1
            If o.GridView1.GetRowCellValue(i, "Customer").ToString() = "Acct Test Two" Then row = i
        Next
        ' The report's row for the customer shows a total of 800, 600 received and 200 due. The
        ' row is found by the customer's name.
        Assert.Equal({"800.00", "600.00", "200.00"}, {CDec(o.GridView1.GetRowCellValue(row, "Totalamt")).ToString("0.00"), CDec(o.GridView1.GetRowCellValue(row, "Received")).ToString("0.00"), CDec(o.GridView1.GetRowCellValue(row, "Dueamt")).ToString("0.00")})
        o.Close()
    End Sub

    <Fact>
    Public Sub Collection_keeps_the_received_amount_when_a_typed_adjustment_is_over_a_bills_balance()
        LoggedIn()
        Dim cust = Customer("ACT05", "Acct Test Five")
        ' ACT-F1 owes 500 and ACT-F2 owes 300, and both are fully on credit.
        CreditBill("ACT05", "ACT-F1", 500, 500, 2)
        CreditBill("ACT05", "ACT-F2", 300, 300, 1)
        Dim f = Opened(Forms.frmcollectionpayment)
        f.cmbcustomerCode.EditValue = cust
        f.btnfind.PerformClick()
        ' 200 typed against the first bill, then 9999 against the second, which is refused.
        For Each typed In {Tuple.Create(0, 200D), Tuple.Create(1, 9999D)}
            f.GridViewRecieptPay.FocusedRowHandle = typed.Item1
            ' For each pair, the row is focused, an editor is made from the grid's repository item
            ' and given the value, and Enter is raised on the repository item. This is how a typed
            ' adjustment reaches the form.
            Dim editor = f.RepositoryItemTextEdit1.CreateEditor()
            CObj(editor).EditValue = typed.Item2
            f.RepositoryItemTextEdit1.RaiseKeyDown(editor, New KeyEventArgs(Keys.Enter))
        Next
        ' 9999 is over ACT-F2's 300, so its Adjamt stays 0. The received amount keeps only the 200
        ' typed against ACT-F1.
        Assert.Equal(0D, CDec(f.GridViewRecieptPay.GetRowCellValue(1, "Adjamt")))
        Assert.Equal(200D, CDec(f.txtopeningbalance.EditValue))
        f.Close()
    End Sub

    <Fact>
    Public Sub Ledger_receipt_adjusted_against_a_bill_settles_it_but_not_beyond_its_balance()
        LoggedIn()
        Dim cust = Customer("ACT03", "Acct Test Three")
        ' ACT-D1 owes 400 and ACT-D2 owes 100, both fully on credit and both one day old.
        CreditBill("ACT03", "ACT-D1", 400, 400, 1)
        CreditBill("ACT03", "ACT-D2", 100, 100, 1)
        Dim f = Opened(Forms.frmLedgerEntry)
        Assert.Equal({"Are you sure to change the Receipt Mode?"}, MessagesOf(AddressOf f.barbtnreceipt.PerformClick, DialogResult.Yes))
        ' 450 is received from the customer, which is 50 more than ACT-D1's balance.
        TypeRow(f, 0, cust, "bill paid", 450)
        ' Adjustment: Agst Ref, then the bill; its balance (400) comes under the row.
        Dim adjust As Action(Of String) = Sub(bill) WithDialogs(AddressOf f.barbtnmethodofadj.PerformClick,
                                                 Sub(d)
                                                     If TypeOf d Is frmmethodofadj Then
                                                         DirectCast(d, frmmethodofadj).rgMethod.EditValue = 1
                                                         DirectCast(d, frmmethodofadj).btnOk.PerformClick()
                                                     Else
                                                         PickBill(d, bill)
                                                     End If
                                                 End Sub)
        adjust("ACT-D1")
        ' The stand-in grid shows no detail rows: the adjustments are read (and an amount typed) in the table under the grid.
        Dim adj = DirectCast(f.GetType().GetField("dtRefAdj", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), DataTable)
        ' The first adjustment has AdjID 1, bill ACT-D1 and an amount that defaults to the bill's
        ' balance of 400.
        Assert.Equal({"1", "ACT-D1", "400.00"}, {adj.Rows(0)("AdjID").ToString(), adj.Rows(0)("BillNo").ToString(), CDec(adj.Rows(0)("Amt")).ToString("0.00")})
        adj.Rows(0)("Amt") = 450D
        ' 450 is more than the 400 balance, so the save is refused through a message box and
        ' ACT-D1 still owes 400.
        Assert.Equal({"The Adjusted Amount is more than the Bill Balance."}, MessagesOf(Sub() AlertsOf(AddressOf f.barbtnsave.PerformClick)))
        Assert.Equal("400.00", Due(cust, "ACT-D1"))

        ' Going back to 400 leaves 50 of the 450 received on row 0 without any adjustment.
        adj.Rows(0)("Amt") = 400D
        ' A second particular, adjusted against the second bill.
        TypeRow(f, 1, cust, "second bill", 100)
        adjust("ACT-D2")
        MessagesOf(Sub() AlertsOf(AddressOf f.barbtnsave.PerformClick))
        Assert.Equal("paid", Due(cust, "ACT-D1"))
        Assert.Equal("paid", Due(cust, "ACT-D2"))
        Dim ref = Scalar("SELECT MAX(RefId) FROM JOUR_VOUCHER")
        ' Both bills are settled, and each particular has its own Cash line, which makes four
        ' lines in all.
        Assert.Equal("Acct Test Three:0.00:450.00|Cash:450.00:0.00|Acct Test Three:0.00:100.00|Cash:100.00:0.00", Lines(ref))
        ' 500 on credit less 550 received: the customer is 50 in credit.
        Assert.Equal(-50D, Balance("ACT03", 1))
        OpenVoucher(f, ref)
        Assert.Equal("     Receipt     ", f.txtstatus.Text)
        ' The field is read again after Open, so the check sees whatever table the form now holds.
        adj = DirectCast(f.GetType().GetField("dtRefAdj", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), DataTable)
        Assert.Equal("ACT-D1", adj.Rows(0)("BillNo").ToString())
        ' Saved again, each bill stays settled by its own particular.
        MessagesOf(Sub() AlertsOf(AddressOf f.barbtnsave.PerformClick))
        ' Each adjustment is joined to its own particular's entry through J_ID, so the narration
        ' shows which particular settled which bill.
        Assert.Equal("bill paid:ACT-D1|second bill:ACT-D2", Scalar("SELECT GROUP_CONCAT(j.Narration, ':', a.BillNo ORDER BY a.BillNo SEPARATOR '|') FROM JOUR_ADJ a JOIN JOUR_ENTRY j ON j.J_ID = a.J_ID WHERE a.RefId = " & ref))
        f.Close()
    End Sub

    <Fact>
    Public Sub Balances_add_the_opening_amount_credit_sales_and_credit_purchases()
        LoggedIn()
        Dim cust = Customer("ACT04", "Acct Test Four")
        ' The customer's head gets an opening amount of 150 DR.
        Query("UPDATE M_Header SET AMOUNT = 150, DR_CR = 'DR' WHERE HEAD_ID = " & cust)
        CreditBill("ACT04", "ACT-E1", 900, 400, 1)
        ' 900 net with 500 in cash leaves 400 on credit. Adding the 150 opening amount gives 550,
        ' whether the head is looked up by HEAD_ID or by code.
        Assert.Equal(550D, Balance(CStr(cust)))
        Assert.Equal(550D, Balance("ACT04", 1))

        ' A supplier's purchase on credit is owed to it (a credit balance) and is a bill a payment can settle.
        If Scalar("SELECT S_ID FROM M_Supplier WHERE S_Code = 'ACTS1'") Is Nothing Then
            ' The supplier and its head are created only once, with the head on CR.
            Query("INSERT INTO M_Supplier (S_Code, C_CompanyName, COID) VALUES ('ACTS1', 'Acct Supplier', 1)")
            Query("INSERT INTO M_Header (HEAD_Code, HEAD_NAME, HEAD_TYPE, HEAD_GROUP, AMOUNT, DR_CR, COID, REF_ID) SELECT S_Code, C_CompanyName, 'SU', 'Sundry Creditors', 0, 'CR', 1, S_ID FROM M_Supplier WHERE S_Code = 'ACTS1'")
        End If
        Query("DELETE p, m FROM PurchaseMaster m LEFT JOIN PurchasePaymode p ON p.PM_ID = m.PM_ID WHERE m.GRNNo = 'ACT-G1'")
        Query("INSERT INTO PurchaseMaster (GRNNo, GRNDate, S_ID, COID, TotAmount, CreatedOn) SELECT 'ACT-G1', CURDATE(), S_ID, 1, 300, NOW() FROM M_Supplier WHERE S_Code = 'ACTS1'")
        ' The GRN is deleted and rewritten on each run, so it always has exactly one 300 payment
        ' line.
        Query("INSERT INTO PurchasePaymode (PM_ID, PMO_ID, Amount) SELECT PM_ID, 2, 300 FROM PurchaseMaster WHERE GRNNo = 'ACT-G1'")
        Dim supplier = Head("ACTS1")
        ' The supplier's balance is -300, a credit, so the purchase is counted as owed to it.
        Assert.Equal(-300D, Balance(CStr(supplier)))
        Dim bills = Query("CALL GetBillDetails(" & supplier & ", 1, 0, 1)")
        ' Called with these arguments, GetBillDetails lists the GRN as a bill with 300 still owing
        ' and jstatus 0.
        Assert.Equal("ACT-G1:300.00:0", bills.Rows(0)("Billno") & ":" & bills.Rows(0)("balamt") & ":" & bills.Rows(0)("jstatus"))
    End Sub

    <Fact>
    Public Sub Ledger_journal_that_does_not_balance_is_refused_and_a_balanced_one_saved()
        LoggedIn()
        Dim f = Opened(Forms.frmLedgerEntry)
        ' In journal mode, the Amt column is captioned "Credit" and the debit column is shown.
        Assert.Equal({"Are you sure to change the Journal Mode?"}, MessagesOf(AddressOf f.batbtnjournal.PerformClick, DialogResult.Yes))
        Assert.Equal("Credit", f.GridColumnamount.Caption)
        Assert.True(f.GridColumnDebit.Visible)
        Dim before = Scalar("SELECT COUNT(*) FROM JOUR_VOUCHER")
        TypeRow(f, 0, Head("EXP03"), "meter deposit", 0, 250)
        ' 250 is debited against 200 credited, so the totals differ by 50.
        TypeRow(f, 1, Head("BK001"), "by bank", 200)
        Dim alerts As List(Of String) = Nothing
        ' The refusal comes through a message box, with no alert. No voucher is written and the
        ' two typed rows stay in the grid.
        Assert.Equal({"The Debit and Credit Totals are not Equal."}, MessagesOf(Sub() alerts = AlertsOf(AddressOf f.barbtnsave.PerformClick)))
        Assert.Empty(alerts)
        Assert.Equal(before, Scalar("SELECT COUNT(*) FROM JOUR_VOUCHER"))
        Assert.Equal(2, f.GridViewJournal.RowCount)

        ' With the credit raised to 250 the totals match and the save goes through.
        f.GridViewJournal.SetRowCellValue(1, "Amt", 250D)
        Assert.Equal({"Data Saved Successfully."}, AlertsOf(AddressOf f.barbtnsave.PerformClick))
        Dim ref = Scalar("SELECT MAX(RefId) FROM JOUR_VOUCHER")
        ' Only the two lines as typed are written, and no Cash line is added in journal mode.
        Assert.Equal("Electricity Charges:250.00:0.00|State Bank:0.00:250.00", Lines(ref))
        Assert.Equal("2", Scalar("SELECT JModeStatus FROM JOUR_VOUCHER WHERE RefId = " & ref).ToString())
        f.Close()
    End Sub
End Class
