Imports DevExpress.XtraEditors

''' <summary>
''' Asks for an amount when an item has no rate. The POS reads the answer from
''' MGeneral._functionKey: mkeynostatus is True only when an amount was accepted, and MKeyQtyAmt
''' holds it. Cancel, Escape or closing the window leave mkeynostatus False.
''' </summary>
Public Class frmKeypad

    ''' <summary>
    ''' Clears the previous answer and the editor before the dialog opens, so a cancelled keypad
    ''' never hands back an earlier amount.
    ''' </summary>
    Public Shadows Function ShowDialog() As DialogResult
        MGeneral._functionKey.mkeynostatus = False
        MGeneral._functionKey.MKeyQtyAmt = 0
        txtAmount.Text = ""
        Return MyBase.ShowDialog()
    End Function

    Private Sub frmKeypad_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        txtAmount.Focus()
    End Sub

    ''' <summary>The digit and point keys type into the amount, like the keyboard does.</summary>
    Private Sub Key_Click(sender As Object, e As EventArgs) Handles btn0.Click, btn1.Click, btn2.Click, btn3.Click, btn4.Click,
                                                                   btn5.Click, btn6.Click, btn7.Click, btn8.Click, btn9.Click, btnDot.Click
        Dim key As String = CType(sender, SimpleButton).Text
        ' Only one decimal point is taken.
        If key = "." AndAlso txtAmount.Text.Contains(".") Then Exit Sub
        txtAmount.Text &= key
        txtAmount.Focus()
        txtAmount.SelectionStart = txtAmount.Text.Length
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        txtAmount.Text = ""
        txtAmount.Focus()
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Try
            Dim amount As Decimal
            If Not Decimal.TryParse(txtAmount.Text.Trim(), amount) Then
                XtraMessageBox.Show("Please Check the Amount", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                txtAmount.Focus()
                txtAmount.SelectAll()
                Exit Sub
            End If
            ' The answer is stored before DialogResult is set, because setting it closes the dialog.
            MGeneral._functionKey.MKeyQtyAmt = amount
            MGeneral._functionKey.mkeynostatus = True
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub frmKeypad_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub txtAmount_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAmount.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            btnOk_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub txtAmount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAmount.KeyPress
        ' Digits, one point and editing keys only.
        If Char.IsControl(e.KeyChar) OrElse Char.IsDigit(e.KeyChar) Then Exit Sub
        If e.KeyChar = "."c AndAlso Not txtAmount.Text.Contains(".") Then Exit Sub
        e.Handled = True
    End Sub
End Class
