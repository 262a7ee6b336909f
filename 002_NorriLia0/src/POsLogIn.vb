Imports DevExpress.XtraEditors

''' <summary>
''' The POS counter's login. A staff login checked by dbClass.LoginCheck, as the administrator
''' login checks it, sets the logged-in user, reads that user's POS rights and opens the sale
''' screen.
''' </summary>
Public Class POsLogIn
    Private ReadOnly dbcls As New dbClass()

    Private Sub POsLogIn_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        txtUserID.Focus()
    End Sub

    Private Sub btnLogin_Click(sender As Object, e As EventArgs) Handles btnLogin.Click
        Try
            Dim ErrorMessage As String = String.Empty
            Dim ds As New DataSet
            ' On success the first row of the first table supplies St_ID and St_StaffName.
            If Not dbcls.LoginCheck(txtUserID.EditValue, txtPassword.EditValue, ds, 1, ErrorMessage) OrElse ds Is Nothing OrElse ds.Tables.Count = 0 OrElse ds.Tables(0).Rows.Count = 0 Then
                If String.IsNullOrEmpty(ErrorMessage) Then ErrorMessage = "Invalid User ID or Password"
                XtraMessageBox.Show(ErrorMessage, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtPassword.Focus()
                Exit Sub
            End If
            G_UserID = txtUserID.EditValue
            G_StID = ds.Tables(0).Rows(0).Item("St_ID")
            G_UserName = ds.Tables(0).Rows(0).Item("St_StaffName")
            ' A failed rights read is only reported; the sale screen still opens.
            If Not dbcls.POSUserRightsReading(G_UserID, ErrorMessage) Then
                XtraMessageBox.Show(ErrorMessage, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' The password is not kept for the next login at this counter.
            txtPassword.EditValue = Nothing
            Me.Hide()
            Sale.Show()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub POsLogIn_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub txtUserID_KeyDown(sender As Object, e As KeyEventArgs) Handles txtUserID.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            txtPassword.Focus()
        End If
    End Sub

    Private Sub txtPassword_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPassword.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            btnLogin_Click(Nothing, Nothing)
        End If
    End Sub
End Class
