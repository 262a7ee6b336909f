' Customer profile form logic: a grid double-click loads one customer through the Customer_Select
' procedure into the editors, and Save either inserts or updates depending on the save button's
' caption. The fields CUID, SCode and Errstr carry state between handlers. CUID is set only by the
' double-click and is what Delete acts on. Save, Clear and Load share the same reset sequence:
' _BtnStatus(True), TxtClear, then _LoadMethod. The auto-code checkbox mirrors
' AppSettings.CustomerAutoCode and writes it back to the settings table.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient

Partial Public Class frmCustomerProfile
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Reads two result sets: table 0 holds the customer row and table 1 holds its account header
    ''' row. Any missing table, row or column throws, so the method returns False with the message
    ''' in ErrorMsg. Editors filled before the failing line keep their new values.
    ''' </summary>
    Private Function _Select(ByVal _SID As Integer, ByVal S_Code As String, ByRef ErrorMsg As String) As Boolean
        Try
            ' A fresh DataSet is created on each call, so nothing from a previously selected
            ' customer survives in it.
            Me._DataSet = New DataSet
            Dim _Param(0) As SqlParameter
            _Param(0) = New SqlParameter("@CU_ID", _SID)
            Me._DataSet = dbcls._sqlDataAdapter("[Customer_Select]", _Param)
            Me.txtRollNo.EditValue = _DataSet.Tables(0).Rows(0)("CU_Code")
            Me.txtcompanyName.EditValue = _DataSet.Tables(0).Rows(0)("Cu_CustomerName")
            Me.txtsupplierName.EditValue = _DataSet.Tables(0).Rows(0)("CU_FatherName")
            Me.cmbCountry.EditValue = _DataSet.Tables(0).Rows(0)("CU_Country")
            Me.cmbState.EditValue = _DataSet.Tables(0).Rows(0)("CU_State")
            Me.txtPhoneNo.EditValue = _DataSet.Tables(0).Rows(0)("CU_phone")
            Me.txtMobileNo.EditValue = _DataSet.Tables(0).Rows(0)("CU_MobileNo")
            Me.dteJoining.EditValue = _DataSet.Tables(0).Rows(0)("CU_DateofJoin")
            Me.txtAddress.EditValue = _DataSet.Tables(0).Rows(0)("CU_address")
            Me.cmbStatus.EditValue = _DataSet.Tables(0).Rows(0)("CU_Status")
            Me.txtNote.EditValue = _DataSet.Tables(0).Rows(0)("CU_Note")
            ' A customer with no stored photo shows the bundled placeholder image rather than an
            ' empty picture box.
            If _DataSet.Tables(0).Rows(0)("CU_Photo") Is DBNull.Value Then
                Me.picsupplierphotos.Image = My.Resources.Unknown_user
            Else
                Me.picsupplierphotos.EditValue = _DataSet.Tables(0).Rows(0)("CU_Photo")
            End If
            Me.cmbGender.EditValue = _DataSet.Tables(0).Rows(0)("CU_Gender")
            ' The account header fields (name, opening amount, DR/CR, credit limit, entry date)
            ' come from the second result set, not the customer row.
            Me.txtHeaderName.EditValue = _DataSet.Tables(1).Rows(0)("HEAD_NAME")
            Me.txtopeningbalance.EditValue = _DataSet.Tables(1).Rows(0)("AMOUNT")
            Me.cmbheaderstatus.EditValue = _DataSet.Tables(1).Rows(0)("DR_CR")
            Me.txtCreditLimit.EditValue = _DataSet.Tables(1).Rows(0)("CreditLimite")
            Me.dateEntrydate.EditValue = _DataSet.Tables(1).Rows(0)("ENTRY_DATE")
            ' The route and CO name are read back from the customer table after the header fields.
            Me.cmbroute.EditValue = _DataSet.Tables(0).Rows(0)("Rt_ID")
            Me.txtCo.EditValue = _DataSet.Tables(0).Rows(0)("COName")
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Checks required editors in a fixed order and stops at the first missing one, focusing it and
    ''' naming it in ErrorMsg. A field fails only when its EditValue is Nothing, so an empty string
    ''' still passes.
    ''' </summary>
    Private Function Staff_Validate(ByRef ErrorMsg As String) As Boolean
        Try
            ' Blank optional fields are turned into DBNull.Value before saving. Because DBNull is
            ' not Nothing, a later Is Nothing test on them would not fail.
            If Me.txtMobileNo.EditValue Is Nothing OrElse Me.txtMobileNo.Text = "" Then Me.txtMobileNo.EditValue = DBNull.Value
            If Me.txtPhoneNo.EditValue Is Nothing OrElse Me.txtPhoneNo.Text = "" Then Me.txtPhoneNo.EditValue = DBNull.Value
            If Me.txtAddress.EditValue Is Nothing OrElse Me.txtAddress.Text = "" Then Me.txtAddress.EditValue = DBNull.Value
            If Me.txtNote.EditValue Is Nothing OrElse Me.txtNote.Text = "" Then Me.txtNote.EditValue = DBNull.Value
            ' The roll number is required only when automatic coding is off; with AutoChk checked
            ' an empty roll number is accepted.
            If Me.txtRollNo.EditValue Is Nothing And Me.AutoChk.Checked = False Then
                ErrorMsg = "Kindly Enter the RollNo"
                Me.txtRollNo.Focus()
                Return False
            End If
            If Me.txtcompanyName.EditValue Is Nothing Then
                ErrorMsg = "Kindly Enter the Staff Name"
                Me.txtcompanyName.Focus()
                Return False
            End If
            If Me.txtsupplierName.EditValue Is Nothing Then
                ErrorMsg = "Kindly Enter the Father Name"
                Me.txtsupplierName.Focus()
                Return False
            End If
            If Me.cmbCountry.EditValue Is Nothing Then
                ErrorMsg = "Kindly Select the Country Name"
                Me.cmbCountry.Focus()
                Return False
            End If
            If Me.cmbState.EditValue Is Nothing Then
                ErrorMsg = "Kindly Select the State Name"
                Me.cmbState.Focus()
                Return False
            End If
            If Me.cmbState.EditValue Is Nothing Then
                ErrorMsg = "Kindly Select the State Name"
                Me.cmbState.Focus()
                Return False
            End If
            If Me.dteJoining.EditValue Is Nothing Then
                ErrorMsg = "Kindly Select the Date Of Joining"
                Me.dteJoining.Focus()
                Return False
            End If
            If Me.cmbStatus.EditValue Is Nothing Then
                ErrorMsg = "Kindly Select the Status"
                Me.cmbStatus.Focus()
                Return False
            End If
            If Me.cmbGender.EditValue Is Nothing Then
                ErrorMsg = "Kindly Select the Gender"
                Me.cmbGender.Focus()
                Return False
            End If
            If Me.txtHeaderName.EditValue Is Nothing Then
                ErrorMsg = "Kindly Enter the Accounts Header Name"
                Me.txtHeaderName.Focus()
                Return False
            End If
            If Me.cmbheaderstatus.EditValue Is Nothing Then
                ErrorMsg = "Kindly Select the Accounts Header Status(CR/DR)"
                Me.cmbheaderstatus.Focus()
                Return False
            End If
            If Me.dateEntrydate.EditValue Is Nothing Then
                ErrorMsg = "Kindly Select the Accounts Header Entry Date"
                Me.dateEntrydate.Focus()
                Return False
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Validation runs first for both insert and update; a failure shows the alert and leaves every
    ''' editor as the user left it.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Not Me.Staff_Validate(Errstr) Then
                MDIForm.AlertControl1.Show(Me, caption, Errstr, MDIForm.ImageCollection1.Images(0))
                Exit Sub
            End If
            ' The caption selects the mode: "Save" inserts a new customer, "Update" rewrites the
            ' one loaded by a grid double-click.
            If btnSave.Text = "Save" Then
                ' After an insert the form goes straight back to new-entry state and the list is
                ' reloaded.
                Me._Save()
                Me._BtnStatus(True)
                Me.TxtClear()
                _LoadMethod()
            ElseIf btnSave.Text = "Update" Then
                ' On update, the form is reset only when _Update succeeds; on failure the entered
                ' values stay so they can be corrected.
                If Not Me._Update(Errstr) Then
                    MDIForm.AlertControl1.Show(Me, caption, Errstr, MDIForm.ImageCollection1.Images(0))
                    Exit Sub
                Else
                    Me._BtnStatus(True)
                    Me.TxtClear()
                    _LoadMethod()
                End If
            End If
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, caption, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    ''' <summary>
    ''' Returns the form to new-entry state with the same three calls used on load and after a save.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me._BtnStatus(True)
        Me.TxtClear()
        Me._LoadMethod()
    End Sub

    ''' <summary>
    ''' Buttons, editors and the list are prepared before the checkbox is synced to the stored
    ''' auto-code setting (1 means checked, anything else unchecked).
    ''' </summary>
    Private Sub frmCustomerProfile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me._BtnStatus(True)
            Me.TxtClear()
            Me._LoadMethod()
            If AppSettings.CustomerAutoCode = 1 Then
                Me.AutoChk.Checked = True
            Else
                Me.AutoChk.Checked = False
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The hit test makes sure the double-click landed on a data row, so clicks on headers or empty
    ''' grid space are ignored.
    ''' </summary>
    Private Sub GridControlCustomer_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo
            info = GridViewSupplier.CalcHitInfo(e.Location)
            If info.InRow Then
                ' CInt and CStr throw if the row's values can't be converted; the outer Catch then
                ' shows the message.
                Me.CUID = CInt(Me.GridViewSupplier.GetRowCellValue(info.RowHandle, "CU_ID"))
                Me.SCode = CStr(Me.GridViewSupplier.GetRowCellValue(info.RowHandle, "CU_Code"))
                ' Only a successful load switches the buttons to edit state via _BtnStatus(False).
                If Me._Select(Me.CUID, Me.SCode, Errstr) Then
                    Me._BtnStatus(False)
                Else
                    MDIForm.AlertControl1.Show(Me, caption, Errstr, MDIForm.ImageCollection1.Images(0))
                End If
            End If
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, caption, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    ''' <summary>
    ''' Ctrl+S and Ctrl+N call the Save and Clear handlers directly; passing Nothing works because
    ''' neither handler reads sender or e.
    ''' </summary>
    Private Sub frmCustomerProfile_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If My.Computer.Keyboard.CtrlKeyDown AndAlso e.KeyCode = Keys.S Then
            btnSave_Click(Nothing, Nothing)
        ElseIf My.Computer.Keyboard.CtrlKeyDown AndAlso e.KeyCode = Keys.N Then
            btnClear_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Every change to the customer name overwrites the account header name, so a header name typed
    ''' earlier is replaced.
    ''' </summary>
    Private Sub txtcompanyName_EditValueChanged(sender As Object, e As EventArgs)
        Me.txtHeaderName.EditValue = Me.txtcompanyName.EditValue
    End Sub

    ''' <summary>
    ''' Delete needs both a Yes answer and a CUID above zero. In this form CUID is set only by a
    ''' grid double-click, and here it is reset to 0 after deleting.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs)
        Try
            If XtraMessageBox.Show("Are you Sure to Delete?", Version, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                If CUID > 0 Then
                    Dim _Param(0) As SqlParameter
                    _Param(0) = New SqlParameter("@CU_ID", CUID)
                    dbcls._ExecuteNonQuery("Customer_Delete", _Param)
                    ' Zeroing CUID makes a second Delete fall into the "Kindly Select" branch
                    ' instead of acting on the removed record again. The editors themselves are
                    ' not cleared here.
                    CUID = 0
                    _LoadMethod()
                    MDIForm.AlertControl1.Show(Me, caption, "Deleted Successfully.", MDIForm.ImageCollection1.Images(1))
                Else
                    MDIForm.AlertControl1.Show(Me, caption, "Kindly Select the Supplier Profile.", MDIForm.ImageCollection1.Images(0))
                End If
            End If
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, caption, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try

    End Sub
    ''' <summary>
    ''' Checking the box disables manual roll-number entry and stores 1, unchecking stores 0. The
    ''' value is then persisted as a string through UpdateTable, and an error is shown if that
    ''' fails.
    ''' </summary>
    Private Sub AutoChk_CheckedChanged(sender As Object, e As EventArgs)

        Try
            If Me.AutoChk.Checked = True Then
                Me.txtRollNo.Enabled = False
                AppSettings.CustomerAutoCode = 1
            Else
                Me.txtRollNo.Enabled = True
                AppSettings.CustomerAutoCode = 0
            End If
            If Not UpdateTable(Admsettingsdt, "CustomerAutoCode", CStr(AppSettings.CustomerAutoCode), Errstr) Then
                XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
