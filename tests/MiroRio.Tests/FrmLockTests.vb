Imports MiroRio

''' <summary>003's jobs, driven on frmlock as a user does.</summary>
Public Class FrmLockTests

    ''' <summary>
    ''' The log that frmlock appends to. Open deletes it before each form opens, so the line counts
    ''' in these tests start from nothing.
    ''' </summary>
    Private Shared ReadOnly LogFile As String = IO.Path.Combine(LogDir, "ErrorOnLog.txt")

    ''' <summary>
    ''' Installs the WebId, clears the log and opens frmlock. Every message raised while the form
    ''' opened is passed back through shown.
    ''' </summary>
    Private Shared Function Open(webId As String, ByRef shown As List(Of String)) As frmlock
        Install(webId)
        IO.File.Delete(LogFile)
        Dim form As frmlock = Nothing
        shown = MessagesOf(Sub() form = Opened(New frmlock))
        Return form
    End Function

    <Fact>
    Public Sub Start_asks_the_server_and_logs_the_WebId()
        Dim shown As List(Of String) = Nothing
        Dim form = Open("4711", shown)
        Assert.Empty(shown)
        ' The last line of the log must end with a colon followed by the installed WebId.
        Assert.EndsWith(":4711", IO.File.ReadAllLines(LogFile).Last())
        ' The refused request fills in no branch.
        Assert.Equal("", form.txtbranchid.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub Start_without_WebId_says_not_registered()
        Dim shown As List(Of String) = Nothing
        Open("", shown).Close()
        Assert.Equal({"Your System Not Registered"}, shown)
    End Sub

    <Fact>
    Public Sub Sending_branch_information_logs_the_refusal()
        Dim shown As List(Of String) = Nothing
        Dim form = Open("4711", shown)
        form.txtbranchid.Text = "12"
        form.btnUpdate.PerformClick()
        Dim lines = IO.File.ReadAllLines(LogFile)
        ' Exactly two lines are in the log: one written when the form started and one written by
        ' the update.
        Assert.Equal(2, lines.Length)
        Assert.Equal("Error Data Updated", form.Label1.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub An_activation_code_is_not_verified()
        Dim shown As List(Of String) = Nothing
        Dim form = Open("4711", shown)
        form.txtactivationcod.Text = "SERVER-CLIENT-MAIN-CLIENTHD-Trial-30"
        ' timer_trick returns False for a code typed in this form, so such a code does not
        ' activate anything.
        Assert.False(form.timer_trick())
        form.Close()
    End Sub

    <Fact>
    Public Sub Exit_closes_the_lock_screen()
        Dim shown As List(Of String) = Nothing
        Dim form = Open("4711", shown)
        form.btnExit.PerformClick()
        Application.DoEvents()
        Assert.False(form.Visible)
    End Sub
End Class
