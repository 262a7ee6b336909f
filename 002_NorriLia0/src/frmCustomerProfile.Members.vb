Imports System.Data.SqlClient

Partial Public Class frmCustomerProfile
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Fills the country, state and route lookups and the grid of saved customers from ProfileLoad
    ''' for "Cust": table 0 countries, 1 states, 2 customers, 3 routes. Errors show as an alert,
    ''' because the Clear button calls this outside any Try.
    ''' </summary>
    Private Sub _LoadMethod()
        Try
            Dim _Param(0) As SqlParameter
            _Param(0) = New SqlParameter("@status", "Cust")
            Me._DS = dbcls._sqlDataAdapter("[ProfileLoad]", _Param)
            Me.cmbCountry.Properties.DataSource = _DS.Tables(0)
            Me.cmbState.Properties.DataSource = _DS.Tables(1)
            Me.GridControlCustomer.DataSource = _DS.Tables(2)
            Me.cmbroute.Properties.DataSource = _DS.Tables(3)
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, caption, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    ''' <summary>
    ''' True is the new-entry mode (Save, nothing to delete); False follows a customer loaded from
    ''' the grid (Update, Delete).
    ''' </summary>
    Private Sub _BtnStatus(ByVal _Status As Boolean)
        If _Status Then
            Me.btnSave.Text = "Save"
        Else
            Me.btnSave.Text = "Update"
        End If
        Me.btnDelete.Enabled = Not _Status
    End Sub

    ''' <summary>
    ''' Empties the editors and forgets the loaded customer, so Delete and Update need a new
    ''' selection. Both dates start at today.
    ''' </summary>
    Private Sub TxtClear()
        Me.CUID = 0
        Me.SCode = String.Empty
        Me.txtRollNo.EditValue = Nothing
        Me.txtcompanyName.EditValue = Nothing
        Me.txtsupplierName.EditValue = Nothing
        Me.cmbCountry.EditValue = Nothing
        Me.cmbState.EditValue = Nothing
        Me.txtPhoneNo.EditValue = Nothing
        Me.txtMobileNo.EditValue = Nothing
        Me.dteJoining.EditValue = Date.Today
        Me.txtAddress.EditValue = Nothing
        Me.cmbStatus.EditValue = Nothing
        Me.cmbGender.EditValue = Nothing
        Me.txtNote.EditValue = Nothing
        Me.picsupplierphotos.EditValue = Nothing
        Me.txtHeaderName.EditValue = Nothing
        Me.txtopeningbalance.EditValue = 0
        Me.cmbheaderstatus.EditValue = Nothing
        Me.txtCreditLimit.EditValue = 0
        Me.dateEntrydate.EditValue = Date.Today
        Me.cmbroute.EditValue = Nothing
        Me.txtCo.EditValue = Nothing
        Me.txtcompanyName.Focus()
    End Sub

    ''' <summary>
    ''' Inserts the customer and its account header. With automatic codes on, no code is sent and
    ''' Customer_Insert makes one (as in frmcustomer). _ExecuteScalar rethrows a failure, so
    ''' btnSave_Click shows it and keeps the entry.
    ''' </summary>
    Private Sub _Save()
        Dim _Code As Object = Me.txtRollNo.EditValue
        If Me.AutoChk.Checked Then _Code = DBNull.Value
        Dim _Param() As SqlParameter = {
            New SqlParameter("@CU_Code", _Code),
            New SqlParameter("@CU_CustomerName", Me.txtcompanyName.EditValue),
            New SqlParameter("@CU_FatherName", Me.txtsupplierName.EditValue),
            New SqlParameter("@CU_Country", Me.cmbCountry.EditValue),
            New SqlParameter("@CU_State", Me.cmbState.EditValue),
            New SqlParameter("@CU_phone", Me.txtPhoneNo.EditValue),
            New SqlParameter("@CU_MobileNo", Me.txtMobileNo.EditValue),
            New SqlParameter("@CU_DateofJoin", Me.dteJoining.EditValue),
            New SqlParameter("@CU_address", Me.txtAddress.EditValue),
            New SqlParameter("@CU_Status", Me.cmbStatus.EditValue),
            New SqlParameter("@CU_Note", Me.txtNote.EditValue),
            New SqlParameter("@CU_Photo", MGeneral.img2byte(Me.picsupplierphotos.Image, Errstr)),
            New SqlParameter("@CU_Gender", Me.cmbGender.EditValue),
            New SqlParameter("@Rt_ID", Me.cmbroute.EditValue),
            New SqlParameter("@COName", Me.txtCo.EditValue),
            New SqlParameter("@HEAD_NAME", Me.txtHeaderName.EditValue),
            New SqlParameter("@AMOUNT", Val(Me.txtopeningbalance.Text)),
            New SqlParameter("@DR_CR", Me.cmbheaderstatus.EditValue),
            New SqlParameter("@CreditLimite", Val(Me.txtCreditLimit.Text)),
            New SqlParameter("@ENTRY_DATE", Me.dateEntrydate.EditValue),
            New SqlParameter("@COID", G_COID)
        }
        dbcls._ExecuteScalar("[Customer_Insert]", _Param)
        MDIForm.AlertControl1.Show(Me, caption, String.Format("The {0} is Saved Successfully", Me.txtcompanyName.Text), MDIForm.ImageCollection1.Images(1))
    End Sub

    ''' <summary>
    ''' Updates the customer loaded from the grid (CUID) and its account header. False with the
    ''' reason in ErrorMsg when none is loaded or the update fails.
    ''' </summary>
    Private Function _Update(ByRef ErrorMsg As String) As Boolean
        Try
            If Me.CUID <= 0 Then
                ErrorMsg = "Kindly Select the Customer Profile."
                Return False
            End If
            Dim _Param() As SqlParameter = {
                New SqlParameter("@CU_ID", Me.CUID),
                New SqlParameter("@CU_Code", Me.txtRollNo.EditValue),
                New SqlParameter("@CU_CustomerName", Me.txtcompanyName.EditValue),
                New SqlParameter("@CU_FatherName", Me.txtsupplierName.EditValue),
                New SqlParameter("@CU_Country", Me.cmbCountry.EditValue),
                New SqlParameter("@CU_State", Me.cmbState.EditValue),
                New SqlParameter("@CU_phone", Me.txtPhoneNo.EditValue),
                New SqlParameter("@CU_MobileNo", Me.txtMobileNo.EditValue),
                New SqlParameter("@CU_DateofJoin", Me.dteJoining.EditValue),
                New SqlParameter("@CU_address", Me.txtAddress.EditValue),
                New SqlParameter("@CU_Status", Me.cmbStatus.EditValue),
                New SqlParameter("@CU_Note", Me.txtNote.EditValue),
                New SqlParameter("@CU_Photo", MGeneral.img2byte(Me.picsupplierphotos.Image, ErrorMsg)),
                New SqlParameter("@CU_Gender", Me.cmbGender.EditValue),
                New SqlParameter("@Rt_ID", Me.cmbroute.EditValue),
                New SqlParameter("@COName", Me.txtCo.EditValue),
                New SqlParameter("@HEAD_NAME", Me.txtHeaderName.EditValue),
                New SqlParameter("@AMOUNT", Val(Me.txtopeningbalance.Text)),
                New SqlParameter("@DR_CR", Me.cmbheaderstatus.EditValue),
                New SqlParameter("@CreditLimite", Val(Me.txtCreditLimit.Text)),
                New SqlParameter("@ENTRY_DATE", Me.dateEntrydate.EditValue),
                New SqlParameter("@COID", G_COID)
            }
            If Not dbcls._ExecuteNonQuery("[Customer_Update]", _Param, ErrorMsg) Then Return False
            MDIForm.AlertControl1.Show(Me, caption, String.Format("The {0} is Updated Successfully", Me.txtcompanyName.Text), MDIForm.ImageCollection1.Images(1))
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

End Class
