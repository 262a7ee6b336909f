' Maintains company profile records through a grid and a set of editors. The grid lists rows from
' the CompanyProfile_select procedure. Double-clicking a row copies its fields into the editors
' and switches the save button into update mode. The button's caption is the mode flag shared by
' the grid handler, ClearMethod and the click handler, while txtID carries the edited row's key.
' After each successful insert or update the editors are reset and the grid is reloaded, and
' errors rethrown from those paths surface as an alert in ButtonSave_Click.
Imports System.Data.SqlClient

Public Class frmCompanyprofile
    Private ReadOnly dbcls As New dbClass
    Public txtID As Integer = 0
    Const caption = "Company Profile"

    Private Sub frmCompanyprofile_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadMethod()
    End Sub

    Private Sub SaveMethod()
        Try
            ' Checks run in the order code, name, status, so only the first missing field is
            ' reported and focused, and nothing is written to the database.
            If txtCodenumber.Text = String.Empty Then
                MDIForm.AlertControl1.Show(Me, caption, "Please Enter the Company Code", MDIForm.ImageCollection1.Images(0))
                txtCodenumber.Focus()
            ElseIf txtLocationName.Text = String.Empty Then
                MDIForm.AlertControl1.Show(Me, caption, "Please Enter the Company Name", MDIForm.ImageCollection1.Images(0))
                txtLocationName.Focus()
            ElseIf cmbStatus.EditValue Is Nothing Then
                MDIForm.AlertControl1.Show(Me, caption, String.Format("Please Select the Company Name {0} Active/Inactive", Environment.NewLine), MDIForm.ImageCollection1.Images(0))
                cmbStatus.Focus()
            Else
                ' A VB array bound is the upper index, so this holds four parameters, indices 0 to
                ' 3.
                Dim sqlParam(3) As SqlParameter
                sqlParam(0) = New SqlParameter("@CompanyCode", txtCodenumber.Text)
                sqlParam(1) = New SqlParameter("@CompanyName", txtLocationName.Text)
                sqlParam(2) = New SqlParameter("@CompanyStatus", cmbStatus.EditValue)
                ' An empty address is passed as DBNull so the procedure receives NULL rather than
                ' an empty string.
                If txtAddress.Text = String.Empty Then
                    sqlParam(3) = New SqlParameter("@CompanyAddress", DBNull.Value)
                Else
                    sqlParam(3) = New SqlParameter("@CompanyAddress", txtAddress.EditValue)
                End If
                dbcls._ExecuteNonQuery("[CompanyProfile_Insert]", sqlParam)
                MDIForm.AlertControl1.Show(Me, caption, String.Format("The {0} is Saved Successfully", txtLocationName.Text), MDIForm.ImageCollection1.Images(1))
                ' Clearing before reloading sets the caption back to Save, so the next click
                ' inserts instead of updating the same row again.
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
                MDIForm.AlertControl1.Show(Me, caption, "Please Enter the Company Code", MDIForm.ImageCollection1.Images(0))
                txtCodenumber.Focus()
            ElseIf txtLocationName.Text = String.Empty Then
                MDIForm.AlertControl1.Show(Me, caption, "Please Enter the Company Name", MDIForm.ImageCollection1.Images(0))
                txtLocationName.Focus()
            ElseIf cmbStatus.EditValue Is Nothing Then
                MDIForm.AlertControl1.Show(Me, caption, String.Format("Please Select the Company Name {0} Active/Inactive", Environment.NewLine), MDIForm.ImageCollection1.Images(0))
                cmbStatus.Focus()
            Else
                ' Five parameters here: the same four as the insert plus @COID, which identifies
                ' the row picked in the grid.
                Dim sqlParam(4) As SqlParameter
                sqlParam(0) = New SqlParameter("@CompanyCode", txtCodenumber.Text)
                sqlParam(1) = New SqlParameter("@CompanyName", txtLocationName.Text)
                sqlParam(2) = New SqlParameter("@CompanyStatus", cmbStatus.EditValue)
                If txtAddress.Text = String.Empty Then
                    sqlParam(3) = New SqlParameter("@CompanyAddress", DBNull.Value)
                Else
                    sqlParam(3) = New SqlParameter("@CompanyAddress", txtAddress.EditValue)
                End If
                sqlParam(4) = New SqlParameter("@COID", txtID)
                dbcls._ExecuteNonQuery("[CompanyProfile_Update]", sqlParam)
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
            Dim ds As New DataSet
            ds = dbcls._sqlDataAdapter("CompanyProfile_select", Nothing)
            ' Only the first table returned by the procedure is bound, and the key column stays
            ' hidden from the user.
            GridControlLocation.DataSource = ds.Tables(0)
            GridColumnLID.Visible = False
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub ClearMethod()
        ' The caption is the mode flag that ButtonSave_Click tests. Delete is disabled because no
        ' row is selected after clearing.
        ButtonSave.Text = "Save"
        ButtonDelete.Enabled = False
        txtAddress.Text = String.Empty
        txtCodenumber.Text = String.Empty
        txtLocationName.Text = String.Empty
        txtID = 0
        cmbStatus.EditValue = Nothing
    End Sub

    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        Try
            ' The action is chosen by the caption text, so a caption other than these two makes
            ' the click do nothing.
            If ButtonSave.Text = "Save" Then
                SaveMethod()
            ElseIf ButtonSave.Text = "Update" Then
                UpdateMethod()
            End If
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, "Company Name", ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    Private Sub ButtonClear_Click(sender As Object, e As EventArgs) Handles ButtonClear.Click
        ClearMethod()
    End Sub

    Private Sub GridControlLocation_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles GridControlLocation.MouseDoubleClick
        ' Hit-tests the current cursor position, converted to the grid's client coordinates, to
        ' find which row was double-clicked.
        Dim Hit As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = GridView1.CalcHitInfo(TryCast(sender, System.Windows.Forms.Control).PointToClient(System.Windows.Forms.Control.MousePosition))
        ' A negative handle means the click was not on a data row, so the editors are cleared
        ' instead of filled.
        If Hit.RowHandle >= 0 Then
            ' The key column's string is assigned to the Integer field through VB's implicit
            ' conversion.
            txtID = GridView1.GetDataRow(Hit.RowHandle)("COID").ToString
            txtAddress.Text = GridView1.GetDataRow(Hit.RowHandle)("CompanyAddress").ToString
            txtCodenumber.Text = GridView1.GetDataRow(Hit.RowHandle)("CompanyCode").ToString
            txtLocationName.Text = GridView1.GetDataRow(Hit.RowHandle)("CompanyName").ToString
            cmbStatus.EditValue = GridView1.GetDataRow(Hit.RowHandle)("CompanyStatus").ToString
            ButtonDelete.Enabled = True
            ButtonSave.Text = "Update"
        Else
            ClearMethod()
        End If
    End Sub

End Class
