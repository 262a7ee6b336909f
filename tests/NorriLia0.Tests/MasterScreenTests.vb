Imports DevExpress.XtraGrid.Views.Grid
Imports NorriLia._0

''' <summary>The master screens the main menu opens: unit, brand, category, tax, ledger head and staff.</summary>
Public Class MasterScreenTests

    ''' <summary>
    ''' Each test in this class calls LoggedIn first, so every test sets up its own state and none
    ''' depends on the order tests run in. It runs Install("1"), sets the shared globals the master
    ''' screens read (company 1, location 1, station 1, user "admin"), and then calls AdmApply("").
    ''' </summary>
    Private Shared Sub LoggedIn()
        Install("1")
        G_COID = 1 : G_LID = 1 : G_StID = 1 : G_UserID = "admin"
        AdmApply("")
    End Sub

    ''' <summary>Presses a button of a master screen (Save, Update, Delete): the alerts it showed.</summary>
    Private Shared Function Press(button As Button) As List(Of String)
        ' Returns the alert texts the click raised, in order. Callers compare the result with a
        ' one-element array or call Single() on it, so no alert, or a second alert, fails the
        ' test.
        Return AlertsOf(AddressOf button.PerformClick)
    End Function

    ''' <summary>Double-clicks the grid row whose id column holds id, then presses Delete: the alerts it showed.</summary>
    Private Shared Function Deleted(view As GridView, delete As Button, idColumn As String, id As Object) As List(Of String)
        ' The double-click loads the record into the form, the same step the tests take before an
        ' update, so the Delete press that follows acts on that id. RowOf finds the grid row by
        ' the value in idColumn.
        view.PerformDoubleClick(RowOf(view, idColumn, id))
        Return Press(delete)
    End Function

    <Fact>
    Public Sub Unit_saved_is_listed_and_offered_by_the_material_master()
        LoggedIn()
        ' Deletes rows left by an earlier run that stopped partway, so the first Save is not
        ' refused as a duplicate.
        Query("DELETE FROM M_Unit WHERE UnitName LIKE 'Test Unit%'")
        Dim f = Opened(Forms.UnitMaster)
        f.txtName.Text = "Test Unit"
        f.txtShortName.Text = "TU"
        Assert.Equal({"The Test Unit is Saved Successfully"}, Press(f.Button_Save))
        ' Reading the row back by both name and short name proves that both text boxes reached
        ' M_Unit. The id is used later to find the grid row, to set the material master's combo,
        ' and to check the delete.
        Dim id = Scalar("SELECT UID FROM M_Unit WHERE UnitName = 'Test Unit' AND UShortName = 'TU'")
        f.GridView1.PerformDoubleClick(RowOf(f.GridView1, "UID", id))
        ' After the double-click the Save button reads "Update", and that caption is what turns
        ' the next click into an update of this UID.
        Assert.Equal({"Test Unit", "TU", "Update"}, {f.txtName.Text, f.txtShortName.Text, f.Button_Save.Text})
        f.txtName.Text = "Test Unit Box"
        Assert.Equal({"The Test Unit Box is Updated Successfully"}, Press(f.Button_Save))
        ' A name already used is refused with the database's word, not reported as saved.
        f.txtName.Text = "Test Unit Box"
        ' Single() also requires exactly one alert. The "Duplicate entry" text is MySQL's own
        ' unique-key error, so this save reached the database and was rejected there, not by the
        ' form.
        Assert.StartsWith("Duplicate entry", Press(f.Button_Save).Single())
        f.Close()

        ' A new MaterialMaster instance fills its unit list now, after the rename. Setting
        ' EditValue to the UID and reading Text checks that the combo maps the id to "Test Unit
        ' Box".
        Dim m = Opened(New MaterialMaster)
        m.cmbUnit.EditValue = id
        Assert.Equal("Test Unit Box", m.cmbUnit.Text)
        m.Close()
        ' The unit form was closed above, so it is opened again before Deleted looks for the row
        ' in its grid.
        f = Opened(Forms.UnitMaster)
        Assert.Equal({"The Test Unit Box is Deleted Successfully"}, Deleted(f.GridView1, f.Button_Delete, "UID", id))
        ' Scalar gives Nothing when no row matches, which proves the row is gone from the table.
        Assert.Null(Scalar("SELECT UID FROM M_Unit WHERE UID = " & id))
        f.Close()
    End Sub

    <Fact>
    Public Sub Brand_saved_is_listed_and_offered_by_the_material_master()
        LoggedIn()
        Query("DELETE FROM M_Brand WHERE BrandName LIKE 'Test Brand%'")
        Dim f = Opened(Forms.BrandName)
        f.txtName.Text = "Test Brand"
        Assert.Equal({"The Test Brand is Saved Successfully"}, Press(f.Button_Save))
        ' The brand was saved with no short name, and the lookup requires BShortName = '', so an
        ' empty text box is stored here as an empty string, not NULL.
        Dim id = Scalar("SELECT B_ID FROM M_Brand WHERE BrandName = 'Test Brand' AND BShortName = ''")
        f.GridView1.PerformDoubleClick(RowOf(f.GridView1, "B_ID", id))
        f.txtShortName.Text = "TB"
        Assert.Equal({"The Test Brand is Updated Successfully"}, Press(f.Button_Save))
        ' The update changed only the short name, and the database now holds "TB".
        Assert.Equal("TB", Scalar("SELECT BShortName FROM M_Brand WHERE B_ID = " & id))

        Dim m = Opened(New MaterialMaster)
        m.cmbBrand.EditValue = id
        Assert.Equal("Test Brand", m.cmbBrand.Text)
        m.Close()
        ' Unlike the unit test, the brand form stayed open while MaterialMaster was in use, and
        ' its grid still holds the row for Deleted to find.
        Assert.Equal({"The Test Brand is Deleted Successfully"}, Deleted(f.GridView1, f.Button_Delete, "B_ID", id))
        Assert.Null(Scalar("SELECT B_ID FROM M_Brand WHERE B_ID = " & id))
        f.Close()
    End Sub

    <Fact>
    Public Sub Category_saved_is_listed_and_offered_by_the_material_master()
        LoggedIn()
        Query("DELETE FROM M_Category WHERE MaterialCategory LIKE 'Test Category%'")
        Dim f = Opened(Forms.Category)
        f.txtName.Text = "Test Category"
        f.txtShortName.Text = "TC"
        Assert.Equal({"The Test Category is Saved Successfully"}, Press(f.Button_Save))
        Dim id = Scalar("SELECT MC_ID FROM M_Category WHERE MaterialCategory = 'Test Category' AND CShortName = 'TC'")
        f.GridView1.PerformDoubleClick(RowOf(f.GridView1, "MC_ID", id))
        f.txtName.Text = "Test Category Dairy"
        Assert.Equal({"The Test Category Dairy is Updated Successfully"}, Press(f.Button_Save))

        Dim m = Opened(New MaterialMaster)
        m.cmbCategory.EditValue = id
        Assert.Equal("Test Category Dairy", m.cmbCategory.Text)
        m.Close()
        ' The delete alert names the updated category, so the form uses the loaded record's
        ' current name.
        Assert.Equal({"The Test Category Dairy is Deleted Successfully"}, Deleted(f.GridView1, f.Button_Delete, "MC_ID", id))
        Assert.Null(Scalar("SELECT MC_ID FROM M_Category WHERE MC_ID = " & id))
        f.Close()
    End Sub

    <Fact>
    Public Sub Tax_saved_is_listed_and_offered_with_its_percentage()
        LoggedIn()
        Query("DELETE FROM M_TaxHeader WHERE THCode LIKE 'TST%'")
        Dim f = Opened(Forms.frmM_Taxmaster)
        f.txtName.Text = "Test GST 5%"
        f.txtCode.Text = "TST5"
        f.txtPercent.Text = "5"
        Assert.Equal({"The Test GST 5% is Saved Successfully"}, Press(f.Button_Save))
        ' "5" typed in the percent box matches Taxpec = 5 as a number.
        Dim id = Scalar("SELECT THID FROM M_TaxHeader WHERE THCode = 'TST5' AND Taxheader = 'Test GST 5%' AND Taxpec = 5")
        f.GridView1.PerformDoubleClick(RowOf(f.GridView1, "THID", id))
        ' The stored percentage reloads as "5.00", two decimal places, although "5" was typed.
        Assert.Equal({"Test GST 5%", "TST5", "5.00"}, {f.txtName.Text, f.txtCode.Text, f.txtPercent.Text})
        f.txtPercent.Text = "5.5"
        Assert.Equal({"The Test GST 5% is Updated Successfully"}, Press(f.Button_Save))
        ' "5.5" is stored without rounding. CDec is needed because Scalar returns an Object.
        Assert.Equal(5.5D, CDec(Scalar("SELECT Taxpec FROM M_TaxHeader WHERE THID = " & id)))

        Dim m = Opened(New MaterialMaster)
        m.cmbTax.EditValue = id
        Assert.Equal("Test GST 5%", m.cmbTax.Text)
        m.Close()
        Assert.Equal({"The Test GST 5% is Deleted Successfully"}, Deleted(f.GridView1, f.Button_Delete, "THID", id))
        f.Close()
    End Sub

    <Fact>
    Public Sub Head_saved_is_listed_and_opens_the_ledger_with_its_balance()
        LoggedIn()
        Query("DELETE FROM M_Header WHERE HEAD_NAME LIKE 'Test Head%'")
        Dim f = Opened(Forms.frmHeaderMaster)
        f.txtName.Text = "Test Head Bank"
        f.cmbType.EditValue = "BK"
        f.cmbGroup.EditValue = "Bank Accounts"
        f.txtAmount.Text = "500"
        f.cmbDrCr.EditValue = "CR"
        Assert.Equal({"The Test Head Bank is Saved Successfully"}, Press(f.Button_Save))
        ' All five fields and COID 1 are matched, which proves the head was saved under the
        ' logged-in company.
        Dim id = Scalar("SELECT HEAD_ID FROM M_Header WHERE HEAD_NAME = 'Test Head Bank' AND HEAD_TYPE = 'BK' AND HEAD_GROUP = 'Bank Accounts' AND AMOUNT = 500 AND DR_CR = 'CR' AND COID = 1")
        ' The code is built from the type and the id padded to three digits: HEAD_ID 7 with type
        ' BK gives "BK007".
        Assert.Equal("BK" & CInt(id).ToString("000"), Scalar("SELECT HEAD_Code FROM M_Header WHERE HEAD_ID = " & id))
        f.GridView1.PerformDoubleClick(RowOf(f.GridView1, "HEAD_ID", id))
        ' Type and Dr/Cr are compared by EditValue, the stored codes, while the group is compared
        ' by its displayed Text.
        Assert.Equal({"Test Head Bank", "BK", "Bank Accounts", "500.00", "CR"}, {f.txtName.Text, f.cmbType.EditValue, f.cmbGroup.Text, f.txtAmount.Text, f.cmbDrCr.EditValue})
        f.txtAmount.Text = "750"
        Assert.Equal({"The Test Head Bank is Updated Successfully"}, Press(f.Button_Save))

        ' The ledger entry offers it with its opening balance, the receipts as a bank.
        Dim l = Opened(Forms.frmLedgerEntry)
        l.CmbHeader.EditValue = id
        ' The balance shows the updated 750 with two decimals and "Cr" taken from DR_CR.
        Assert.Equal({"Test Head Bank", "750.00 Cr"}, {l.CmbHeader.Text, l.txtbalance.Text})
        l.Close()
        Dim r = Opened(Forms.frmPaymentReceipt)
        ' The receipt screen's bank list is a DataTable. Select filters it by Head_ID, and
        ' Assert.Single requires exactly one match.
        Assert.Single(CType(r.cmbBankName.Properties.DataSource, DataTable).Select("Head_ID = " & id))
        r.Close()
        Assert.Equal({"The Test Head Bank is Deleted Successfully"}, Deleted(f.GridView1, f.Button_Delete, "HEAD_ID", id))
        f.Close()
    End Sub

    <Fact>
    Public Sub Staff_saved_logs_in_and_is_offered_in_the_rights()
        LoggedIn()
        Query("DELETE FROM M_Staff WHERE St_UserID = 'tclerk'")
        Dim f = Opened(Forms.frmstaffcreation)
        f.txtName.Text = "Test Clerk"
        f.txtUserID.Text = "tclerk"
        f.txtPassword.Text = "pw1"
        Assert.Equal({"The Test Clerk is Saved Successfully"}, Press(f.Button_Save))
        ' St_Code IS NULL shows an empty code box is stored as NULL, and St_Active = 1 matches the
        ' active box being checked when nothing touched it.
        Dim id = Scalar("SELECT St_ID FROM M_Staff WHERE St_UserID = 'tclerk' AND St_StaffName = 'Test Clerk' AND St_Password = 'pw1' AND St_Active = 1 AND St_Code IS NULL")
        f.GridView1.PerformDoubleClick(RowOf(f.GridView1, "St_ID", id))
        ' Checked.ToString() gives "True", so the flag can sit in the same string array as the
        ' text fields.
        Assert.Equal({"Test Clerk", "tclerk", "pw1", "True"}, {f.txtName.Text, f.txtUserID.Text, f.txtPassword.Text, f.chkActive.Checked.ToString()})
        f.txtPassword.Text = "pw2"
        f.txtCode.Text = "TC"
        Assert.Equal({"The Test Clerk is Updated Successfully"}, Press(f.Button_Save))
        f.Close()

        Dim rights = Opened(Forms.frmUserRights)
        rights.cmbstaffName.EditValue = id
        Assert.Equal("Test Clerk", rights.cmbstaffName.Text)
        rights.Close()
        ' The login window and the POS login take the user id and password through LoginCheck.
        Dim ds As DataSet = Nothing
        ' Only the updated password "pw2" is tried. On success LoginCheck returns True and fills
        ' ds, whose first table holds the staff row.
        Assert.True(New dbClass().LoginCheck("tclerk", "pw2", ds, 1, ""))
        Assert.Equal("Test Clerk", ds.Tables(0).Rows(0)("St_StaffName"))
        ' Removed with SQL because no staff form is open. The DELETE at the start of this test
        ' also clears anything left by a failed run.
        Query("DELETE FROM M_Staff WHERE St_ID = " & id)
    End Sub

    <Fact>
    Public Sub Each_screen_refuses_its_empty_required_field()
        LoggedIn()
        ' One row with six counts. Joining its values into a string before and after lets a single
        ' Equal prove that no refused save added a row to any of the six tables.
        Dim counts = "SELECT (SELECT COUNT(*) FROM M_Unit), (SELECT COUNT(*) FROM M_Brand), (SELECT COUNT(*) FROM M_Category), " &
                     "(SELECT COUNT(*) FROM M_TaxHeader), (SELECT COUNT(*) FROM M_Header), (SELECT COUNT(*) FROM M_Staff)"
        Dim before = String.Join(",", Query(counts).Rows(0).ItemArray)
        ' Some fields are filled so that each form's check gets past them to the field under test:
        ' the tax has a name but no code, the head a name but no type, the staff a name and user
        ' id but no password.
        Dim tax = Opened(Forms.frmM_Taxmaster)
        tax.txtName.Text = "Test Tax Without Code"
        Dim head = Opened(Forms.frmHeaderMaster)
        head.txtName.Text = "Test Head Without Type"
        Dim staff = Opened(Forms.frmstaffcreation)
        staff.txtName.Text = "Test Staff Without Password"
        staff.txtUserID.Text = "tnopass"
        ' The unit, brand and category screens are opened empty, so their first check, the name,
        ' is the one that fires.
        Dim saves As Button() = {Opened(Forms.UnitMaster).Button_Save, Opened(Forms.BrandName).Button_Save, Opened(Forms.Category).Button_Save,
                                 tax.Button_Save, head.Button_Save, staff.Button_Save}
        ' Select is lazy: Press runs for each button, in array order, only as Assert.Equal
        ' enumerates the results.
        Assert.Equal({"Please Enter the Unit Name", "Please Enter the Brand Name", "Please Enter the Category Name",
                      "Please Enter the Tax Code", "Please Select the Head Type", "Please Enter the Password"},
                     saves.Select(Function(b) Press(b).Single()))
        Assert.Equal(before, String.Join(",", Query(counts).Rows(0).ItemArray))
        ' FindForm returns the screen that owns each button, so all six screens are closed.
        For Each b In saves
            b.FindForm().Close()
        Next
    End Sub
End Class
