Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
''' <summary>
''' The staff (M_Staff: name, user id, password, code, active) who log in at the login window and the
''' POS login, are offered in the staff and menu rights and, by code, as salesmen. Save adds a staff
''' member, or updates the one double-clicked in the grid; Clear returns the form to adding.
''' </summary>
Public Class frmstaffcreation

    Private ReadOnly dbcls As New dbClass
    ''' <summary>St_ID of the row loaded by double-click; 0 while adding.</summary>
    Public txtID As Integer = 0
    Private Catpion As String = "Staff Profile"

    ''' <summary>
    ''' Routes by the button caption. ClearMethod sets it to "Save" and a grid double-click sets it
    ''' to "Update". Any other caption does nothing.
    ''' </summary>
    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        Try
            If Button_Save.Text = "Save" Then
                SaveMethod()
            ElseIf Button_Save.Text = "Update" Then
                UpdateMethod()
            End If
        Catch ex As Exception
            ' Execute throws when a procedure fails, so the error shows here. The entries stay on
            ' the form because the method stops before ClearMethod.
            MDIForm.AlertControl1.Show(Me, Catpion, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    Private Sub frmstaffcreation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The grid is filled first, and then the fields are reset to add mode. Both are inside
            ' one Try, so if LoadMethod throws, ClearMethod does not run.
            LoadMethod()
            ClearMethod()
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, Catpion, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    Private Sub frmstaffcreation_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        dbcls._Escape(sender, e, Me)
    End Sub

    Private Sub Button_Clear_Click(sender As Object, e As EventArgs) Handles Button_Clear.Click
        ClearMethod()
    End Sub

    Private Sub GridControl1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles GridControl1.MouseDoubleClick
        ' MousePosition is in screen coordinates. It is converted to the grid's client coordinates
        ' before the row under the pointer is found.
        Dim info As GridHitInfo = GridView1.CalcHitInfo(TryCast(sender, Control).PointToClient(MousePosition))
        ' Only a non-negative handle is a data row. Any other double-click returns the form to
        ' adding.
        If info.RowHandle >= 0 Then
            Dim row As DataRow = GridView1.GetDataRow(info.RowHandle)
            ' This id is what UpdateMethod and DeleteMethod send as @St_ID.
            txtID = CInt(row("St_ID"))
            txtName.Text = row("St_StaffName").ToString
            txtUserID.Text = row("St_UserID").ToString
            txtPassword.Text = row("St_Password").ToString
            txtCode.Text = row("St_Code").ToString
            chkActive.Checked = CBool(row("St_Active"))
            ' Delete becomes available only once a row is loaded, so it always sends a loaded
            ' St_ID.
            Button_Delete.Enabled = True
            Button_Save.Text = "Update"
        Else
            ClearMethod()
        End If
    End Sub

    ''' <summary>Name, user id and password are required: the login reads the last two.</summary>
    Private Function Checked() As Boolean
        ' The fields are checked in order: name, then user id, then password. Only the first empty
        ' one is reported and focused. A value of only spaces is not empty, so it passes.
        If txtName.Text = String.Empty Then
            MDIForm.AlertControl1.Show(Me, Catpion, "Please Enter the Staff Name", MDIForm.ImageCollection1.Images(0))
            txtName.Focus()
        ElseIf txtUserID.Text = String.Empty Then
            MDIForm.AlertControl1.Show(Me, Catpion, "Please Enter the User ID", MDIForm.ImageCollection1.Images(0))
            txtUserID.Focus()
        ElseIf txtPassword.Text = String.Empty Then
            MDIForm.AlertControl1.Show(Me, Catpion, "Please Enter the Password", MDIForm.ImageCollection1.Images(0))
            txtPassword.Focus()
        Else
            Return True
        End If
        Return False
    End Function

    Private Sub DeleteMethod()
        ' Deleting also needs all three fields filled, although only St_ID is sent.
        If Checked() Then
            Execute("[M_Staff_Delete]", {New SqlParameter("@St_ID", txtID)})
            ' Execute throws on failure, so this alert, the clear and the reload run only after
            ' the procedure succeeds.
            MDIForm.AlertControl1.Show(Me, Catpion, String.Format("The {0} is Deleted Successfully", txtName.Text), MDIForm.ImageCollection1.Images(1))
            ClearMethod()
            LoadMethod()
        End If
    End Sub

    Private Sub SaveMethod()
        If Checked() Then
            ' Insert sends no St_ID. The active flag goes as 1 or 0.
            Dim _params() As SqlParameter = {New SqlParameter("@St_StaffName", txtName.Text),
                                             New SqlParameter("@St_UserID", txtUserID.Text),
                                             New SqlParameter("@St_Password", txtPassword.Text),
                                             New SqlParameter("@St_Code", txtCode.Text),
                                             New SqlParameter("@St_Active", If(chkActive.Checked, 1, 0))}
            Execute("[M_Staff_Insert]", _params)
            MDIForm.AlertControl1.Show(Me, Catpion, String.Format("The {0} is Saved Successfully", txtName.Text), MDIForm.ImageCollection1.Images(1))
            ' Clearing resets txtID to 0 and the caption to "Save". Reloading then brings the new
            ' row into the grid.
            ClearMethod()
            LoadMethod()
        End If
    End Sub

    Private Sub UpdateMethod()
        If Checked() Then
            Dim _params() As SqlParameter = {New SqlParameter("@St_StaffName", txtName.Text),
                                             New SqlParameter("@St_UserID", txtUserID.Text),
                                             New SqlParameter("@St_Password", txtPassword.Text),
                                             New SqlParameter("@St_Code", txtCode.Text),
                                             New SqlParameter("@St_Active", If(chkActive.Checked, 1, 0)),
                                             New SqlParameter("@St_ID", txtID)}
            Execute("[M_Staff_Update]", _params)
            MDIForm.AlertControl1.Show(Me, Catpion, String.Format("The {0} is Updated Successfully", txtName.Text), MDIForm.ImageCollection1.Images(1))
            ClearMethod()
            LoadMethod()
        End If
    End Sub

    ''' <summary>Runs the procedure; its error (a user id already used, say) is thrown for the alert.</summary>
    Private Sub Execute(spName As String, params() As SqlParameter)
        Dim ErrorMsg As String = String.Empty
        ' _ExecuteNonQuery reports failure through its Boolean result and the ByRef message. Here
        ' that message is turned into an exception for the callers' Catch blocks.
        If Not dbcls._ExecuteNonQuery(spName, params, ErrorMsg) Then Throw New Exception(ErrorMsg)
    End Sub

    ''' <summary>St_ID and the password stay in the rows (the double-click reads them) but are not shown.</summary>
    Private Sub LoadMethod()
        ' The procedure takes no parameters, and only its first result set is bound.
        GridControl1.DataSource = dbcls._sqlDataAdapter("[M_Staff_Select]", Nothing).Tables(0)
        ' Columns are found by name, so these names must match the columns the procedure returns.
        GridView1.Columns("St_ID").Visible = False
        GridView1.Columns("St_Password").Visible = False
    End Sub

    ''' <summary>A new staff member is active.</summary>
    Private Sub ClearMethod()
        Button_Save.Text = "Save"
        Button_Delete.Enabled = False
        txtName.Text = String.Empty
        txtUserID.Text = String.Empty
        txtPassword.Text = String.Empty
        txtCode.Text = String.Empty
        chkActive.Checked = True
        ' Clearing the id together with the caption keeps the next save an insert.
        txtID = 0
        txtName.Focus()
    End Sub

    Private Sub Button_Delete_Click(sender As Object, e As EventArgs) Handles Button_Delete.Click
        Try
            ' Any failure from the delete procedure ends in the alert below, and the form keeps
            ' its entries.
            DeleteMethod()
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, Catpion, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub
End Class
