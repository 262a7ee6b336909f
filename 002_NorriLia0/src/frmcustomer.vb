' Lets the user pick an existing customer from a lookup bound to a caller-supplied DataTable, or
' switch to an add-customer mode that saves a new customer through the Customer_Insert stored
' procedure. The flag b records which mode is showing. oldLayout restores the selection layout and
' clears b, while btnNew_Click restores an add-customer layout and sets b only when that layout
' file exists. The chosen or newly returned code goes back through the shared G_HeaderID.
' DialogResult tells the caller how the dialog ended: OK for a pick, Yes for a new customer, and
' Cancel or Ignore for leaving.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars
Imports System.Data.DataTable
Imports System.IO

Public Class frmcustomer
    Private _DataSet As DataSet
    Private _DS As DataSet
    Private ReadOnly dbcls As New dbClass
    ''' <summary>
    ''' True while the add-customer layout is shown; it changes what Exit, Escape and btnLogin do.
    ''' </summary>
    Private b As Boolean = False
    Private _dt As New DataTable
    Private caption As String = "Customer Salection"
    Private errstr As String = String.Empty
    ''' <summary>
    ''' The table is stored before the base ShowDialog runs, because Load fires inside that call and
    ''' binds the lookup to _dt; without this overload the lookup gets the empty table created with
    ''' the field.
    ''' </summary>
    Public Sub ShowDialog(ByVal dt As DataTable)
        _dt = dt
        MyBase.ShowDialog()
    End Sub

    ''' <summary>
    ''' Validates the fields, then inserts and returns the procedure's scalar result through
    ''' CU_Code. The code is required only when auto-code is unchecked, while the name and mobile
    ''' number are always required. Any validation failure or exception returns False and puts the
    ''' text in ErrorMsg.
    ''' </summary>
    Private Function AddNewCustomer(ByRef ErrorMsg As String, ByRef CU_Code As String) As Boolean
        Try
            ' par(6) declares seven slots, indices 0 to 6, one for each parameter set below.
            Dim par(6) As SqlParameter
            Dim CustomerCode As String = String.Empty
            If txtCustomerCode.EditValue Is Nothing AndAlso chkcustomer.Checked = False Then
                ErrorMsg = "Kindly Enter the Customer Code"
                txtCustomerCode.Focus()
                Return False
            ElseIf txtCustomerName.EditValue Is Nothing Then
                ErrorMsg = "Kindly Enter the Customer Name"
                txtCustomerName.Focus()
                Return False
            ElseIf String.IsNullOrEmpty(txtPhoneNo.Text) Then
                txtPhoneNo.Focus()
                ErrorMsg = "Kindly Enter the Mobile Number"
                Return False
            End If
            If chkcustomer.Checked = True Then
                ' With auto-code checked, the code goes to the procedure as Nothing instead of the
                ' text box value.
                CustomerCode = Nothing
            Else
                CustomerCode = txtCustomerCode.Text
            End If

            par(0) = New SqlParameter("@CU_Code", CustomerCode)
            par(1) = New SqlParameter("@CU_CustomerName", txtCustomerName.EditValue)
            par(2) = New SqlParameter("@CU_MobileNo", txtPhoneNo.EditValue)
            par(3) = New SqlParameter("@COID", G_COID)
            par(4) = New SqlParameter("@CU_Status", "A")
            ' HEAD_NAME receives the customer name as well.
            par(5) = New SqlParameter("@HEAD_NAME", txtCustomerName.EditValue)
            par(6) = New SqlParameter("@CU_address", txtaddress.Text)
            ' The scalar result is treated as the saved customer code, so a code produced by the
            ' procedure reaches the caller.
            CU_Code = dbcls._ExecuteScalar("[Customer_Insert]", par)
            ' This alert appears only after the insert call has returned without throwing.
            MDIForm.AlertControl1.Show(Me, caption, String.Format("The {0} is Saved Successfully", txtCustomerName.Text), MDIForm.ImageCollection1.Images(1))
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns False on exception, but Load ignores the result.
    ''' </summary>
    Private Function _LoadMethod() As Boolean
        Try
            cmbaccountname.Properties.DataSource = _dt
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns to selection mode. If the XML file is missing, the current layout stays in place,
    ''' but b is still reset to False.
    ''' </summary>
    Private Function oldLayout() As Boolean
        Try
            If File.Exists(MGeneral.AppPath & "\LayoutXML\POSOldCustomer.xml") Then
                LayoutControlSelectCustomer.RestoreLayoutFromXml(MGeneral.AppPath & "\LayoutXML\POSOldCustomer.xml")
            End If
            b = False
            cmbaccountname.Focus()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    
    Private Sub frmcustomer_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            _LoadMethod()
            oldLayout()
            Me.Width = 524 : Me.Height = 200
            cmbaccountname.SelectAll()
            cmbaccountname.Properties.AllowFocused = True
            cmbaccountname.Focus()
            cmbaccountname.SelectAll()
            ' A setting of 1 checks the box, and CheckedChanged then disables the code field.
            If MGeneral.POSSettings.CustomerAutoCode = 1 Then
                chkcustomer.Checked = True
            Else
                chkcustomer.Checked = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnNew_Click(sender As System.Object, e As System.EventArgs) Handles btnNew.Click
        Try
            ' A right of 0 blocks the add mode entirely.
            If MGeneral.POSUserRights.AddNewCustomer = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show("You dont have a Rights." & Environment.NewLine & "Kindly Contact the Administrator.", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Dim layout As String = String.Empty
            ' An exeStatus of 1 selects the Adm layout file; any other value selects the plain
            ' one.
            If MGeneral.exeStatus = 1 Then
                layout = MGeneral.AppPath & "\LayoutXML\POSAddNewCustomerAdm.xml"
            Else
                layout = MGeneral.AppPath & "\LayoutXML\POSAddNewCustomer.xml"
            End If
            Me.Width = 507 : Me.Height = 250
            ' If the layout file is missing, b stays False, so the form remains in selection mode
            ' even though it has been resized.
            If File.Exists(layout) Then
                LayoutControlSelectCustomer.RestoreLayoutFromXml(layout)
                If chkcustomer.Checked = True Then
                    txtCustomerName.Focus()
                Else
                    txtCustomerCode.Focus()
                End If
                ' Only from here on do Exit, Escape and btnLogin act on the add-customer form.
                b = True
            End If

        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, caption, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    ''' <summary>
    ''' In add mode, Exit only goes back to selection. In selection mode, it closes with Cancel and
    ''' sets G_HeaderID to "CU000".
    ''' </summary>
    Private Sub btnExit_Click(sender As System.Object, e As System.EventArgs) Handles btnExit.Click
        Try
            cmbaccountname.Focus()
            If b = True Then
                oldLayout()
            Else
                G_HeaderID = "CU000"
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
            End If

        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, caption, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    Private Sub frmcustomer_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Escape mirrors Exit but closes with Ignore and leaves G_HeaderID unchanged.
            If e.KeyCode = Windows.Forms.Keys.Escape Then
                If b = True Then
                    oldLayout()
                ElseIf b = False Then
                    cmbaccountname.Focus()
                    Me.DialogResult = Windows.Forms.DialogResult.Ignore
                    Me.Close()
                End If
                Me.Width = 507 : Me.Height = 200
            ElseIf My.Computer.Keyboard.CtrlKeyDown AndAlso e.KeyCode = Windows.Forms.Keys.N Then
                btnNew_Click(Nothing, Nothing)
            ElseIf My.Computer.Keyboard.AltKeyDown AndAlso e.KeyCode = Windows.Forms.Keys.A Then
                If chkcustomer.Checked = True Then
                    chkcustomer.Checked = False
                Else
                    chkcustomer.Checked = True
                End If
            End If
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, caption, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    Private Sub cmbaccountname_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbaccountname.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then
                ' Enter passes EditValue, which is the Code column, as the Ok button does.
                G_HeaderID = CStr(Me.cmbaccountname.EditValue)
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnLogin_Click(sender As System.Object, e As System.EventArgs) Handles btnLogin.Click
        Try
            Dim CustomerCode As String = String.Empty
            If b = True Then
                ' On failure, the error is shown as an alert and the dialog stays open for
                ' correction.
                If AddNewCustomer(errstr, CustomerCode) = False Then
                    MDIForm.AlertControl1.Show(Me, caption, errstr, MDIForm.ImageCollection1.Images(0))
                    Exit Sub
                Else
                    ' oldLayout resets b before closing, so the form starts the next use in
                    ' selection mode.
                    oldLayout()
                    cmbaccountname.Focus()
                    ' Yes, rather than OK, tells the caller that the code belongs to a customer
                    ' created just now.
                    Me.DialogResult = Windows.Forms.DialogResult.Yes
                    G_HeaderID = CustomerCode
                End If
            Else
                cmbaccountname.Focus()
                ' In selection mode, the lookup's EditValue is returned, the same as Enter in the
                ' lookup.
                G_HeaderID = CStr(cmbaccountname.EditValue)
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
            Me.Close()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Checking the box disables the code field, since no code is typed in then, and moves focus to
    ''' the name.
    ''' </summary>
    Private Sub chkcustomer_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkcustomer.CheckedChanged
        Try
            If chkcustomer.Checked = True Then
                txtCustomerCode.Enabled = False
                txtCustomerName.Focus()
            Else
                txtCustomerCode.Enabled = True
                txtCustomerCode.Focus()
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
