Imports NorriLia._0

''' <summary>The lock screen's Log Out ends the program as closing the main window does.</summary>
Public Class LogOutTests

    ''' <summary>
    ''' Lock, then Log Out: the main window asks "Are you to Exit?" while the application exits
    ''' (answered No here, which keeps the program; Yes ends it, which a test host can't survive).
    ''' </summary>
    <Fact>
    Public Sub Log_out_asks_to_exit()
        Install("1")
        ' Windows earlier tests left open would be closed by the exit.
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        Dim main = LogIn("admin", "admin")
        Dim shown = Dialogs(AddressOf main.barbtnLock.PerformClick, Sub(d) DirectCast(d, frmlock).btnlogout.PerformClick(), DialogResult.No)
        Assert.Equal({"Are you to Exit?"}, shown)
        Assert.True(main.Visible)
        main.Dispose()
    End Sub
End Class
