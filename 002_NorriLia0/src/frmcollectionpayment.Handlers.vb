' Handles a receipt-payment entry form: a customer's outstanding bills are loaded into dtAccounts,
' a received amount is spread across them, and the result is saved or updated. Choosing a customer
' runs FindCustomer, which fills dtAccounts from the GetBillDetails procedure and calls
' amountAdjust to total the grid into the amount and outstanding boxes. The amount is spread
' either row by row through the adjustment cell's key handler or all at once by btnAutoAdjust, and
' each ends in amountAdjust. btnsave checks that some row carries an adjustment and that the
' required inputs are set, calls SaveMethod or UpdateMethod, then clears and reloads the form.
' Double-clicking a grid row fetches that bill through GetLastBill and hands it to the bill
' printer.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Partial Public Class frmcollectionpayment
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Enter or Right in the adjustment cell commits the typed amount to the focused row. An amount
    ''' above the row's Balamt is reset to 0.00. Otherwise AftBal becomes Balamt minus the amount: a
    ''' balance of 500 with 200 typed gives AftBal 300. Any failure is shown in a message box.
    ''' </summary>
    Private Sub RepositoryItemTextEdit1_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles RepositoryItemTextEdit1.KeyDown
        Try
            If (e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Right) Then
                GridAdjAmt.OptionsColumn.AllowFocus = True
                GridAdjAmt.OptionsColumn.AllowEdit = True
                GridViewRecieptPay.FocusedColumn = GridViewRecieptPay.Columns("GridAdjAmt")
                ' The amount is taken from the active editor and written into the cell before the
                ' row is read, so the row already holds it when Adjamt is checked below. An empty
                ' or non-numeric value makes CDec throw and goes to the Catch.
                Dim adjAmt As Decimal = CDec(DirectCast(sender, DevExpress.XtraEditors.TextEdit).EditValue)
                GridViewRecieptPay.SetFocusedRowCellValue(GridAdjAmt, adjAmt)
                ' Both totals are zeroed here and rebuilt by amountAdjust in either branch. If
                ' amountAdjust finds a zero balance total, they stay at zero.
                txtbillnetamount.EditValue = 0
                txtopeningbalance.EditValue = 0
                Dim SelectedRow As System.Data.DataRowView = CType(GridViewRecieptPay.GetFocusedRow, System.Data.DataRowView)
                Dim selectedDatarow As System.Data.DataRow = SelectedRow.Row
                Dim amt As Object = selectedDatarow("Balamt")
                ' An amount equal to the balance takes the Else branch and leaves AftBal at 0.
                If adjAmt > amt Then
                    GridViewRecieptPay.SetFocusedRowCellValue(GridAdjAmt, "0.00")
                    GridViewRecieptPay.UpdateCurrentRow()
                    amountAdjust()
                Else
                    Dim restAmt As Decimal = Decimal.Zero
                    restAmt = amt - adjAmt
                    selectedDatarow("AftBal") = restAmt
                    GridViewRecieptPay.UpdateCurrentRow()
                    ' AcceptChanges turns the edits into original values, so the table carries no
                    ' pending changes afterwards.
                    dtAccounts.AcceptChanges()
                    amountAdjust()
                    ' Only a positive adjustment appends the bill number to the remarks and fills
                    ' txtbillno. Pressing the key again on the same row appends another Ref-
                    ' entry.
                    If (selectedDatarow("Adjamt") > 0) Then
                        MemoEdit1.Text &= " Ref-" & selectedDatarow("Billno")
                        txtbillno.Text = selectedDatarow("Billno")
                    End If
                End If
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' A click while the adjustment column is focused keeps that column editable and writes its
    ''' current value back as a Decimal. An empty cell makes CDec fail, and the error is silently
    ''' ignored.
    ''' </summary>
    Private Sub GridViewAccounts_RowClick(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GridViewRecieptPay.RowClick
        Try
            If GridViewRecieptPay.FocusedColumn.Name = "GridAdjAmt" Then
                GridAdjAmt.OptionsColumn.AllowFocus = True
                GridAdjAmt.OptionsColumn.AllowEdit = True
                GridViewRecieptPay.FocusedColumn = GridViewRecieptPay.Columns("GridAdjAmt")
                Dim adjAmt As Decimal = CDec(GridViewRecieptPay.GetFocusedRowCellValue(GridAdjAmt))
                GridViewRecieptPay.SetFocusedRowCellValue(GridAdjAmt, adjAmt)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sums Balamt and Adjamt over every row of dtAccounts. Only when the balance total is above
    ''' zero does it show the adjusted total as both the received and net amounts and the difference
    ''' as outstanding. For balances 100 and 50 with 30 adjusted, both boxes show 30.00 and
    ''' outstanding shows 120.00. A null in either column makes Field(Of Decimal) throw, and the
    ''' silent Catch leaves the boxes unchanged.
    ''' </summary>
    Private Sub amountAdjust()
        Try
            Dim Billamt As Double = 0
            Billamt = Convert.ToDouble(dtAccounts.AsEnumerable.Sum(Function(bl As DataRow) bl.Field(Of Decimal)("balamt")))
            Dim Adjamt As Double = 0
            Adjamt = Convert.ToDouble(dtAccounts.AsEnumerable.Sum(Function(bl As DataRow) bl.Field(Of Decimal)("adjamt")))
            If Billamt > 0 Then
                txtopeningbalance.EditValue = Adjamt.ToString("0.00")
                txtbillnetamount.EditValue = Adjamt.ToString("0.00")
                txtoutstanding.EditValue = Format(Billamt - Adjamt, "##0.00")
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the customer lookup loads that customer's bills.
    ''' </summary>
    Private Sub cmbcustomerCode_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbcustomerCode.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FindCustomer()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reads Head_ID and Name from the selected lookup row, fetches that customer's bills, and
    ''' rebuilds dtAccounts with fresh zero adjustments. If there are no bills or no selection, the
    ''' grid and customer fields are emptied so the lookup must be chosen again.
    ''' </summary>
    Private Sub FindCustomer()
        Try
            If cmbcustomerCode.EditValue IsNot Nothing Then
                Dim selectedRow As System.Data.DataRowView = CType(cmbcustomerCode.GetSelectedDataRow, System.Data.DataRowView)
                Dim datarow As System.Data.DataRow = selectedRow.Row
                Header_ID = datarow("Head_ID")
                txtHeaderName.Text = Header_ID
                txtcustomername.Text = datarow("Name")
                dsex = New DataSet

                ' params(3) declares four slots, indexes 0 to 3, one for each procedure parameter.
                ' JournalStatus is fixed at 1.
                Dim params(3) As SqlClient.SqlParameter
                params(0) = New SqlClient.SqlParameter("@Head_ID", Header_ID)
                params(1) = New SqlClient.SqlParameter("@COID", MGeneral.G_COID)
                params(2) = New SqlClient.SqlParameter("@JournalStatus", 1)
                params(3) = New SqlClient.SqlParameter("@MethodID", MGeneral.AccountsSettings.MethodID)
                dsex = clsdb._sqlDataAdapter("[GetBillDetails]", params)
                If dsex.Tables(0).Rows.Count > 0 Then
                    dtAccounts.Rows.Clear()
                    For Each row As DataRow In dsex.Tables(0).Rows
                        dtAccounts.BeginInit()
                        ' Values are added by position, so their order must match dtAccounts'
                        ' columns: bill id, number, date, customer id and name, total, balance,
                        ' two zeroed amount columns, then the status.
                        dtAccounts.Rows.Add(row("B_id"), row("Billno"), row("Billdate"), Header_ID, datarow("Name"), row("Totalamt"), row("balamt"), 0.0, 0.0, row("jstatus"))
                        dtAccounts.AcceptChanges()
                        dtAccounts.EndInit()
                        GridControlRecieptPay.DataSource = dtAccounts
                        GridControlRecieptPay.Update()
                    Next
                    ' Once all rows are in, totals are recomputed and focus moves to the amount
                    ' box for entry.
                    amountAdjust()
                    txtopeningbalance.Focus()
                Else
                    dtAccounts.Rows.Clear()
                    txtHeaderName.Text = ""
                    txtcustomername.Text = ""
                    txtopeningbalance.EditValue = 0
                    cmbcustomerCode.EditValue = Nothing
                    ' With the table empty the balance total is zero, so amountAdjust leaves the
                    ' boxes as they were set just above.
                    amountAdjust()
                    cmbcustomerCode.Focus()
                End If
            Else
                dtAccounts.Rows.Clear()
                txtHeaderName.Text = ""
                txtcustomername.Text = ""
                txtopeningbalance.EditValue = 0
                cmbcustomerCode.EditValue = Nothing
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Each click flips _autoAdjustmentClick. Going from True to False first wipes every row's
    ''' Adjamt and Aftbal, while going from False to True keeps the existing values. Either way, the
    ''' received amount in txtopeningbalance is then spread over the rows in table order.
    ''' </summary>
    Private Sub btnAutoAdjust_Click(sender As System.Object, e As System.EventArgs) Handles btnAutoAdjust.Click
        Try
            If _autoAdjustmentClick = False Then
                _autoAdjustmentClick = True
            Else

                _autoAdjustmentClick = False
                For Each row As DataRow In dtAccounts.Rows
                    row("Adjamt") = 0.0
                    row("Aftbal") = 0.0
                Next
                GridViewRecieptPay.UpdateCurrentRow()
                dtAccounts.AcceptChanges()
            End If
            Dim caseAmount As Decimal = Decimal.Zero
            Dim outstandingAmount As Decimal = Decimal.Zero
            caseAmount = CDec(txtopeningbalance.EditValue)
            outstandingAmount = CDec(txtoutstanding.EditValue)
            ' Distribution runs only for a nonzero amount no larger than the outstanding total.
            ' Otherwise the amount is reset to 0 and the totals are refreshed. txtoutstanding is
            ' read as amountAdjust last set it; it is not recomputed after the reset above.
            If caseAmount <= outstandingAmount AndAlso caseAmount <> Decimal.Zero Then
            Else
                txtopeningbalance.EditValue = 0
                amountAdjust()
                Exit Sub
            End If
            dtAccounts.BeginInit()
            Dim Casebalance As Decimal = Decimal.Zero
            Dim afbalance As Decimal = Decimal.Zero
            ' Worked case: an amount of 700 over balances 500 and 400. Row 1: 500 ≤ 700, so Adjamt
            ' is 500, Aftbal 0, and 200 is left. Row 2: 400 > 200, so Adjamt is 200, Aftbal 200,
            ' and the amount becomes -200, which stops the loop at the next row.
            For Each row As DataRow In dtAccounts.Rows

                Dim billamt As Object = row.Item("Balamt")
                ' The amount goes negative only after a partly paid row, so every later row keeps
                ' whatever Adjamt and Aftbal it had. An amount that reaches exactly zero still
                ' enters the Else branch for the next row, which then gets Adjamt 0 and Aftbal
                ' equal to its balance.
                If caseAmount < Decimal.Zero Then
                    Exit For
                End If
                If billamt <= caseAmount Then
                    row.Item("Adjamt") = billamt
                    ' billamt was read from Balamt, so this difference is always zero: a fully
                    ' covered bill has nothing left.
                    Casebalance = billamt - row.Item("Balamt")
                    row.Item("Aftbal") = Casebalance
                    caseAmount = caseAmount - billamt
                Else
                    row.Item("Adjamt") = CDec(caseAmount)
                    Casebalance = row.Item("Balamt") - caseAmount
                    row.Item("Aftbal") = Casebalance
                    caseAmount = caseAmount - billamt
                End If

                ' Each row with a positive adjustment adds its bill number to the remarks. A
                ' second distribution appends again without clearing the earlier entries.
                If row.Item("Adjamt") > 0 Then
                    MemoEdit1.Text &= " Ref-" & row.Item("Billno")
                End If

                GridViewRecieptPay.UpdateCurrentRow()
            Next
            dtAccounts.EndInit()
            dtAccounts.AcceptChanges()
            amountAdjust()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Validates the entry in a fixed order and stops at the first failure, showing an alert and
    ''' focusing the field at fault. When all checks pass, it saves or updates and then resets the
    ''' form.
    ''' </summary>
    Private Sub btnsave_Click(sender As System.Object, e As System.EventArgs) Handles btnsave.Click
        Try
            Dim Ttlamt As Decimal = Decimal.Zero
            ' The flag is recomputed from the data. Any row with a nonzero adjamt counts as
            ' adjusted, whether it came from the key handler or from btnAutoAdjust, so the value
            ' left by btnAutoAdjust's toggle is overridden here.
            Dim amt = From q In dtAccounts Where Not q.Field(Of Decimal)("adjamt") = Decimal.Zero
            If amt.Any Then
                _autoAdjustmentClick = True
            Else
                _autoAdjustmentClick = False
            End If

            If _autoAdjustmentClick = False Then
                ClientPosMdi.AlertControlClient.Show(Me, "Auto Adjust Not Done", "Kindly Click Adjust", ClientPosMdi.ImageCollectionClient.Images(0))
                Exit Sub
            End If
            If cmbcustomerCode.EditValue Is Nothing Then
                ClientPosMdi.AlertControlClient.Show(Me, "Receipt Payment", "Kindly Select the value", ClientPosMdi.ImageCollectionClient.Images(0))
                cmbcustomerCode.Focus()
                Exit Sub
            End If
            If (dateEntrydate.EditValue Is Nothing) Then
                ClientPosMdi.AlertControlClient.Show(Me, "Receipt Payment", "Kindly Select the Date", ClientPosMdi.ImageCollectionClient.Images(0))
                dateEntrydate.Focus()
                Exit Sub
            End If

            ' Only a negative amount is refused; zero passes this check.
            If txtopeningbalance.EditValue < 0 Then
                ClientPosMdi.AlertControlClient.Show(Me, "Receipt Payment", "Kindly Enter The Amount", ClientPosMdi.ImageCollectionClient.Images(0))
                txtopeningbalance.Focus()
                Exit Sub
            End If

            If cmbpaymenttype.EditValue Is Nothing Then
                ClientPosMdi.AlertControlClient.Show(Me, "Receipt Payment", "Kindly Select the Payment Type", ClientPosMdi.ImageCollectionClient.Images(0))
                cmbpaymenttype.Focus()
                Exit Sub
            End If
            ' Remarks containing a colon are refused before anything is written.
            If MemoEdit1.Text.Contains(":") Then
                ClientPosMdi.AlertControlClient.Show(Me, "Receipt Payment", "This Character ':' is not Supported on Remarks. Kindly Check it.", ClientPosMdi.ImageCollectionClient.Images(0))
                MemoEdit1.Focus()
                Exit Sub
            End If
            ' The button caption selects the mode. Only the exact texts "Update" and "Save" act,
            ' and any other caption does nothing. The name is kept before ClearData blanks it.
            Dim headerName As String = txtHeaderName.Text
            If btnsave.Text = "Update" Then
                ' On success the form is cleared and then reloaded. Failures in those two steps
                ' are reported, but the success alert still shows, using the name captured above.
                If Not UpdateMethod(Errstr) Then
                    XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    If Not ClearData(Errstr) Then
                        XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    If Not _LoadMethod(Errstr) Then
                        XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    ClientPosMdi.AlertControlClient.Show(Me, MGeneral.Version, "The " & headerName & " Data Updated Sucessfully.", ClientPosMdi.ImageCollectionClient.Images(1))
                End If
            ElseIf btnsave.Text = "Save" Then
                ' The Save path mirrors Update but calls SaveMethod instead.
                If Not SaveMethod(Errstr) Then
                    XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    If Not ClearData(Errstr) Then
                        XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    If Not _LoadMethod(Errstr) Then
                        XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    ClientPosMdi.AlertControlClient.Show(Me, MGeneral.Version, "The " & headerName & " Data Saved Sucessfully.", ClientPosMdi.ImageCollectionClient.Images(1))
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the shared _Menu item, captioned Save Layout, to the menu shown for column headers.
    ''' Other menu types are left untouched.
    ''' </summary>
    Private Sub GridViewRecieptPay_PopupMenuShowing(sender As System.Object, e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles GridViewRecieptPay.PopupMenuShowing
        Try
            If e.MenuType = DevExpress.XtraGrid.Views.Grid.GridMenuType.Column Then
                _Menu.Caption = "Save Layout"
                CType(e.Menu, DevExpress.Utils.Menu.DXSubMenuItem).Items.Add(_Menu)
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Payment type CA disables and blanks the bank and cheque inputs. Any other value enables
    ''' them, clears the cheque number and preselects bank value 39.
    ''' </summary>
    Private Sub cmbpaymenttype_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles cmbpaymenttype.EditValueChanged
        Try
            If cmbpaymenttype.EditValue = "CA" Then
                cmbBankName.Enabled = False
                cmbBankName.EditValue = Nothing
                txtchequeno.EditValue = Nothing
                txtchequeno.Enabled = False
                ExpDateCheque.Enabled = False
            Else
                cmbBankName.Enabled = True
                cmbBankName.EditValue = 39
                txtchequeno.EditValue = Nothing
                txtchequeno.Enabled = True
                ExpDateCheque.Enabled = True
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads first and clears second, the reverse of the order used after a save.
    ''' </summary>
    Private Sub btnclear_Click(sender As System.Object, e As System.EventArgs) Handles btnclear.Click
        Try
            If Not _LoadMethod(Errstr) Then
                XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            If Not ClearData(Errstr) Then
                XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Opens frmLedgerLoad with the entry date converted to a DateTime. Any error is ignored.
    ''' </summary>
    Private Sub btnprint_Click(sender As System.Object, e As System.EventArgs) Handles btnprint.Click
        Try
            Call frmLedgerLoad.ShowDialog(Convert.ToDateTime(dateEntrydate.EditValue))

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Uses the focused row's B_Id as the sale id for GetLastBill, together with this machine's
    ''' name and the company, location and language settings, then prints the returned data set.
    ''' </summary>
    Private Sub GridControlRecieptPay_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControlRecieptPay.DoubleClick
        Try
            Dim SelectedRowValue As Integer = SelectRowValue()

            Dim ds As New DataSet
            Dim params(5) As SqlClient.SqlParameter
            params(0) = New SqlClient.SqlParameter("@Sal_Sys", My.Computer.Name.ToString())
            params(1) = New SqlClient.SqlParameter("@COID", MGeneral.G_COID)
            params(2) = New SqlClient.SqlParameter("@Sal_LID", MGeneral.G_LID)
            params(3) = New SqlClient.SqlParameter("@Print", "YN")
            params(4) = New SqlClient.SqlParameter("@Language", MGeneral.POSSettings.RegionalLanguage)
            params(5) = New SqlClient.SqlParameter("@Sal_Gid", SelectedRowValue)
            ds = clsdb._sqlDataAdapter("[GetLastBill]", params)
            If Not Printbill(ds, Errstr) Then
                Dim Merr = "Printing issue" + System.Environment.NewLine + Errstr
                XtraMessageBox.Show(Merr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the B_Id of the focused grid row, or 0 when reading or converting it fails. That 0
    ''' is then sent on as the sale id.
    ''' </summary>
    Private Function SelectRowValue() As Integer
        Try
            Dim rowHandleSelected As Integer = 0
            Dim selectedRowValue As Integer = 0
            rowHandleSelected = GridViewRecieptPay.FocusedRowHandle
            selectedRowValue = GridViewRecieptPay.GetRowCellValue(rowHandleSelected, "B_Id")
            Return selectedRowValue
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Renames the first four returned tables to the names the bill printer uses, builds the
    ''' preview through clsBillPrint, then loads a text file into RichTextBox1. If fewer than four
    ''' tables come back, the error becomes ErrorMsg and the result is False.
    ''' </summary>
    Private Function Printbill(ByVal ds As DataSet, ByRef ErrorMsg As String) As Boolean
        Try
            ds.Tables(0).TableName = "Sales_Master"
            ds.Tables(1).TableName = "Sales_Items"
            ds.Tables(2).TableName = "FreeItems"
            ds.Tables(3).TableName = "Customer"
            Dim cls As New clsBillPrint

            If Not cls.Bill2Preview(ds, ErrorMsg) Then Return False
            ' The text is read from a fixed file under the application folder, and only after
            ' Bill2Preview returns True.
            RichTextBox1.LoadFile(System.IO.Path.Combine(MGeneral.AppPath, "Reports\DotMatrix_billing.txt"), _
            RichTextBoxStreamType.PlainText)

            Return True

        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    Private Sub btnclose_Click(sender As System.Object, e As System.EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub
End Class
