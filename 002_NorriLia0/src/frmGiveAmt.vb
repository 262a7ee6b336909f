' Collects the amount a customer hands over against a bill and shows the running balance, given
' minus bill. The caller passes the bill to ShowDialog, which stores it before the modal form
' loads so that the Load handler and the balance calculation can read it. OK, the menu item or
' Enter in the given-amount box confirm only when the balance is zero or more. Exit cancels, and
' Escape closes the form.
Imports DevExpress.XtraEditors
Public Class frmGiveAmt
    Dim _billamt As Decimal = 0

    ''' <summary>
    ''' The bill is stored before the base ShowDialog call because the Load handler reads it. The
    ''' balance starts at minus the bill, so OK is refused until an amount at least equal to the
    ''' bill is entered.
    ''' </summary>
    Public Sub ShowDialog(ByVal BillAmt As Decimal)
        _billamt = BillAmt
        txtbalanceamt.EditValue = -_billamt
        MyBase.ShowDialog()
    End Sub

    Private Sub frmGiveAmt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        txtbillamt.Text = "Bill Amount " & _billamt
        txtgivenamt.Focus()


        ' The layout group's colours depend on the account type in the POS settings. Only an
        ' account type of 1 gets the default control colour.
        If MGeneral.POSSettings.AccountType = 1 Then
            LayoutControlGroup1.AppearanceGroup.BackColor = System.Windows.Forms.Control.DefaultBackColor
            LayoutControlGroup1.AppearanceGroup.BackColor2 = System.Windows.Forms.Control.DefaultBackColor
        Else
            LayoutControlGroup1.AppearanceGroup.BackColor = Color.FromArgb(0, 92, 0)
            LayoutControlGroup1.AppearanceGroup.BackColor2 = Color.Green
        End If

    End Sub


    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        txtgivenamt.SelectAll()
        ' A zero balance passes this check, so an exact payment is accepted. A negative balance
        ' keeps the dialog open with a message.
        If txtbalanceamt.EditValue < 0 Then
            Dim msg As String = "Please Check the Amount"
            XtraMessageBox.Show(msg, MGeneral.Version, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Asterisk)
            Exit Sub
        Else
            DialogResult = Windows.Forms.DialogResult.OK
            txtgivenamt.Focus()
            Me.Close()
        End If

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        txtgivenamt.SelectAll()
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmGiveAmt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            txtgivenamt.SelectAll()
            Me.Close()
        End If
    End Sub

    Private Sub txtgivenamt_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtgivenamt.EditValueChanged
        ' Recomputed on every edit. For example, a bill of 120 and 150 given gives a balance of
        ' 30, while 100 given gives -20, which OK rejects.
        txtbalanceamt.EditValue = txtgivenamt.EditValue - _billamt
    End Sub

    Private Sub OkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkToolStripMenuItem.Click
        Try
            ' This is the same balance check as btnOk_Click, without the select and focus steps.
            ' Any exception is swallowed, leaving the dialog open.
            If txtbalanceamt.EditValue < 0 Then
                Dim msg As String = "Please Check the Amount"
                XtraMessageBox.Show(msg, MGeneral.Version, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Asterisk)
                Exit Sub
            Else
                DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtgivenamt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtgivenamt.KeyDown
        Try
            ' Enter runs the OK logic directly, with Nothing passed as the arguments, so a short
            ' payment shows the same message.
            If e.KeyCode = Keys.Enter Then btnOk_Click(Nothing, Nothing)
            If e.KeyCode = Keys.Escape Then
                txtgivenamt.SelectAll()
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtgivenamt_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtgivenamt.Enter
        ' Selecting all on entry lets a newly typed amount replace the previous one.
        txtgivenamt.SelectAll()
    End Sub
End Class
