Imports DevExpress.XtraGrid.Views.Grid
Imports NorriLia._0

''' <summary>002's masters: country, state, route, location and company profile.</summary>
Public Class MasterTests

    <Fact>
    Public Sub Country_is_added_listed_edited_and_deleted()
        Install("1")
        ' Clears countries left by an earlier run so the lookups below match only this run's row.
        Query("DELETE FROM M_Country WHERE C_Countryname LIKE 'Testland%'")
        Dim f = Opened(Forms.frmCountry)
        ' The country name goes in txtColorname and the short name in txtcolorshortname.
        f.txtColorname.Text = "Testland"
        f.txtcolorshortname.Text = "TL"
        f.cmbStatus.EditValue = "A"
        Assert.Equal({"The Testland is Saved Successfully"}, AlertsOf(AddressOf f.Button_Save.PerformClick))
        ' All three columns are matched, so a wrong value in any field gives Nothing, and NotNull
        ' stops the test there.
        Dim id = Scalar("SELECT C_ID FROM M_Country WHERE C_Countryname = 'Testland' AND C_ShortName = 'TL' AND C_status = 'A'")
        Assert.NotNull(id)
        f.Close()

        ' A second opening lists it; a double-click loads it for an update.
        f = Opened(Forms.frmCountry)
        f.GridView1.PerformDoubleClick(RowOf(f.GridView1, "C_ID", id))
        ' CStr turns the combo's EditValue object into a string so it fits the string array.
        Assert.Equal({"Testland", "TL", "A", "Update"}, {f.txtColorname.Text, f.txtcolorshortname.Text, CStr(f.cmbStatus.EditValue), f.Button_Save.Text})
        f.txtColorname.Text = "Testland North"
        f.cmbStatus.EditValue = "I"
        Assert.Equal({"The Testland North is Updated Successfully"}, AlertsOf(AddressOf f.Button_Save.PerformClick))
        Assert.Equal("Testland North:I", Scalar("SELECT CONCAT(C_Countryname, ':', C_status) FROM M_Country WHERE C_ID = " & id))
        ' After an update the button's caption is back to "Save", so the form has returned to
        ' adding new rows.
        Assert.Equal("Save", f.Button_Save.Text)

        ' The update returned the form to adding, so the row is double-clicked again before
        ' Delete.
        f.GridView1.PerformDoubleClick(RowOf(f.GridView1, "C_ID", id))
        Assert.Equal({"The Testland North is Deleted Successfully"}, AlertsOf(AddressOf f.Button_Delete.PerformClick))
        Assert.Null(Scalar("SELECT C_ID FROM M_Country WHERE C_ID = " & id))
        ' RowOf returns -1 when no grid row holds the id, which shows the grid was reloaded after
        ' the delete.
        Assert.Equal(-1, RowOf(f.GridView1, "C_ID", id))
        f.Close()
    End Sub

    <Fact>
    Public Sub Country_without_a_name_is_refused()
        Install("1")
        Dim f = Opened(Forms.frmCountry)
        ' The count is taken before the Save attempt so the two can be compared afterwards.
        Dim before = Scalar("SELECT COUNT(*) FROM M_Country")
        f.cmbStatus.EditValue = "A"
        ' Only the status is set, so the empty name is the only thing the check can refuse.
        Assert.Equal({"Please Enter the Country Name"}, AlertsOf(AddressOf f.Button_Save.PerformClick))
        Assert.Equal(before, Scalar("SELECT COUNT(*) FROM M_Country"))
        f.Close()
    End Sub

    <Fact>
    Public Sub State_is_added_listed_edited_and_deleted()
        Install("1")
        Query("DELETE FROM M_State WHERE St_Statename LIKE 'Test State%'")
        Dim f = Opened(Forms.frmState)
        f.txtColorname.Text = "Test State"
        f.txtcolorshortname.Text = "TS"
        f.cmbStatus.EditValue = "A"
        Assert.Equal({"The Test State is Saved Successfully"}, AlertsOf(AddressOf f.Button_Save.PerformClick))
        ' The id is read back by name, short name and status, and the following steps depend on
        ' it.
        Dim id = Scalar("SELECT St_ID FROM M_State WHERE St_Statename = 'Test State' AND St_ShortName = 'TS' AND St_status = 'A'")
        Assert.NotNull(id)
        f.Close()

        f = Opened(Forms.frmState)
        f.GridView1.PerformDoubleClick(RowOf(f.GridView1, "St_ID", id))
        Assert.Equal({"Test State", "TS", "A", "Update"}, {f.txtColorname.Text, f.txtcolorshortname.Text, CStr(f.cmbStatus.EditValue), f.Button_Save.Text})
        ' Only the short name changes, and the alert still names the state.
        f.txtcolorshortname.Text = "TST"
        Assert.Equal({"The Test State is Updated Successfully"}, AlertsOf(AddressOf f.Button_Save.PerformClick))
        Assert.Equal("TST", Scalar("SELECT St_ShortName FROM M_State WHERE St_ID = " & id))

        ' The form sends the state's id as @C_ID.
        f.GridView1.PerformDoubleClick(RowOf(f.GridView1, "St_ID", id))
        Assert.Equal({"The Test State is Deleted Successfully"}, AlertsOf(AddressOf f.Button_Delete.PerformClick))
        Assert.Null(Scalar("SELECT St_ID FROM M_State WHERE St_ID = " & id))
        f.Close()
    End Sub

    <Fact>
    Public Sub State_without_a_status_is_refused()
        Install("1")
        Dim f = Opened(Forms.frmState)
        f.txtColorname.Text = "Test State Without Status"
        ' The name is filled and the status left unset. The expected message has
        ' Environment.NewLine between its two parts, so it must match that exactly.
        Assert.Equal({String.Format("Please Select the State Name {0} Active/Inactive", Environment.NewLine)},
                     AlertsOf(AddressOf f.Button_Save.PerformClick))
        ' Nothing was stored under the name typed.
        Assert.Null(Scalar("SELECT St_ID FROM M_State WHERE St_Statename = 'Test State Without Status'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub Route_is_added_listed_edited_and_deleted()
        Install("1")
        Query("DELETE FROM M_Route WHERE R_Routename LIKE 'Test Route%'")
        Dim f = Opened(Forms.frmRoute)
        f.txtColorname.Text = "Test Route"
        f.cmbStatus.EditValue = "A"
        Assert.Equal({"The Test Route is Saved Successfully"}, AlertsOf(AddressOf f.Button_Save.PerformClick))
        ' The route is saved without a short name, which reloads below as "".
        Dim id = Scalar("SELECT R_ID FROM M_Route WHERE R_Routename = 'Test Route' AND R_status = 'A'")
        Assert.NotNull(id)
        f.Close()

        f = Opened(Forms.frmRoute)
        f.GridView1.PerformDoubleClick(RowOf(f.GridView1, "R_ID", id))
        Assert.Equal({"Test Route", "", "A", "Update"}, {f.txtColorname.Text, f.txtcolorshortname.Text, CStr(f.cmbStatus.EditValue), f.Button_Save.Text})
        f.txtColorname.Text = "Test Route East"
        f.txtcolorshortname.Text = "TRE"
        Assert.Equal({"The Test Route East is Updated Successfully"}, AlertsOf(AddressOf f.Button_Save.PerformClick))
        Assert.Equal("Test Route East:TRE", Scalar("SELECT CONCAT(R_Routename, ':', R_ShortName) FROM M_Route WHERE R_ID = " & id))

        f.GridView1.PerformDoubleClick(RowOf(f.GridView1, "R_ID", id))
        Assert.Equal({"The Test Route East is Deleted Successfully"}, AlertsOf(AddressOf f.Button_Delete.PerformClick))
        Assert.Null(Scalar("SELECT R_ID FROM M_Route WHERE R_ID = " & id))
        f.Close()
    End Sub

    <Fact>
    Public Sub Route_update_with_the_name_emptied_is_refused()
        Install("1")
        Query("DELETE FROM M_Route WHERE R_Routename LIKE 'Test Route%'")
        ' The route is inserted directly with SQL, so this test needs nothing from the add path.
        Query("INSERT INTO M_Route (R_Routename, R_status) VALUES ('Test Route Kept', 'A')")
        Dim id = Scalar("SELECT R_ID FROM M_Route WHERE R_Routename = 'Test Route Kept'")
        Dim f = Opened(Forms.frmRoute)
        f.GridView1.PerformDoubleClick(RowOf(f.GridView1, "R_ID", id))
        ' The name is emptied after the record is loaded, so the refused save is an update.
        f.txtColorname.Text = ""
        Assert.Equal({"Please Enter the Route Name"}, AlertsOf(AddressOf f.Button_Save.PerformClick))
        ' The row keeps its old name, so the refused update did not touch the database.
        Assert.Equal("Test Route Kept", Scalar("SELECT R_Routename FROM M_Route WHERE R_ID = " & id))
        f.Close()
        ' This test made its row with SQL, so it removes it the same way.
        Query("DELETE FROM M_Route WHERE R_ID = " & id)
    End Sub

    <Fact>
    Public Sub Location_is_added_listed_and_edited_and_offered_at_login()
        Install("1")
        Query("DELETE FROM M_Location WHERE LocationName LIKE 'Test Godown%'")
        Dim f = Opened(Forms.LocationMaster)
        f.txtCodenumber.Text = "TG1"
        f.txtLocationName.Text = "Test Godown"
        f.cmbtype.EditValue = "ST"
        f.cmbStatus.EditValue = "A"
        ' EditValue 1 selects company COID 1.
        f.cmbCompanyName.EditValue = 1
        Assert.Equal({"The Test Godown is Saved Successfully"}, AlertsOf(AddressOf f.ButtonSave.PerformClick))
        ' LocationAddress IS NULL shows that an address box left empty is stored as NULL.
        Dim id = Scalar("SELECT LID FROM M_Location WHERE LocationName = 'Test Godown' AND LocationCode = 'TG1' AND LocationType = 'ST' AND LocationStatus = 'A' AND COID = 1 AND LocationAddress IS NULL")
        Assert.NotNull(id)
        f.Close()

        f = Opened(Forms.LocationMaster)
        Dim row = RowOf(f.GridView1, "LID", id)
        ' GetDataRow returns the grid's underlying row, which carries COID 1's company name rather
        ' than the id alone.
        Assert.Equal("Sample Store", f.GridView1.GetDataRow(row)("CompanyName"))
        f.GridView1.PerformDoubleClick(row)
        Assert.Equal({"TG1", "Test Godown", "ST", "A", "1", "Update"},
                     {f.txtCodenumber.Text, f.txtLocationName.Text, CStr(f.cmbtype.EditValue), CStr(f.cmbStatus.EditValue), CStr(f.cmbCompanyName.EditValue), f.ButtonSave.Text})
        f.txtAddress.Text = "12 Dock Road"
        Assert.Equal({"The Test Godown is Updated Successfully"}, AlertsOf(AddressOf f.ButtonSave.PerformClick))
        ' The address added in the update is stored as typed.
        Assert.Equal("12 Dock Road", Scalar("SELECT LocationAddress FROM M_Location WHERE LID = " & id))
        f.Close()

        ' The login screen's company and location list has it.
        Assert.Equal(1, Query("CALL PosLoginLoad()").Select("LID = " & id & " AND LocationName = 'Test Godown'").Length)
        Query("DELETE FROM M_Location WHERE LID = " & id)
    End Sub

    <Fact>
    Public Sub Location_without_a_company_is_refused()
        Install("1")
        Dim f = Opened(Forms.LocationMaster)
        f.txtCodenumber.Text = "TG2"
        f.txtLocationName.Text = "Test Godown Without Company"
        f.cmbtype.EditValue = "SH"
        f.cmbStatus.EditValue = "A"
        Assert.Equal({String.Format("Please Select the Company Name {0} Active/Inactive", Environment.NewLine)},
                     AlertsOf(AddressOf f.ButtonSave.PerformClick))
        ' The refused save stored no location under code TG2.
        Assert.Null(Scalar("SELECT LID FROM M_Location WHERE LocationCode = 'TG2'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub Company_is_added_listed_and_edited_and_offered_to_locations()
        Install("1")
        Query("DELETE FROM M_Company WHERE CompanyName LIKE 'Test Traders%'")
        Dim f = Opened(Forms.frmCompanyprofile)
        f.txtCodenumber.Text = "TT"
        f.txtLocationName.Text = "Test Traders"
        f.txtAddress.Text = "1 Market Street"
        f.cmbStatus.EditValue = "A"
        Assert.Equal({"The Test Traders is Saved Successfully"}, AlertsOf(AddressOf f.ButtonSave.PerformClick))
        ' Matching code, status and address proves each field was saved.
        Dim id = Scalar("SELECT COID FROM M_Company WHERE CompanyName = 'Test Traders' AND CompanyCode = 'TT' AND CompanyStatus = 'A' AND CompanyAddress = '1 Market Street'")
        Assert.NotNull(id)
        f.Close()

        f = Opened(Forms.frmCompanyprofile)
        f.GridView1.PerformDoubleClick(RowOf(f.GridView1, "COID", id))
        Assert.Equal({"TT", "Test Traders", "1 Market Street", "A", "Update"},
                     {f.txtCodenumber.Text, f.txtLocationName.Text, f.txtAddress.Text, CStr(f.cmbStatus.EditValue), f.ButtonSave.Text})
        f.txtLocationName.Text = "Test Traders Ltd"
        f.txtAddress.Text = ""
        Assert.Equal({"The Test Traders Ltd is Updated Successfully"}, AlertsOf(AddressOf f.ButtonSave.PerformClick))
        ' The emptied address is stored as NULL. The query tests it with IS NULL because = NULL
        ' never matches, and one returned row confirms the rename too.
        Assert.Equal(1, Query("SELECT 1 FROM M_Company WHERE CompanyName = 'Test Traders Ltd' AND CompanyAddress IS NULL AND COID = " & id).Rows.Count)
        f.Close()

        ' The location master offers it as a company.
        Dim loc = Opened(Forms.LocationMaster)
        ' The location master's company combo lists the renamed company under its COID.
        Assert.Equal(1, CType(loc.cmbCompanyName.Properties.DataSource, DataTable).Select("COID = " & id & " AND CompanyName = 'Test Traders Ltd'").Length)
        loc.Close()
        ' No screen offers a way to delete the company here, so it is removed with SQL.
        Query("DELETE FROM M_Company WHERE COID = " & id)
    End Sub

    <Fact>
    Public Sub Company_without_a_code_is_refused()
        Install("1")
        Dim f = Opened(Forms.frmCompanyprofile)
        f.txtLocationName.Text = "Test Traders Without Code"
        f.cmbStatus.EditValue = "A"
        ' The name and status are filled, so the missing code is what the save refuses.
        Assert.Equal({"Please Enter the Company Code"}, AlertsOf(AddressOf f.ButtonSave.PerformClick))
        Assert.Null(Scalar("SELECT COID FROM M_Company WHERE CompanyName = 'Test Traders Without Code'"))
        f.Close()
    End Sub
End Class
