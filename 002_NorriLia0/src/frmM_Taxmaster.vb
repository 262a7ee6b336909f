Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
''' <summary>
''' The tax headers (M_TaxHeader: code, name and percentage) that the material master, the POS and the
''' purchase entries offer. Save adds a tax, or updates the one double-clicked in the grid; Clear
''' returns the form to adding.
''' </summary>
Public Class frmM_Taxmaster

    Private ReadOnly dbcls As New dbClass
    ''' <summary>THID of the row loaded by double-click; 0 while adding.</summary>
    Public txtID As Integer = 0
    Private Catpion As String = "Tax"

    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        Try
            ' The Save caption decides insert or update, as ClearMethod and the double-click set
            ' it. Any thrown error, including a procedure failure from Execute, becomes the alert
            ' and leaves the editors as typed.
            If Button_Save.Text = "Save" Then
                SaveMethod()
            ElseIf Button_Save.Text = "Update" Then
                UpdateMethod()
            End If
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, Catpion, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    Private Sub frmM_Taxmaster_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The grid is loaded first; if M_TaxHeader_Select throws, the reset is skipped.
            LoadMethod()
            ClearMethod()
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, Catpion, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    Private Sub frmM_Taxmaster_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        dbcls._Escape(sender, e, Me)
    End Sub

    Private Sub Button_Clear_Click(sender As Object, e As EventArgs) Handles Button_Clear.Click
        ClearMethod()
    End Sub

    Private Sub GridControl1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles GridControl1.MouseDoubleClick
        ' A click with no data row under the cursor (negative RowHandle) returns the form to
        ' adding.
        Dim info As GridHitInfo = GridView1.CalcHitInfo(TryCast(sender, Control).PointToClient(MousePosition))
        If info.RowHandle >= 0 Then
            ' Each line fetches the same DataRow again by its handle. THID is kept for the update
            ' and delete calls.
            txtID = CInt(GridView1.GetDataRow(info.RowHandle)("THID"))
            txtName.Text = GridView1.GetDataRow(info.RowHandle)("Taxheader").ToString
            txtCode.Text = GridView1.GetDataRow(info.RowHandle)("THCode").ToString
            txtPercent.EditValue = GridView1.GetDataRow(info.RowHandle)("Taxpec")
            ' Only a loaded row turns on Delete, and ClearMethod turns it off.
            Button_Delete.Enabled = True
            Button_Save.Text = "Update"
        Else
            ClearMethod()
        End If
    End Sub

    ''' <summary>The tax header's name and code are required (the code is the key other screens read).</summary>
    Private Function Checked() As Boolean
        If txtName.Text = String.Empty Then
            MDIForm.AlertControl1.Show(Me, Catpion, "Please Enter the Tax Header", MDIForm.ImageCollection1.Images(0))
            txtName.Focus()
        ElseIf txtCode.Text = String.Empty Then
            MDIForm.AlertControl1.Show(Me, Catpion, "Please Enter the Tax Code", MDIForm.ImageCollection1.Images(0))
            txtCode.Focus()
        Else
            Return True
        End If
        Return False
    End Function

    Private Sub DeleteMethod()
        If Checked() Then
            ' Only THID identifies the tax to delete. The Checked call just above still requires
            ' the name and code fields to be filled.
            Execute("[M_TaxHeader_Delete]", {New SqlParameter("@THID", txtID)})
            MDIForm.AlertControl1.Show(Me, Catpion, String.Format("The {0} is Deleted Successfully", txtName.Text), MDIForm.ImageCollection1.Images(1))
            ClearMethod()
            LoadMethod()
        End If
    End Sub

    Private Sub SaveMethod()
        If Checked() Then
            ' No company id is sent, and LoadMethod passes no parameters, so taxes are not split
            ' by G_COID as the ledger heads are.
            Dim _params() As SqlParameter = {New SqlParameter("@THCode", txtCode.Text),
                                             New SqlParameter("@Taxheader", txtName.Text),
                                             New SqlParameter("@Taxpec", If(txtPercent.EditValue, 0))}
            Execute("[M_TaxHeader_Insert]", _params)
            MDIForm.AlertControl1.Show(Me, Catpion, String.Format("The {0} is Saved Successfully", txtName.Text), MDIForm.ImageCollection1.Images(1))
            ClearMethod()
            LoadMethod()
        End If
    End Sub

    Private Sub UpdateMethod()
        If Checked() Then
            Dim _params() As SqlParameter = {New SqlParameter("@THCode", txtCode.Text),
                                             New SqlParameter("@Taxheader", txtName.Text),
                                             New SqlParameter("@Taxpec", If(txtPercent.EditValue, 0)),
                                             New SqlParameter("@THID", txtID)}
            ' If the procedure refuses the update, the exception skips the success alert and the
            ' reset, so the user can correct the code and retry.
            Execute("[M_TaxHeader_Update]", _params)
            MDIForm.AlertControl1.Show(Me, Catpion, String.Format("The {0} is Updated Successfully", txtName.Text), MDIForm.ImageCollection1.Images(1))
            ClearMethod()
            LoadMethod()
        End If
    End Sub

    ''' <summary>Runs the procedure; its error (a tax code already used, say) is thrown for the alert.</summary>
    Private Sub Execute(spName As String, params() As SqlParameter)
        Dim ErrorMsg As String = String.Empty
        If Not dbcls._ExecuteNonQuery(spName, params, ErrorMsg) Then Throw New Exception(ErrorMsg)
    End Sub

    Private Sub LoadMethod()
        ' With no parameters, M_TaxHeader_Select returns every tax header. THID is hidden but
        ' still read on double-click.
        GridControl1.DataSource = dbcls._sqlDataAdapter("[M_TaxHeader_Select]", Nothing).Tables(0)
        GridView1.Columns("THID").Visible = False
    End Sub

    Private Sub ClearMethod()
        Button_Save.Text = "Save"
        Button_Delete.Enabled = False
        txtName.Text = String.Empty
        txtCode.Text = String.Empty
        ' The percent is cleared to Nothing rather than 0; the save turns Nothing into 0.
        txtPercent.EditValue = Nothing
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
