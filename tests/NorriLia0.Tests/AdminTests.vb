Imports NorriLia._0

''' <summary>002's administration jobs from the main window, and the checks they rest on.</summary>
Public Class AdminTests

    ''' <summary>
    ''' Returns the project's default MDIForm instance from My.Forms, which is the same instance on
    ''' every call until it is disposed.
    ''' </summary>
    Private Shared Function MainWindow() As MDIForm
        Install("1")
        G_StID = 1
        G_LID = 1
        AdmApply("")
        Return NorriLia._0.My.MyProject.Forms.MDIForm
    End Function

    <Fact>
    Public Sub Backup_makes_a_copy_of_the_database()
        Dim main = MainWindow()
        Dim before = Query("SELECT COUNT(*) FROM BackupHistory").Rows(0)(0)
        ' The log is deleted first, so "Back Up Success" can only match what this backup wrote.
        IO.File.Delete(IO.Path.Combine(LogDir, "ErrorOnLog.txt"))
        main.barbtnBackup.PerformClick()
        Dim last = Query("SELECT BackupName FROM BackupHistory ORDER BY BK_ID DESC LIMIT 1").Rows(0)(0).ToString()
        Assert.Equal(CLng(before) + 1, CLng(Query("SELECT COUNT(*) FROM BackupHistory").Rows(0)(0)))
        ' The name in the newest BackupHistory row must be an existing database, so SHOW DATABASES
        ' LIKE returns exactly one row.
        Assert.Equal(1, Query("SHOW DATABASES LIKE '" & last & "'").Rows.Count)
        Assert.Contains("Back Up Success", IO.File.ReadAllText(IO.Path.Combine(LogDir, "ErrorOnLog.txt")))
    End Sub

    <Fact>
    Public Sub Shift_close_closes_the_shift_prints_and_mails_it()
        Dim main = MainWindow()
        Dim before = CLng(Query("SELECT COUNT(*) FROM DayClose").Rows(0)(0))
        Dim mail = IO.Path.Combine(M_Details._appPath, "Mail")
        ' The Mail folder is removed first, so Single() finds the one .eml file that this close
        ' writes.
        If IO.Directory.Exists(mail) Then IO.Directory.Delete(mail, True)
        Dim shown = MessagesOf(AddressOf main.barbtnshiftclose.PerformClick, DialogResult.OK)
        Assert.Equal({"Do you want to close day?"}, shown)
        Dim shift = Query("SELECT ShiftNo FROM DayClose ORDER BY ShiftNo DESC LIMIT 1").Rows(0)(0)
        Assert.Equal(before + 1, CLng(Query("SELECT COUNT(*) FROM DayClose").Rows(0)(0)))
        ' The printout must carry the number of the shift that was just closed.
        Assert.Contains("ShiftNo : " & shift, DevExpress.XtraPrinting.TextPrinter.LastPrintedText)
        Assert.Contains("SHIFT CLOSE", IO.File.ReadAllText(IO.Directory.GetFiles(mail, "*.eml").Single()))
    End Sub

    <Fact>
    Public Sub Change_password_needs_the_old_one_and_stores_the_new()
        Dim main = MainWindow()
        Dim shown As List(Of String) = Nothing
        Try
            ' The handler is called by name rather than through a button. Inside the same dialog,
            ' OK is pressed twice: first with a wrong old password, then with the right one and a
            ' matching new password and confirmation.
            shown = MessagesOf(Sub() WithDialogs(Sub() Invoke(main, "btnchangepwd_Click", Nothing, EventArgs.Empty),
                Sub(f)
                    Dim pwd = DirectCast(f, frmPasswordChg)
                    pwd.txtOldPassword.Text = "wrong"
                    pwd.btnOk.PerformClick()
                    pwd.txtOldPassword.Text = "admin"
                    pwd.txtNewPassword.Text = "admin2"
                    pwd.txtConfirmPassword.Text = "admin2"
                    pwd.btnOk.PerformClick()
                End Sub))
            Assert.Equal({"The Old Password is wrong.", "Password Changed Successfully."}, shown)
            Assert.Equal("admin2", Query("SELECT St_Password FROM M_Staff WHERE St_ID = 1").Rows(0)(0))
        Finally
            ' The stored password is set back to "admin" whether or not the asserts pass.
            Query("UPDATE M_Staff SET St_Password = 'admin' WHERE St_ID = 1")
        End Try
    End Sub

    <Fact>
    Public Sub Backstage_location_and_pay_mode_are_kept_in_the_admin_settings()
        Dim main = MainWindow()
        main.ImageComboBoxEditLocation.EditValue = 1
        main.RGPaymode.EditValue = "CR"
        ' Choosing "CR" leaves PurchaseDefaultPaymode False, and running AdmApply again keeps both
        ' location 1 and False.
        Assert.False(AppSettings.PurchaseDefaultPaymode)
        AdmApply("")
        Assert.Equal(1, G_LID)
        Assert.False(AppSettings.PurchaseDefaultPaymode)
        main.RGPaymode.EditValue = "CA"
        ' "CA" turns the setting True at once, without AdmApply being run again.
        Assert.True(AppSettings.PurchaseDefaultPaymode)
    End Sub

    <Fact>
    Public Sub Licence_of_another_machine_or_a_run_out_trial_fails()
        Dim key As New clsRegisterKey
        Dim msg As String = ""
        ' Both calls pass the trial flag True. In the first, the disk serial is not the one
        ' getHardDiskSerialNo gives. In the second, the serial is right but the date is 31 days
        ' back.
        Assert.False(key.generateRegistery(key.getComputerName(), "00000000", Date.Today.ToString("yyyyMMdd"), True, msg))
        Assert.Equal("This licence belongs to another machine.", msg)
        Assert.False(key.generateRegistery(key.getComputerName(), key.getHardDiskSerialNo(), Date.Today.AddDays(-31).ToString("yyyyMMdd"), True, msg))
        Assert.Equal("Your trial period has expired.", msg)
    End Sub

    <Fact>
    Public Sub An_unregistered_counter_is_refused()
        Install("1")
        ' The local PC name is set to one that this counter check must refuse.
        RegistrationDetails._localPcname = "another-pc"
        Dim msg As String = ""
        Assert.False(_checkCouterRegister(msg))
        Assert.Equal("This counter is not registered. Register it with the activation tool.", msg)
    End Sub
End Class
