Imports System.Data.SqlClient

Partial Public Class frmSupplierProfile
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Fills the country and state lookups and the grid of saved suppliers from ProfileLoad for
    ''' "Supp": table 0 countries, 1 states, 2 suppliers. Errors go back to the caller's alert.
    ''' </summary>
    Private Sub _LoadMethod()
        ' ProfileLoad's result sets are used by position, so it must return them in this order. If
        ' fewer than three tables come back, Tables(n) throws and the caller gets that exception.
        Try
            ' A VB array bound is the last index, so this array holds exactly one parameter.
            Dim _Param(0) As SqlParameter
            _Param(0) = New SqlParameter("@status", "Supp")
            ' _DS stays on the form as the lookup and grid source. _Select fills a separate
            ' _DataSet, so loading one supplier never rebinds these controls.
            _DS = dbcls._sqlDataAdapter("[ProfileLoad]", _Param)
            cmbCountry.Properties.DataSource = _DS.Tables(0)
            cmbState.Properties.DataSource = _DS.Tables(1)
            GridControlSupplier.DataSource = _DS.Tables(2)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' True is the new-entry mode (Save, nothing to delete); False follows a supplier loaded from
    ''' the grid (Update, Delete).
    ''' </summary>
    Private Sub _BtnStatus(ByVal _Status As Boolean)
        If _Status Then
            btnSave.Text = "Save"
        Else
            btnSave.Text = "Update"
        End If
        ' Delete is enabled exactly when the caption reads "Update", so one flag drives both
        ' buttons.
        btnDelete.Enabled = Not _Status
    End Sub

    ''' <summary>
    ''' Empties the editors and forgets the loaded supplier, so Delete and Update need a new
    ''' selection. Both dates start at today.
    ''' </summary>
    Private Sub TxtClear()
        ' SID 0 is the value _Update rejects as "no supplier selected". After a clear, Update
        ' refuses to run until a supplier is loaded again.
        SID = 0
        SCode = String.Empty
        txtRollNo.EditValue = Nothing
        txtcompanyName.EditValue = Nothing
        txtsupplierName.EditValue = Nothing
        cmbCountry.EditValue = Nothing
        cmbState.EditValue = Nothing
        txtPhoneNo.EditValue = Nothing
        txtMobileNo.EditValue = Nothing
        ' The joining date is reset to today rather than Nothing, so a save straight after
        ' clearing still sends a date.
        dteJoining.EditValue = Date.Today
        txtAddress.EditValue = Nothing
        cmbStatus.EditValue = Nothing
        txtNote.EditValue = Nothing
        picsupplierphotos.EditValue = Nothing
        txtTinNo.EditValue = Nothing
        txtHeaderName.EditValue = Nothing
        ' The numeric fields are reset to 0 rather than Nothing, so Val of their text in _Save and
        ' _Update reads 0.
        txtopeningbalance.EditValue = 0
        cmbheaderstatus.EditValue = Nothing
        txtCreditLimit.EditValue = 0
        dateEntrydate.EditValue = Date.Today
        txtcompanyName.Focus()
    End Sub

    ''' <summary>
    ''' Loads one supplier into the editors: table 0 holds the supplier row and table 1 its account
    ''' header row. The company name goes first, because its change handler copies it into the
    ''' supplier and header names.
    ''' </summary>
    Private Function _Select(ByVal _SID As Integer, ByVal S_Code As String) As Boolean
        Try
            Dim _Param(0) As SqlParameter
            _Param(0) = New SqlParameter("@S_ID", _SID)
            ' A missing supplier row makes Rows(0) throw. The catch shows the message and returns
            ' False before any editor changes.
            _DataSet = dbcls._sqlDataAdapter("[Supplier_Select]", _Param)
            Dim _Row As DataRow = _DataSet.Tables(0).Rows(0)
            txtcompanyName.EditValue = _Row("C_CompanyName")
            txtRollNo.EditValue = _Row("S_Code")
            txtsupplierName.EditValue = _Row("S_SupplierName")
            cmbCountry.EditValue = _Row("S_Country")
            cmbState.EditValue = _Row("S_State")
            txtPhoneNo.EditValue = _Row("S_phone")
            txtMobileNo.EditValue = _Row("S_MobileNo")
            dteJoining.EditValue = _Row("S_DateofJoin")
            txtAddress.EditValue = _Row("S_address")
            cmbStatus.EditValue = _Row("S_Status")
            txtNote.EditValue = _Row("S_Note")
            picsupplierphotos.EditValue = _Row("S_Photo")
            txtTinNo.EditValue = _Row("TINNo")
            ' If the header table is empty, this line throws after the supplier fields are already
            ' filled. The header editors then keep their previous values while the function
            ' returns False.
            Dim _Head As DataRow = _DataSet.Tables(1).Rows(0)
            txtHeaderName.EditValue = _Head("HEAD_NAME")
            txtopeningbalance.EditValue = _Head("AMOUNT")
            cmbheaderstatus.EditValue = _Head("DR_CR")
            txtCreditLimit.EditValue = _Head("CreditLimite")
            dateEntrydate.EditValue = _Head("ENTRY_DATE")
            Return True
        Catch ex As Exception
            ' The alert is shown here and False is returned, so a caller only needs to test the
            ' result.
            MDIForm.AlertControl1.Show(Me, caption, ex.Message, MDIForm.ImageCollection1.Images(0))
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Inserts the supplier and its account header with the parameters Import_save sends, and the
    ''' entry date. With automatic numbering on, "AUTONO" is sent as the code.
    ''' </summary>
    Private Function _Save() As Boolean
        Dim ErrorMsg As String = String.Empty
        ' The code is held as Object so the editor's value, including Nothing, goes to the
        ' parameter as it is.
        Dim _Code As Object = txtRollNo.EditValue
        ' With automatic numbering, any typed code is ignored and the fixed text "AUTONO" is sent
        ' instead.
        If chkAuto.Checked = True Then _Code = "AUTONO"
        ' The amounts go through Val, which reads only the leading number. For example, "1500.50
        ' Dr" gives 1500.5, and an empty text gives 0, so these parameters never fail to convert.
        Dim _Param() As SqlParameter = {
            New SqlParameter("@S_Code", _Code),
            New SqlParameter("@C_CompanyName", txtcompanyName.EditValue),
            New SqlParameter("@S_SupplierName", txtsupplierName.EditValue),
            New SqlParameter("@S_Country", cmbCountry.EditValue),
            New SqlParameter("@S_State", cmbState.EditValue),
            New SqlParameter("@S_phone", txtPhoneNo.EditValue),
            New SqlParameter("@S_MobileNo", txtMobileNo.EditValue),
            New SqlParameter("@S_DateofJoin", dteJoining.EditValue),
            New SqlParameter("@S_address", txtAddress.EditValue),
            New SqlParameter("@S_Status", cmbStatus.EditValue),
            New SqlParameter("@S_Note", txtNote.EditValue),
            New SqlParameter("@S_Photo", MGeneral.img2byte(picsupplierphotos.Image, ErrorMsg)),
            New SqlParameter("@HEAD_NAME", txtHeaderName.EditValue),
            New SqlParameter("@AMOUNT", Val(txtopeningbalance.Text)),
            New SqlParameter("@DR_CR", cmbheaderstatus.EditValue),
            New SqlParameter("@CreditLimite", Val(txtCreditLimit.Text)),
            New SqlParameter("@COID", G_COID),
            New SqlParameter("@TINNo", txtTinNo.EditValue),
            New SqlParameter("@ENTRY_DATE", dateEntrydate.EditValue)
        }
        ' On failure the editors are left as they are, so the user can correct them and press Save
        ' again.
        If Not dbcls._ExecuteNonQuery("[Supplier_Insert]", _Param, ErrorMsg) Then
            MDIForm.AlertControl1.Show(Me, caption, ErrorMsg, MDIForm.ImageCollection1.Images(0))
            Return False
        End If
        ' On success, any message img2byte left in ErrorMsg is never shown, because ErrorMsg is
        ' only displayed when the insert fails.
        MDIForm.AlertControl1.Show(Me, caption, String.Format("The {0} is Saved Successfully", txtcompanyName.Text), MDIForm.ImageCollection1.Images(1))
        Return True
    End Function

    ''' <summary>
    ''' Updates the supplier loaded from the grid (SID) and its account header.
    ''' </summary>
    Private Function _Update() As Boolean
        Dim ErrorMsg As String = String.Empty
        ' SID is set by loading a supplier and reset to 0 by TxtClear. Any value at or below zero
        ' means nothing to update.
        If SID <= 0 Then
            MDIForm.AlertControl1.Show(Me, caption, "Kindly Select the Supplier Profile.", MDIForm.ImageCollection1.Images(0))
            Return False
        End If
        ' The parameter list matches the insert plus @S_ID. The code is sent as typed and chkAuto
        ' is not consulted, so "AUTONO" never reaches Supplier_Update.
        Dim _Param() As SqlParameter = {
            New SqlParameter("@S_ID", SID),
            New SqlParameter("@S_Code", txtRollNo.EditValue),
            New SqlParameter("@C_CompanyName", txtcompanyName.EditValue),
            New SqlParameter("@S_SupplierName", txtsupplierName.EditValue),
            New SqlParameter("@S_Country", cmbCountry.EditValue),
            New SqlParameter("@S_State", cmbState.EditValue),
            New SqlParameter("@S_phone", txtPhoneNo.EditValue),
            New SqlParameter("@S_MobileNo", txtMobileNo.EditValue),
            New SqlParameter("@S_DateofJoin", dteJoining.EditValue),
            New SqlParameter("@S_address", txtAddress.EditValue),
            New SqlParameter("@S_Status", cmbStatus.EditValue),
            New SqlParameter("@S_Note", txtNote.EditValue),
            New SqlParameter("@S_Photo", MGeneral.img2byte(picsupplierphotos.Image, ErrorMsg)),
            New SqlParameter("@HEAD_NAME", txtHeaderName.EditValue),
            New SqlParameter("@AMOUNT", Val(txtopeningbalance.Text)),
            New SqlParameter("@DR_CR", cmbheaderstatus.EditValue),
            New SqlParameter("@CreditLimite", Val(txtCreditLimit.Text)),
            New SqlParameter("@COID", G_COID),
            New SqlParameter("@TINNo", txtTinNo.EditValue),
            New SqlParameter("@ENTRY_DATE", dateEntrydate.EditValue)
        }
        ' A failed update returns False with SID unchanged, so the same supplier can be retried.
        If Not dbcls._ExecuteNonQuery("[Supplier_Update]", _Param, ErrorMsg) Then
            MDIForm.AlertControl1.Show(Me, caption, ErrorMsg, MDIForm.ImageCollection1.Images(0))
            Return False
        End If
        ' The message names the company as it reads in the editor after the update, not the name
        ' stored before it.
        MDIForm.AlertControl1.Show(Me, caption, String.Format("The {0} is Updated Successfully", txtcompanyName.Text), MDIForm.ImageCollection1.Images(1))
        Return True
    End Function

End Class
