Imports DevExpress.XtraEditors

''' <summary>
''' Asks for the administrator's password before a protected POS action (an item delete, opening
''' the cash drawer). The caller reads DialogResult: OK only when dbClass.LoginCheck accepted the
''' password typed.
''' </summary>
Public Class frmAdminPass
    Private ReadOnly dbcls As New dbClass()
    Dim _mode As AdminPassMode = AdminPassMode.ItemDelete

    ''' <summary>
    ''' The mode names the action in the title. The password field and the earlier answer are
    ''' cleared first, so an earlier password is never offered or taken again.
    ''' </summary>
    Friend Overloads Sub ShowDialog(ByVal mode As AdminPassMode)
        _mode = mode
        txtPassword.EditValue = Nothing
        Me.DialogResult = Windows.Forms.DialogResult.None
        If _mode = AdminPassMode.CashDrawer Then
            Me.Text = "Admin Password - Cash Drawer"
        Else
            Me.Text = "Admin Password - Item Delete"
        End If
        MyBase.ShowDialog()
    End Sub

    Private Sub frmAdminPass_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        txtPassword.Focus()
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Try
            Dim ErrorMessage As String = String.Empty
            Dim ds As New DataSet
            If String.IsNullOrEmpty(txtPassword.Text) Then
                XtraMessageBox.Show("Kindly Enter the Password.", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtPassword.Focus()
                Exit Sub
            End If
            ' The password-only check: a wrong password fails the call, and an empty result is
            ' taken as wrong too.
            If Not dbcls.LoginCheck(txtPassword.Text, ds, 1, ErrorMessage) OrElse ds Is Nothing OrElse ds.Tables.Count = 0 OrElse ds.Tables(0).Rows.Count = 0 Then
                If String.IsNullOrEmpty(ErrorMessage) Then ErrorMessage = "Invalid Password"
                XtraMessageBox.Show(ErrorMessage, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtPassword.Focus()
                txtPassword.SelectAll()
                Exit Sub
            End If
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub frmAdminPass_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Closing without a result returns Cancel, so the protected action does not run.
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub txtPassword_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPassword.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            btnOk_Click(Nothing, Nothing)
        End If
    End Sub
End Class
