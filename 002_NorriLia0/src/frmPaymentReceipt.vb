' Records customer receipts in the ledger. The form first loads customers, banks, the cash account
' head and the entries grid from ReceiptPayment_Load. The user then enters an amount or picks a
' bill, and the form posts it through LedgerReceipt or LedgerReceiptUpdate. Double-clicking a grid
' row reloads a saved entry through GetJournalEntry_RP, keeps its number in BillNo and changes the
' save button caption to Update; ClearData sets it back to Save, and btnSave uses that caption to
' choose between insert and update. After each successful save, update or delete, the form is
' cleared and reloaded so the grid shows the database state.
Imports System
Imports System.IO
Imports System.Data
Imports System.Text.RegularExpressions
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Public Class frmPaymentReceipt

#Region "Declaration"
    Dim _DataSet As DataSet
    ''' <summary>
    ''' Runs the stored procedures for every load, save, update, lookup and delete on this form.
    ''' </summary>
    Dim clsdb As New dbClass
    ''' <summary>
    ''' Shared error buffer that ClearData, _LoadMethod, SaveMethod and UpdateMethod fill through
    ''' their ByRef parameter before the caller shows it.
    ''' </summary>
    Dim errstr As String = String.Empty
    Dim _dsftype As DataSet
    ''' <summary>
    ''' Account head used for cash receipts, taken from the third table of the load procedure; it
    ''' stays 0 until a load returns a row there.
    ''' </summary>
    Dim CashACID As Integer = 0
    ''' <summary>
    ''' One Save Layout menu item, reused each time the column menu opens.
    ''' </summary>
    Dim _Menu As New DXMenuItem
    Dim BillNo As String = String.Empty
    Dim _BillNo As String = String.Empty
    Dim _BillID As String = String.Empty

#End Region

#Region "Menu"
    Public Sub New()
        InitializeComponent()
        ' The click handler is attached once here, so adding the same item to later menus does not
        ' attach it again.
        AddHandler _Menu.Click, AddressOf RecentData
    End Sub

    ''' <summary>
    ''' Writes the grid's current layout to the XML file that _LoadMethod restores, replacing any
    ''' earlier saved layout.
    ''' </summary>
    Sub RecentData()
        '************************
        ' * Xml Files is Created
        ' ***********************
        Try
            GridViewRecieptPay.SaveLayoutToXml(AppPath & "\LayoutXML\" & "RecieptPaymentGridview" & ".xml")
            MDIForm.AlertControl1.Show(Me, Version, "Layout Saved Sucessfully.", MDIForm.ImageCollection1.Images(1))
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, Version, ex.Message, MDIForm.ImageCollection1.Images(0))

        End Try
    End Sub

#End Region

#Region "Load"

    ''' <summary>
    ''' Binds the four result sets of ReceiptPayment_Load in order: customers, banks, the cash head
    ''' row and the grid entries. It returns False with the message in ErrorMsg instead of throwing.
    ''' </summary>
    Private Function _LoadMethod(ByRef ErrorMsg As String) As Boolean
        Try
            _dsftype = New DataSet
            ' VB array bounds are inclusive, so p(1) holds two parameters.
            Dim p(1) As SqlParameter
            p(0) = New SqlParameter("@COID", G_COID)
            ' The date sent is whatever the editor holds before this call; it is reset to today
            ' only after the query.
            p(1) = New SqlParameter("@TodayDate", dateEntrydate.EditValue)
            _dsftype = clsdb._sqlDataAdapter("[ReceiptPayment_Load]", p)

            cmbcustomerCode.Properties.DataSource = _dsftype.Tables(0)
            cmbBankName.Properties.DataSource = _dsftype.Tables(1)
            cmbBankName.Properties.ValueMember = "Head_ID"
            cmbBankName.Properties.DisplayMember = "Head_Name"
            If _dsftype.Tables(2).Rows.Count > 0 Then
                ' Only the first row is read; if the table is empty, CashACID keeps its previous
                ' value.
                CashACID = _dsftype.Tables(2).Rows(0).Item("Head_ID")
            End If
            GridControlRecieptPay.DataSource = _dsftype.Tables(3)

            '********************
            ' Retrived Layout
            '********************
            If System.IO.File.Exists(AppPath & "\LayoutXML\" & "RecieptPaymentGridview" & ".xml") Then
                GridViewRecieptPay.RestoreLayoutFromXml(AppPath & "\LayoutXML\" & "RecieptPaymentGridview" & ".xml")
            End If

            ' For example, after saving an entry dated yesterday, the reload queries with
            ' yesterday's date and then shows today again.
            dateEntrydate.EditValue = Now.Date
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    Private Sub frmPaymentReceipt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' The date is set before _LoadMethod runs so that the first query uses today.
            dateEntrydate.EditValue = Now.Date
            If ClearData(errstr) = False Then
                XtraMessageBox.Show(errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' Bank, cheque number, cheque date and bill net amount start disabled, which matches
            ' the cash state. The net amount is only filled from the bill picker.
            cmbBankName.Enabled = False
            cmbBankName.EditValue = Nothing
            txtchequeno.EditValue = Nothing
            txtchequeno.Enabled = False
            txtbillnetamount.Enabled = False
            ExpDateCheque.Enabled = False
            If _LoadMethod(errstr) = False Then
                XtraMessageBox.Show(errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmbcustomerCode_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbcustomerCode.EditValueChanged
    End Sub

    ''' <summary>
    ''' A value of CA means cash and locks out the bank and cheque fields. Any other mode enables
    ''' them and preselects bank head 39 with an empty cheque number.
    ''' </summary>
    Private Sub ComboBoxEdit1_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbpaymenttype.EditValueChanged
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
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the entry fields and puts the button back in Save mode with Delete disabled. It
    ''' leaves the date, BillNo and the grid data as they are.
    ''' </summary>
    Private Function ClearData(ByRef ErrorMsg As String) As Boolean
        Try
            cmbheaderstatus.EditValue = Nothing
            cmbpaymenttype.EditValue = Nothing
            cmbBankName.EditValue = Nothing
            GridViewRecieptPay.BestFitColumns()
            btnDelete.Enabled = False
            btnSave.Text = "Save"
            txtopeningbalance.EditValue = 0.0
            txtHeaderName.Text = ""
            cmbcustomerCode.EditValue = Nothing
            MemoEdit1.Text = ""
            txtbillno.EditValue = Nothing
            txtbillnetamount.EditValue = 0.0

            Return True
        Catch ex As Exception
            ErrorMsg = "Clear Data" & Environment.NewLine & ex.Message
            Return False
        End Try
    End Function

#End Region

#Region "Cheque Billing And ACS"

    Private Function UpdateMethod(ByRef ErrorMsg As String) As Boolean
        Try
            Dim p(12) As SqlParameter
            Dim strchequedetl As String = String.Empty
            Dim Accid As Integer = 0
            Dim bankid As Integer = 0
            ' Cash uses CashACID as the account and sends BankID 0; any other mode uses the
            ' selected bank head for both.
            If cmbpaymenttype.EditValue = "CA" Then
                Accid = CashACID
            Else
                Accid = cmbBankName.EditValue
                bankid = cmbBankName.EditValue
            End If
            ' With account 5, remarks Paid, amount 1000, header ABC and customer 12, the string is
            ' 5:Paid:1000:0:0:0:Credit:ABC:12:]. A colon in any field would shift the later
            ' fields.
            strchequedetl = Accid & ":" & MemoEdit1.Text & ":" & txtopeningbalance.EditValue & ":0" & ":" & "0:0:Credit:" & txtHeaderName.Text & ":" & cmbcustomerCode.EditValue & ":]"

            p(0) = New SqlParameter("@Customer", strchequedetl)
            p(1) = New SqlParameter("@ENTRY_DATE", dateEntrydate.EditValue)
            p(2) = New SqlParameter("@COID", G_COID)
            p(3) = New SqlParameter("@Status", "RP")
            p(4) = New SqlParameter("@ChequeNo", txtchequeno.Text)
            p(5) = New SqlParameter("@ChequeDate", ExpDateCheque.EditValue)
            p(6) = New SqlParameter("@BankID", bankid)
            p(7) = New SqlParameter("@J_ID", BillNo)
            p(8) = New SqlParameter("@USERName", G_UserID)
            p(9) = New SqlParameter("@Sal_BillNo", txtbillno.Text)
            p(10) = New SqlParameter("@BillAmount", txtopeningbalance.EditValue)
            p(11) = New SqlParameter("@POSCounter", POSSettings.CounterName)
            p(12) = New SqlParameter("@ModeType", cmbpaymenttype.EditValue)
            ' Passes the helper's result and error text straight back to btnSave_Click.
            Return clsdb._ExecuteNonQuery("[LedgerReceiptUpdate]", p, ErrorMsg)
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Inserts a new receipt through LedgerReceipt, with no journal ID. It sends the bill number as
    ''' the editor's EditValue, while the update sends the editor's text.
    ''' </summary>
    Private Function SaveMethod(ByRef ErrorMsg As String) As Boolean
        Try
            Dim p(11) As SqlParameter
            Dim strchequedetl As String = String.Empty
            Dim Accid As Integer = 0
            Dim bankid As Integer = 0
            If cmbpaymenttype.EditValue = "CA" Then
                Accid = CashACID
            Else
                Accid = cmbBankName.EditValue
                bankid = cmbBankName.EditValue
            End If

            ' Gives the same output as the update string; the ":0:" split differs only in where
            ' the colons are written.
            strchequedetl = Accid & ":" & MemoEdit1.Text & ":" & txtopeningbalance.EditValue & ":0:" & "0:0:Credit:" & txtHeaderName.Text & ":" & cmbcustomerCode.EditValue & ":]"
            p(0) = New SqlParameter("@Customer", strchequedetl)
            p(1) = New SqlParameter("@ENTRY_DATE", dateEntrydate.EditValue)
            p(2) = New SqlParameter("@COID", G_COID)
            p(3) = New SqlParameter("@Status", "RP")
            p(4) = New SqlParameter("@ChequeNo", txtchequeno.Text)
            p(5) = New SqlParameter("@ChequeDate", ExpDateCheque.EditValue)
            p(6) = New SqlParameter("@BankID", bankid)
            p(7) = New SqlParameter("@USERName", G_UserID)
            p(8) = New SqlParameter("@Sal_BillNo", txtbillno.EditValue)
            p(9) = New SqlParameter("@BillAmount", txtopeningbalance.EditValue)
            p(10) = New SqlParameter("@POSCounter", POSSettings.CounterName)
            p(11) = New SqlParameter("@ModeType", cmbpaymenttype.EditValue)
            Return clsdb._ExecuteNonQuery("[LedgerReceipt]", p, ErrorMsg)
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs the checks in order: customer, date, amount, payment type, then remarks. The first
    ''' failure shows an alert, focuses that field and stops; only then is the caption read to save
    ''' or update.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try

            If cmbcustomerCode.EditValue Is Nothing Then
                MDIForm.AlertControl1.Show(Me, "Receipt Payment", "Kindly Select the value", MDIForm.ImageCollection1.Images(0))
                cmbcustomerCode.Focus()
                Exit Sub
            End If
            If dateEntrydate.EditValue Is Nothing Then
                MDIForm.AlertControl1.Show(Me, "Receipt Payment", "Kindly Select the Date", MDIForm.ImageCollection1.Images(0))
                dateEntrydate.Focus()
                Exit Sub
            End If
            ' Zero, empty and negative amounts are rejected.
            If txtopeningbalance.EditValue <= 0 Then
                MDIForm.AlertControl1.Show(Me, "Receipt Payment", "Kindly Enter The Amount", MDIForm.ImageCollection1.Images(0))
                txtopeningbalance.Focus()
                Exit Sub
            End If
            If cmbpaymenttype.EditValue Is Nothing Then
                MDIForm.AlertControl1.Show(Me, "Receipt Payment", "Kindly Select the Payment Type", MDIForm.ImageCollection1.Images(0))
                cmbpaymenttype.Focus()
                Exit Sub
            End If

            ' Remarks go into the colon-delimited detail string, so a colon would break its field
            ' positions.
            If MemoEdit1.Text.Contains(":") Then
                MDIForm.AlertControl1.Show(Me, "Receipt Payment", "This Character ':' is not Supported on Remarks. Kindly Check it.", MDIForm.ImageCollection1.Images(0))
                MemoEdit1.Focus()
                Exit Sub
            End If

            ' The header name is captured first because ClearData empties the text box before the
            ' success message is built.
            Dim headerName As String = txtHeaderName.Text
            ' The caption is the mode flag: double-click sets Update and ClearData sets Save.
            If btnSave.Text = "Update" Then
                If UpdateMethod(errstr) = False Then
                    XtraMessageBox.Show(errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    ' Clearing comes before reloading, so the grid refresh happens once the form
                    ' is back in Save mode. The success alert shows even if either of these steps
                    ' reports an error.
                    If ClearData(errstr) = False Then
                        XtraMessageBox.Show(errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    If _LoadMethod(errstr) = False Then
                        XtraMessageBox.Show(errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    MDIForm.AlertControl1.Show(Me, Version, "The " & headerName & " Data Updated Sucessfully.", MDIForm.ImageCollection1.Images(1))
                End If
            ElseIf btnSave.Text = "Save" Then
                If SaveMethod(errstr) = False Then
                    XtraMessageBox.Show(errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    If ClearData(errstr) = False Then
                        XtraMessageBox.Show(errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    If _LoadMethod(errstr) = False Then
                        XtraMessageBox.Show(errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    MDIForm.AlertControl1.Show(Me, Version, "The " & headerName & " Data Saved Sucessfully.", MDIForm.ImageCollection1.Images(1))

                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Grid Event Double click"
    Private Sub GridViewRecieptPay_PopupMenuShowing(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles GridViewRecieptPay.PopupMenuShowing
        Try
            ' The item is added only to column-header menus, not to row or group menus.
            If e.MenuType = DevExpress.XtraGrid.Views.Grid.GridMenuType.Column Then
                _Menu.Caption = "Save Layout"
                CType(e.Menu, DXSubMenuItem).Items.Add(_Menu)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the double-clicked entry back into the editors for editing or deletion. Clicking
    ''' outside a data row clears the form instead.
    ''' </summary>
    Private Sub GridControlRecieptPay_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridControlRecieptPay.MouseDoubleClick
        Try
            ' Negative row handles are not data rows, so only a real entry is opened.
            If GridViewRecieptPay.FocusedRowHandle >= 0 Then
                BillNo = GridViewRecieptPay.GetDataRow(GridViewRecieptPay.FocusedRowHandle)("BillNo").ToString()
                Dim custid As Integer = 0
                Dim _DataSet = New DataSet
                Dim p(0) As SqlParameter
                p(0) = New SqlParameter("@BillNo", BillNo)
                ' Result tables: journal lines, then the mode and cheque details, then the linked
                ' sales bill.
                _DataSet = clsdb._sqlDataAdapter("[GetJournalEntry_RP]", p)
                Dim bankid As Integer = 0
                If _DataSet.Tables(0).Rows.Count > 0 Then
                    For Each dr1 As DataRow In _DataSet.Tables(0).Rows
                        If dr1("DR") > 0 Then
                            custid = dr1("HEAD_ID")
                        ElseIf dr1("CR") > 0 Then
                            ' The credit line supplies the customer head and the received amount.
                            cmbcustomerCode.EditValue = dr1("HEAD_ID")
                            txtopeningbalance.EditValue = dr1("CR")
                            Dim data As String = dr1("DESCRIP").ToString()
                            ' Group 2 is the text between "(Notes :" and the ")" that ends the
                            ' description; it is trimmed into the remarks box.
                            Dim notesMatch As Match = Regex.Match(data, "(\(Notes :)([^]]+)(\)$)")
                            If notesMatch.Groups.Count > 3 Then
                                MemoEdit1.Text = notesMatch.Groups(2).ToString().Trim()
                            End If
                        End If
                    Next dr1
                    ' The entry date comes from the first journal line, whichever side it is on.
                    dateEntrydate.EditValue = _DataSet.Tables(0).Rows(0).Item("ENTRY_DATE")
                End If
                ' A row in the second table reloads the entry with its saved mode (cheque, RF or
                ' card), and none reloads it as cash.
                If _DataSet.Tables(1).Rows.Count > 0 Then
                    cmbpaymenttype.EditValue = _DataSet.Tables(1).Rows(0).Item("ModeType")
                    txtchequeno.EditValue = _DataSet.Tables(1).Rows(0).Item("ChequeNo")
                    ExpDateCheque.EditValue = _DataSet.Tables(1).Rows(0).Item("ChequeDate")
                    bankid = _DataSet.Tables(1).Rows(0).Item("BankID")
                    cmbBankName.Text = _DataSet.Tables(1).Rows(0).Item("HEAD_NAME")
                    ' Setting the bank by display text can open the lookup's dropdown, so it is
                    ' closed here.
                    cmbBankName.ClosePopup()
                Else
                    cmbpaymenttype.EditValue = "CA"
                    cmbBankName.EditValue = Nothing
                End If

                If _DataSet.Tables(2).Rows.Count > 0 Then
                    txtbillno.EditValue = _DataSet.Tables(2).Rows(0).Item("BillNo")
                End If


                ' Switches to Update mode so the next save calls UpdateMethod with this BillNo.
                btnSave.Enabled = True
                btnSave.Text = "Update"
                btnDelete.Enabled = True
            Else
                If ClearData(errstr) = False Then
                    XtraMessageBox.Show(errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, Version, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub


    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        Try
            Dim data As String = "tt account to ( Notes: welecome)"
            Dim printMatch As Match = Regex.Match(data, "( Notes : ")
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the journal entry held in BillNo after a Yes confirmation. It then clears BillNo,
    ''' reloads the grid and resets the form to Save mode.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            If XtraMessageBox.Show("Are You Sure to Delete?", "Receipt/Payments", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim p(0) As SqlParameter
                p(0) = New SqlParameter("@J_ID", BillNo)
                clsdb._ExecuteNonQuery("[JOUR_ENTRY_delete]", p)
                BillNo = ""
                If _LoadMethod(errstr) = False Then
                    XtraMessageBox.Show(errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                If ClearData(errstr) = False Then
                    XtraMessageBox.Show(errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                MDIForm.AlertControl1.Show(Me, Version, "Deleted Successfully.", MDIForm.ImageCollection1.Images(1))
            End If
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, Version, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub
#End Region

#Region "Clear Button "
    ''' <summary>
    ''' Reloads the lookups and grid before clearing, so the entry date also goes back to today.
    ''' </summary>
    Private Sub btnclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclear.Click
        Try
            If _LoadMethod(errstr) = False Then
                XtraMessageBox.Show(errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            If ClearData(errstr) = False Then
                XtraMessageBox.Show(errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Escape closes the form without saving.
    ''' </summary>
    Private Sub frmPaymentReceipt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Opens the balance bill picker for the current customer. On OK, the bill's ID, number and
    ''' amount come from AccountsSettings, and the amount fills both the received amount and the net
    ''' amount.
    ''' </summary>
    Private Sub txtbillno_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtbillno.ButtonClick
        Try
            frmBalanceBill.ShowDialog(cmbcustomerCode.EditValue, 1)
            If frmBalanceBill.DialogResult = System.Windows.Forms.DialogResult.OK Then
                _BillID = AccountsSettings.BILLID
                _BillNo = AccountsSettings.BillNo
                txtopeningbalance.EditValue = AccountsSettings.BillAmt
                txtbillno.EditValue = AccountsSettings.BillNo
                txtbillnetamount.EditValue = AccountsSettings.BillAmt
                ' Focus moves to the amount so a part payment can replace the full bill amount.
                txtopeningbalance.Focus()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txtbillno_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtbillno.KeyDown
        Try
            ' Ctrl+Enter opens the bill picker, the same as the editor button.
            If My.Computer.Keyboard.CtrlKeyDown AndAlso e.KeyCode = Windows.Forms.Keys.Enter Then
                txtbillno_ButtonClick(Nothing, Nothing)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Takes the selected customer row, shows its Name as the header and writes its HEAD_ID back as
    ''' the value. It then opens the bill picker for that customer.
    ''' </summary>
    Private Sub btn_get_Click(sender As Object, e As EventArgs) Handles btn_get.Click
        Try
            If cmbcustomerCode.EditValue IsNot Nothing Then
                Dim row As DataRowView = CType(cmbcustomerCode.GetSelectedDataRow(), DataRowView)
                Dim dr As DataRow
                dr = row.Row
                txtHeaderName.EditValue = dr("Name")
                cmbcustomerCode.EditValue = dr("HEAD_ID")
                txtbillno_ButtonClick(Nothing, Nothing)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
