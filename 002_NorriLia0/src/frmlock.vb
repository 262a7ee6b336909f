Public Class frmlock

    Private Sub btnlogins_Click(sender As Object, e As EventArgs) Handles btnlogins.Click
        Try
            POsLogIn.Show()
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnlogout_Click(sender As Object, e As EventArgs) Handles btnlogout.Click
        Try
            Application.Exit()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmlock_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Without mypos.jpg the designer picture stays; _appPath is joined directly, so it must
        ' end with a separator.
        If IO.File.Exists(MGeneral.M_Details._appPath & "mypos.jpg") Then
            ' Image.FromFile keeps the file locked while the image is in use, so a copy is shown.
            Using img As Image = Image.FromFile(MGeneral.M_Details._appPath & "mypos.jpg")
                PictureEdit1.Image = New Bitmap(img)
            End Using
        End If

    End Sub
End Class
