''' <summary>
''' Modal dialog for choosing a column type from an image list box, shared with the caller through
''' MGeneral.Columntype. Loading preselects the stored index. OK writes the new selection back and
''' returns OK. Exit or Escape returns Cancel and leaves the stored value untouched.
''' </summary>
Public Class frmFieldType

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnOk.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.OK
            ' Stores the position in the list as the type, so list order must match the meaning of
            ' Columntype.
            MGeneral.Columntype = ImageListBoxControl1.SelectedIndex
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnExit.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmFieldType_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmFieldType_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles MyBase.Load
        Try
            ' Lets the form see key presses before the focused list does, so the Escape handler
            ' below still runs.
            Me.KeyPreview = True
            ImageListBoxControl1.SelectedIndex = MGeneral.Columntype
        Catch ex As Exception

        End Try

    End Sub
End Class
