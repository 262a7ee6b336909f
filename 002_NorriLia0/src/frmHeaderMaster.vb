Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
''' <summary>
''' The company's ledger heads (M_Header: name, type, group, opening amount Dr/Cr) that the ledger entry,
''' payment receipt, purchase expenses and outstanding screens read. Customers' and suppliers' heads are
''' kept by their profiles and not listed here. Save adds a head, or updates the one double-clicked in
''' the grid; Clear returns the form to adding.
''' </summary>
Public Class frmHeaderMaster

    Private ReadOnly dbcls As New dbClass
    ''' <summary>HEAD_ID of the row loaded by double-click; 0 while adding.</summary>
    Public txtID As Integer = 0
    Private Catpion As String = "Head Master"

    ''' <summary>
    ''' The caption of Button_Save is the form's mode. ClearMethod sets "Save" and a grid
    ''' double-click sets "Update", so the caption alone picks whether M_Header_Insert or
    ''' M_Header_Update runs. An exception from either one, including a procedure error that Execute
    ''' rethrows, ends in the red alert here, and the editors keep their values.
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

    Private Sub frmHeaderMaster_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The grid is filled before ClearMethod resets the editors. If M_Header_Select throws,
            ' ClearMethod is skipped and only the alert shows.
            LoadMethod()
            ClearMethod()
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, Catpion, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    Private Sub frmHeaderMaster_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        dbcls._Escape(sender, e, Me)
    End Sub

    Private Sub Button_Clear_Click(sender As Object, e As EventArgs) Handles Button_Clear.Click
        ClearMethod()
    End Sub

    Private Sub GridControl1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles GridControl1.MouseDoubleClick
        ' The cursor position is turned into grid client coordinates for the hit test. A click
        ' with no data row under it gives a negative RowHandle, and the form goes back to adding.
        Dim info As GridHitInfo = GridView1.CalcHitInfo(TryCast(sender, Control).PointToClient(MousePosition))
        If info.RowHandle >= 0 Then
            Dim row As DataRow = GridView1.GetDataRow(info.RowHandle)
            ' The kept HEAD_ID is what UpdateMethod and DeleteMethod send to identify the head.
            txtID = CInt(row("HEAD_ID"))
            txtName.Text = row("HEAD_NAME").ToString
            cmbType.EditValue = row("HEAD_TYPE").ToString
            cmbGroup.EditValue = row("HEAD_GROUP").ToString
            txtAmount.EditValue = row("AMOUNT")
            cmbDrCr.EditValue = row("DR_CR").ToString
            ' Only a loaded row turns on Delete, and ClearMethod turns it off again.
            Button_Delete.Enabled = True
            Button_Save.Text = "Update"
        Else
            ClearMethod()
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when a name is typed and a type is chosen. Otherwise it alerts and focuses
    ''' the first missing field. Group, amount and Dr/Cr are not checked.
    ''' </summary>
    Private Function Checked() As Boolean
        If txtName.Text = String.Empty Then
            MDIForm.AlertControl1.Show(Me, Catpion, "Please Enter the Head Name", MDIForm.ImageCollection1.Images(0))
            txtName.Focus()
        ElseIf cmbType.EditValue Is Nothing Then
            MDIForm.AlertControl1.Show(Me, Catpion, "Please Select the Head Type", MDIForm.ImageCollection1.Images(0))
            cmbType.Focus()
        Else
            Return True
        End If
        Return False
    End Function

    Private Sub DeleteMethod()
        ' Delete runs the same check, so a loaded head whose name was cleared is not deleted until
        ' a name is typed again.
        If Checked() Then
            ' If the procedure fails, Execute throws, so the success alert, the clear and the
            ' reload are skipped. Button_Delete_Click shows the message instead.
            Execute("[M_Header_Delete]", {New SqlParameter("@HEAD_ID", txtID)})
            MDIForm.AlertControl1.Show(Me, Catpion, String.Format("The {0} is Deleted Successfully", txtName.Text), MDIForm.ImageCollection1.Images(1))
            ClearMethod()
            LoadMethod()
        End If
    End Sub

    Private Sub SaveMethod()
        If Checked() Then
            ' The group goes as cmbGroup.Text, not EditValue. An empty amount (ClearMethod leaves
            ' it Nothing) is sent as 0. @COID ties the new head to the current company.
            Dim _params() As SqlParameter = {New SqlParameter("@HEAD_NAME", txtName.Text),
                                             New SqlParameter("@HEAD_TYPE", cmbType.EditValue),
                                             New SqlParameter("@HEAD_GROUP", cmbGroup.Text),
                                             New SqlParameter("@AMOUNT", If(txtAmount.EditValue, 0)),
                                             New SqlParameter("@DR_CR", cmbDrCr.EditValue),
                                             New SqlParameter("@COID", G_COID)}
            Execute("[M_Header_Insert]", _params)
            MDIForm.AlertControl1.Show(Me, Catpion, String.Format("The {0} is Saved Successfully", txtName.Text), MDIForm.ImageCollection1.Images(1))
            ClearMethod()
            LoadMethod()
        End If
    End Sub

    Private Sub UpdateMethod()
        If Checked() Then
            ' The update sends HEAD_ID in place of COID, so the head keeps the company it was
            ' added under.
            Dim _params() As SqlParameter = {New SqlParameter("@HEAD_NAME", txtName.Text),
                                             New SqlParameter("@HEAD_TYPE", cmbType.EditValue),
                                             New SqlParameter("@HEAD_GROUP", cmbGroup.Text),
                                             New SqlParameter("@AMOUNT", If(txtAmount.EditValue, 0)),
                                             New SqlParameter("@DR_CR", cmbDrCr.EditValue),
                                             New SqlParameter("@HEAD_ID", txtID)}
            Execute("[M_Header_Update]", _params)
            MDIForm.AlertControl1.Show(Me, Catpion, String.Format("The {0} is Updated Successfully", txtName.Text), MDIForm.ImageCollection1.Images(1))
            ClearMethod()
            LoadMethod()
        End If
    End Sub

    ''' <summary>Runs the procedure; its error is thrown for the alert.</summary>
    Private Sub Execute(spName As String, params() As SqlParameter)
        Dim ErrorMsg As String = String.Empty
        ' _ExecuteNonQuery reports failure through its return value and ErrorMsg. Rethrowing stops
        ' the caller before its success steps.
        If Not dbcls._ExecuteNonQuery(spName, params, ErrorMsg) Then Throw New Exception(ErrorMsg)
    End Sub

    Private Sub LoadMethod()
        ' Only the current company's heads are listed. HEAD_ID is hidden but stays in each row for
        ' the double-click to read.
        GridControl1.DataSource = dbcls._sqlDataAdapter("[M_Header_Select]", {New SqlParameter("@COID", G_COID)}).Tables(0)
        GridView1.Columns("HEAD_ID").Visible = False
    End Sub

    ''' <summary>A new head opens at Dr.</summary>
    Private Sub ClearMethod()
        Button_Save.Text = "Save"
        Button_Delete.Enabled = False
        txtName.Text = String.Empty
        cmbType.EditValue = Nothing
        cmbGroup.EditValue = Nothing
        txtAmount.EditValue = Nothing
        cmbDrCr.EditValue = "DR"
        ' Zero marks that no grid row is loaded.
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
