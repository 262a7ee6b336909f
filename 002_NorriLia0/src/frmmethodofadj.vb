''' <summary>
''' Picks how a ledger line is adjusted: 0 Advance, 1 Agst Ref, 2 New Ref, 3 On Account (the
''' Reference values of the ledger entry). On OK the choice is in AccountsSettings.MethodID.
''' </summary>
Public Class frmmethodofadj

    ''' <summary>The last method chosen is offered again.</summary>
    Private Sub frmmethodofadj_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        rgMethod.EditValue = AccountsSettings.MethodID
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If rgMethod.EditValue Is Nothing Then Exit Sub
        AccountsSettings.MethodID = CInt(rgMethod.EditValue)
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub frmmethodofadj_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
End Class
