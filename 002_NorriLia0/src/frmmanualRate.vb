' Dialog for manually entering a cost/MRP rate, a sales rate and a quantity, pre-filled from
' values the caller passes in. The ShowDialog overload stores those values in fields before the
' modal loop starts, and Load copies them into the editors. Enter moves focus through the editors,
' OK or Cancel sets the dialog result, and entering each editor selects its text.
Imports DevExpress.XtraEditors

Public Class frmmanualRate
    ''' <summary>
    ''' Hold the values passed to ShowDialog until Load copies them into the editors; they stay zero
    ''' if the base ShowDialog is called instead.
    ''' </summary>
    Dim costp As Decimal = 0.0, salesp As Decimal = 0.0, qtyp As Decimal = 0.0
    Public Overloads Sub ShowDialog(ByVal costPrice As Decimal, ByVal salesRate As Decimal, qty As Decimal)
        costp = costPrice
        salesp = salesRate
        qtyp = qty
        ' Load runs inside this blocking call, so the fields must already be assigned here.
        MyBase.ShowDialog()
    End Sub
    Private Sub btnLogin_Click(sender As Object, e As EventArgs) Handles btnLogin.Click
        txtMRPRate.Focus()
        ' Setting DialogResult ends the modal loop and returns OK to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub frmmanualRate_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub txtMRPRate_KeyDown(sender As Object, e As KeyEventArgs) Handles txtMRPRate.KeyDown
        If e.KeyCode = Keys.Enter Then txtSalesRate.Focus()
    End Sub

    Private Sub txtSalesRate_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSalesRate.KeyDown
        If e.KeyCode = Keys.Enter Then txtQuantity.Focus()
    End Sub

    Private Sub txtQuantity_KeyDown(sender As Object, e As KeyEventArgs) Handles txtQuantity.KeyDown
        ' Quantity follows the layout control's focus order rather than a fixed next editor.
        If e.KeyCode = Keys.Enter Then Call NextFocus(sender)
    End Sub

    Private Sub TxtNoofPices_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtNoofPices.KeyDown
        If e.KeyCode = Keys.Enter Then btnLogin.Focus()
    End Sub
    ''' <summary>
    ''' Returns True once focus moves; if the next control is disabled, it skips exactly one
    ''' control; any exception, such as a missing next control, returns False.
    ''' </summary>
    Private Function NextFocus(ByVal sender As Control) As Boolean
        Try
            Dim campo As Control = LayoutControlManualRate.FocusHelper.GetNextControl(sender)
            Dim c As Control

            If Not campo.Enabled Then
                c = LayoutControlManualRate.FocusHelper.GetNextControl(campo)
                c.Focus()
            Else
                campo.Focus()
            End If

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub frmmanualRate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            txtMRPRate.EditValue = costp
            txtQuantity.EditValue = qtyp
            txtSalesRate.EditValue = salesp
            txtSalesRate.Focus()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub txtMRPRate_Enter(sender As Object, e As EventArgs) Handles txtMRPRate.Enter
        ' Selecting all text on entry lets typing replace the pre-filled value.
        txtMRPRate.SelectAll()
    End Sub

    Private Sub txtSalesRate_Enter(sender As Object, e As EventArgs) Handles txtSalesRate.Enter
        txtSalesRate.SelectAll()
    End Sub
    Private Sub txtQuantity_Enter(sender As Object, e As EventArgs) Handles txtQuantity.Enter
        txtQuantity.SelectAll()
    End Sub
End Class
