' Maintains State records (a name, a short name and an active/inactive status) through stored
' procedures that are run via dbClass. On load, a grid is filled from M_State_Select and the
' editor is reset. Double-clicking a row copies its values into the editor, keeps its St_ID in
' txtID and sets the Save button caption to "Update". Button_Save_Click reads that caption as the
' mode that chooses between insert and update. Save, update and delete each validate, run a
' procedure, show a success alert, then clear the editor and reload the grid; their errors rise to
' the event handlers, which show them as alerts.
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Public Class frmState

    Private ReadOnly dbcls As New dbClass
    ''' <summary>
    ''' St_ID of the row chosen in the grid; 0 means no row is loaded, which UpdateMethod rejects
    ''' and ClearMethod restores.
    ''' </summary>
    Public txtID As Integer = 0
    Private Catpion As String = "State"
    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        Try
            ' The caption acts as the mode flag: ClearMethod sets "Save" and a row double-click
            ' sets "Update"; any other caption does nothing.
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
    ''' The grid is filled first, then the editor starts empty in Save mode with Delete disabled.
    ''' </summary>
    Private Sub ColorMaster_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LoadMethod()
            ClearMethod()
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, Catpion, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    Private Sub ColorMaster_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Key presses that reach the form are passed to dbcls._Escape along with this form.
        dbcls._Escape(sender, e, Me)
    End Sub

    Private Sub Button_Clear_Click(sender As Object, e As EventArgs) Handles Button_Clear.Click
        ClearMethod()
    End Sub

    Private Sub GridControlColor_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles GridControlColor.MouseDoubleClick
        Dim view As GridView = GridView1

        ' MousePosition is in screen coordinates, so it is converted to the grid's client
        ' coordinates before CalcHitInfo looks up the row under the cursor.
        Dim info As GridHitInfo = view.CalcHitInfo(TryCast(sender, Control).PointToClient(MousePosition))

        ' A negative RowHandle (header, group row, empty area) resets the editor instead of
        ' loading a row.
        If info.RowHandle >= 0 Then
            txtID = CInt(view.GetDataRow(info.RowHandle)("St_ID").ToString)
            txtColorname.Text = view.GetDataRow(info.RowHandle)("St_Statename").ToString
            txtcolorshortname.Text = view.GetDataRow(info.RowHandle)("St_ShortName").ToString
            Button_Delete.Enabled = True
            Button_Save.Text = "Update"
            cmbStatus.EditValue = view.GetDataRow(info.RowHandle)("St_status").ToString
        Else
            ClearMethod()
        End If
    End Sub

    ''' <summary>
    ''' This path skips the caption check, so with a row loaded it still inserts a new record rather
    ''' than updating it.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem.Click
        Try
            SaveMethod()
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, Catpion, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    ''' <summary>
    ''' This path relies on UpdateMethod's own txtID and caption checks to refuse an update when no
    ''' row is loaded.
    ''' </summary>
    Private Sub UpdateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpdateToolStripMenuItem.Click
        Try
            UpdateMethod()
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, Catpion, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub
    ''' <summary>
    ''' Requires a name and a status even though only txtID is sent; the Delete button is enabled
    ''' only after a row is loaded, so txtID is then non-zero.
    ''' </summary>
    Private Sub DeleteMethod()
        Try
            If txtColorname.Text = String.Empty Then
                MDIForm.AlertControl1.Show(Me, Catpion, "Please Enter the State Name", MDIForm.ImageCollection1.Images(0))
                txtColorname.Focus()
            ElseIf cmbStatus.EditValue Is Nothing Then
                MDIForm.AlertControl1.Show(Me, Catpion, String.Format("Please Select the State Name {0} Active/Inactive", Environment.NewLine), MDIForm.ImageCollection1.Images(0))
                cmbStatus.Focus()
            Else
                Dim _params() As SqlParameter = {
                                                 New SqlParameter("@C_ID", txtID)
                                                }
                dbcls._ExecuteNonQuery("[M_State_Delete]", _params)
                MDIForm.AlertControl1.Show(Me, Catpion, String.Format("The {0} is Deleted Successfully", txtColorname.Text), MDIForm.ImageCollection1.Images(1))
                ClearMethod()
                LoadMethod()
            End If
        Catch ex As Exception
            ' Failures go up to the calling handler, which shows the message as an alert.
            Throw ex
        End Try
    End Sub
    Private Sub SaveMethod()
        Try
            If txtColorname.Text = String.Empty Then
                MDIForm.AlertControl1.Show(Me, Catpion, "Please Enter the State Name", MDIForm.ImageCollection1.Images(0))
                txtColorname.Focus()
            ElseIf cmbStatus.EditValue Is Nothing Then
                MDIForm.AlertControl1.Show(Me, Catpion, String.Format("Please Select the State Name {0} Active/Inactive", Environment.NewLine), MDIForm.ImageCollection1.Images(0))
                cmbStatus.Focus()
            Else
                Dim _params() As SqlParameter = {
                                                 New SqlParameter("@St_Statename", txtColorname.Text),
                                                 New SqlParameter("@St_ShortName", txtcolorshortname.Text),
                                                 New SqlParameter("@St_status", cmbStatus.EditValue)
                                                }
                dbcls._ExecuteNonQuery("[M_State_Insert]", _params)
                ' The alert text is built before ClearMethod empties the name box, so this order
                ' keeps the saved name in the message.
                MDIForm.AlertControl1.Show(Me, Catpion, String.Format("The {0} is Saved Successfully", txtColorname.Text), MDIForm.ImageCollection1.Images(1))
                ' Clearing resets txtID to 0 and the caption to "Save", so the next click inserts;
                ' reloading shows the new row.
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
                MDIForm.AlertControl1.Show(Me, Catpion, "Please Enter the State Name", MDIForm.ImageCollection1.Images(0))
                txtColorname.Focus()
            ElseIf txtID = 0 Then
                MDIForm.AlertControl1.Show(Me, Catpion, "Please Select the State Name", MDIForm.ImageCollection1.Images(0))
                txtColorname.Focus()
            ElseIf Button_Save.Text = "Save" Then
                MDIForm.AlertControl1.Show(Me, Catpion, "Please Select the State Name", MDIForm.ImageCollection1.Images(0))
                txtColorname.Focus()
            ElseIf cmbStatus.EditValue Is Nothing Then
                MDIForm.AlertControl1.Show(Me, Catpion, String.Format("Please Select the State Name {0} Active/Inactive", Environment.NewLine), MDIForm.ImageCollection1.Images(0))
                cmbStatus.Focus()
            Else
                Dim _params() As SqlParameter = {
                                                 New SqlParameter("@St_Statename", txtColorname.Text),
                                                 New SqlParameter("@St_ShortName", txtcolorshortname.Text),
                                                 New SqlParameter("@St_ID", txtID),
                                                 New SqlParameter("@St_status", cmbStatus.EditValue)
                                                }
                dbcls._ExecuteNonQuery("[M_State_Update]", _params)
                MDIForm.AlertControl1.Show(Me, Catpion, String.Format("The {0} is Updated Successfully", txtColorname.Text), MDIForm.ImageCollection1.Images(1))
                ClearMethod()
                LoadMethod()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub LoadMethod()
        Try
            Dim _dataTable As New DataSet
            ' The procedure is called with no parameters; the first table of the returned DataSet
            ' is bound to the grid, replacing the empty DataSet created on the line above.
            _dataTable = dbcls._sqlDataAdapter("M_State_Select", Nothing)
            GridControlColor.DataSource = _dataTable.Tables(0)
            ' The column is only hidden, so its values stay in each DataRow for the double-click
            ' handler to read.
            GridView1.Columns("St_ID").Visible = False
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Puts the editor back in insert mode: caption "Save", Delete disabled and no loaded id.
    ''' </summary>
    Private Sub ClearMethod()
        Button_Save.Text = "Save"
        Button_Delete.Enabled = False
        txtColorname.Text = String.Empty
        txtcolorshortname.Text = String.Empty
        txtID = 0
        txtColorname.Focus()
        ' With no status selected, Save and Update stop at the status check until one is chosen.
        cmbStatus.EditValue = Nothing
    End Sub

    Private Sub Button_Delete_Click(sender As Object, e As EventArgs) Handles Button_Delete.Click
        Try
            DeleteMethod()
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, Catpion, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try

    End Sub
End Class
