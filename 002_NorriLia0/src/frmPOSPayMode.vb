' Runs the payment-mode dialog for a point-of-sale bill: the caller passes the bill amount and a
' customer code through ShowDialog, and Load fills a grid of payment modes plus customer and bank
' lookups from one stored-procedure result. The cashier puts amounts on rows by clicking a row,
' pressing Enter or typing; every path recomputes the paid total through CallTotal, and the
' total's change handler keeps the balance at bill minus total. OK (the button, F10 or Enter on
' txtOk) accepts only at zero balance, checks that credit or point rows have a customer and card
' rows a bank, then copies the grid table into MCaluation.dtpaymode and stores the chosen IDs in
' MGeneral for the caller.
Imports DevExpress.XtraEditors

Public Class frmPOSPayMode
    ''' <summary>
    ''' Holds the four tables returned by "Paymode_AC": 0 is the payment-mode rows bound to the
    ''' grid, 1 the customer lookup, 2 the bank lookup, and 3 the per-customer balances read when
    ''' the customer changes.
    ''' </summary>
    Dim _dataSet As DataSet
    Dim clsdb As New dbClass
    ''' <summary>
    ''' Kept non-negative by ShowDialog; both the starting balance and resetValue use it.
    ''' </summary>
    Dim Billamt As Decimal = 0D
    Dim _AccName As String = String.Empty
    Dim _Caption As String = "Paymode"
    ''' <summary>
    ''' Customer code preselected on load; "CU000" is the placeholder that btnok refuses for credit
    ''' rows and falls back to when nothing is chosen.
    ''' </summary>
    Dim cust As String = "CU000"
    Dim _txt As String = "PayMode"
    ''' <summary>
    ''' Shadows the base ShowDialog so the amount, customer and caption are stored before Load runs.
    ''' Being a Sub it returns nothing; callers read DialogResult and the MGeneral and MCaluation
    ''' values it leaves behind.
    ''' </summary>
    Public Sub ShowDialog(ByVal _BillAmt As Decimal, ByVal custom As String, Optional ByVal txt As String = "PayMode")
        Try
            ' A refund passed as -250 is stored as 250. Zero takes the Else branch and stays 0, so
            ' the balance starts at zero and OK is accepted at once.
            If _BillAmt > 0 Then Billamt = _BillAmt Else Billamt = _BillAmt * -1
            cust = custom
            _txt = txt
            MyBase.ShowDialog()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Public Sub New()
        Try
            InitializeComponent()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub frmPOSPayMode_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Account type 1 keeps the default group colours; any other value paints the group
            ' green.
            If MGeneral.POSSettings.AccountType = 1 Then
                LayoutControlGroup1.AppearanceGroup.BackColor = Control.DefaultBackColor
                LayoutControlGroup1.AppearanceGroup.BackColor2 = Control.DefaultBackColor
            Else
                LayoutControlGroup1.AppearanceGroup.BackColor = Color.FromArgb(0, 92, 0)
                LayoutControlGroup1.AppearanceGroup.BackColor2 = Color.Green
            End If
            Me.Text = _txt
            txtBillAmount.EditValue = Billamt
            txtbalanceamt.EditValue = Billamt
            ' The window is shown again for the next bill: nothing is paid yet, so the first amount
            ' put on a row always changes the total and the balance follows.
            txttotalamount.EditValue = 0
            MGeneral.AccountName = String.Empty
            _dataSet = New DataSet
            ' Tables are read by position, so the procedure must return them in this order; the
            ' grid rows need Amt, PType and PaymodeType columns for the checks in btnok.
            _dataSet = clsdb._sqlDataAdapter("Paymode_AC", Nothing)
            GridControlPaymode.DataSource = _dataSet.Tables(0)
            cmbaccountname.Properties.DataSource = _dataSet.Tables(1)
            cmbaccountname.Properties.DisplayMember = "Name"
            cmbaccountname.Properties.ValueMember = "Code"
            cmbBankName.Properties.DataSource = _dataSet.Tables(2)
            cmbBankName.Properties.DisplayMember = "Head_Name"
            cmbBankName.Properties.ValueMember = "H_code"
            ' Each assignment fires cmbaccountname_EditValueChanged, which refreshes txtPointAmt
            ' from table 3. An empty cust falls back to G_HeaderID, which btnok writes, so the
            ' previous accepted customer is reused.
            cmbaccountname.EditValue = "CU000"
            ' G_BankID is written by btnok on card payments, so the last bank used is preselected.
            cmbBankName.EditValue = MGeneral.G_BankID
            If cust = "" Then
                cmbaccountname.EditValue = MGeneral.G_HeaderID
            Else
                cmbaccountname.EditValue = cust
            End If
            ' Card number and bank stay locked until a card row gets a positive amount.
            txtCardNo.Enabled = False
            cmbBankName.Enabled = False
            ' Starts on the first row's Amt cell so Enter or a typed amount lands on the first
            ' payment mode.
            GridViewPOSPaymode.Focus()
            GridViewPOSPaymode.FocusedRowHandle = 0
            GridViewPOSPaymode.FocusedColumn = GridViewPOSPaymode.Columns("Amt")
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub btnok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnok.Click
        Try
            ' The balance must be exactly zero; overpaying is refused too, e.g. bill 500 and total
            ' 600 give a balance of -100.
            If txtbalanceamt.EditValue = 0 Then
                GridControlPaymode.Update()
                ' The amount a row click put on the focused row is posted before the table is copied.
                GridViewPOSPaymode.UpdateCurrentRow()
                ' The grid's table is copied rather than shared, so later edits to the grid do not
                ' reach the caller's table.
                MCaluation.dtpaymode.Rows.Clear()
                MCaluation.dtpaymode = _dataSet.Tables(0).Copy()
                Dim ce As EnumerableRowCollection(Of DataRow)
                ' A customer is required when any "credi" row or "Customer Point" row carries a
                ' positive amount; "CU000" counts as no customer.
                ce = From rows In MCaluation.dtpaymode.AsEnumerable() Where (rows("PType") = "credi" OrElse rows("PaymodeType") = "Customer Point") And rows("Amt") > 0
                If ce.Any Then
                    If cmbaccountname.EditValue Is Nothing Then
                        cmbaccountname.Focus()
                        cmbaccountname.SelectAll()
                        XtraMessageBox.Show("Kindly Select the Customer", _Caption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    ElseIf cmbaccountname.EditValue = "CU000" Then
                        cmbaccountname.Focus()
                        cmbaccountname.SelectAll()
                        XtraMessageBox.Show("Kindly Select the Customer", _Caption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    Else
                        MGeneral.G_HeaderID = cmbaccountname.EditValue
                    End If
                Else
                    ' Without such rows an empty selection is recorded as the "CU000" placeholder.
                    If cmbaccountname.EditValue Is Nothing Or cmbaccountname.Text = "" Then
                        MGeneral.G_HeaderID = "CU000"
                    Else
                        MGeneral.G_HeaderID = cmbaccountname.EditValue
                    End If
                End If
                Dim ct As EnumerableRowCollection(Of DataRow)
                ' Any card row with a positive amount needs a bank; a value of "0" or blank text
                ' counts as none chosen.
                ct = From rows In MCaluation.dtpaymode.AsEnumerable() Where (rows("PType") = "card" And rows("Amt") > 0)
                If ct.Any Then
                    If cmbBankName.EditValue Is Nothing Then
                        XtraMessageBox.Show("Kindly Select the Bank", _Caption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    ElseIf cmbBankName.EditValue = "0" Then
                        XtraMessageBox.Show("Kindly Select the Bank", _Caption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    ElseIf cmbBankName.Text = "" Then
                        XtraMessageBox.Show("Kindly Select the Bank", _Caption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    Else
                        MGeneral.G_BankID = cmbBankName.EditValue
                    End If
                End If
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Else
                XtraMessageBox.Show("Please Check the amount", _Caption, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' Reached after the amount refusal, returning the cashier to the grid; validation
            ' failures exit before this.
            GridViewPOSPaymode.Focus()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike OK, the cancel paths also dispose the form, so only an instance closed through OK can
    ''' be shown again.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            GridViewPOSPaymode.Focus()
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
            Me.Dispose()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub frmPOSPayMode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                GridViewPOSPaymode.Focus()
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
                Me.Dispose()
            ElseIf e.KeyCode = Keys.F10 Then
                GridViewPOSPaymode.Focus()
                btnok_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Sums Amt over every grid row but uses Value for row rti, because the focused cell's new
    ''' amount may not be committed yet. Example: rows cash, card, credit holding 0, blank, 100 with
    ''' rti 0 and Value 400 give 400 + 0 + 100 = 500. Any exception returns 0, which sets the total
    ''' to 0 and the balance back to the full bill.
    ''' </summary>
    Private Function CallTotal(ByVal rti As Integer, ByVal Value As Decimal) As Decimal
        Try
            Dim j As Decimal = 0D
            For i As Integer = 0 To GridViewPOSPaymode.RowCount - 1
                If rti = i Then
                    j += Value
                Else
                    If (GridViewPOSPaymode.GetRowCellValue(i, "Amt")).ToString = "" Then
                        ' Blank cells are written as 0 so the sum below can add them.
                        GridViewPOSPaymode.SetRowCellValue(i, "Amt", 0)
                        ' This uses the total from before the current call; the final balance
                        ' comes from txttotalamount_EditValueChanged once the caller assigns the
                        ' result.
                        txtbalanceamt.EditValue = Val(txtBillAmount.EditValue) - Val(txttotalamount.EditValue)
                    End If
                    j += GridViewPOSPaymode.GetRowCellValue(i, "Amt")
                End If
            Next
            Return j
        Catch ex As Exception
            Return 0D
        End Try
    End Function
    ''' <summary>
    ''' The balance follows every total change: bill 500 and total 350 give 150.
    ''' </summary>
    Private Sub txttotalamount_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttotalamount.EditValueChanged
        Try
            txtbalanceamt.EditValue = Val(txtBillAmount.EditValue) - Val(txttotalamount.EditValue)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Zeroes every Amt cell and restores the full bill as balance. The balance is set directly
    ''' because setting an already zero total may not raise the change handler.
    ''' </summary>
    Public Sub resetValue()
        Dim intt As Integer = 0
        intt = GridViewPOSPaymode.RowCount
        For i As Integer = 0 To intt - 1
            GridViewPOSPaymode.SetRowCellValue(i, "Amt", 0.0)
        Next
        txttotalamount.EditValue = 0
        txtbalanceamt.EditValue = Billamt
        GridViewPOSPaymode.Focus()
    End Sub
    ''' <summary>
    ''' Puts the whole remaining balance on the clicked row, replacing what it held. Bill 500 with
    ''' cash 200 and card 0 leaves 300; clicking card sets card to 300, total 500, balance 0.
    ''' </summary>
    Private Sub GridViewPOSPaymode_RowClick(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GridViewPOSPaymode.RowClick
        Try
            ColAmt.OptionsColumn.AllowEdit = True
            ColAmt.OptionsColumn.AllowFocus = True
            GridViewPOSPaymode.SetFocusedRowCellValue("Amt", txtbalanceamt.EditValue)
            txttotalamount.EditValue = CallTotal(GridViewPOSPaymode.FocusedRowHandle, CDec(txtbalanceamt.EditValue))
            ' A card row with a positive amount unlocks card number and bank; zero locks them
            ' again.
            If GridViewPOSPaymode.GetRowCellValue(GridViewPOSPaymode.FocusedRowHandle, "Ptype") = "card" Then
                If GridViewPOSPaymode.GetRowCellValue(GridViewPOSPaymode.FocusedRowHandle, "Amt") > 0 Then
                    txtCardNo.Enabled = True
                    cmbBankName.Enabled = True
                Else
                    txtCardNo.Enabled = False
                    cmbBankName.Enabled = False
                End If
            End If
            ' A paid credit row sends focus to the customer picker and skips moving to txtOk.
            If GridViewPOSPaymode.GetRowCellValue(GridViewPOSPaymode.FocusedRowHandle, "Ptype") = "credi" Then
                If GridViewPOSPaymode.GetRowCellValue(GridViewPOSPaymode.FocusedRowHandle, "Amt") > 0 Then
                    cmbaccountname.Focus()
                    cmbaccountname.SelectAll()
                    Exit Sub
                End If
            End If
            txtOk.Focus()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Enter fills the row like a click, then commits it and locks the Amt column until the next
    ''' row click unlocks it.
    ''' </summary>
    Private Sub GridViewPOSPaymode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridViewPOSPaymode.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                GridViewPOSPaymode.SetFocusedRowCellValue("Amt", txtbalanceamt.EditValue)
                txttotalamount.EditValue = CallTotal(GridViewPOSPaymode.FocusedRowHandle, CDec(txtbalanceamt.EditValue))
                GridViewPOSPaymode.UpdateCurrentRow()
                GridControlPaymode.Update()
                ColAmt.OptionsColumn.AllowEdit = False
                GridViewPOSPaymode.CloseEditor()
                If GridViewPOSPaymode.GetRowCellValue(GridViewPOSPaymode.FocusedRowHandle, "Ptype") = "card" Then
                    If GridViewPOSPaymode.GetRowCellValue(GridViewPOSPaymode.FocusedRowHandle, "Amt") > 0 Then
                        txtCardNo.Enabled = True
                        cmbBankName.Enabled = True
                    Else
                        txtCardNo.Enabled = False
                        cmbBankName.Enabled = False
                    End If
                End If
                If GridViewPOSPaymode.GetRowCellValue(GridViewPOSPaymode.FocusedRowHandle, "Ptype") = "credi" Then
                    If GridViewPOSPaymode.GetRowCellValue(GridViewPOSPaymode.FocusedRowHandle, "Amt") > 0 Then
                        cmbaccountname.Focus()
                        cmbaccountname.SelectAll()
                        Exit Sub
                    End If
                End If
                txtOk.Focus()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Escape on the OK button cancels the same way as Escape on the form.
    ''' </summary>
    Private Sub btnok_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles btnok.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                GridViewPOSPaymode.Focus()
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
                Me.Dispose()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub cmbaccountname_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbaccountname.EditValueChanged
        ' An empty value leaves txtPointAmt as it was; otherwise it shows the BalAmt of the table
        ' 3 row whose H_Code matches, or 0 when none does.
        If cmbaccountname.EditValue <> "" Then
            Dim a2 As EnumerableRowCollection(Of DataRow)
            Dim _lv As String = cmbaccountname.EditValue
            a2 = From rows In _dataSet.Tables(3) Where rows("H_Code") = _lv
            If a2.Any Then
                txtPointAmt.EditValue = a2(0)("BalAmt")
            Else
                txtPointAmt.EditValue = 0.0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Row click and grid Enter move focus here, so a single-mode payment is finished by pressing
    ''' Enter twice: once on the grid and once here.
    ''' </summary>
    Private Sub txtOk_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOk.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                GridViewPOSPaymode.Focus()
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
                Me.Dispose()
            ElseIf e.KeyCode = Keys.Enter Then
                GridViewPOSPaymode.Focus()
                btnok_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Fires as the Amt cell is typed in; the value comes from the editor because the cell has not
    ''' been committed yet.
    ''' </summary>
    Private Sub RepositoryItemTextEditAmount_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepositoryItemTextEditAmount.EditValueChanged
        Dim focusrow As Integer
        Dim EditValue As Decimal
        Try
            focusrow = GridViewPOSPaymode.FocusedRowHandle
            EditValue = CDec(CType(sender, DevExpress.XtraEditors.TextEdit).EditValue)
            If GridViewPOSPaymode.GetRowCellValue(focusrow, "PType") = "credi" Then
                If EditValue > 0 Then
                    cmbaccountname.Enabled = True
                Else
                    cmbaccountname.Enabled = False
                    cmbaccountname.EditValue = Nothing
                End If
            End If
            If GridViewPOSPaymode.GetRowCellValue(focusrow, "PType") = "card" Then
                If EditValue > 0 Then
                    txtCardNo.Enabled = True
                    cmbBankName.Enabled = True
                Else
                    txtCardNo.Enabled = False
                    cmbBankName.Enabled = False
                End If
            End If
            ' Recomputes the total with the typed value for the focused row, which in turn updates
            ' the balance.
            txttotalamount.EditValue = CallTotal(GridViewPOSPaymode.FocusedRowHandle, EditValue)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        Try
            ' Errors during reset are ignored.
            resetValue()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cmbaccountname_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbaccountname.Click
        Try
            cmbaccountname.SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cmbaccountname_CloseUp(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.CloseUpEventArgs) Handles cmbaccountname.CloseUp
        Try
            ' Moves focus to OK after a customer is picked, so Enter or Space then presses it.
            btnok.Select()
        Catch ex As Exception
        End Try
    End Sub
End Class
