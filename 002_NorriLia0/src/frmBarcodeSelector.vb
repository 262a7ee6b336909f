''' <summary>
''' Asks for the packing and expiry dates printed on the purchase's barcode labels. The caller reads
''' DialogResult, then txtpackingdate.Text and txtexpdate.Text.
''' </summary>
Public Class frmBarcodeSelector

    Private Sub frmBarcodeSelector_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        txtpackingdate.Focus()
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub frmBarcodeSelector_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
End Class
