' Maintains country records: a grid lists rows from the M_Country_Select procedure, and the name,
' short name and status editors feed the insert, update and delete procedures through dbClass.
' Double-clicking a grid row copies its values into the editors, stores its ID in txtID and sets
' the save button's caption to "Update"; ClearMethod resets both, returning to new-entry mode.
' Each write validates the editors, runs its procedure, shows a success alert, then clears the
' form and reloads the grid. The worker methods rethrow errors so the event handlers can show them
' in the MDI form's alert control.
Imports NorriLia._0.dbClass
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports System
Imports DevExpress.Utils.Menu
Imports System.Data
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraBars.Helpers
Imports System.Xml.XPath
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Public Class frmCountry

    Private ReadOnly dbcls As dbClass = New dbClass()
    ''' <summary>
    ''' C_ID of the row loaded for editing; 0 means no row is loaded, and UpdateMethod refuses to
    ''' run while it is 0.
    ''' </summary>
    Public txtID As Integer = 0
    Private Catpion As String = "Country"

    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click

        Try

            ' The caption serves as the mode flag: "Save" inserts, "Update" updates, and any other
            ' text does nothing.
            If Button_Save.Text = "Save" Then
                SaveMethod()
            ElseIf Button_Save.Text = "Update" Then
                UpdateMethod()
            End If

        Catch ex As Exception
            ' Alerts use image 0 for validation and error messages and image 1 for success
            ' messages.
            MDIForm.AlertControl1.Show(Me, Catpion, ex.Message, MDIForm.ImageCollection1.Images.Item(0))
        End Try

    End Sub

    Private Sub ColorMaster_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The grid is filled first; clearing then starts the form in new-entry mode with
            ' Delete disabled.
            Me.LoadMethod()
            Me.ClearMethod()
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, Catpion, ex.Message, MDIForm.ImageCollection1.Images.Item(0))
        End Try
    End Sub
    Private Sub ColorMaster_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        dbcls._Escape(sender, e, Me)
    End Sub

    Private Sub Button_Clear_Click(sender As Object, e As EventArgs) Handles Button_Clear.Click
        Me.ClearMethod()
    End Sub

    Private Sub GridControlColor_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles GridControlColor.MouseDoubleClick

        ' The screen mouse position is converted to grid coordinates; RowHandle is negative for
        ' group rows or when no data row is hit.
        Dim info As GridHitInfo = GridView1.CalcHitInfo(TryCast(sender, Control).PointToClient(Control.MousePosition))
        If Not info.RowHandle < 0 Then
            txtID = CInt(GridView1.GetDataRow(info.RowHandle).Item("C_ID").ToString())
            txtColorname.Text = GridView1.GetDataRow(info.RowHandle).Item("C_Countryname").ToString()
            txtcolorshortname.Text = GridView1.GetDataRow(info.RowHandle).Item("C_ShortName").ToString()
            Me.Button_Delete.Enabled = True
            Button_Save.Text = "Update"
            ' After this handler runs, txtID is nonzero and the caption is "Update", which
            ' together let UpdateMethod proceed.
            cmbStatus.EditValue = GridView1.GetDataRow(info.RowHandle).Item("C_status").ToString()

        Else
            ' A double-click away from any data row drops the current selection and returns to
            ' new-entry mode.
            ClearMethod()

        End If
    End Sub

    Private Sub SaveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem.Click

        Try
            ' The menu item calls SaveMethod whatever the caption says, so it inserts a new row
            ' even while a row is loaded for editing.
            SaveMethod()
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, Catpion, ex.Message, MDIForm.ImageCollection1.Images.Item(0))
        End Try

    End Sub

    Private Sub UpdateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpdateToolStripMenuItem.Click

        Try
            UpdateMethod()
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, Catpion, ex.Message, MDIForm.ImageCollection1.Images.Item(0))
        End Try

    End Sub

    Private Sub DeleteMethod()

        Try
            ' Only @C_ID is sent to the procedure, but the name and status editors must still be
            ' filled to pass these checks.
            If txtColorname.Text = String.Empty Then
                MDIForm.AlertControl1.Show(Me, Catpion, "Please Enter the Country Name", MDIForm.ImageCollection1.Images.Item(0))
                txtColorname.Focus()
            ElseIf cmbStatus.EditValue Is Nothing Then
                MDIForm.AlertControl1.Show(Me, Catpion, String.Format("Please Select the Country Name {0} Active/Inactive", Environment.NewLine), MDIForm.ImageCollection1.Images.Item(0))
                cmbStatus.Focus()
            Else

                ' In VB, SqlParameter(0) declares an upper bound, so this array holds one element.
                Dim _obj() As SqlParameter = New SqlParameter(0) {}
                _obj(0) = New SqlParameter("@C_ID", txtID)
                dbcls._ExecuteNonQuery("[M_Country_Delete]", _obj)
                ' The message reads the name before ClearMethod empties the editor, so the order
                ' of these two steps matters.
                MDIForm.AlertControl1.Show(Me, Catpion, String.Format("The {0} is Deleted Successfully", txtColorname.Text), MDIForm.ImageCollection1.Images.Item(1))
                Me.ClearMethod()
                Me.LoadMethod()

            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub SaveMethod()
        Try
            If txtColorname.Text = String.Empty Then
                MDIForm.AlertControl1.Show(Me, Catpion, "Please Enter the Country Name", MDIForm.ImageCollection1.Images.Item(0))
                txtColorname.Focus()
            ElseIf cmbStatus.EditValue Is Nothing Then
                MDIForm.AlertControl1.Show(Me, Catpion, String.Format("Please Select the Country Name {0} Active/Inactive", Environment.NewLine), MDIForm.ImageCollection1.Images.Item(0))
                cmbStatus.Focus()
            Else
                ' An upper bound of 2 gives three elements, one for each parameter below.
                Dim Obj() As SqlParameter = New SqlParameter(2) {}
                Obj(0) = New SqlParameter("@C_Countryname", txtColorname.Text)
                Obj(1) = New SqlParameter("@C_ShortName", txtcolorshortname.Text)
                Obj(2) = New SqlParameter("@C_status", cmbStatus.EditValue)

                dbcls._ExecuteNonQuery("M_Country_Insert", Obj)
                MDIForm.AlertControl1.Show(Me, Catpion, String.Format("The {0} is Saved Successfully", txtColorname.Text), MDIForm.ImageCollection1.Images.Item(1))
                Me.ClearMethod()
                Me.LoadMethod()
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub UpdateMethod()
        Try
            If txtColorname.Text = String.Empty Then
                MDIForm.AlertControl1.Show(Me, Catpion, "Please Enter the Country Name", MDIForm.ImageCollection1.Images.Item(0))
                txtColorname.Focus()
            ElseIf Not txtID = 0 Then
                If Not Button_Save.Text = "Save" Then
                    If cmbStatus.EditValue Is Nothing Then
                        MDIForm.AlertControl1.Show(Me, Catpion, String.Format("Please Select the Country Name {0} Active/Inactive", Environment.NewLine), MDIForm.ImageCollection1.Images.Item(0))
                        cmbStatus.Focus()
                    Else
                        ' An upper bound of 3 gives four elements, because the update also passes
                        ' the row's ID.
                        Dim Obj() As SqlParameter = New SqlParameter(3) {}
                        Obj(0) = New SqlParameter("@C_Countryname", txtColorname.Text)
                        Obj(1) = New SqlParameter("@C_ShortName", txtcolorshortname.Text)
                        Obj(2) = New SqlParameter("@C_ID", txtID)
                        Obj(3) = New SqlParameter("@C_status", cmbStatus.EditValue)

                        dbcls._ExecuteNonQuery("[M_Country_update]", Obj)
                        MDIForm.AlertControl1.Show(Me, Catpion, String.Format("The {0} is Updated Successfully", txtColorname.Text), MDIForm.ImageCollection1.Images.Item(1))
                        Me.ClearMethod()
                        Me.LoadMethod()
                    End If
                Else
                    MDIForm.AlertControl1.Show(Me, Catpion, "Please Select the Country Name", MDIForm.ImageCollection1.Images.Item(0))
                    txtColorname.Focus()
                End If

            ElseIf txtID = 0 Then
                MDIForm.AlertControl1.Show(Me, Catpion, "Please Select the Country Name", MDIForm.ImageCollection1.Images.Item(0))
                txtColorname.Focus()
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub LoadMethod()
        Try
            Dim ds As New DataSet
            ' Nothing is passed as the parameter list because the select procedure takes no
            ' arguments; only the first returned table is bound.
            ds = dbcls._sqlDataAdapter("M_Country_Select", Nothing)
            Me.GridControlColor.DataSource = ds.Tables(0)
            ' The ID column is hidden after binding, yet the double-click handler still reads C_ID
            ' from the underlying DataRow.
            GridView1.Columns("C_ID").Visible = False

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub ClearMethod()
        ' Resets the mode flag, the selected ID and the editors together, so Save, Update and
        ' Delete all see new-entry state.
        Me.Button_Save.Text = "Save"
        Me.Button_Delete.Enabled = False
        Me.txtColorname.Text = String.Empty
        Me.txtcolorshortname.Text = String.Empty
        Me.txtID = 0
        Me.txtColorname.Focus()
        Me.cmbStatus.EditValue = Nothing
    End Sub

    Private Sub Button_Delete_Click(sender As Object, e As EventArgs) Handles Button_Delete.Click
        Try
            ' Delete is enabled only after a grid row has been double-clicked, so txtID normally
            ' holds a loaded row's ID here.
            Me.DeleteMethod()
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, Catpion, ex.Message, MDIForm.ImageCollection1.Images.Item(0))
        End Try
    End Sub
End Class
