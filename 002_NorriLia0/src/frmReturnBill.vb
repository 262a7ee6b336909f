Imports DevExpress.XtraEditors

''' <summary>
''' Asks for the number of the bill that goods are returned against. The caller reads
''' DialogResult and then TextEdit1 (its Text to see whether it is blank, its EditValue as the
''' number); it validates the number itself and may show the dialog again.
''' </summary>
Public Class frmReturnBill

    ''' <summary>Each sale starts with an empty number.</summary>
    Public Shadows Function ShowDialog() As DialogResult
        TextEdit1.EditValue = Nothing
        Return MyBase.ShowDialog()
    End Function

    Private Sub frmReturnBill_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        TextEdit1.Focus()
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub frmReturnBill_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub TextEdit1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextEdit1.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            btnOk_Click(Nothing, Nothing)
        End If
    End Sub
End Class
