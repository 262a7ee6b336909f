''' <summary>
''' A modal dialog that asks for a quantity and leaves the value the user typed in G_Qty. The caller
''' opens it with ShowDialog(Boolean), which stores the flag and then shows the form modally. On
''' load, the item count is fixed at 1 and its box is locked, so only the quantity can be edited.
''' The OK button or Enter in the quantity box records the value and returns OK. The exit button or
''' Escape closes the form with Cancel. Every handler catches its own exceptions and shows them in a
''' message box captioned with MGeneral.Version.
''' </summary>
Public Class frmQuantity
    ''' <summary>
    ''' This Sub hides the inherited ShowDialog without overriding it, so a call through a
    ''' Form-typed reference runs the base method and never sets the flag. Because it is a Sub, the
    ''' caller reads DialogResult from the form rather than from a return value.
    ''' </summary>
    Public Shadows Sub ShowDialog(ByVal Unitboolean As Boolean)
        Chkunits = Unitboolean
        MyBase.ShowDialog()
    End Sub

    Private Chkunits As Boolean = True
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Private Sub frmQuantity_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The item count is forced to 1.0 and disabled, and the quantity text is selected so
            ' the first keystroke replaces it.
            txtNoItems.EditValue = 1.0
            txtNoItems.Enabled = False
            txtQuantity.SelectAll()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click
        Try
            ' G_Qty takes whatever EditValue holds, with no range check here.
            G_Qty = txtQuantity.EditValue
            txtQuantity.Focus()
            txtQuantity.SelectAll()
            ' On a modal form, setting DialogResult closes the dialog.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frmQuantity_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Closing a modal form this way leaves DialogResult as Cancel.
            If e.KeyCode = Windows.Forms.Keys.Escape Then Me.Close()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txtNoItems_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNoItems.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Enter Then NextFocus(sender)
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txtQuantity_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQuantity.KeyDown
        Try
            ' The handler ignores sender and e, so Nothing can be passed for both.
            If e.KeyCode = Windows.Forms.Keys.Enter Then btnLogin_Click(Nothing, Nothing)
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Function NextFocus(ByVal sender As System.Windows.Forms.Control) As Boolean
        Try
            Dim nextControl As Windows.Forms.Control = LayoutControlQuantity.FocusHelper.GetNextControl(sender)
            ' Only one disabled control is skipped. If two disabled controls sit in a row, focus
            ' lands on the second one.
            If Not nextControl.Enabled Then
                Dim nextControlAfterDisabled As Windows.Forms.Control = LayoutControlQuantity.FocusHelper.GetNextControl(nextControl)
                nextControlAfterDisabled.Focus()
            Else
                nextControl.Focus()
            End If
            Return True
        Catch ex As Exception
            ' A failure, such as GetNextControl returning Nothing, is reported through the False
            ' result instead of a message box.
            Return False
        End Try

    End Function

    Private Sub txtQuantity_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQuantity.Enter
        Try
            txtQuantity.SelectAll()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub txtNoItems_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNoItems.Enter
        Try
            txtNoItems.SelectAll()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
