' Lets a user view and save menu rights per staff member. Loading fills the staff lookup. Choosing
' a staff member runs the search, which binds that member's rights to the grid and keeps the same
' table in dtmenu. Saving turns every row of dtmenu into one delimited string, so a search must
' run first or there is nothing to save.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Public Class frmUserRights
    Dim _dataSet As DataSet
    Dim clsdb As New dbClass

    ''' <summary>
    ''' Tables(1) of the MenuRights_select result feeds the staff lookup, whose value member is
    ''' St_ID. Failures show an alert and return False rather than throwing.
    ''' </summary>
    Private Function LoadData() As Boolean
        Try
            Me._dataSet = New DataSet
            Dim sqlParameter(0) As SqlParameter
            Me._dataSet = clsdb._sqlDataAdapter("MenuRights_select", Nothing)
            cmbstaffName.Properties.DataSource = Me._dataSet.Tables(1)
            GridView1.ExpandAllGroups()
            Return True
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, caption, ex.Message, MDIForm.ImageCollection1.Images(0))
            Return False
        End Try
    End Function

    Dim caption As String = "User Rights"
    Private Sub frmUserRights_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' The Boolean result is ignored because LoadData already shows its own alert on
            ' failure.
            LoadData()
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, caption, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub


    Private Sub frmUserRights_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, caption, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try

    End Sub
    Dim _dsr As Object = New DataSet
    Dim dtmenu As New DataTable
    Private Sub btnSearch_Click(sender As System.Object, e As System.EventArgs) Handles btnSearch.Click
        Try
            ' A fresh table per search keeps rows from the previous staff member out of a later
            ' save.
            dtmenu = New DataTable
            Dim ds As New DataSet
            dtmenu.Rows.Clear()
            Dim sqlParameter(0) As SqlParameter

            ' EditValue holds the selected St_ID, the lookup's value member.
            sqlParameter(0) = New SqlParameter("@St_ID", cmbstaffName.EditValue)
            ds = clsdb._sqlDataAdapter("UserRightsList_select", sqlParameter)


            GridControlUserRights.DataSource = ds.Tables(0)
            ' The grid and dtmenu share one DataTable, so edits made in the grid are what
            ' btnsave_Click reads.
            dtmenu = ds.Tables(0)
            GridView1.ExpandAllGroups()
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, caption, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    Private Sub cmbstaffName_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles cmbstaffName.EditValueChanged
        Try
            ' The search handler ignores its sender and event arguments, so passing Nothing is
            ' enough.
            btnSearch_Click(Nothing, Nothing)
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, caption, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    Private Sub btnsave_Click(sender As System.Object, e As System.EventArgs) Handles btnsave.Click
        Try
            If XtraMessageBox.Show("Are you sure to save?", MGeneral.Version, MessageBoxButtons.YesNo) = DialogResult.Yes Then
                Dim StrRights As String = String.Empty
                For Each dr As DataRow In dtmenu.Rows
                    ' Each row adds "RID:MenuRights:]". For example, RID 3 with rights 1 and RID 5
                    ' with rights 0 give "3:1:]5:0:]".
                    StrRights &= dr.Item("RID") & ":" & dr.Item("MenuRights") & ":]"
                Next

                ' The string is empty when no search has run or it returned no rows. Nothing is
                ' then saved and no alert appears.
                If Not StrRights = "" Then
                    Dim SqlParameter(1) As SqlParameter
                    SqlParameter(0) = New SqlParameter("@St_ID", cmbstaffName.EditValue)
                    SqlParameter(1) = New SqlParameter("@Customer", StrRights)
                    clsdb._ExecuteNonQuery("Rights_Save", SqlParameter)
                    ' cmbstaffName.Text is the displayed staff name, not the St_ID that was saved.
                    MDIForm.AlertControl1.Show(Me, caption, String.Format("The {0} is Saved Successfully", cmbstaffName.Text), MDIForm.ImageCollection1.Images(1))
                End If
            End If
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, caption, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

End Class
