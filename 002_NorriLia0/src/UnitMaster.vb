Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
''' <summary>
''' The units of measure (M_Unit) that the material master's unit list offers. Save adds a unit, or
''' updates the one double-clicked in the grid; Clear returns the form to adding.
''' </summary>
Public Class UnitMaster

    Private ReadOnly dbcls As New dbClass
    ''' <summary>UID of the row loaded by double-click; 0 while adding.</summary>
    Public txtID As Integer = 0
    Private Catpion As String = "Unit"

    ''' <summary>
    ''' The button's caption picks the action: "Save" inserts a new unit, while "Update" (set by a
    ''' grid double-click) rewrites the row in txtID. If Execute throws, the message shows as an
    ''' alert and ClearMethod is never reached, so the typed entry stays for correction.
    ''' </summary>
    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        Try
            If Button_Save.Text = "Save" Then
                SaveMethod()
            ElseIf Button_Save.Text = "Update" Then
                UpdateMethod()
            End If
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, Catpion, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    ''' <summary>
    ''' The grid is filled before ClearMethod so the form opens in adding mode with the list ready;
    ''' a failed load shows as an alert.
    ''' </summary>
    Private Sub UnitMaster_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LoadMethod()
            ClearMethod()
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, Catpion, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    Private Sub UnitMaster_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        dbcls._Escape(sender, e, Me)
    End Sub

    Private Sub Button_Clear_Click(sender As Object, e As EventArgs) Handles Button_Clear.Click
        ClearMethod()
    End Sub

    Private Sub GridControl1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles GridControl1.MouseDoubleClick
        ' The mouse's screen position is converted to grid coordinates for the hit test. RowHandle
        ' is negative when the double-click misses a data row (a header, say, or empty space), and
        ' the form then drops back to adding.
        Dim info As GridHitInfo = GridView1.CalcHitInfo(TryCast(sender, Control).PointToClient(MousePosition))
        If info.RowHandle >= 0 Then
            ' The hidden UID column is still in the data row; it becomes txtID, which UpdateMethod
            ' and DeleteMethod send as @UID.
            txtID = CInt(GridView1.GetDataRow(info.RowHandle)("UID"))
            txtName.Text = GridView1.GetDataRow(info.RowHandle)("UnitName").ToString
            txtShortName.Text = GridView1.GetDataRow(info.RowHandle)("UShortName").ToString
            Button_Delete.Enabled = True
            Button_Save.Text = "Update"
        Else
            ClearMethod()
        End If
    End Sub

    Private Sub DeleteMethod()
        ' Delete is enabled only after a double-click loads a row, so txtID then holds that row's
        ' UID; only the name box is checked here.
        If txtName.Text = String.Empty Then
            MDIForm.AlertControl1.Show(Me, Catpion, "Please Enter the Unit Name", MDIForm.ImageCollection1.Images(0))
            txtName.Focus()
        Else
            ' If the procedure fails, Execute throws before the success alert, the clear and the
            ' reload, and Button_Delete_Click shows the message.
            Execute("[M_Unit_Delete]", {New SqlParameter("@UID", txtID)})
            MDIForm.AlertControl1.Show(Me, Catpion, String.Format("The {0} is Deleted Successfully", txtName.Text), MDIForm.ImageCollection1.Images(1))
            ClearMethod()
            LoadMethod()
        End If
    End Sub

    Private Sub SaveMethod()
        ' Only the name is required; an empty short name is sent as an empty string.
        If txtName.Text = String.Empty Then
            MDIForm.AlertControl1.Show(Me, Catpion, "Please Enter the Unit Name", MDIForm.ImageCollection1.Images(0))
            txtName.Focus()
        Else
            Dim _params() As SqlParameter = {New SqlParameter("@UnitName", txtName.Text),
                                             New SqlParameter("@UShortName", txtShortName.Text)}
            Execute("[M_Unit_Insert]", _params)
            MDIForm.AlertControl1.Show(Me, Catpion, String.Format("The {0} is Saved Successfully", txtName.Text), MDIForm.ImageCollection1.Images(1))
            ' Clearing before reloading returns the form to adding mode, and the refreshed grid
            ' then shows the change.
            ClearMethod()
            LoadMethod()
        End If
    End Sub

    Private Sub UpdateMethod()
        If txtName.Text = String.Empty Then
            MDIForm.AlertControl1.Show(Me, Catpion, "Please Enter the Unit Name", MDIForm.ImageCollection1.Images(0))
            txtName.Focus()
        Else
            Dim _params() As SqlParameter = {New SqlParameter("@UnitName", txtName.Text),
                                             New SqlParameter("@UShortName", txtShortName.Text),
                                             New SqlParameter("@UID", txtID)}
            Execute("[M_Unit_Update]", _params)
            MDIForm.AlertControl1.Show(Me, Catpion, String.Format("The {0} is Updated Successfully", txtName.Text), MDIForm.ImageCollection1.Images(1))
            ClearMethod()
            LoadMethod()
        End If
    End Sub

    ''' <summary>Runs the procedure; its error (a unit name already used, say) is thrown for the alert.</summary>
    Private Sub Execute(spName As String, params() As SqlParameter)
        Dim ErrorMsg As String = String.Empty
        ' Turning the False return into an exception lets each caller's single Try show the
        ' database's message without checking a result.
        If Not dbcls._ExecuteNonQuery(spName, params, ErrorMsg) Then Throw New Exception(ErrorMsg)
    End Sub

    Private Sub LoadMethod()
        ' Each reload replaces the grid's data source with table 0 of a fresh select, so the grid
        ' drops nothing but its previous table.
        GridControl1.DataSource = dbcls._sqlDataAdapter("[M_Unit_Select]", Nothing).Tables(0)
        ' UID is hidden from view but still read from the data row on double-click.
        GridView1.Columns("UID").Visible = False
    End Sub

    Private Sub ClearMethod()
        Button_Save.Text = "Save"
        Button_Delete.Enabled = False
        txtName.Text = String.Empty
        txtShortName.Text = String.Empty
        ' Resetting txtID to 0 means that no row is loaded.
        txtID = 0
        txtName.Focus()
    End Sub

    Private Sub Button_Delete_Click(sender As Object, e As EventArgs) Handles Button_Delete.Click
        Try
            DeleteMethod()
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, Catpion, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub
End Class
