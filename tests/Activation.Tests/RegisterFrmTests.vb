Imports Activation

''' <summary>001's jobs, driven on registerFrm as a user does.</summary>
Public Class RegisterFrmTests

    Private Shared Function OnPage2(webId As String) As registerFrm
        Install(webId)
        Dim form = Opened(New registerFrm)
        form.WizardControl1.SelectedPage = form.WizardPage2
        Return form
    End Function

    <Fact>
    Public Sub Opening_reads_WebId_and_builds_activation_table()
        Dim form As registerFrm = Nothing
        ' OnPage2 runs inside MessagesOf, so any message shown while the form opens is captured.
        ' With WebId "101" installed, the form must open without showing anything.
        Dim shown = MessagesOf(Sub() form = OnPage2("101"))
        Assert.Empty(shown)
        Dim table = DirectCast(form.GridControl1.DataSource, DataTable)
        ' The grid's table must have exactly these columns in exactly this order, because
        ' Assert.Equal compares the two arrays element by element.
        Assert.Equal({"dba_id", "dba_bid", "dba_systemname", "dba_systemtype", "dba_licentype", "dba_registerdate", "dba_hddid", "dba_countername", "dba_orderno", "dba_active"},
                     table.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToArray())
        form.Close()
    End Sub

    <Fact>
    Public Sub Opening_without_WebId_says_not_registered()
        ' The only change from the test above is the empty WebId. The form is also closed inside
        ' the captured action, so a message shown while it closes is counted too.
        Dim shown = MessagesOf(Sub() OnPage2("").Close())
        Assert.Contains("Your System Not Registered", shown)
    End Sub

    <Theory>
    <InlineData("btnGetInfo")>
    <InlineData("btnUpdate")>
    <InlineData("btnGetInfos")>
    Public Sub Licence_server_refusal_is_shown(button As String)
        Dim form = OnPage2("101")
        ' btnGetInfos is clicked from page 2 and the other two buttons from page 1, so each button
        ' is pressed where a user would see it.
        form.WizardControl1.SelectedPage = If(button = "btnGetInfos", form.WizardPage2, form.WizardPage1)
        ' Each button is fetched by name as a non-public instance property. If a button is
        ' renamed, this lookup fails at run time with a null reference, not at compile time.
        Dim btn = DirectCast(form.GetType().GetProperty(button, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form), Control)
        ' Whatever its wording, each click must show exactly one message and that message must not
        ' be empty.
        Dim shown = MessagesOf(Sub() DirectCast(btn, IButtonControl).PerformClick())
        Assert.Single(shown)
        Assert.NotEqual("", shown(0))
        form.Close()
    End Sub

    ''' <summary>
    ''' Every field gets a fixed value except the system name ("POS-" plus name) and the counter
    ''' name. This lets each test find its own rows by CounterSystemName.
    ''' </summary>
    Private Shared Sub FillCounter(form As registerFrm, name As String)
        form.txtabranchid.Text = "101"
        form.txtasystemname.Text = "POS-" & name
        form.cmbasystemtype.Text = "CLIENT"
        form.cmalicencetype.Text = "Trial"
        form.cmbaregisterdate.Text = "2026-12-01"
        form.txtahddid.Text = "ABCD1234"
        form.txtacountername.Text = name
        form.txtaorderno.Text = "7"
    End Sub

    <Fact>
    Public Sub Counter_row_is_added_then_picked_and_edited()
        Dim form = OnPage2("101")
        FillCounter(form, "Counter1")
        form.btnAdd.PerformClick()
        Dim table = DirectCast(form.GridControl1.DataSource, DataTable)
        Assert.Equal(1, table.Rows.Count)
        ' The licence type is typed as "Trial" but stored in the grid's table as "T".
        Assert.Equal("T", table.Rows(0)("dba_licentype"))

        form.GridView1.FocusedRowHandle = 0
        ' OnClick is protected, so it is raised by reflection on the grid with row 0 focused. The
        ' click is what loads the focused row back into the fields.
        Dim shown = MessagesOf(Sub() form.GridControl1.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form.GridControl1, {EventArgs.Empty}))
        Assert.Empty(shown)
        ' After the pick, btnAdd reads "Update" and the fields hold the picked row. txtactive
        ' shows "0" because the row was added without an active flag.
        Assert.Equal("Update", form.btnAdd.Text)
        Assert.Equal("Counter1", form.txtacountername.Text)
        Assert.Equal("0", form.txtactive.Text)

        form.txtacountername.Text = "Counter1b"
        form.btnAdd.PerformClick()
        ' There is still one row, so the second click replaced the picked row instead of adding
        ' one, and the button went back to "Add".
        Assert.Equal(1, table.Rows.Count)
        Assert.Equal("Counter1b", table.Rows(0)("dba_countername"))
        Assert.Equal("Add", form.btnAdd.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub Uploading_counters_shows_the_refusal_for_each_row()
        Dim form = OnPage2("101")
        FillCounter(form, "Up1")
        form.btnAdd.PerformClick()
        FillCounter(form, "Up2")
        form.btnAdd.PerformClick()
        Dim shown = MessagesOf(Sub() form.btnupload.PerformClick())
        ' Two rows are in the grid, so the upload shows two messages, one per row.
        Assert.Equal(2, shown.Count)
        form.Close()
    End Sub

    <Fact>
    Public Sub Registering_the_counter_writes_SerSettings_and_the_counter_row()
        Dim form = OnPage2("101")
        Dim file = M_Details._appPath & "SerSettings.xml"
        ' The settings file is deleted first, so the read below can only see what this
        ' registration wrote.
        IO.File.Delete(file)
        FillCounter(form, "RegTest")
        ' An activation ID and an active flag of "1" let the save go ahead. The next test shows
        ' what happens with an empty flag.
        form.txtactiveID.Text = "55"
        form.txtactive.Text = "1"
        Dim shown = MessagesOf(Sub() form.btnGenerateKey.PerformClick())
        Assert.Equal({"Data Saved"}, shown)
        Dim ds As New DataSet
        ds.ReadXml(file)
        ' SerSettings.xml is read back through a DataSet, and the counter name is in COUNTERNAME
        ' of the first table's first row.
        Assert.Equal("RegTest", ds.Tables(0).Rows(0)("COUNTERNAME"))
        ' The row is found by the system name FillCounter built, "POS-RegTest". WebActiveId must
        ' hold the 55 typed into txtactiveID.
        Dim row = Query("SELECT CounterName, CounterActiveStatus, WebId, WebActiveId FROM CounterRegister WHERE CounterSystemName = 'POS-RegTest'").Rows(0)
        Assert.Equal("RegTest", row("CounterName"))
        Assert.Equal(1, CInt(row("CounterActiveStatus")))
        Assert.Equal(55, CInt(row("WebActiveId")))

        ' Registering the same system again updates its row.
        form.txtacountername.Text = "RegTest2"
        MessagesOf(Sub() form.btnGenerateKey.PerformClick())
        ' The system name is the same but the counter name is new, so exactly one row must remain
        ' for "POS-RegTest", and it must carry "RegTest2".
        Dim rows = Query("SELECT CounterName FROM CounterRegister WHERE CounterSystemName = 'POS-RegTest'")
        Assert.Equal(1, rows.Rows.Count)
        Assert.Equal("RegTest2", rows.Rows(0)(0))
        form.Close()
    End Sub

    <Fact>
    Public Sub Registering_without_an_active_flag_saves_nothing()
        Dim form = OnPage2("101")
        FillCounter(form, "NoFlag")
        form.txtactiveID.Text = "56"
        form.txtactive.Text = ""
        ' With an empty active flag, exactly one message is shown, it is not "Data Saved", and no
        ' row is written for "POS-NoFlag".
        Dim shown = MessagesOf(Sub() form.btnGenerateKey.PerformClick())
        Assert.Single(shown)
        Assert.NotEqual("Data Saved", shown(0))
        Assert.Equal(0, Query("SELECT * FROM CounterRegister WHERE CounterSystemName = 'POS-NoFlag'").Rows.Count)
        form.Close()
    End Sub

    <Fact>
    Public Sub Get_key_makes_no_licence_key()
        Dim form = OnPage2("101")
        FillCounter(form, "Key")
        form.txtactive.Text = "1"
        ' Get key is pressed with every field filled and the flag set to "1". It still only shows
        ' a message, and txtkey stays empty.
        Dim shown = MessagesOf(Sub() form.btngetkey.PerformClick())
        Assert.Contains(shown, Function(m) m.Contains("No licence key is made here"))
        Assert.Equal("", form.txtkey.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub Activating_an_empty_key_is_refused()
        Dim form = OnPage2("101")
        form.txtkey.Text = ""
        Dim shown = MessagesOf(Sub() form.btnActivate.PerformClick())
        Assert.Equal({"Key not empty"}, shown)
        form.Close()
    End Sub

    <Fact>
    Public Sub Cancel_closes_the_tool()
        Dim form = OnPage2("101")
        ' The wizard's own cancel button is used. Application.DoEvents lets the pending close run
        ' before Visible is checked.
        form.WizardControl1.CancelButton.PerformClick()
        Application.DoEvents()
        Assert.False(form.Visible)
    End Sub
End Class
