' Records a customer receipt payment. On load, the form builds an in-memory Accounts table and
' binds it to the grid. It then resets the inputs and fills the customer and bank lookups and the
' cash account from one stored-procedure call. SaveMethod and UpdateMethod join the header fields
' into a colon-delimited string, and SaveMethod adds one entry for each bill with a positive
' adjustment. On a successful save it prints the entry and may open the cash drawer. TableCreate
' must run before ClearData, because ClearData clears the rows of dtAccounts.
Imports DevExpress.XtraEditors

Partial Public Class frmcollectionpayment
    Inherits DevExpress.XtraEditors.XtraForm

    Dim clsdb As New dbClass
    Dim Errstr As String = String.Empty
    Dim btnShowcustomersales As New DevExpress.Utils.Menu.DXMenuItem
    Dim errorstr As String = String.Empty
    Public BillNo As String = String.Empty
    Dim jstatus As Integer = 0
    Dim dsex As New DataSet
    Dim _dsftype As New DataSet
    Dim _autoAdjustmentClick As Boolean = False
    Dim _Menu As New DevExpress.Utils.Menu.DXMenuItem
    Dim _BillNo As String = String.Empty
    Dim _BillID As String = String.Empty

    Public Sub New()
        InitializeComponent()
        ' Only this menu item triggers RecentData, which saves the current grid layout.
        AddHandler _Menu.Click, AddressOf RecentData
    End Sub

    ''' <summary>
    ''' Writes the grid layout to the same XML path that _LoadMethod restores from, replacing any
    ''' earlier file. Success and failure are reported through the MDI alert control rather than a
    ''' message box.
    ''' </summary>
    Public Sub RecentData()
        Try
            Dim fname As String = MGeneral.AppPath + "\LayoutXML\RecieptPaymentGridview.xml"
            'Save Grid Layout
            GridViewRecieptPay.SaveLayoutToXml(fname)
            ClientPosMdi.AlertControlClient.Show(Me, MGeneral.Version, "Layout Saved Sucessfully.", ClientPosMdi.ImageCollectionClient.Images(1))
        Catch ex As Exception
            ClientPosMdi.AlertControlClient.Show(Me, MGeneral.Version, ex.Message, ClientPosMdi.ImageCollectionClient.Images(0))
        End Try
    End Sub
    ''' <summary>
    ''' Replaces dtAccounts with a fresh, empty table each time it is called and rebinds the grid to
    ''' it. It returns False on any exception without a message, and the Load handler ignores the
    ''' result.
    ''' </summary>
    Public Function TableCreate() As Boolean
        Try
            dtAccounts = New DataTable
            dtAccounts.TableName = "Accounts"
            dtAccounts.Columns.Add("B_Id", GetType(Int32))
            dtAccounts.Columns.Add("Billno", GetType(String))
            dtAccounts.Columns.Add("Billdate", GetType(String))
            dtAccounts.Columns.Add("CustomerCode", GetType(String))
            dtAccounts.Columns.Add("CustomerName", GetType(String))
            ' The four amount columns default to zero, so a new row starts at zero until values
            ' are set.
            dtAccounts.Columns.Add("Totalamt", GetType(Decimal)).DefaultValue = 0.0
            dtAccounts.Columns.Add("Balamt", GetType(Decimal)).DefaultValue = 0.0
            dtAccounts.Columns.Add("Adjamt", GetType(Decimal)).DefaultValue = 0.0
            dtAccounts.Columns.Add("Aftbal", GetType(Decimal)).DefaultValue = 0.0
            dtAccounts.Columns.Add("Jstatus", GetType(String))
            GridControlRecieptPay.DataSource = dtAccounts
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Private Sub frmcollectionpayment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            TableCreate()
            dateEntrydate.EditValue = Now.Date
            If ClearData(Errstr) = False Then
                XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' Bank and cheque inputs start disabled and empty after the reset.
            cmbBankName.Enabled = False
            cmbBankName.EditValue = Nothing
            txtchequeno.EditValue = Nothing
            txtchequeno.Enabled = False
            txtbillnetamount.Enabled = False
            ExpDateCheque.Enabled = False
            If _LoadMethod(Errstr) = False Then
                XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            ClientPosMdi.AlertControlClient.Show(Me, MGeneral.Version, ex.Message, ClientPosMdi.ImageCollectionClient.Images(0))
        End Try
    End Sub
    ''' <summary>
    ''' Returns False with a prefixed message instead of throwing, so the caller can show one error
    ''' box.
    ''' </summary>
    Private Function ClearData(ByRef ErrorMsg As String) As Boolean
        Try
            ' Index 1 is the payment type chosen by default after each reset.
            cmbpaymenttype.SelectedIndex = 1
            cmbBankName.EditValue = Nothing
            GridViewRecieptPay.BestFitColumns()
            btnsave.Text = "Save"
            txtopeningbalance.EditValue = 0.0
            txtHeaderName.Text = ""
            cmbcustomerCode.EditValue = Nothing
            MemoEdit1.Text = ""
            txtbillno.EditValue = Nothing
            txtbillnetamount.EditValue = 0.0
            dtAccounts.Rows.Clear()
            Return True
        Catch ex As Exception
            ErrorMsg = "Clear Data" + Environment.NewLine + ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Expects three result tables in order: customers (HEAD_ID/Name), banks (Head_ID/Head_Name)
    ''' and the cash account head.
    ''' </summary>
    Private Function _LoadMethod(ByRef ErrorMsg As String) As Boolean
        Try
            _dsftype = New DataSet
            Dim params(1) As SqlClient.SqlParameter
            params(0) = New SqlClient.SqlParameter("@COID", MGeneral.G_COID)
            params(1) = New SqlClient.SqlParameter("@TodayDate", dateEntrydate.EditValue)
            _dsftype = clsdb._sqlDataAdapter("[ReceiptPayment_Load]", params)

            cmbcustomerCode.Properties.DataSource = _dsftype.Tables(0)
            cmbcustomerCode.Properties.ValueMember = "HEAD_ID"
            cmbcustomerCode.Properties.DisplayMember = "Name"
            cmbBankName.Properties.DataSource = _dsftype.Tables(1)
            cmbBankName.Properties.ValueMember = "Head_ID"
            cmbBankName.Properties.DisplayMember = "Head_Name"
            ' CashACID comes from the first row only. If that table is empty, CashACID keeps
            ' whatever value it already had.
            If _dsftype.Tables(2).Rows.Count > 0 Then
                CashACID = _dsftype.Tables(2).Rows(0).Item("Head_ID")
            End If
            ' The saved layout is applied only if RecentData has written it before, so the
            ' designer layout applies until then.
            If System.IO.File.Exists(MGeneral.AppPath + "\LayoutXML\RecieptPaymentGridview.xml") Then
                GridViewRecieptPay.RestoreLayoutFromXml(MGeneral.AppPath + "\LayoutXML\RecieptPaymentGridview.xml")
            End If
            ' The date is reset after the query has already used the current editor value.
            dateEntrydate.EditValue = Now.Date
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    Private Sub btnfind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfind.Click
        Try
            FindCustomer()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Function UpdateMethod(ByRef ErrorMsg As String) As Boolean
        Try
            Dim params(12) As SqlClient.SqlParameter
            Dim custro As String = String.Empty
            Dim HEADID As Integer = 0
            Dim BankId As Integer = 0
            ' For "CA", the cash account head is used and BankId stays 0. Otherwise, the selected
            ' bank head is sent as both the account head and the bank ID.
            If cmbpaymenttype.EditValue = "CA" Then
                HEADID = CashACID
            Else
                HEADID = cmbBankName.EditValue
                BankId = cmbBankName.EditValue
            End If
            ' For example, head 7, memo "note", balance 100, name "A" and code 12 give
            ' "7:note:100:0:0:0:Credit:A:12:]". This is the same shape SaveMethod builds.
            custro = (HEADID & ":" & MemoEdit1.Text & ":" & txtopeningbalance.EditValue & ":" & 0 & ":"c & "0:0:Credit:" & txtHeaderName.Text & ":" & cmbcustomerCode.EditValue & ":]")
            params(0) = New SqlClient.SqlParameter("@Customer", custro)
            params(1) = New SqlClient.SqlParameter("@ENTRY_DATE", dateEntrydate.EditValue)
            params(2) = New SqlClient.SqlParameter("@COID", MGeneral.G_COID)
            params(3) = New SqlClient.SqlParameter("@Status", "RP")
            params(4) = New SqlClient.SqlParameter("@ChequeNo", txtchequeno.Text)
            params(5) = New SqlClient.SqlParameter("@ChequeDate", ExpDateCheque.EditValue)
            params(6) = New SqlClient.SqlParameter("@BankID", BankId)
            params(7) = New SqlClient.SqlParameter("@J_ID", BillNo)
            params(8) = New SqlClient.SqlParameter("@USERName", G_UserID)
            params(9) = New SqlClient.SqlParameter("@Sal_BillNo", txtbillno.Text)
            params(10) = New SqlClient.SqlParameter("@BillAmount", txtopeningbalance.EditValue)
            params(11) = New SqlClient.SqlParameter("@POSCounter", POSSettings.CounterName)
            params(12) = New SqlClient.SqlParameter("@ModeType", cmbpaymenttype.EditValue)
            Return clsdb._ExecuteNonQuery("[LedgerReceiptUpdate]", params, ErrorMsg)
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    Private Function SaveMethod(ByRef ErrorMsg As String) As Boolean
        Try
            Dim params(12) As SqlClient.SqlParameter
            Dim custro As String = String.Empty
            Dim msg As String = String.Empty
            Dim HeadId As Integer = 0
            Dim BankId As Integer = 0
            Dim adjustam As Decimal = 0
            ' Only rows with Adjamt above zero are sent. For example, rows S1=50, S2=0 and S3=25
            ' give msg "S1:50 :]S3:25 :]" and adjustam 75.
            For Each dr As DataRow In dtAccounts.Rows
                If dr("Adjamt") > 0 Then
                    msg &= dr("Billno") & ":" & dr("Adjamt") & " :]"
                    adjustam += dr("Adjamt")
                End If
            Next
            If adjustam < 0 Then
                Return False
            End If
            If cmbpaymenttype.EditValue = "CA" Then
                HeadId = CashACID
            Else
                HeadId = cmbBankName.EditValue
                BankId = cmbBankName.EditValue
            End If
            ' The string has the same field layout as in UpdateMethod, but here the name comes
            ' from txtcustomername.
            custro = (HeadId & ":" & MemoEdit1.Text & ":" & txtopeningbalance.EditValue & ":" & 0 & ":" & 0 & ":"c & "0:Credit:" & txtcustomername.Text & ":" & cmbcustomerCode.EditValue & ":]")

            params(0) = New SqlClient.SqlParameter("@Customer", custro)
            params(1) = New SqlClient.SqlParameter("@ENTRY_DATE", dateEntrydate.EditValue)
            params(2) = New SqlClient.SqlParameter("@COID", MGeneral.G_COID)
            params(3) = New SqlClient.SqlParameter("@Status", "RP")
            params(4) = New SqlClient.SqlParameter("@ChequeNo", txtchequeno.Text)
            params(5) = New SqlClient.SqlParameter("@ChequeDate", ExpDateCheque.EditValue)
            params(6) = New SqlClient.SqlParameter("@BankID", BankId)
            params(7) = New SqlClient.SqlParameter("@USERName", G_UserID)
            params(8) = New SqlClient.SqlParameter("@Sal_BillNo", txtbillno.EditValue)
            params(9) = New SqlClient.SqlParameter("@BillAmount", txtopeningbalance.EditValue)
            params(10) = New SqlClient.SqlParameter("@POSCounter", POSSettings.CounterName)
            params(11) = New SqlClient.SqlParameter("@ModeType", cmbpaymenttype.EditValue)
            params(12) = New SqlClient.SqlParameter("@SalesRow", msg)
            ' The receipt is written by one call that carries both the header string (@Customer)
            ' and the bill list (@SalesRow). Printing happens only if that call succeeds.
            Dim retval = clsdb._ExecuteNonQuery("[LedgerReceipt2]", params, ErrorMsg)
            If retval = True Then
                Dim ds As New DataSet
                Dim cmdparams(3) As SqlClient.SqlParameter
                ' The print data is reloaded by entry date with RefId "0" and mode "P". It is not
                ' looked up by an ID returned from the save.
                cmdparams(0) = New SqlClient.SqlParameter("@frmdate", System.Convert.ToDateTime(dateEntrydate.EditValue))
                cmdparams(1) = New SqlClient.SqlParameter("@COID", G_COID)
                cmdparams(2) = New SqlClient.SqlParameter("@RefId", "0")
                cmdparams(3) = New SqlClient.SqlParameter("@mode", "P")
                ds = clsdb._sqlDataAdapter("[Sp_LedgerLoad_Print]", cmdparams)
                Dim printerobj As New clsDotMatrixPrinter()
                Dim billprint As New clsBillPrint()

                ' The cash drawer is opened only when PaymentEntry returns True.
                If billprint.PaymentEntry(ds, "e", "e") = False Then
                Else
                    With New _cashdraw.RawPrinter
                        .OpenCashdrawer(True)
                    End With
                End If
            End If
            ' A print failure does not change the result, which reflects only the ledger save. A
            ' False result carries its message in ErrorMsg from _ExecuteNonQuery.
            Return retval
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
End Class
