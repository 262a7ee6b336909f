Imports System.Drawing
Imports System.Reflection
Imports DevExpress.XtraGrid.Views.Grid
Imports NorriLia._0

''' <summary>002's customers and suppliers: customer and supplier profiles (with the supplier import),
''' the quick customer, the customer points plan and the search field type.</summary>
Public Class PartyTests

    ''' <summary>The state a login and the main window's load leave: company, location, user, settings, POS rights.</summary>
    Private Shared Sub LoggedIn()
        ' The ids and user are set before the three calls below, and the last of those calls
        ' receives G_UserID.
        Install("1")
        G_COID = 1 : G_LID = 1 : G_StID = 1 : G_UserID = "admin"
        ' These three calls take the same arguments in every test, so each test starts from the
        ' same settings and rights.
        AdmApply("")
        ReadPOSSettings(Nothing, Nothing, "")
        Call New dbClass().POSUserRightsReading(G_UserID, "")
    End Sub

    ''' <summary>A country, a state and a route to pick (the masters' tables), made once.</summary>
    Private Shared Function Places() As Integer()
        ' Existence is checked on the country alone, and the state and route are inserted with it,
        ' so all three come from the first run that finds no country.
        If Scalar("SELECT C_ID FROM M_Country WHERE C_Countryname = 'Partyland'") Is Nothing Then
            Query("INSERT INTO M_Country (C_Countryname, C_ShortName, C_status) VALUES ('Partyland', 'PL', 'A')")
            Query("INSERT INTO M_State (St_Statename, St_ShortName, St_status) VALUES ('Party State', 'PS', 'A')")
            Query("INSERT INTO M_Route (R_Routename, R_ShortName, R_status) VALUES ('Party Route', 'PR', 'A')")
        End If
        ' MIN picks the lowest id, which keeps the id stable even if a name appears more than
        ' once. The array order is country, state, route, which the fill helpers index as p(0),
        ' p(1) and p(2).
        Return {CInt(Scalar("SELECT MIN(C_ID) FROM M_Country WHERE C_Countryname = 'Partyland'")),
                CInt(Scalar("SELECT MIN(St_ID) FROM M_State WHERE St_Statename = 'Party State'")),
                CInt(Scalar("SELECT MIN(R_ID) FROM M_Route WHERE R_Routename = 'Party Route'"))}
    End Function

    Private Shared Sub FillCustomer(f As frmCustomerProfile, name As String)
        ' Places is called on every fill; after the first run it only reads ids.
        Dim p = Places()
        ' The form copies the company name into txtHeaderName, the account name checked after the
        ' save.
        f.txtcompanyName.Text = name
        f.txtsupplierName.Text = "Ravi"
        f.cmbGender.EditValue = "F"
        f.cmbStatus.EditValue = "A"
        f.cmbroute.EditValue = p(2)
        f.cmbCountry.EditValue = p(0)
        f.cmbState.EditValue = p(1)
        f.txtMobileNo.Text = "9000000001"
        f.txtAddress.Text = "1 Market Road"
        ' The opening balance of 150 on the DR side and the credit limit of 1000 reach the header
        ' row, stored as 150.00 and 1000.00.
        f.txtopeningbalance.Text = "150"
        f.cmbheaderstatus.EditValue = "DR"
        f.txtCreditLimit.Text = "1000"
    End Sub

    <Fact>
    Public Sub Customer_profile_is_saved_listed_edited_and_deleted()
        LoggedIn()
        ' Customers from earlier runs are removed with their header rows; the LEFT JOIN still
        ' removes a customer that has no header.
        Query("DELETE h, c FROM M_Customer c LEFT JOIN M_Header h ON h.HEAD_ID = c.HEAD_ID WHERE c.CU_CustomerName LIKE 'Asha Test%'")
        Dim f = Opened(Forms.frmCustomerProfile)
        ' With AutoChk on, the code is generated; it is read back below and must be CU followed by
        ' at least three digits.
        f.AutoChk.Checked = True
        FillCustomer(f, "Asha Test")
        Assert.Equal("Asha Test", f.txtHeaderName.Text)
        Assert.Equal({"The Asha Test is Saved Successfully"}, AlertsOf(AddressOf f.btnSave.PerformClick))
        Dim id = Scalar("SELECT CU_ID FROM M_Customer WHERE CU_CustomerName = 'Asha Test'")
        Dim code = CStr(Scalar("SELECT CU_Code FROM M_Customer WHERE CU_ID = " & id))
        Assert.Matches("^CU[0-9]{3,}$", code)
        ' The customer's header row carries type CU, the balance and its side, the credit limit,
        ' and the same code as the customer.
        Assert.Equal("Asha Test:CU:150.00:DR:1000.00:" & code,
                     Scalar("SELECT CONCAT(h.HEAD_NAME, ':', h.HEAD_TYPE, ':', h.AMOUNT, ':', h.DR_CR, ':', h.CreditLimite, ':', h.HEAD_Code) FROM M_Header h JOIN M_Customer c ON c.HEAD_ID = h.HEAD_ID WHERE c.CU_ID = " & id))
        f.Close()

        ' A second opening lists it; a double-click loads it for an update.
        f = Opened(Forms.frmCustomerProfile)
        ' A double-click loads the row and switches the save button to Update. The balance goes
        ' through CDec, so its display format does not matter.
        f.GridViewSupplier.PerformDoubleClick(RowOf(f.GridViewSupplier, "CU_ID", id))
        Assert.Equal({code, "Asha Test", "Ravi", "9000000001", "150.00", "DR", "Update"},
                     {f.txtRollNo.Text, f.txtcompanyName.Text, f.txtsupplierName.Text, f.txtMobileNo.Text, CDec(f.txtopeningbalance.EditValue).ToString("0.00"), CStr(f.cmbheaderstatus.EditValue), f.btnSave.Text})
        f.txtMobileNo.Text = "9000000002"
        f.txtopeningbalance.Text = "90"
        Assert.Equal({"The Asha Test is Updated Successfully"}, AlertsOf(AddressOf f.btnSave.PerformClick))
        Assert.Equal("9000000002:90.00", Scalar("SELECT CONCAT(c.CU_MobileNo, ':', h.AMOUNT) FROM M_Customer c JOIN M_Header h ON h.HEAD_ID = c.HEAD_ID WHERE c.CU_ID = " & id))
        ' After the update, the button is back to Save.
        Assert.Equal("Save", f.btnSave.Text)

        ' The row is loaded again because the update left the form in Save mode.
        f.GridViewSupplier.PerformDoubleClick(RowOf(f.GridViewSupplier, "CU_ID", id))
        Dim alerts As List(Of String) = Nothing
        ' MessagesOf answers the confirmation with Yes. The success alert comes through the nested
        ' AlertsOf, which is assigned to alerts so both lists can be checked.
        Assert.Equal({"Are you Sure to Delete?"}, MessagesOf(Sub() alerts = AlertsOf(AddressOf f.btnDelete.PerformClick), DialogResult.Yes))
        Assert.Equal({"Deleted Successfully."}, alerts)
        Assert.Null(Scalar("SELECT CU_ID FROM M_Customer WHERE CU_ID = " & id))
        ' The delete also removes the header row, found here by type CU and REF_ID.
        Assert.Null(Scalar("SELECT HEAD_ID FROM M_Header WHERE HEAD_TYPE = 'CU' AND REF_ID = " & id))
        Assert.Equal(-1, RowOf(f.GridViewSupplier, "CU_ID", id))
        f.Close()
    End Sub

    <Fact>
    Public Sub Customer_without_a_name_or_with_a_used_code_is_refused()
        LoggedIn()
        Query("DELETE h, c FROM M_Customer c LEFT JOIN M_Header h ON h.HEAD_ID = c.HEAD_ID WHERE c.CU_Code = 'TSTDUP'")
        Dim f = Opened(Forms.frmCustomerProfile)
        ' With AutoChk off, the test can type its own code.
        f.AutoChk.Checked = False
        FillCustomer(f, "Dup Test One")
        ' An empty name is refused with the staff-name text, and nothing is written.
        f.txtcompanyName.EditValue = Nothing
        f.txtRollNo.Text = "TSTDUP"
        Assert.Equal({"Kindly Enter the Staff Name"}, AlertsOf(AddressOf f.btnSave.PerformClick))
        Assert.Null(Scalar("SELECT CU_ID FROM M_Customer WHERE CU_Code = 'TSTDUP'"))

        f.txtcompanyName.Text = "Dup Test One"
        Assert.Equal({"The Dup Test One is Saved Successfully"}, AlertsOf(AddressOf f.btnSave.PerformClick))
        ' AutoChk is set off again before the second entry, and the same code is retyped.
        f.AutoChk.Checked = False
        FillCustomer(f, "Dup Test Two")
        f.txtRollNo.Text = "TSTDUP"
        Assert.Equal({"The Customer Code is already used"}, AlertsOf(AddressOf f.btnSave.PerformClick))
        ' GROUP_CONCAT over the code lists only the first name, so the second customer was not
        ' stored.
        Assert.Equal("Dup Test One", Scalar("SELECT GROUP_CONCAT(CU_CustomerName) FROM M_Customer WHERE CU_Code = 'TSTDUP'"))
        f.Close()
    End Sub

    Private Shared Function Photo() As Bitmap
        ' A small bitmap filled with one colour serves as the photo. The Graphics object is
        ' disposed, and the bitmap is returned for the form to hold.
        Dim b As New Bitmap(8, 8)
        Using g = Graphics.FromImage(b)
            g.Clear(Color.SteelBlue)
        End Using
        Return b
    End Function

    Private Shared Sub FillSupplier(f As frmSupplierProfile, name As String)
        ' The fill leaves out the photo, the supplier name and the credit limit; the no-photo test
        ' relies on the photo being missing.
        Dim p = Places()
        f.txtcompanyName.Text = name
        f.cmbCountry.EditValue = p(0)
        f.cmbState.EditValue = p(1)
        f.txtPhoneNo.Text = "0441234"
        f.txtMobileNo.Text = "9000000003"
        f.txtAddress.Text = "2 Mill Street"
        f.cmbStatus.EditValue = "A"
        f.txtNote.Text = "Weekly"
        f.txtTinNo.Text = "TIN77"
        f.txtopeningbalance.Text = "500"
        f.cmbheaderstatus.EditValue = "CR"
    End Sub

    <Fact>
    Public Sub Supplier_profile_is_saved_listed_edited_and_deleted()
        LoggedIn()
        Query("DELETE h, s FROM M_Supplier s LEFT JOIN M_Header h ON h.HEAD_ID = s.HEAD_ID WHERE s.C_CompanyName LIKE 'Supply Test%'")
        Dim f = Opened(Forms.frmSupplierProfile)
        f.chkAuto.Checked = True
        FillSupplier(f, "Supply Test")
        ' The photo is set before saving because a save without one is refused. The supplier and
        ' header names follow the company name.
        f.picsupplierphotos.EditValue = Photo()
        Assert.Equal({"Supply Test", "Supply Test"}, {f.txtsupplierName.Text, f.txtHeaderName.Text})
        Assert.Equal({"The Supply Test is Saved Successfully"}, AlertsOf(AddressOf f.btnSave.PerformClick))
        Dim id = Scalar("SELECT S_ID FROM M_Supplier WHERE C_CompanyName = 'Supply Test'")
        Dim code = CStr(Scalar("SELECT S_Code FROM M_Supplier WHERE S_ID = " & id))
        Assert.Matches("^SU[0-9]{3,}$", code)
        ' The photo is stored as bytes, and LENGTH shows S_Photo is not empty.
        Assert.True(CLng(Scalar("SELECT LENGTH(S_Photo) FROM M_Supplier WHERE S_ID = " & id)) > 0)
        ' The header row has type SU and the balance of 500 on the CR side; the TIN sits on the
        ' supplier row.
        Assert.Equal("Supply Test:SU:500.00:CR:TIN77", Scalar("SELECT CONCAT(h.HEAD_NAME, ':', h.HEAD_TYPE, ':', h.AMOUNT, ':', h.DR_CR, ':', s.TINNo) FROM M_Header h JOIN M_Supplier s ON s.HEAD_ID = h.HEAD_ID WHERE s.S_ID = " & id))
        f.Close()

        ' A second opening lists it; a click loads it for an update.
        f = Opened(Forms.frmSupplierProfile)
        ' Unlike the customer grid, a single click loads the supplier, photo included.
        f.GridViewSupplier.PerformRowClick(RowOf(f.GridViewSupplier, "S_ID", id))
        Assert.Equal({code, "Supply Test", "9000000003", "Weekly", "Update"}, {f.txtRollNo.Text, f.txtcompanyName.Text, f.txtMobileNo.Text, f.txtNote.Text, f.btnSave.Text})
        Assert.NotNull(f.picsupplierphotos.Image)
        f.txtsupplierName.Text = "R. Kumar"
        f.txtCreditLimit.Text = "2500"
        Dim alerts As List(Of String) = Nothing
        ' Updating a supplier asks for confirmation, answered Yes here; the customer update above
        ' asks nothing.
        Assert.Equal({"Are you Sure to Update?"}, MessagesOf(Sub() alerts = AlertsOf(AddressOf f.btnSave.PerformClick), DialogResult.Yes))
        Assert.Equal({"The Supply Test is Updated Successfully"}, alerts)
        ' The credit limit typed during the update lands in the header's CreditLimite.
        Assert.Equal("R. Kumar:2500.00", Scalar("SELECT CONCAT(s.S_SupplierName, ':', h.CreditLimite) FROM M_Supplier s JOIN M_Header h ON h.HEAD_ID = s.HEAD_ID WHERE s.S_ID = " & id))

        f.GridViewSupplier.PerformRowClick(RowOf(f.GridViewSupplier, "S_ID", id))
        Assert.Equal({"Are you Sure to Delete?"}, MessagesOf(Sub() alerts = AlertsOf(AddressOf f.btnDelete.PerformClick), DialogResult.Yes))
        Assert.Equal({"Deleted Successfully."}, alerts)
        Assert.Null(Scalar("SELECT S_ID FROM M_Supplier WHERE S_ID = " & id))
        Assert.Null(Scalar("SELECT HEAD_ID FROM M_Header WHERE HEAD_TYPE = 'SU' AND REF_ID = " & id))
        f.Close()
    End Sub

    <Fact>
    Public Sub Supplier_without_a_photo_is_refused()
        LoggedIn()
        Dim f = Opened(Forms.frmSupplierProfile)
        f.chkAuto.Checked = True
        FillSupplier(f, "Supply Test Nophoto")
        ' Everything else is filled, so the missing photo alone causes the refusal.
        Assert.Equal({"Kindly Select the Photo"}, AlertsOf(AddressOf f.btnSave.PerformClick))
        Assert.Null(Scalar("SELECT S_ID FROM M_Supplier WHERE C_CompanyName = 'Supply Test Nophoto'"))
        f.Close()
    End Sub

    ''' <summary>A workbook with one sheet "Sheet1" holding the given rows (first row the header), as Excel writes it.</summary>
    Private Shared Function Workbook(ParamArray rows As String()) As String
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "party-xlsx-" & Guid.NewGuid().ToString("N"))
        Dim write = Sub(name As String, text As String)
                        Dim file = IO.Path.Combine(dir, name)
                        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(file))
                        IO.File.WriteAllText(file, "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?>" & text)
                    End Sub
        write("[Content_Types].xml", "<Types xmlns=""http://schemas.openxmlformats.org/package/2006/content-types""><Default Extension=""rels"" ContentType=""application/vnd.openxmlformats-package.relationships+xml""/><Default Extension=""xml"" ContentType=""application/xml""/><Override PartName=""/xl/workbook.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.sheet.main+xml""/><Override PartName=""/xl/worksheets/sheet1.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.worksheet+xml""/></Types>")
        write("_rels/.rels", "<Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/officeDocument"" Target=""xl/workbook.xml""/></Relationships>")
        write("xl/workbook.xml", "<workbook xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main"" xmlns:r=""http://schemas.openxmlformats.org/officeDocument/2006/relationships""><sheets><sheet name=""Sheet1"" sheetId=""1"" r:id=""rId1""/></sheets></workbook>")
        write("xl/_rels/workbook.xml.rels", "<Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/worksheet"" Target=""worksheets/sheet1.xml""/></Relationships>")
        ' Each string becomes cell A of its own row. Workbook("Company Name", "Import Test Alpha",
        ' "Import Test Beta") therefore gives the header in A1 and data in A2 and A3.
        Dim cells = rows.Select(Function(r, i) String.Format("<row r=""{0}""><c r=""A{0}"" t=""inlineStr""><is><t>{1}</t></is></c></row>", i + 1, Security.SecurityElement.Escape(r)))
        write("xl/worksheets/sheet1.xml", "<worksheet xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main""><sheetData>" & String.Concat(cells) & "</sheetData></worksheet>")
        Dim xlsx = dir & ".xlsx"
        IO.Compression.ZipFile.CreateFromDirectory(dir, xlsx)
        IO.Directory.Delete(dir, True)
        Return xlsx
    End Function

    ''' <summary>Types a file name into an open file dialog's window and presses Open, as a user does.</summary>
    Private Shared Sub PickFile(dialog As FileDialog, file As String)
        ' This runs inside the dialog handler while the form's file dialog is open; the fields are
        ' private FileDialog fields found by name.
        Dim field = Function(name As String) GetType(FileDialog).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)
        DirectCast(field("fileNameComboBox"), ComboBox).Text = file
        DirectCast(field("openSaveButton"), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub Supplier_import_saves_each_row_of_the_workbook()
        LoggedIn()
        Query("DELETE h, s FROM M_Supplier s LEFT JOIN M_Header h ON h.HEAD_ID = s.HEAD_ID WHERE s.C_CompanyName LIKE 'Import Test%'")
        Dim xlsx = Workbook("Company Name", "Import Test Alpha", "Import Test Beta")
        Dim f = Opened(Forms.frmSupplierProfile)
        ' The import takes the auto code, country, state, status and DR/CR side from the form, so
        ' they are set first; the checks below find them on each imported row.
        f.chkAuto.Checked = True
        f.cmbCountry.EditValue = Places()(0)
        f.cmbState.EditValue = Places()(1)
        f.cmbStatus.EditValue = "A"
        f.cmbheaderstatus.EditValue = "CR"
        ' The dialog instance is fetched before the click, so the handler can fill it while
        ' btnImport waits.
        Dim dialog = DirectCast(f.GetType().GetField("filedialog", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), FileDialog)
        Dim alerts As List(Of String) = Nothing
        WithDialogs(Sub() alerts = AlertsOf(AddressOf f.btnImport.PerformClick), Sub(d) PickFile(dialog, xlsx))
        ' The two alerts match the two data rows; the header row is not imported as a supplier.
        Assert.Equal(2, alerts.Count)
        Dim saved = Query("SELECT s.C_CompanyName, s.S_SupplierName, s.S_Code, s.S_Country, h.HEAD_NAME, h.DR_CR FROM M_Supplier s JOIN M_Header h ON h.HEAD_ID = s.HEAD_ID WHERE s.C_CompanyName LIKE 'Import Test%' ORDER BY s.S_ID")
        Assert.Equal({"Import Test Alpha", "Import Test Beta"}, saved.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("C_CompanyName"))))
        ' Each imported supplier gets a header named like its company.
        Assert.Equal({"Import Test Alpha", "Import Test Beta"}, saved.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("HEAD_NAME"))))
        Assert.All(saved.Rows.Cast(Of DataRow)(), Sub(r)
                                             Assert.Matches("^SU[0-9]{3,}$", CStr(r("S_Code")))
                                             Assert.Equal(Places()(0), CInt(r("S_Country")))
                                             Assert.Equal("CR", r("DR_CR"))
                                         End Sub)
        ' The grid is refreshed after the import.
        Assert.Equal(2, f.GridViewSupplier.RowCount)
        f.Close()
        IO.File.Delete(xlsx)
    End Sub

    ''' <summary>The customer list the POS forms hand to frmcustomer (ProfileLoad's third table).</summary>
    Private Shared Function CustomerList() As DataTable
        Dim ds As New DataSet
        ' ProfileLoad is called directly here. Fill opens and closes the connection itself and
        ' puts each result set in its own table.
        Using conn As New MySqlConnector.MySqlConnection(ConnectionString), da As New MySqlConnector.MySqlDataAdapter("CALL ProfileLoad('Cust')", conn)
            da.Fill(ds)
        End Using
        ' Index 2 is the third result set.
        Return ds.Tables(2)
    End Function

    <Fact>
    Public Sub Quick_customer_adds_a_customer_and_picks_one()
        LoggedIn()
        Query("DELETE h, c FROM M_Customer c LEFT JOIN M_Header h ON h.HEAD_ID = c.HEAD_ID WHERE c.CU_CustomerName LIKE 'QUICK TEST%'")
        Dim alerts As New List(Of String)
        Dim result As DialogResult
        WithDialogs(Sub()
                        Forms.frmcustomer.ShowDialog(CustomerList())
                        ' DialogResult is read from the default instance after ShowDialog has
                        ' returned.
                        result = Forms.frmcustomer.DialogResult
                    End Sub,
                    Sub(d)
                        Dim f = DirectCast(d, frmcustomer)
                        ' New shows the name entry, and the customer box and name are set before
                        ' the first try.
                        f.btnNew.PerformClick()
                        Assert.True(f.txtCustomerName.Visible)
                        f.chkcustomer.Checked = True
                        f.txtCustomerName.Text = "QUICK TEST"
                        ' No mobile number: refused, the entry stays open.
                        alerts.AddRange(AlertsOf(AddressOf f.btnLogin.PerformClick))
                        ' The refused save leaves the dialog open, so the handler can fill in the
                        ' phone and address and try again.
                        Assert.True(f.Visible)
                        f.txtPhoneNo.Text = "9000000004"
                        f.txtaddress.Text = "3 Lake View"
                        alerts.AddRange(AlertsOf(AddressOf f.btnLogin.PerformClick))
                    End Sub)
        Assert.Equal({"Kindly Enter the Mobile Number", "The QUICK TEST is Saved Successfully"}, alerts)
        ' Saving a new customer closes the dialog with Yes; the pick below closes it with OK.
        Assert.Equal(DialogResult.Yes, result)
        ' After the save, G_HeaderID holds the new customer's code, which the query matches
        ' against CU_Code.
        Dim code = CStr(G_HeaderID)
        Assert.Equal("QUICK TEST:9000000004:3 Lake View:A:QUICK TEST:CU",
                     Scalar("SELECT CONCAT(c.CU_CustomerName, ':', c.CU_MobileNo, ':', c.CU_address, ':', c.CU_Status, ':', h.HEAD_NAME, ':', h.HEAD_TYPE) FROM M_Customer c JOIN M_Header h ON h.HEAD_ID = c.HEAD_ID WHERE c.CU_Code = '" & code & "'"))

        ' Opened again with the list reloaded, it picks the customer just added.
        G_HeaderID = Nothing
        ' G_HeaderID was cleared just above, so the final assertion shows the pick set it.
        ' CustomerList is called again so the list includes the new customer.
        WithDialogs(Sub()
                        Forms.frmcustomer.ShowDialog(CustomerList())
                        result = Forms.frmcustomer.DialogResult
                    End Sub,
                    Sub(d)
                        Dim f = DirectCast(d, frmcustomer)
                        Assert.False(f.txtCustomerName.Visible)
                        ' The account box is keyed by code and displays the name.
                        f.cmbaccountname.EditValue = code
                        Assert.Equal("QUICK TEST", f.cmbaccountname.Text)
                        f.btnLogin.PerformClick()
                    End Sub)
        Assert.Equal(DialogResult.OK, result)
        Assert.Equal(code, G_HeaderID)
    End Sub

    <Fact>
    Public Sub Customer_points_plan_is_saved_and_shown_again()
        LoggedIn()
        ' The current plan row is captured first because the test overwrites it.
        Dim plan = Query("SELECT Scheme, SchemeValue, ScemePntAmt, SchStatus FROM M_CustomerScheme")
        ' In Finally, the captured row is written back through CustomerScheme_Insert.
        ' InvariantCulture keeps decimal points as "." in the SQL, and ItemArray supplies the four
        ' columns as {0} to {3}. If the table was empty, nothing is written back.
        Try
            PlanIsSavedAndShownAgain()
        Finally
            ' The shop's one plan is put back as it was.
            If plan.Rows.Count > 0 Then Query(String.Format(Globalization.CultureInfo.InvariantCulture, "CALL CustomerScheme_Insert('{0}', {1}, {2}, '{3}')", plan.Rows(0).ItemArray))
        End Try
    End Sub

    Private Sub PlanIsSavedAndShownAgain()
        Dim f = Opened(Forms.frmCustomerPlan)
        f.cmbAwards.EditValue = "PP"
        f.txtvalue.Text = "2"
        f.txtPointamt.Text = "100"
        f.cmbStatus.EditValue = "A"
        Assert.Equal({"The Point is Saved Successfully"}, AlertsOf(AddressOf f.btnSave.PerformClick))
        ' The value is stored with four decimals and the point amount with two.
        Assert.Equal("PP:2.0000:100.00:A", Scalar("SELECT CONCAT(Scheme, ':', SchemeValue, ':', ScemePntAmt, ':', SchStatus) FROM M_CustomerScheme"))
        f.Close()

        f = Opened(Forms.frmCustomerPlan)
        ' Reloaded values are formatted "0.##", so 2.0000 compares as 2 and 100.00 as 100.
        Assert.Equal({"PP", "2", "100", "A"}, {CStr(f.cmbAwards.EditValue), CDec(f.txtvalue.EditValue).ToString("0.##"), CDec(f.txtPointamt.EditValue).ToString("0.##"), CStr(f.cmbStatus.EditValue)})
        ' A percentage plan needs no point amount; the one plan is changed, not added to.
        f.cmbAwards.EditValue = "PE"
        ' Choosing PE disables the point amount at once.
        Assert.False(f.txtPointamt.Enabled)
        f.txtvalue.Text = "5"
        f.txtPointamt.EditValue = Nothing
        Assert.Equal({"The Percentage % is Saved Successfully"}, AlertsOf(AddressOf f.btnSave.PerformClick))
        ' A COUNT(*) of 1 shows the save replaced the plan, and the cleared point amount is stored
        ' as 0.00.
        Assert.Equal("1:PE:5.0000:0.00", Scalar("SELECT CONCAT(COUNT(*), ':', MIN(Scheme), ':', MIN(SchemeValue), ':', MIN(ScemePntAmt)) FROM M_CustomerScheme"))
        f.Close()
    End Sub

    <Fact>
    Public Sub Customer_points_plan_without_a_status_is_refused()
        LoggedIn()
        Dim f = Opened(Forms.frmCustomerPlan)
        ' This snapshot lets the test show that the refused save changed nothing.
        Dim before = Scalar("SELECT CONCAT(Scheme, ':', SchemeValue) FROM M_CustomerScheme")
        f.cmbAwards.EditValue = "PP"
        f.cmbStatus.EditValue = Nothing
        f.txtvalue.Text = "9"
        ' The expected text keeps a space on each side of the line break.
        Assert.Equal({"Please Select the Category Name " & Environment.NewLine & " Active/Inactive"}, AlertsOf(AddressOf f.btnSave.PerformClick))
        Assert.Equal(before, Scalar("SELECT CONCAT(Scheme, ':', SchemeValue) FROM M_CustomerScheme"))
        f.Close()
    End Sub

    <Fact>
    Public Sub Search_field_type_sets_what_the_stock_search_looks_for()
        LoggedIn()
        ' The report form is created but never shown. Pressing its barcode button's repository
        ' item directly opens frmFieldType as a dialog.
        Dim stock As New frmStockadm_rpt
        ' An empty EditorButton is enough to build the event arguments.
        Dim press = Sub() stock.RepositoryItemButtonEditBarcode.RaiseButtonPressed(Nothing, New DevExpress.XtraEditors.Controls.ButtonPressedEventArgs(New DevExpress.XtraEditors.Controls.EditorButton()))
        WithDialogs(press, Sub(d)
                               Dim f = DirectCast(d, frmFieldType)
                               ' Index 1 with OK stores 1 in Columntype and retitles the search
                               ' bar item to Material Name.
                               f.ImageListBoxControl1.SelectedIndex = 1
                               f.btnOk.PerformClick()
                           End Sub)
        Assert.Equal(1, Columntype)
        Assert.Equal("Material Name :", stock.BareditBarcode.Caption)

        ' Opened again it shows the choice; Cancel keeps it.
        Dim shown As Integer = -1
        WithDialogs(press, Sub(d)
                               Dim f = DirectCast(d, frmFieldType)
                               ' The dialog opens on the stored choice.
                               shown = f.ImageListBoxControl1.SelectedIndex
                               f.ImageListBoxControl1.SelectedIndex = 0
                               ' Exit discards the changed selection, so both the global and the
                               ' caption stay as they were.
                               f.btnExit.PerformClick()
                           End Sub)
        Assert.Equal(1, shown)
        Assert.Equal(1, Columntype)
        Assert.Equal("Material Name :", stock.BareditBarcode.Caption)
        ' The form is disposed explicitly because it was never shown or closed.
        stock.Dispose()
    End Sub
End Class
