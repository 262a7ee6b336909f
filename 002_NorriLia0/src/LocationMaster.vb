''' <summary>
''' Maintains location records by listing existing locations in a grid and letting the user add or
''' change one through text boxes and combo boxes. On load, one stored-procedure call fills both the
''' grid and the company list, and then the editors are reset. Double-clicking a grid row copies
''' that row into the editors, keeps its LID in txtID and changes the save button caption to
''' "Update". The save handler picks an insert or an update from that caption. After a successful
''' write the form is reset and the data reloaded, so the caption and txtID together act as the
''' form's mode state.
''' </summary>
Public Class LocationMaster

    '************************  Object Declaration Part     ****************************'
    ReadOnly dbcls As New dbClass
    Public txtID As Integer = 0
    Const caption As String = "Location Master"


    '-----------  Controls Events           ----------------------' 
   
    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        Try
            ' The button caption is the mode switch: ClearMethod sets it to "Save" and a grid
            ' double-click sets it to "Update". Any other caption does nothing.
            If ButtonSave.Text = "Save" Then
                SaveMethod()
            ElseIf ButtonSave.Text = "Update" Then
                UpdateMethod()
            End If
        Catch ex As Exception
            ' Exceptions rethrown by SaveMethod or UpdateMethod end up here, including database
            ' failures, and are shown as an alert instead of escaping the form.
            MDIForm.AlertControl1.Show(Me, "Location Name", ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    Private Sub LocationMaster_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' LoadMethod binds the grid and the company list first. ClearMethod then leaves the
            ' form in Save mode with every editor empty.
            LoadMethod()
            ClearMethod()
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, "Product Name", ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    '------------Save,Update,Load and Clear Matheds       ----------------------------------------'
    Private Sub SaveMethod()
        Try
            ' Validation runs in a fixed order and stops at the first missing value. It shows one
            ' alert and focuses that control, and nothing is written until code, name, type,
            ' status and company are all filled. Address is optional.
            If txtCodenumber.Text = String.Empty Then
                MDIForm.AlertControl1.Show(Me, caption, "Please Enter the Location Code", MDIForm.ImageCollection1.Images(0))
                txtCodenumber.Focus()
            ElseIf txtLocationName.Text = String.Empty Then
                MDIForm.AlertControl1.Show(Me, caption, "Please Enter the Location Name", MDIForm.ImageCollection1.Images(0))
                txtLocationName.Focus()
            ElseIf cmbtype.EditValue Is Nothing Then
                MDIForm.AlertControl1.Show(Me, caption, String.Format("Please Select the Location Type {0} Shop/Store", Environment.NewLine), MDIForm.ImageCollection1.Images(0))
                cmbtype.Focus()
            ElseIf cmbStatus.EditValue Is Nothing Then
                MDIForm.AlertControl1.Show(Me, caption, String.Format("Please Select the Status {0} Active/Inactive", Environment.NewLine), MDIForm.ImageCollection1.Images(0))
                cmbStatus.Focus()
            ElseIf cmbCompanyName.EditValue Is Nothing Then
                MDIForm.AlertControl1.Show(Me, caption, String.Format("Please Select the Company Name {0} Active/Inactive", Environment.NewLine), MDIForm.ImageCollection1.Images(0))
                cmbCompanyName.Focus()
            Else

                ' A Visual Basic array declaration gives the upper bound, so sqlpara(5) has six
                ' slots, indices 0 to 5.
                Dim sqlpara(5) As SqlClient.SqlParameter
                sqlpara(0) = New SqlClient.SqlParameter("@LocationCode", txtCodenumber.Text)
                sqlpara(1) = New SqlClient.SqlParameter("@LocationName", txtLocationName.Text)
                sqlpara(2) = New SqlClient.SqlParameter("@LocationType", cmbtype.EditValue)
                sqlpara(3) = New SqlClient.SqlParameter("@LocationStatus", cmbStatus.EditValue)
                ' An empty address is sent as DBNull.Value rather than an empty string.
                If txtAddress.Text = String.Empty Then
                    sqlpara(4) = New SqlClient.SqlParameter("@LocationAddress", DBNull.Value)
                Else
                    sqlpara(4) = New SqlClient.SqlParameter("@LocationAddress", txtAddress.EditValue)
                End If
                sqlpara(5) = New SqlClient.SqlParameter("@COID", cmbCompanyName.EditValue)
                dbcls._ExecuteNonQuery("[LocationMaster_insert]", sqlpara)
                MDIForm.AlertControl1.Show(Me, caption, String.Format("The {0} is Saved Successfully", txtLocationName.Text), MDIForm.ImageCollection1.Images(1))
                ' Clearing and then reloading returns the form to Save mode and refreshes the grid
                ' so it shows the new row.
                ClearMethod()
                LoadMethod()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub UpdateMethod()
        Try
            If txtCodenumber.Text = String.Empty Then
                MDIForm.AlertControl1.Show(Me, caption, "Please Enter the Location Code", MDIForm.ImageCollection1.Images(0))
                txtCodenumber.Focus()
            ElseIf txtLocationName.Text = String.Empty Then
                MDIForm.AlertControl1.Show(Me, caption, "Please Enter the Location Name", MDIForm.ImageCollection1.Images(0))
                txtLocationName.Focus()
            ElseIf cmbtype.EditValue Is Nothing Then
                MDIForm.AlertControl1.Show(Me, caption, String.Format("Please Select the Loction Name {0} Shop/Store", Environment.NewLine), MDIForm.ImageCollection1.Images(0))
                cmbtype.Focus()
            ElseIf cmbStatus.EditValue Is Nothing Then
                MDIForm.AlertControl1.Show(Me, caption, String.Format("Please Select the Loction Name {0} Active/Inactive", Environment.NewLine), MDIForm.ImageCollection1.Images(0))
                cmbStatus.Focus()
            ElseIf cmbCompanyName.EditValue Is Nothing Then
                MDIForm.AlertControl1.Show(Me, caption, String.Format("Please Select the Company Name {0} Active/Inactive", Environment.NewLine), MDIForm.ImageCollection1.Images(0))
                cmbCompanyName.Focus()
            Else
                ' Seven slots, indices 0 to 6: the same values as the insert, plus @LID, which
                ' identifies the row being changed.
                Dim sqlpara(6) As SqlClient.SqlParameter
                sqlpara(0) = New SqlClient.SqlParameter("@LocationCode", txtCodenumber.Text)
                sqlpara(1) = New SqlClient.SqlParameter("@LocationName", txtLocationName.Text)
                sqlpara(2) = New SqlClient.SqlParameter("@LocationType", cmbtype.EditValue)
                sqlpara(3) = New SqlClient.SqlParameter("@LocationStatus", cmbStatus.EditValue)

                If txtAddress.Text = String.Empty Then
                    sqlpara(4) = New SqlClient.SqlParameter("@LocationAddress", DBNull.Value)
                Else
                    sqlpara(4) = New SqlClient.SqlParameter("@LocationAddress", txtAddress.EditValue)
                End If
                ' txtID comes from the last grid double-click. ClearMethod resets it to 0.
                sqlpara(5) = New SqlClient.SqlParameter("@LID", txtID)
                sqlpara(6) = New SqlClient.SqlParameter("@COID", cmbCompanyName.EditValue)
                dbcls._ExecuteNonQuery("[LocationMaster_update]", sqlpara)
                MDIForm.AlertControl1.Show(Me, caption, String.Format("The {0} is Updated Successfully", txtLocationName.Text), MDIForm.ImageCollection1.Images(1))
                ClearMethod()
                LoadMethod()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub LoadMethod()
        Try
            Dim dt As New DataSet
            ' The select procedure must return at least two result sets: table 0 feeds the grid
            ' and table 1 feeds the company lookup. If Tables(1) is missing, the exception is
            ' rethrown to the caller's alert.
            dt = dbcls._sqlDataAdapter("LocationMaster_select", Nothing)
            GridControlLocation.DataSource = dt.Tables(0)
            ' The LID column is only hidden, not removed, so the double-click handler can still
            ' read it from the data row.
            GridColumnLID.Visible = False
            cmbCompanyName.Properties.DataSource = dt.Tables(1)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Puts the form into new-record state and leaves the grid's data untouched.
    ''' </summary>
    Private Sub ClearMethod()
        ButtonSave.Text = "Save"
        ButtonDelete.Enabled = False
        txtAddress.Text = String.Empty
        txtCodenumber.Text = String.Empty
        txtLocationName.Text = String.Empty
        txtID = 0
        cmbStatus.EditValue = Nothing
        cmbtype.EditValue = Nothing
        cmbCompanyName.EditValue = Nothing
    End Sub

    '----------- Grid Control Events           ----------------------' 
    Private Sub GridControlLocation_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles GridControlLocation.MouseDoubleClick
        ' Converts the current mouse position into grid coordinates to find which row was
        ' double-clicked.
        Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = GridView1.CalcHitInfo((TryCast(sender, Control)).PointToClient(MousePosition))
        ' A negative row handle means the click did not land on a data row, so the editors are
        ' cleared instead.
        If info.RowHandle >= 0 Then
            ' The LID text is converted to Integer when it is assigned to txtID.
            txtID = GridView1.GetDataRow(info.RowHandle)("LID").ToString
            txtAddress.Text = GridView1.GetDataRow(info.RowHandle)("LocationAddress").ToString
            txtCodenumber.Text = GridView1.GetDataRow(info.RowHandle)("LocationCode").ToString
            txtLocationName.Text = GridView1.GetDataRow(info.RowHandle)("LocationName").ToString
            cmbStatus.EditValue = GridView1.GetDataRow(info.RowHandle)("LocationStatus").ToString
            cmbtype.EditValue = GridView1.GetDataRow(info.RowHandle)("LocationType").ToString
            ' Status and type are assigned as text, while COID keeps its raw column value.
            cmbCompanyName.EditValue = GridView1.GetDataRow(info.RowHandle)("COID")
            ButtonDelete.Enabled = True
            ButtonSave.Text = "Update"
        Else
            ClearMethod()
        End If
    End Sub
    Private Sub ButtonClear_Click(sender As Object, e As EventArgs) Handles ButtonClear.Click
        ' Only resets the editors; the grid is not reloaded.
        ClearMethod()
    End Sub

End Class
