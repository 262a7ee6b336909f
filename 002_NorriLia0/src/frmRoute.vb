' Maintains route records: it loads every route from the database into a grid, fills the edit
' fields when a row is double-clicked, and saves, updates or deletes routes through stored
' procedures. The form's mode is carried by the Save button's caption ("Save" or "Update")
' together with txtID, which holds the selected row's R_ID or 0 when no row is selected.
' ClearMethod resets both. Each successful write shows a success alert, clears the fields and
' reloads the grid. The worker methods rethrow errors, and the event handlers catch them and show
' the message in the MDI form's alert.
Imports System.Data.SqlClient
Public Class frmRoute
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Database helper used for every load and write on this form.
    ''' </summary>
    Private ReadOnly dbcls As New dbClass
    ''' <summary>
    ''' R_ID of the row picked in the grid, or 0 when none is picked; UpdateMethod refuses to run
    ''' while it is 0.
    ''' </summary>
    Public txtID As Integer = 0
    ''' <summary>
    ''' Title shown on every alert this form raises.
    ''' </summary>
    Dim Catpion As String = "Route"
    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        Try
            ' The caption works as the mode flag: ClearMethod sets "Save" and a grid double-click
            ' sets "Update", so one button serves both insert and update.
            If Button_Save.Text = "Save" Then
                SaveMethod()
            ElseIf Button_Save.Text = "Update" Then
                UpdateMethod()
            End If
        Catch ex As Exception
            ' Images(0) accompanies error and validation alerts, while Images(1) is used for
            ' success messages.
            MDIForm.AlertControl1.Show(Me, Catpion, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try

    End Sub
    Private Sub ColorMaster_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Loading comes first so the grid is filled before the form is put into Save mode with
            ' empty fields.
            LoadMethod()
            ClearMethod()

        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, Catpion, ex.Message, MDIForm.ImageCollection1.Images(0))

        End Try

    End Sub

    Private Sub ColorMaster_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Key handling is handed to the helper, with this form passed in.
        dbcls._Escape(sender, e, Me)

    End Sub

    Private Sub Button_Clear_Click(sender As Object, e As EventArgs) Handles Button_Clear.Click
        ClearMethod()
    End Sub

    Private Sub GridControlColor_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles GridControlColor.MouseDoubleClick
        ' The cursor's screen position is converted to grid coordinates to find the row under it.
        ' A negative RowHandle means no data row was hit, so the form is cleared instead.
        Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = Me.GridView1.CalcHitInfo((TryCast(sender, Control)).PointToClient(Control.MousePosition))
        If info.RowHandle >= 0 Then
            ' R_ID is hidden in the grid but still present in the bound row; its text is converted
            ' to Integer on assignment.
            txtID = GridView1.GetDataRow(info.RowHandle)("R_ID").ToString
            txtColorname.Text = GridView1.GetDataRow(info.RowHandle)("R_Routename").ToString
            txtcolorshortname.Text = GridView1.GetDataRow(info.RowHandle)("R_ShortName").ToString
            Button_Delete.Enabled = True
            Button_Save.Text = "Update"
            cmbStatus.EditValue = GridView1.GetDataRow(info.RowHandle)("R_status").ToString
        Else
            ClearMethod()
        End If
    End Sub

    Private Sub SaveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem.Click
        Try
            SaveMethod()
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, Catpion, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try

    End Sub

    ''' <summary>
    ''' Calling UpdateMethod directly is guarded by its own checks on txtID and the caption, so
    ''' nothing is updated when no row is selected.
    ''' </summary>
    Private Sub UpdateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpdateToolStripMenuItem.Click
        Try
            UpdateMethod()
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, Catpion, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try

    End Sub
   
    Private Sub DeleteMethod()
        Try
            ' The Delete button is enabled only after a row is picked. Only @R_ID reaches the
            ' procedure, and the name and status checks just decide whether the call is made.
            If txtColorname.Text = String.Empty Then
                MDIForm.AlertControl1.Show(Me, Catpion, "Please Enter the Route Name", MDIForm.ImageCollection1.Images(0))
                txtColorname.Focus()
            ElseIf cmbStatus.EditValue Is Nothing Then
                MDIForm.AlertControl1.Show(Me, Catpion, String.Format("Please Select the Route Name {0} Active/Inactive", Environment.NewLine), MDIForm.ImageCollection1.Images(0))
                cmbStatus.Focus()
            Else
                Dim sqlPar(0) As SqlParameter
                sqlPar(0) = New SqlParameter("@R_ID", txtID)
                dbcls._ExecuteNonQuery("[M_Route_Delete]", sqlPar)
                ' The alert reads the name before ClearMethod empties the field, which is why it
                ' precedes the clear.
                MDIForm.AlertControl1.Show(Me, Catpion, "The " & txtColorname.Text & " is Deleted Successfully", MDIForm.ImageCollection1.Images(1))
                ClearMethod()
                LoadMethod()

            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub SaveMethod()
        Try
            If txtColorname.Text = String.Empty Then
                MDIForm.AlertControl1.Show(Me, Catpion, "Please Enter the Route Name", MDIForm.ImageCollection1.Images(0))
                txtColorname.Focus()
            ElseIf cmbStatus.EditValue Is Nothing Then
                MDIForm.AlertControl1.Show(Me, Catpion, String.Format("Please Select the Route Name {0} Active/Inactive", Environment.NewLine), MDIForm.ImageCollection1.Images(0))
                cmbStatus.Focus()
            Else
                ' Upper bound 2 gives three parameters; no ID is sent because the insert procedure
                ' receives only name, short name and status.
                Dim sqlpar(2) As SqlParameter
                sqlpar(0) = New SqlParameter("@R_Routename", txtColorname.Text)
                sqlpar(1) = New SqlParameter("@R_ShortName", txtcolorshortname.Text)
                sqlpar(2) = New SqlParameter("@R_status", cmbStatus.EditValue)
                dbcls._ExecuteNonQuery("[M_Route_Insert]", sqlpar)
                MDIForm.AlertControl1.Show(Me, Catpion, "The " & txtColorname.Text & " is Saved Successfully", MDIForm.ImageCollection1.Images(1))
                ClearMethod()
                LoadMethod()

            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    Private Sub UpdateMethod()
        Try
            If txtColorname.Text = String.Empty Then
                MDIForm.AlertControl1.Show(Me, Catpion, "Please Enter the Route Name", MDIForm.ImageCollection1.Images(0))
                txtColorname.Focus()
            ElseIf txtID = 0 Then
                MDIForm.AlertControl1.Show(Me, Catpion, "Please Select the Route Name", MDIForm.ImageCollection1.Images(0))
                txtColorname.Focus()
            ElseIf Button_Save.Text = "Save" Then
                MDIForm.AlertControl1.Show(Me, Catpion, "Please Select the Route Name", MDIForm.ImageCollection1.Images(0))
                txtColorname.Focus()
            ElseIf cmbStatus.EditValue Is Nothing Then
                MDIForm.AlertControl1.Show(Me, Catpion, String.Format("Please Select the Route Name {0} Active/Inactive", Environment.NewLine), MDIForm.ImageCollection1.Images(0))
                cmbStatus.Focus()
            Else
                Dim sqlpar(3) As SqlParameter
                sqlpar(0) = New SqlParameter("@R_Routename", txtColorname.Text)
                sqlpar(1) = New SqlParameter("@R_ShortName", txtcolorshortname.Text)
                sqlpar(2) = New SqlParameter("@R_ID", txtID)
                sqlpar(3) = New SqlParameter("@R_status", cmbStatus.EditValue)
                dbcls._ExecuteNonQuery("[M_Route_update]", sqlpar)
                MDIForm.AlertControl1.Show(Me, Catpion, "The " & txtColorname.Text & " is Updated Successfully", MDIForm.ImageCollection1.Images(1))
                ClearMethod()
                LoadMethod()
            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    Private Sub LoadMethod()
        Try
            Dim ds As New DataSet
            ' Nothing is passed for parameters, and the first table of the returned DataSet
            ' becomes the grid's source.
            ds = dbcls._sqlDataAdapter("[M_Route_Select]", Nothing)
            Me.GridControlColor.DataSource = ds.Tables(0)
            ' Looking up the column by name depends on the binding above having created it.
            Me.GridView1.Columns("R_ID").Visible = False
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub ClearMethod()
        Button_Save.Text = "Save"
        Button_Delete.Enabled = False
        txtColorname.Text = String.Empty
        txtcolorshortname.Text = String.Empty
        ' Setting txtID back to 0 along with the "Save" caption returns the form to insert mode.
        txtID = 0
        txtColorname.Focus()
        cmbStatus.EditValue = Nothing
    End Sub


    Private Sub Button_Delete_Click(sender As Object, e As EventArgs) Handles Button_Delete.Click
        Try
            ' DeleteMethod rethrows its errors, and they are shown here as an alert.
            DeleteMethod()
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, Catpion, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try

    End Sub

   
End Class
