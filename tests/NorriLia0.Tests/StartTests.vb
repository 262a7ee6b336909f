Imports Microsoft.Win32
Imports NorriLia._0

''' <summary>002's start: licence check, login, main window.</summary>
Public Class StartTests

    Private Shared Function LoggedIn(user As String, password As String, ByRef shown As List(Of String)) As LoginScreen
        Install("1")
        Dim login As New LoginScreen
        Invoke(login, "LoadMethod", "", Nothing)
        login.txtUserID.EditValue = user
        login.txtPassword.EditValue = password
        shown = MessagesOf(Sub() Invoke(login, "btnLogin_Click", Nothing, EventArgs.Empty))
        Return login
    End Function

    Private Const LicenceKey As String = "SOFTWARE\ralnovia\v2"

    ''' <summary>Runs test without this user's licence values, which are put back after it.</summary>
    Private Shared Sub WithoutLicence(test As Action)
        Dim kept As New Dictionary(Of String, Object)
        Using key = Registry.CurrentUser.OpenSubKey(LicenceKey)
            If key IsNot Nothing Then
                For Each name In key.GetValueNames()
                    kept(name) = key.GetValue(name)
                Next
                Registry.CurrentUser.DeleteSubKeyTree(LicenceKey)
            End If
        End Using
        Try
            test()
        Finally
            If kept.Count > 0 Then
                Using key = Registry.CurrentUser.CreateSubKey(LicenceKey)
                    For Each value In kept
                        key.SetValue(value.Key, value.Value)
                    Next
                End Using
            End If
        End Try
    End Sub

    <Fact>
    Public Sub Missing_licence_opens_the_activation_wizard()
        Install("1")
        Dim login As New LoginScreen
        Dim opened As New List(Of String)
        Dim check As Action = Sub() WithDialogs(AddressOf login.chkRegistryKey, Sub(f)
                                                                                  opened.Add(f.GetType().Name)
                                                                                  f.Hide()
                                                                              End Sub)
        WithoutLicence(Sub() MessagesOf(check))
        Assert.Equal({"frmActivation"}, opened)
        ' Closing the wizard ends the application (Application.Exit); a window's loop takes up that
        ' quit here, so the next test's dialogs open.
        WithDialogs(Sub()
                        Using f As New Form
                            f.ShowDialog()
                        End Using
                    End Sub, Sub(f) f.Close())
    End Sub

    ''' <summary>
    ''' Cancelling the wizard shown by the login's licence check ends the start (Application.Exit)
    ''' with no message box about the login window it closed.
    ''' </summary>
    <Fact>
    Public Sub Cancelling_the_activation_wizard_ends_the_start_without_a_message()
        Install("1")
        ' Windows earlier tests left open would ask before the exit closes them.
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        Dim login As New LoginScreen
        ' A window left open keeps this process: the stand-in's form ends a program whose windows are all gone.
        Dim keeper As New Form With {.ShowInTaskbar = False}
        Dim shown As List(Of String) = Nothing
        WithoutLicence(Sub() shown = MessagesOf(Sub() WithDialogs(AddressOf login.Show, Sub(f)
                                                                                          DirectCast(f, frmActivation).WizardControl1.CancelButton.PerformClick()
                                                                                          keeper.Show()
                                                                                      End Sub)))
        keeper.Close()
        Assert.Empty(shown)
        Assert.True(login.IsDisposed)
    End Sub

    <Fact>
    Public Sub Login_shows_the_main_window_with_company_location_and_user()
        Dim shown As List(Of String) = Nothing
        Dim login = LoggedIn("admin", "admin", shown)
        Dim main = NorriLia._0.My.MyProject.Forms.MDIForm
        Assert.Empty(shown)
        Assert.True(main.Visible)
        Assert.False(login.Visible)
        Assert.Equal("Company: Sample Store", main.BarStaticItemcompanyName.Caption)
        Assert.Equal("Location: Main Branch", main.TxtLoactionName.Caption)
        Assert.Equal("User Login: Administrator", main.barusername.Caption)
        Assert.True(main.barbtnmaterialmaster.Enabled)
    End Sub

    <Fact>
    Public Sub A_wrong_password_is_refused()
        Dim shown As List(Of String) = Nothing
        LoggedIn("admin", "wrong", shown)
        Assert.Equal({"Invalid User ID or Password"}, shown)
    End Sub
End Class
