' Event handlers for the supplier profile form: they validate and save or update a supplier, load
' a clicked grid row back into the editors, delete the selected supplier, and bulk-import
' suppliers from an Excel workbook. The handlers share form-level state. SID and SCode, set by a
' grid click, are what Delete acts on, and _dtablegrid, filled when a worksheet is read, is what
' Import_save walks. After a successful save, update, clear or form load, the handlers call
' _BtnStatus(True), TxtClear and _LoadMethod, while a successful row selection calls
' _BtnStatus(False). Exceptions are caught in each handler and either shown to the user or
' swallowed, never rethrown.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Data.Common
Imports System.ComponentModel
Imports DevExpress.LookAndFeel
Imports System.IO
Imports System.Windows.Forms.ToolStripManager
Imports System.Data
Imports System.Math
Partial Public Class frmSupplierProfile
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Title used for every AlertControl popup raised from these handlers.
    ''' </summary>
    Private Const caption As String = "Supplier Profile"

#Region "Validation"
    'check the validation method

    Private Function ChkValidation(ByRef ErrorMsg As String) As Boolean
        Try
            ' The roll number is required only when automatic numbering is off. With chkAuto
            ' checked, an empty txtRollNo passes.
            If txtRollNo.Text = "" And chkAuto.Checked = False Then
                ErrorMsg = "Kindly Enter the RollNo"
                txtRollNo.Focus()
                Return False
            End If
            If txtcompanyName.Text = "" Then
                txtcompanyName.Focus()
                ErrorMsg = "Kindly Enter the Company Name"
                Return False
            End If
            If txtsupplierName.Text = "" Then
                txtsupplierName.Focus()
                ErrorMsg = "Kindly Enter the Supplier Name"
                Return False
            End If
            If cmbCountry.EditValue Is Nothing Then
                cmbCountry.Focus()
                ErrorMsg = "Kindly Select the Country Name"
                Return False
            End If
            If cmbState.EditValue Is Nothing Then
                cmbState.Focus()
                ErrorMsg = "Kindly Select the State"
                Return False
            End If
            If txtPhoneNo.Text = "" Then
                txtPhoneNo.Focus()
                ErrorMsg = "Kindly Enter the Phone Number"
                Return False
            End If
            If txtMobileNo.Text = "" Then
                txtMobileNo.Focus()
                ErrorMsg = "Kindly Enter the Mobile Number"
                Return False
            End If
            If dteJoining.EditValue Is Nothing Then
                dteJoining.Focus()
                ErrorMsg = "Kindly Enter the Joining Date"
                Return False
            End If
            If txtAddress.Text = "" Then
                txtAddress.Focus()
                ErrorMsg = "Kindly Enter the Address"
                Return False
            End If
            ' Unlike most checks, this one and the photo check below set the message without
            ' moving focus.
            If cmbStatus.EditValue Is Nothing Then
                ErrorMsg = "Kindly Select the Status"
                Return False
            End If
            If txtNote.EditValue = "" Then
                txtNote.Focus()
                ErrorMsg = "Kindly Enter the Note"
                Return False
            End If
            If picsupplierphotos.EditValue Is Nothing Then
                ErrorMsg = "Kindly Select the Photo"
                Return False
            End If
            If txtHeaderName.Text = "" Then
                txtHeaderName.Focus()
                ErrorMsg = "Kindly Enter the Header Name"
                Return False
            End If
            If txtopeningbalance.Text = "" Then
                txtopeningbalance.Focus()
                ErrorMsg = "Kindly Enter the Opening Balance"
                Return False
            End If
            If cmbheaderstatus.EditValue Is Nothing Then
                cmbheaderstatus.Focus()
                ErrorMsg = "Kindly Select the Header State"
                Return False
            End If
            If txtCreditLimit.EditValue Is Nothing Then
                txtCreditLimit.Focus()
                ErrorMsg = "Kindly Enter the Credit Limit"
                Return False
            End If
            If dateEntrydate.EditValue Is Nothing Then
                dateEntrydate.Focus()
                ErrorMsg = "Kindly Select the Entry Date"
                Return False
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
#End Region
#Region "Save"
    'check the validation of values 
    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs)
        Try
            Dim ErrorMsg As String = String.Empty
            If ChkValidation(ErrorMsg) = False Then
                MDIForm.AlertControl1.Show(Me, caption, ErrorMsg, MDIForm.ImageCollection1.Images(0))
                Exit Sub
            End If
            ' If _Save or _Update returns False, the form is left as it is so the user can correct
            ' the entries and retry.
            If btnSave.Text = "Save" Then
                If _Save() = True Then
                    ' After success the buttons are reset, the editors are cleared and the data is
                    ' reloaded, in that order.
                    _BtnStatus(True)
                    TxtClear()
                    _LoadMethod()
                    Exit Sub
                End If
            ElseIf btnSave.Text = "Update" Then
                If DevExpress.XtraEditors.XtraMessageBox.Show("Are you Sure to Update?", MGeneral.Version, MessageBoxButtons.YesNo) = DialogResult.Yes Then
                    If _Update() = True Then
                        _BtnStatus(True)
                        TxtClear()
                        _LoadMethod()
                        Exit Sub
                    End If
                End If
            End If
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, caption, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub
#End Region
#Region "Select"
    'Select Click on Gridview and Show Values in Textbox
    Private Sub GridControlSupplier_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        Try
            Dim hitinfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = GridViewSupplier.CalcHitInfo(e.Location)
            If hitinfo.InRow Then
                ' Editors are cleared before loading, so fields the selected record does not fill
                ' do not keep values from the previous entry.
                TxtClear()
                ' SID and SCode stay in form fields after this click. Delete and the update path
                ' rely on them until they are reset.
                SID = CInt(GridViewSupplier.GetRowCellValue(hitinfo.RowHandle, "S_ID"))
                SCode = CStr(GridViewSupplier.GetRowCellValue(hitinfo.RowHandle, "S_Code"))
                If _Select(SID, SCode) = True Then
                    _BtnStatus(False)
                End If
            End If
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, caption, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub
#End Region
#Region "FormKeyDown"
    'Press F5 As Refresh
    Private Sub frmSupplierProfile_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.F5 Then
                _LoadMethod()
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region
#Region "FormLoad"
    'Load the Form All controls 
    Private Sub frmSupplierProfile_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            _LoadMethod()
            _BtnStatus(True)
            TxtClear()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region
#Region "Button Clear"
    'Clear all textbox or lookup or memo Values
    Private Sub btnClear_Click(sender As System.Object, e As System.EventArgs)
        Try
            _LoadMethod()
            _BtnStatus(True)
            TxtClear()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region
#Region "Company Name"
    'Changed the headername and supplier name as companyname value
    Private Sub txtcompanyName_EditValueChanged(sender As System.Object, e As System.EventArgs)
        Try
            txtHeaderName.EditValue = txtcompanyName.EditValue
            txtsupplierName.EditValue = txtcompanyName.EditValue
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region
#Region "Button Delete"
    'Click the Delete button get the id for delete
    Private Sub btnDelete_Click(sender As System.Object, e As System.EventArgs)
        Try
            If DevExpress.XtraEditors.XtraMessageBox.Show("Are you Sure to Delete?", MGeneral.Version, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' SID must be positive, so without a prior grid selection the user gets the
                ' "Kindly Select" alert instead.
                If SID > 0 Then
                    Dim _Param(0) As SqlParameter
                    _Param(0) = New SqlParameter("@S_ID", SID)
                    dbcls._ExecuteNonQuery("Supplier_Delete", _Param)
                    ' SID is cleared so a second Delete press cannot target the same record again.
                    ' The editors are not cleared here.
                    SID = Nothing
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
#End Region
#Region "CheckedChanged"
    'Click and uncheck and check the checkbox 
    Private Sub chkAuto_CheckedChanged(sender As System.Object, e As System.EventArgs)
        ' The roll number box is disabled while automatic numbering is on, which matches the rule
        ' in ChkValidation.
        Try
            If chkAuto.Checked = True Then
                txtRollNo.Enabled = False
            Else
                txtRollNo.Enabled = True
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region
#Region "Company EditValueChanged"
    'change to the company name on suppliername
    Private Sub txtcompanyName_EnabledChanged(sender As System.Object, e As System.EventArgs)
        Try
            txtsupplierName.EditValue = txtcompanyName.EditValue
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region " Import"
    'Excel Import 
    Private Sub btnImport_Click(sender As System.Object, e As System.EventArgs)
        Try
            filedialog.InitialDirectory = "D:\"
            filedialog.Title = "Open Xls or Xlsx File"
            filedialog.Filter = "Excel Files (*.xls;*.xlsx)|*.xls;*.xlsx"
            filedialog.ShowDialog()
            ' A cancelled dialog leaves FileName empty, which ends the import before Excel is
            ' touched.
            pathstring = filedialog.FileName()
            If pathstring = "" Then
                Exit Sub
            End If
            '' Workbooks Creation
            xlwb = xlApp.Workbooks.Open(pathstring)
            '' Worksheet creation
            For Each xlwsheet As Microsoft.Office.Interop.Excel.Worksheet In xlwb.Worksheets
                xlshname = xlwsheet.Name
                If Get_Process(xlshname, _DataSet) = False Then
                    MessageBox.Show(xlshname, "Sheet Not Found", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Next
            ' The workbook is closed without saving. The data has already been copied into a
            ' DataTable by then.
            xlwb.Close(False)
            ' Import_save walks _dtablegrid, which holds the rows most recently read from a sheet
            ' named "Sheet1".
            If Import_save() = False Then
                MDIForm.AlertControl1.Show(Me, caption, String.Format("The {0} is Not  Saved Successfully", txtcompanyName.Text), MDIForm.ImageCollection1.Images(0))
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    'Read the Excel sheet data into the grid
    Public Function Get_Process(ByVal xlshname As String, ByVal _dataset As DataSet) As Boolean
        Dim con As OleDbConnection = Nothing
        Try
            con = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source='" & pathstring & "';Extended Properties=""Excel 12.0 Xml;HDR=Yes""")
            Dim cmd As OleDbCommand = New OleDbCommand()
            Dim Query As String = String.Empty
            Dim adp As New OleDbDataAdapter()
            Select Case xlshname
                Case "Sheet1"
                    'Code for sheet1
                    Query = "SELECT * FROM [" & xlshname + "$]"
                    cmd = New OleDbCommand(Query, con)
                    con.Open()
                    adp = New OleDbDataAdapter(cmd)
                    ' A new DataSet is assigned to the ByVal parameter, so the caller's _DataSet
                    ' is not replaced. The rows reach other code only through _dtablegrid and the
                    ' grid.
                    _dataset = New DataSet
                    adp.Fill(_dataset)
                    ' The table is both stored for Import_save and shown in the supplier grid, so
                    ' the user sees exactly the rows that will be inserted.
                    _dtablegrid = _dataset.Tables(0)
                    GridControlSupplier.DataSource = _dataset.Tables(0)
                    con.Close()
                    Return True
                Case "Sheet2"
                    'Code for sheet2
                    Return True
                Case Else
                    Return False
            End Select
        Catch ex As Exception
            ' The connection is closed on failure as well. The function then falls through to
            ' return False.
            If con IsNot Nothing Then con.Close()
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Return False
    End Function
    'save the import values
    Private Function Import_save() As Boolean
        Try
            Dim CompanyName As String = String.Empty
            Dim Phone As String = String.Empty
            Dim RowCount As Integer = 0
            Dim Rowindex As Integer = 0
            Dim ColCount As Integer = 0
            RowCount = _dtablegrid.Rows.Count
            ColCount = _dtablegrid.Columns.Count - 1
            Dim _dtable As New DataTable
            ' Rows are read from a copy, so changes to the grid-bound table during the loop do not
            ' affect the insert.
            _dtable = _dtablegrid.Copy

            ' For example, a sheet with three data rows below its header gives three inserts and
            ' three success alerts.
            For i As Integer = 0 To RowCount - 1 Step 1
                CompanyName = _dtable.Rows(i).Item(0).ToString   ' Company Name 
                Dim _img As Bitmap = CType(picsupplierphotos.EditValue, Bitmap)
                Dim _bytes() As Byte = MGeneral.img2byte(_img, "")
                ' The array holds 18 parameters, at indices 0 through 17, matching the assignments
                ' below.
                Dim _Param(17) As SqlParameter
                If chkAuto.Checked = True Then
                    ' "AUTONO" is sent as the code when automatic numbering is on. Otherwise each
                    ' row gets the same roll number from txtRollNo.
                    _Param(0) = New SqlParameter("@S_Code", "AUTONO")
                Else
                    _Param(0) = New SqlParameter("@S_Code", txtRollNo.EditValue)
                End If
                _Param(1) = New SqlParameter("@C_CompanyName", CompanyName)
                _Param(2) = New SqlParameter("@S_SupplierName", CompanyName)
                _Param(3) = New SqlParameter("@S_Country", cmbCountry.EditValue)
                _Param(4) = New SqlParameter("@S_State", cmbState.EditValue)
                _Param(5) = New SqlParameter("@S_phone", txtPhoneNo.EditValue)
                _Param(6) = New SqlParameter("@S_MobileNo", txtMobileNo.EditValue)
                _Param(7) = New SqlParameter("@S_DateofJoin", dteJoining.EditValue)
                _Param(8) = New SqlParameter("@S_address", txtAddress.EditValue)
                _Param(9) = New SqlParameter("@S_Status", cmbStatus.EditValue)
                _Param(10) = New SqlParameter("@S_Note", txtNote.EditValue)
                _Param(11) = New SqlParameter("@S_Photo", _bytes)
                _Param(12) = New SqlParameter("@HEAD_NAME", CompanyName)
                _Param(13) = New SqlParameter("@AMOUNT", txtopeningbalance.EditValue)
                _Param(14) = New SqlParameter("@DR_CR", cmbheaderstatus.EditValue)
                _Param(15) = New SqlParameter("@CreditLimite", txtCreditLimit.EditValue)
                _Param(16) = New SqlParameter("@COID", G_COID)
                _Param(17) = New SqlParameter("@TINNo", txtTinNo.EditValue)

                ' Each insert runs separately, so an exception partway through leaves the earlier
                ' rows saved.
                dbcls._ExecuteNonQuery("[Supplier_Insert]", _Param)
                MDIForm.AlertControl1.Show(Me, caption, String.Format("The {0} is Saved Successfully", txtcompanyName.Text), MDIForm.ImageCollection1.Images(1))
            Next
            Return True
        Catch ex As Exception
            ' On an exception the function ends without an explicit Return, so it yields False and
            ' btnImport_Click also shows its "not saved" alert.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
#End Region
End Class
