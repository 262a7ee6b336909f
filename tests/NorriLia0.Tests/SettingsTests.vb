Imports DevExpress.XtraGrid.Views.Grid
Imports NorriLia._0

''' <summary>002's settings: staff menu rights (N9, and what a login makes of them, N4), calc settings
''', POS settings and bill numbers.</summary>
Public Class SettingsTests

    ''' <summary>
    ''' An Application.Exit left by an earlier test (the activation wizard's close) leaves a quit
    ''' message queued that would end the next modal loop at once; it is taken off first.
    ''' </summary>
    Public Sub New()
        ' xUnit builds a new instance of the class for each Fact, so the queue is emptied before
        ' every test here, not only the first one.
        Application.DoEvents()
    End Sub

    ''' <summary>A statement with values bound as parameters @p0, @p1, ... (rows no screen of the program adds).</summary>
    Private Shared Sub Execute(sql As String, ParamArray values As Object())
        ' Each call opens and disposes its own connection; nothing carries over from one call to
        ' the next.
        Using conn As New MySqlConnector.MySqlConnection(ConnectionString)
            conn.Open()
            Using cmd As New MySqlConnector.MySqlCommand(sql, conn)
                For i = 0 To values.Length - 1
                    ' Placeholder names follow argument order: values(0) binds @p0 and values(1)
                    ' binds @p1. In the bill-number restore below, r("Header") is @p0 even though
                    ' it comes last in the WHERE clause.
                    cmd.Parameters.AddWithValue("@p" & i, values(i))
                Next
                ' The affected-row count is discarded, so a DELETE that matches nothing passes
                ' quietly; the cleanups rely on this for rows that may be absent.
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>Logs in through LoginScreen; the main window's load (settings, rights, menu rights) runs for this user.</summary>
    Private Shared Function LogIn(user As String, password As String) As MDIForm
        ' The call is qualified because this class's private LogIn has the same name and
        ' parameters; without ScreenKit it would call itself.
        Dim main = ScreenKit.LogIn(user, password)
        ' A main window an earlier login opened loads again, as the new one of this login would.
        MessagesOf(Sub() Invoke(main, "MDIForm_Load", main, EventArgs.Empty))
        Return main
    End Function

    <Fact>
    Public Sub Rights_granted_in_the_rights_screen_are_what_the_staff_member_gets_after_login()
        ' Any earlier clerk is removed first: rights rows, then the staff row. The join finds the
        ' rights through M_Staff, so deleting the staff row first would leave them unreachable by
        ' user ID.
        Install("1")
        Execute("DELETE r FROM StaffRights r JOIN M_Staff s ON s.St_ID = r.St_ID WHERE s.St_UserID = @p0", "clerk")
        Execute("DELETE FROM M_Staff WHERE St_UserID = @p0", "clerk")
        ' A freshly inserted clerk has no StaffRights rows, which is why each menu below is
        ' expected to start unticked.
        Execute("INSERT INTO M_Staff (St_StaffName, St_UserID, St_Password) VALUES (@p0, @p1, @p2)", "Clerk", "clerk", "clerk1")
        Dim clerk = CInt(Query("SELECT St_ID FROM M_Staff WHERE St_UserID = 'clerk'").Rows(0)(0))
        Try
            ' Only a user who can open the rights screen can grant rights, so the test logs in as
            ' admin here.
            Dim main = LogIn("admin", "admin")
            main.bbtnMenuRights.PerformClick()
            Dim f = Forms.frmUserRights
            ' Choosing the staff member by St_ID fills the grid. The combo's Text then shows the
            ' name, which proves the value matched a row.
            f.cmbstaffName.EditValue = clerk
            Assert.Equal("Clerk", f.cmbstaffName.Text)
            Dim view = f.GridView1
            ' One grid row is expected for each M_Menu row, whether or not the staff member has a
            ' StaffRights row for it.
            Assert.Equal(CInt(Query("SELECT COUNT(*) FROM M_Menu").Rows(0)(0)), view.RowCount)
            ' Every grid column, the grouping one (MenuCat) too, finds its field.
            Assert.All(view.Columns.Cast(Of DevExpress.XtraGrid.Columns.GridColumn), Sub(c) Assert.True(view.GetDataRow(0).Table.Columns.Contains(c.FieldName), c.FieldName))
            For Each menu In {"calc settings", "pos settings", "wholesales"}
                ' Each of the three menus must read 0 before PerformEdit ticks it. PerformEdit
                ' returns True when the edit took.
                Assert.Equal(0, CInt(view.GetDataRow(RowOf(view, "MenuName", menu))("MenuRights")))
                Assert.True(view.PerformEdit(RowOf(view, "MenuName", menu), f.GridColumnRights, 1))
            Next
            Dim alerts As List(Of String) = Nothing
            ' The outer MessagesOf answers "Are you sure to save?" with Yes. The inner AlertsOf
            ' collects the alert window that appears after the save, so both the question and the
            ' alert are captured.
            Dim shown = MessagesOf(Sub() alerts = AlertsOf(AddressOf f.btnsave.PerformClick), DialogResult.Yes)
            Assert.Equal({"Are you sure to save?"}, shown)
            Assert.Equal({"The Clerk is Saved Successfully"}, alerts)
            ' Only rows with MenuRights = 1 are joined, and GROUP_CONCAT orders them by name. The
            ' three ticked menus give exactly this comma list; any other ticked row would lengthen
            ' it.
            Assert.Equal("calc settings,pos settings,wholesales", Query("SELECT GROUP_CONCAT(m.MenuName ORDER BY m.MenuName) FROM StaffRights r JOIN M_Menu m ON m.RID = r.RID WHERE r.MenuRights = 1 AND r.St_ID = " & clerk).Rows(0)(0))
            f.Close()

            ' A second opening shows the ticks saved.
            main.bbtnMenuRights.PerformClick()
            ' The closed form is fetched again from Forms instead of reusing f, so this check
            ' reads a newly loaded screen.
            f = Forms.frmUserRights
            f.cmbstaffName.EditValue = clerk
            Assert.Equal(1, CInt(f.GridView1.GetDataRow(RowOf(f.GridView1, "MenuName", "pos settings"))("MenuRights")))
            ' A menu that was never ticked still reads 0 after the save.
            Assert.Equal(0, CInt(f.GridView1.GetDataRow(RowOf(f.GridView1, "MenuName", "material master"))("MenuRights")))
            f.Close()

            ' The clerk's login enables only his items and reads his POS rights.
            main = LogIn("clerk", "clerk1")
            ' These two items were ticked, so the clerk's login enables them; the next two were
            ' not, so they stay disabled.
            Assert.True(main.barbtncalcSettings.Enabled)
            Assert.True(main.btnPOSSetting.Enabled)
            Assert.False(main.barbtnmaterialmaster.Enabled)
            Assert.False(main.barbtnemployeerights.Enabled)
            ' POSUserRights is filled by the clerk's login: the ticked wholesales right reads 1,
            ' and the unticked ItemsDelete reads 0.
            Assert.Equal(1, POSUserRights.Wholesales)
            Assert.Equal(0, POSUserRights.ItemsDelete)
        Finally
            ' Logging admin back in runs even when an assertion failed, so later tests see admin's
            ' menus and rights. The clerk's rights rows go before the staff row.
            LogIn("admin", "admin")
            Execute("DELETE FROM StaffRights WHERE St_ID = @p0", clerk)
            Execute("DELETE FROM M_Staff WHERE St_ID = @p0", clerk)
        End Try
        ' After the cleanup, admin's rights are checked again: material master is enabled and
        ' ItemsDelete is back to 1.
        Assert.True(Forms.MDIForm.barbtnmaterialmaster.Enabled)
        Assert.Equal(1, POSUserRights.ItemsDelete)
    End Sub

    ''' <summary>A single click on a right's check box ticks or clears it, and it stays so once another cell is clicked.</summary>
    <Fact>
    Public Sub A_click_on_a_right_changes_it_and_it_stays()
        Dim main = LogIn("admin", "admin")
        main.bbtnMenuRights.PerformClick()
        Dim f = Forms.frmUserRights
        ' Admin's St_ID is looked up rather than assumed.
        f.cmbstaffName.EditValue = CInt(Query("SELECT St_ID FROM M_Staff WHERE St_UserID = 'admin'").Rows(0)(0))
        ' MenuRights is 0 or 1, so 1 - before is the flipped value: 0 becomes 1, and 1 becomes 0.
        Dim before = CInt(f.GridView1.GetDataRow(0)("MenuRights"))
        ' The second click, on another row and column, moves focus away. Row 0's DataRow is read
        ' only after that, so the edit must survive leaving the cell.
        ClickCell(f.GridControlUserRights, 0, f.GridColumnRights)
        ClickCell(f.GridControlUserRights, 1, f.GridColumnMenuName)
        Assert.Equal(1 - before, CInt(f.GridView1.GetDataRow(0)("MenuRights")))
        f.Close()
    End Sub

    <Fact>
    Public Sub Without_a_staff_member_chosen_nothing_is_saved()
        Install("1")
        Dim f = Opened(Forms.frmUserRights)
        ' The count is taken first, so the comparison holds whatever rows other tests left.
        Dim before = Query("SELECT COUNT(*) FROM StaffRights").Rows(0)(0)
        ' With no staff member chosen, a search loads no rows.
        f.btnSearch.PerformClick()
        Assert.Equal(0, f.GridView1.RowCount)
        Dim alerts As List(Of String) = Nothing
        Assert.Equal({"Are you sure to save?"}, MessagesOf(Sub() alerts = AlertsOf(AddressOf f.btnsave.PerformClick), DialogResult.Yes))
        ' The confirmation is still asked, but no "Saved Successfully" alert follows and the
        ' StaffRights count is unchanged.
        Assert.Empty(alerts)
        Assert.Equal(before, Query("SELECT COUNT(*) FROM StaffRights").Rows(0)(0))
        f.Close()
    End Sub

    <Fact>
    Public Sub Calc_settings_are_saved_and_shown_again()
        Install("1")
        ' With no calc file, TableCreate starts from scratch; the Finally block repeats this so
        ' later tests are unaffected.
        IO.File.Delete(MCaluation.calcpath)
        TableCreate("")
        Try
            Dim main = Forms.MDIForm
            ' WithDialogs hands the modal frmSetting to the lambda. Pressing btnuppdate there
            ' updates the module's round types while the window is still open.
            WithDialogs(AddressOf main.barbtncalcSettings.PerformClick,
                Sub(d)
                    Dim f = DirectCast(d, frmSetting)
                    ' Before any change, the screen shows the default round type.
                    Assert.Equal(MCaluation.RoundType.DefaultValue, f.cmbProfitper.EditValue)
                    f.cmbProfitper.EditValue = MCaluation.RoundType.Round
                    f.cmbsalesprice.EditValue = MCaluation.RoundType.W2
                    f.btnuppdate.PerformClick()
                End Sub)
            Assert.Equal(MCaluation.RoundType.Round, MCaluation.RoundType_ProfitPer)
            Assert.Equal(MCaluation.RoundType.W2, MCaluation.RoundType_SalesRate)

            ' The next start reads them from the file, and the screen shows them.
            MCaluation.RoundType_ProfitPer = MCaluation.RoundType.DefaultValue
            ' The fields are put back to their defaults before TableCreate rereads, so the values
            ' shown next can only have come from the file.
            MCaluation.RoundType_SalesRate = MCaluation.RoundType.DefaultValue
            Assert.True(TableCreate(""))
            Dim shown As Object() = Nothing
            WithDialogs(AddressOf main.barbtncalcSettings.PerformClick,
                Sub(d)
                    Dim f = DirectCast(d, frmSetting)
                    shown = {f.cmbProfitper.EditValue, f.cmbProfitRate.EditValue, f.cmbsalesprice.EditValue}
                End Sub)
            ' cmbProfitRate was never changed, so it still shows the default beside the two saved
            ' values.
            Assert.Equal(New Object() {MCaluation.RoundType.Round, MCaluation.RoundType.DefaultValue, MCaluation.RoundType.W2}, shown)
        Finally
            IO.File.Delete(MCaluation.calcpath)
            TableCreate("")
            MCaluation.RoundType_ProfitPer = MCaluation.RoundType.DefaultValue
            MCaluation.RoundType_SalesRate = MCaluation.RoundType.DefaultValue
        End Try
    End Sub

    <Fact>
    Public Sub Rounding_follows_the_round_type()
        Dim result As Decimal
        ' The result is written by each call. With no rounding, 199.99 × 12.5 / 100 = 24.99875.
        MCaluation.CalPercentage(199.99D, 12.5D, result, MCaluation.Tax.Percentage2Price, MCaluation.RoundType.DefaultValue, "")
        Assert.Equal(24.99875D, result)
        MCaluation.CalPercentage(199.99D, 12.5D, result, MCaluation.Tax.Percentage2Price, MCaluation.RoundType.W2, "")
        ' W2 rounds 24.99875 to two decimals, which is 25.00.
        Assert.Equal(25D, result)
        MCaluation.CalPercentage(199.99D, 10.3D, result, MCaluation.Tax.Percentage2Price, MCaluation.RoundType.Round, "")
        ' 199.99 × 10.3 / 100 = 20.59897, and Round makes it a whole 21.
        Assert.Equal(21D, result)
    End Sub

    ''' <summary>Removes the saved POS settings and puts the ones in force back as a start without them has them.</summary>
    Private Shared Sub ResetPOSSettings(file As String)
        ' The file is removed and read again, then each field the tests change is set explicitly
        ' to its value without a file.
        IO.File.Delete(file)
        ReadPOSSettings(Nothing, Nothing, "")
        _PrinterType = PrinterType.Dotmatrix
        _GiveAmt = GiveAmt.YES
        POSSettings.MultiBilling = 1
        POSSettings.PrinterDialog = False
        POSSettings.CustomerSelectionWindow = False
        POSSettings.SalesManWindow = SalesManSelection.None
        POSSettings.DefaultPrinterName = ""
        POSSettings.CustomerAutoCode = 0
        POSSettings.BarcodeSplit = False
        POSSettings.BarcodeSplitChar = ""
        POSSettings.BarcodeSplitStartEnd = 0
        POSSettings.HomeDeliveryPaymode = 0
        POSSettings.CounterID = 0
        POSSettings.CounterName = Environment.MachineName
    End Sub

    <Fact>
    Public Sub POS_settings_are_saved_read_at_start_and_shown_again()
        Install("1")
        Dim file = IO.Path.Combine(AppPath, "POSSettingsdt.xml")
        IO.File.Delete(file)
        ' Reading with no file in place puts in force the settings of a start without one.
        ReadPOSSettings(Nothing, Nothing, "")
        ' A leftover BK901 row from an interrupted run is removed before the insert, so no
        ' duplicate is made.
        Execute("DELETE FROM M_Header WHERE HEAD_Code = @p0", "BK901")
        Execute("INSERT INTO M_Header (HEAD_Code, HEAD_NAME, HEAD_TYPE, HEAD_GROUP) VALUES (@p0, @p1, @p2, @p3)", "BK901", "Test Bank", "BK", "Bank Accounts")
        Try
            Dim main = Forms.MDIForm
            Assert.Empty(MessagesOf(AddressOf main.btnPOSSetting.PerformClick))
            Dim f = Forms.frmPOSSettings
            ' The bank list reads M_Header, so the inserted header appears by its Head_Name.
            Assert.Contains("Test Bank", DirectCast(f.cmbBankName.Properties.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("Head_Name").ToString()))
            Assert.Equal({"CounterID", "CounterName"}, DirectCast(f.cmbcounterName.Properties.DataSource, DataTable).Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
            f.cmbBankName.EditValue = "BK901"
            f.cmbcompany.EditValue = 1
            ' These choices map to Thermal, MultiBilling 0 and GiveAmt.NO, as the asserts after
            ' the update show.
            f.cmbprintertype.EditValue = 1
            f.RdioMultiBilling.EditValue = 0
            f.RGGivenAmount.EditValue = 1
            ' Two messages appear: the question, answered with Yes, and then the confirmation.
            Dim shown = MessagesOf(AddressOf f.btnUpdate.PerformClick, DialogResult.Yes)
            Assert.Equal({"Are You Sure to Update the Settings?", "Updated Successfully."}, shown)
            Assert.Equal(PrinterType.Thermal, _PrinterType)
            Assert.Equal(0, POSSettings.MultiBilling)
            Assert.Equal(GiveAmt.NO, _GiveAmt)

            ' The scale and pole buttons open their windows.
            Dim opened As New List(Of String)
            ' Each button opens one modal window, and its type name is recorded in the order the
            ' buttons were pressed.
            WithDialogs(AddressOf f.btnWeighing.PerformClick, Sub(d) opened.Add(d.GetType().Name))
            WithDialogs(AddressOf f.barbtncustomerpolesettings.PerformClick, Sub(d) opened.Add(d.GetType().Name))
            Assert.Equal({"frmWeighingScale", "frmcustomerpole"}, opened)
            f.Close()

            ' The next start reads the file, and a second opening shows what was saved.
            _PrinterType = PrinterType.Dotmatrix
            ' The in-memory values are set to something other than what was saved, so the asserts
            ' after ReadPOSSettings prove the file was read. em receives any error text and is
            ' shown if the read fails.
            POSSettings.MultiBilling = 1
            _GiveAmt = GiveAmt.YES
            Dim em = ""
            Assert.True(ReadPOSSettings(Nothing, Nothing, em), em)
            Assert.Equal(PrinterType.Thermal, _PrinterType)
            Assert.Equal(0, POSSettings.MultiBilling)
            Assert.Equal(GiveAmt.NO, _GiveAmt)
            Assert.Empty(MessagesOf(AddressOf main.btnPOSSetting.PerformClick))
            f = Forms.frmPOSSettings
            ' The editors may hold numbers or strings, so every value goes through CStr before
            ' comparing.
            Assert.Equal({"BK901", "1", "1", "0", "1"}, {f.cmbBankName.EditValue, f.cmbcompany.EditValue, f.cmbprintertype.EditValue, f.RdioMultiBilling.EditValue, f.RGGivenAmount.EditValue}.Select(Function(v) CStr(v)))
            ' Company value 1 resolves, in the lookup's own columns, to the company and location
            ' names.
            Assert.Equal({"Sample Store", "Main Branch"}, {f.cmbcompany.GetColumnValue("CompanyName"), f.cmbcompany.GetColumnValue("LocationName")})
            f.Close()
        Finally
            ResetPOSSettings(file)
            Execute("DELETE FROM M_Header WHERE HEAD_Code = @p0", "BK901")
        End Try
    End Sub

    <Fact>
    Public Sub POS_settings_saved_with_no_location_or_given_amount_chosen_open_again()
        Install("1")
        Dim file = IO.Path.Combine(AppPath, "POSSettingsdt.xml")
        IO.File.Delete(file)
        ReadPOSSettings(Nothing, Nothing, "")
        Try
            Dim main = Forms.MDIForm
            Assert.Empty(MessagesOf(AddressOf main.btnPOSSetting.PerformClick))
            ' The update is pressed without choosing any location or given amount, and the save
            ' still succeeds.
            Assert.Equal({"Are You Sure to Update the Settings?", "Updated Successfully."}, MessagesOf(AddressOf Forms.frmPOSSettings.btnUpdate.PerformClick, DialogResult.Yes))
            Forms.frmPOSSettings.Close()
            Assert.True(ReadPOSSettings(Nothing, Nothing, ""))
            Assert.Empty(MessagesOf(AddressOf main.btnPOSSetting.PerformClick))
            ' The reopened screen shows 0 for the company that was never chosen, instead of
            ' failing to load.
            Assert.Equal(0, Forms.frmPOSSettings.cmbcompany.EditValue)
            Forms.frmPOSSettings.Close()
        Finally
            ResetPOSSettings(file)
        End Try
    End Sub

    <Fact>
    Public Sub Bill_number_settings_are_saved_and_give_the_next_number()
        Install("1")
        ' A copy of the general rows (LID 0, COID 0) is kept so the Finally block can put each
        ' header back.
        Dim saved = Query("SELECT Header, Alpa, Year, BillNumber FROM BillNoSetting WHERE LID = 0 AND COID = 0")
        Try
            ' The screen's sample texts are the numbers the procedure gives.
            Dim db As New dbClass
            ' The expected values are read before the screen opens: GRN's prefix from the table,
            ' and both sample texts from GetBillFormat.
            Dim expected As Object() = {saved.Select("Header = 'GRN'")(0)("Alpa"), db.GetBillFormat("GRN", 0, 0), db.GetBillFormat("MAT", 0, 0)}
            Dim main = Forms.MDIForm
            Dim shownFirst As Object() = Nothing, alerts As New List(Of String)
            WithDialogs(AddressOf main.barbtnbillnosettings.PerformClick,
                Sub(d)
                    Dim f = DirectCast(d, BillNoSettings)
                    shownFirst = {f.txtGRNalpha.EditValue, f.txtGRNsampletext.EditValue, f.txtMsampleTxt.EditValue}
                    ' Each tab page is selected before its fields are edited and its update button
                    ' is pressed.
                    f.TabbedControlGroup1.SelectedTabPage = f.LayoutControlGroup6
                    f.txtGRNalpha.EditValue = "GR"
                    f.txtGRNYear.EditValue = "25"
                    f.txtGRNNumber.EditValue = 7
                    alerts.AddRange(AlertsOf(AddressOf f.btnGRNupdate.PerformClick))
                    f.TabbedControlGroup1.SelectedTabPage = f.LayoutControlGroup8
                    f.txtMAlpha.EditValue = "MT"
                    f.txtMPadLeft.EditValue = "00000"
                    f.TxtMNo.EditValue = 42
                    alerts.AddRange(AlertsOf(AddressOf f.SimpleButton1.PerformClick))
                End Sub)
            Assert.Equal(expected, shownFirst)
            Assert.Equal({"GRN Bill No Updated Successfully", "MAT Bill No Updated Successfully"}, alerts)
            ' "GR" plus year "25" plus number 7 gives "GR250007"; for MAT, "MT" plus 42 padded to
            ' the five characters of "00000" gives "MT00042".
            Assert.Equal("GR250007", db.GetBillFormat("GRN", 0, 0))
            Assert.Equal("MT00042", db.GetBillFormat("MAT", 0, 0))

            ' A second opening shows what was saved.
            Dim shown As Object() = Nothing
            WithDialogs(AddressOf main.barbtnbillnosettings.PerformClick,
                Sub(d)
                    Dim f = DirectCast(d, BillNoSettings)
                    shown = {f.txtGRNalpha.EditValue, f.txtGRNYear.EditValue, CInt(f.txtGRNNumber.EditValue), f.txtGRNsampletext.EditValue, f.txtMsampleTxt.EditValue}
                End Sub)
            Assert.Equal(New Object() {"GR", "25", 7, "GR250007", "MT00042"}, shown)
        Finally
            For Each r As DataRow In saved.Rows
                ' Every saved header gets its own prefix, year and number back, bound in the order
                ' Header, Alpa, Year, BillNumber.
                Execute("UPDATE BillNoSetting SET Alpa = @p1, Year = @p2, BillNumber = @p3 WHERE Header = @p0 AND LID = 0 AND COID = 0", r("Header"), r("Alpa"), r("Year"), r("BillNumber"))
            Next
        End Try
    End Sub

    <Fact>
    Public Sub Bill_number_of_a_location_its_padding_and_moving_on()
        Install("1")
        Dim db As New dbClass
        ' Removing the SALES row for location 1 makes the first read return the general format.
        Execute("DELETE FROM BillNoSetting WHERE Header = 'SALES' AND LID = 1")
        Try
            Dim general = db.GetBillFormat("SALES", 1, 1)
            ' A location row with an empty year gives its prefix and number alone: "B1-" with
            ' 12345.
            Execute("INSERT INTO BillNoSetting (Header, LID, COID, Alpa, Year, BillNumber) VALUES ('SALES', 1, 1, 'B1-', '', 12345)")
            Assert.Equal("B1-12345", db.GetBillFormat("SALES", 1, 1))
            ' Location 2 has no row of its own, so it keeps the general format.
            Assert.Equal(general, db.GetBillFormat("SALES", 2, 1))
            ' Advancing location 1 turns 12345 into 12346 and leaves location 2's number as it
            ' was.
            Execute("CALL BillNo_Advance('SALES', 1, 1)")
            Assert.Equal("B1-12346", db.GetBillFormat("SALES", 1, 1))
            Assert.Equal(general, db.GetBillFormat("SALES", 2, 1))
            ' Concatenating "" turns Nothing into an empty string, so an unknown header passes
            ' whether Nothing or "" comes back.
            Assert.Equal("", db.GetBillFormat("NOSUCH", 0, 0) & "")
        Finally
            Execute("DELETE FROM BillNoSetting WHERE Header = 'SALES' AND LID = 1")
        End Try
    End Sub
End Class
