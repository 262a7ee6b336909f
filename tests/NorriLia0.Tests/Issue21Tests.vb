Imports NorriLia._0

''' <summary>Issue 21: the lock screen's Log Out ends the program as closing the main window does.</summary>
Public Class Issue21Tests

    ''' <summary>
    ''' Lock, then Log Out: the main window asks "Are you to Exit?" while the application exits. Its
    ''' End waits for the finalizers, which take the open forms' lock, so that lock must be free
    ''' while the question is asked (answered No here, which keeps the program).
    ''' </summary>
    <Fact>
    Public Sub Log_out_asks_to_exit_with_the_open_forms_free_for_the_end()
        Install("1")
        ' Windows earlier tests left open would be closed by the exit.
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        Dim main = LogIn("admin", "admin")
        Dim free As Boolean? = Nothing
        AddHandler main.FormClosing, Sub(s, e) free = Task.Run(Function()
                                                                   If Not Threading.Monitor.TryEnter(Application.OpenForms, 2000) Then Return False
                                                                   Threading.Monitor.Exit(Application.OpenForms)
                                                                   Return True
                                                               End Function).Result
        Dim shown = Dialogs(AddressOf main.barbtnLock.PerformClick, Sub(d) DirectCast(d, frmlock).btnlogout.PerformClick(), DialogResult.No)
        Assert.Equal({"Are you to Exit?"}, shown)
        Assert.True(free)
        Assert.True(main.Visible)
        main.Dispose()
    End Sub
End Class
