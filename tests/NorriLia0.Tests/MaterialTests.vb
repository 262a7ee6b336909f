Imports System.Reflection
Imports DevExpress.XtraGrid.Views.Grid
Imports NorriLia._0

''' <summary>002's material jobs: material master, material search, link retail product, star items,
''' scan product and the migration from Excel.</summary>
Public Class MaterialTests

    ''' <summary>The state a login leaves (company, location, user), with the test materials of earlier runs removed.</summary>
    Private Shared Sub LoggedIn()
        Install("1")
        ' Each test starts from these ids. Location 1 matches the LID = 1 that the stock queries
        ' use and the LoadPOS(1, 1) call, so changing G_LID means changing those too.
        G_COID = 1 : G_LID = 1 : G_StID = 1 : G_UserID = "admin"
        ' The multi-table DELETE with LEFT JOINs removes a material together with its M_MaterialTR
        ' rows and their M_Stock rows. It still removes a material that has no rows in either
        ' table. Only names matching TEST MAT% are touched, which is why the product names below
        ' carry that prefix.
        Query("DELETE s, t, m FROM M_Material m LEFT JOIN M_MaterialTR t ON t.M_ID = m.M_ID LEFT JOIN M_Stock s ON s.M_TRID = t.M_TRID WHERE m.MaterialName LIKE 'TEST MAT%'")
    End Sub

    ''' <summary>A dialog handler that acts once, however often the dialog's messages let the timer tick again.</summary>
    Private Shared Function Once(act As Action(Of Form)) As Action(Of Form)
        ' The flag lives in the closure, so each call of Once gets its own flag. The first call of
        ' the returned handler runs act, and every later call returns at once.
        Dim done = False
        Return Sub(d)
                   If done Then Return
                   done = True
                   act(d)
               End Sub
    End Function

    ''' <summary>Fills the material master's entry fields and presses Save; the messages it showed.</summary>
    Private Shared Function SaveProduct(f As MaterialMaster, barcode As String, name As String, cost As Decimal, rate As Decimal) As List(Of String)
        ' Only the fields a save reads are set; the material code stays as the form generated it.
        ' The first test shows that category 2 is stored as GROCERY and tax 2 as SST 6%.
        f.txtbarcode.Text = barcode
        f.txtitemname.Text = name
        f.cmbUnit.EditValue = 1
        f.cmbCategory.EditValue = 2
        f.cmbTax.EditValue = 2
        f.txtPurchaserate.EditValue = cost
        f.txtsellinRate.EditValue = rate
        ' Only the MessagesOf list is returned, so a refusal comes back directly. A success text
        ' arrives through AlertsOf, so callers wrap this call in AlertsOf to catch it.
        Return MessagesOf(AddressOf f.btnsave.PerformClick)
    End Function

    ''' <summary>A product made in the material master (closed again); its M_TRID.</summary>
    Private Shared Function NewProduct(barcode As String, name As String, cost As Decimal, rate As Decimal) As Integer
        ' A fresh form is used each time and closed after the save, so the calling test opens its
        ' own form and finds the product already in its list.
        Dim f = Opened(New MaterialMaster)
        ' The alert list is discarded: setup counts on the save going through, and the lookup
        ' below reads the new row.
        AlertsOf(Sub() SaveProduct(f, barcode, name, cost, rate))
        f.Close()
        ' The lookup goes by barcode, which picks out one product because the master refuses a
        ' barcode already in use.
        Return CInt(Scalar("SELECT M_TRID FROM V_Material WHERE MBarcode = '" & barcode & "'"))
    End Function

    <Fact>
    Public Sub Material_master_adds_lists_and_edits_a_product_the_POS_finds()
        LoggedIn()
        Dim f = Opened(Forms.MaterialMaster)
        ' This is the code the form proposes before saving. After the save it is stored as MN_ID
        ' and the form moves on to another code.
        Dim code = f.txtmaterialcode.Text
        ' The pattern allows four or more digits after M, so codes keep matching as the count
        ' grows past 9999.
        Assert.Matches("^M[0-9]{4,}$", code)
        Dim shown As List(Of String) = Nothing
        ' shown is assigned inside the lambda, so one click yields both lists: the success text
        ' through AlertsOf and an empty MessagesOf list.
        Assert.Equal({"The TEST MAT SOAP is Saved Successfully"}, AlertsOf(Sub() shown = SaveProduct(f, "TM1001", "TEST MAT SOAP", 5D, 8D)))
        Assert.Empty(shown)
        Dim saved = Query("SELECT * FROM V_Material WHERE MBarcode = 'TM1001'").Rows(0)
        ' SaveProduct never sets a short name, yet it equals the item name. MN_ID is the code read
        ' before saving.
        Assert.Equal({"TEST MAT SOAP", "TEST MAT SOAP", code, "GROCERY", "SST 6%"}, {saved("MaterialName"), saved("ShortName"), saved("MN_ID"), saved("MaterialCategory"), saved("Taxheader")})
        ' MRPRate follows the sales rate. The margin is taken on the sales rate: (8 − 5) / 8 × 100
        ' = 37.5, whereas a margin on cost would give 60.
        Assert.Equal(New Object() {5D, 8D, 8D, 37.5D}, {saved("PurchaseRate"), saved("SalesRate"), saved("MRPRate"), saved("Margin")})
        ' A new product already has a stock row at location 1 holding zero; the delete test later
        ' edits that row.
        Assert.Equal(0D, CDec(Scalar("SELECT S_Quantity FROM M_Stock WHERE LID = 1 AND M_TRID = " & saved("M_TRID"))))
        Assert.NotEqual(code, f.txtmaterialcode.Text)
        Dim row = RowOf(f.GridViewMaterialView, "MBarcode", "TM1001")
        Assert.True(row >= 0)

        ' A row click loads the product, including print name and category, so the next save
        ' updates it rather than adding another.
        f.GridViewMaterialView.PerformRowClick(row)
        Assert.Equal({"TEST MAT SOAP", "TEST MAT SOAP", code}, {f.txtitemname.Text, f.txtprintname.Text, f.txtmaterialcode.Text})
        Assert.Equal(2, f.cmbCategory.EditValue)
        ' Only the sales rate changes, and the check below reads it straight from M_MaterialTR.
        f.txtsellinRate.EditValue = 10D
        Assert.Equal({"The TEST MAT SOAP is Updated Successfully"}, AlertsOf(AddressOf f.btnsave.PerformClick))
        Assert.Equal(10D, CDec(Scalar("SELECT SalesRate FROM M_MaterialTR WHERE MBarcode = 'TM1001'")))
        f.Close()

        ' The POS reads it by barcode from LoadPOS and its details from GetMeterial.
        Dim listed = Query("CALL LoadPOS(1, 1)").Select("MBarcode = 'TM1001'")(0)
        ' The M_TRID comes from the POS list rather than from the save, so this checks the id the
        ' POS itself holds. FixedPrice follows the updated sales rate of 10, Tax 6 matches the SST
        ' 6% header, and stock is zero.
        Dim m = New dbClass().GetMeterial(CInt(listed("M_TRID")), 1, 1D).Tables(0).Rows(0)
        Assert.Equal({"TEST MAT SOAP", "Number", "S"}, {m("MaterialName"), m("UnitName"), m("DisType")})
        Assert.Equal(New Object() {10D, 10D, 6D, 0D}, {m("SalesRate"), m("FixedPrice"), m("Tax"), m("S_Quantity")})
    End Sub

    <Fact>
    Public Sub Material_master_refuses_an_empty_name_a_rate_below_cost_and_a_used_barcode()
        LoggedIn()
        ' This existing product supplies the barcode that the third attempt reuses.
        NewProduct("TM2001", "TEST MAT RICE", 10D, 12D)
        Dim f = Opened(New MaterialMaster)
        ' Each attempt fixes the fault of the one before it. The empty name, the rate of 7 below
        ' the cost of 9, and the used barcode are therefore each met with the other fields valid.
        ' Every refusal comes back from MessagesOf.
        Assert.Equal({"Please Enter the Product Name"}, SaveProduct(f, "TM2002", "", 1D, 2D))
        Assert.Equal({"Sales Rate Can't Be Less Than Cost Price"}, SaveProduct(f, "TM2002", "TEST MAT FLOUR", 9D, 7D))
        Assert.Equal({"This Barcode already Exists"}, SaveProduct(f, "TM2001", "TEST MAT FLOUR", 1D, 2D))
        ' None of the three refused saves wrote a material.
        Assert.Null(Scalar("SELECT M_ID FROM M_Material WHERE MaterialName = 'TEST MAT FLOUR'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub Barcode_enter_brings_up_the_saved_product_and_auto_takes_the_item_code()
        LoggedIn()
        NewProduct("TM3001", "TEST MAT TEA", 3D, 4D)
        Dim f = Opened(New MaterialMaster)
        f.txtbarcode.Text = "TM3001"
        ' Enter on the barcode box loads the saved product into the form, with the rate shown to
        ' two decimals.
        Press(f.txtbarcode, Keys.Enter)
        Assert.Equal({"TEST MAT TEA", "4.00"}, {f.txtitemname.Text, f.txtsellinRate.Text})
        ' Delete becomes available once a saved product is loaded.
        Assert.True(f.btnDelete.Enabled)
        ' Clearing leaves an empty entry with a new material code, which is read next.
        f.btnclear.PerformClick()
        Dim code = f.txtmaterialcode.Text
        ' With auto number on and no barcode typed, the save uses the material code as the
        ' barcode, as the lookup by name shows.
        f.ChkAutoNumber.Checked = True
        AlertsOf(Sub() SaveProduct(f, "", "TEST MAT COFFEE", 3D, 4D))
        Assert.Equal(code, Scalar("SELECT MBarcode FROM V_Material WHERE MaterialName = 'TEST MAT COFFEE'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub A_product_holding_stock_is_not_deleted()
        LoggedIn()
        Dim id = NewProduct("TM4001", "TEST MAT SALT", 1D, 2D)
        ' Stock is set straight in the table, on every stock row of the product, to make it hold 3
        ' units.
        Query("UPDATE M_Stock SET S_Quantity = 3 WHERE M_TRID = " & id)
        Dim f = Opened(New MaterialMaster)
        ' The form is opened after NewProduct, so it lists the product; RowOf finds its row by
        ' M_TRID.
        f.GridViewMaterialView.PerformRowClick(RowOf(f.GridViewMaterialView, "M_TRID", id))
        ' While stock is held, the delete is refused through a message box and the row stays.
        Assert.Equal({"The Product has Stock, it can't be Deleted"}, MessagesOf(AddressOf f.btnDelete.PerformClick))
        Assert.NotNull(Scalar("SELECT M_TRID FROM M_MaterialTR WHERE M_TRID = " & id))
        ' Once the stock is back to zero, the same loaded product can be deleted without reloading
        ' it.
        Query("UPDATE M_Stock SET S_Quantity = 0 WHERE M_TRID = " & id)
        Assert.Equal({"The TEST MAT SALT is Deleted Successfully"}, AlertsOf(AddressOf f.btnDelete.PerformClick))
        Assert.Null(Scalar("SELECT M_ID FROM M_Material WHERE MaterialName = 'TEST MAT SALT'"))
        ' RowOf gives −1 for a row absent from the grid, so the list was refreshed after the
        ' delete.
        Assert.Equal(-1, RowOf(f.GridViewMaterialView, "M_TRID", id))
        f.Close()
    End Sub

    <Fact>
    Public Sub Material_search_lists_the_batches_of_a_barcode_and_returns_the_one_picked()
        LoggedIn()
        Dim id = NewProduct("TM5001", "TEST MAT SUGAR", 2D, 3D)
        ' The search reads these globals: a barcode with no material id lists the rows with that
        ' barcode. G_M_TRID is cleared so the assertion below proves that OK set it.
        G_Barcode = "TM5001" : GMN_ID = 0 : G_M_TRID = 0
        Dim rows = 0, described = ""
        ' ShowDialog blocks, so the checks run in the handler WithDialogs calls while the dialog
        ' is open. Here OK closes the dialog and hands back the single listed row's M_TRID.
        WithDialogs(Sub() Forms.MSearch.ShowDialog(1), Sub(d)
                                                           Dim s = DirectCast(d, MSearch)
                                                           rows = s.GridViewMSearch.RowCount
                                                           described = s.txtMaterialValue.Text & "/" & s.txtCatergoryvalue.Text
                                                           s.btnOk.PerformClick()
                                                       End Sub)
        Assert.Equal(1, rows)
        Assert.Equal("TEST MAT SUGAR/GROCERY", described)
        Assert.Equal(id, G_M_TRID)

        ' With a material id set, its batches are listed instead.
        GMN_ID = CInt(Scalar("SELECT M_ID FROM M_MaterialTR WHERE M_TRID = " & id)) : G_Barcode = ""
        ' Using disposes this separate instance, unlike the shared Forms.MSearch above.
        Using search As New MSearch
            WithDialogs(Sub() search.ShowDialog(1), Sub(d) rows = search.GridViewMSearch.GetRowCellValue(0, "M_TRID"))
        End Using
        Assert.Equal(id, rows)
        ' GMN_ID is shared state; resetting it leaves later tests without a material id set.
        GMN_ID = 0
    End Sub

    <Fact>
    Public Sub Link_retail_product_saves_the_linked_items_rates()
        LoggedIn()
        NewProduct("TM6001", "TEST MAT OIL CARTON", 50D, 60D)
        ' The bottle is the item linked to the carton, and its M_TRID is what the checks below
        ' expect.
        Dim link = NewProduct("TM6002", "TEST MAT OIL BOTTLE", 5D, 6D)
        Dim shown As List(Of String) = Nothing, filled = ""
        ' MessagesOf wraps the whole dialog, so it collects the box shown as the dialog opens as
        ' well as the one from the first Enter. Once keeps those boxes from running the handler a
        ' second time.
        shown = MessagesOf(Sub() WithDialogs(Sub() Call New frmLinkRetailProduct().ShowDialog("", "TM6001", ""),
            Once(Sub(d)
                Dim f = DirectCast(d, frmLinkRetailProduct)
                filled = f.lblproductname.Text
                ' Enter with the search box still empty produces the "Please Enter Barcode" box.
                Press(f.cmbMaterialSearch2, Keys.Enter)
                f.cmbMaterialSearch2.Text = "TM6002"
                ' Typing the bottle's barcode and pressing Enter fills the link name and id fields
                ' read next.
                Press(f.cmbMaterialSearch2, Keys.Enter)
                filled &= "/" & f.txtlinkproduct.Text & "/" & f.txtlinkmaterialId.Text
                ' The update writes these rates onto the linked item, and the wholesale rate also
                ' lands in FixedRate.
                f.txtlinksales.EditValue = 6.5D
                f.txtlinkwholesale.EditValue = 6.2D
                ' The update's alert is collected and dropped; the saved rates are checked once
                ' the dialog has closed.
                AlertsOf(AddressOf f.btnUpdate.PerformClick)
            End Sub)))
        ' The carton has no linked item yet, and an empty link barcode is refused.
        Assert.Equal({" No BarCode Data Found", "Please Enter Barcode"}, shown)
        Assert.Equal("TEST MAT OIL CARTON/TEST MAT OIL BOTTLE/" & link, filled)
        Dim saved = Query("SELECT SalesRate, WholesaleRate, FixedRate FROM M_MaterialTR WHERE M_TRID = " & link).Rows(0)
        ' The ItemArray order follows the SELECT columns.
        Assert.Equal(New Object() {6.5D, 6.2D, 6.2D}, saved.ItemArray)
    End Sub

    <Fact>
    Public Sub Star_item_offers_product_names_and_checks_the_prices()
        LoggedIn()
        NewProduct("TM7001", "TEST MAT STAR BREAD", 2D, 3D)
        Dim shown As List(Of String) = Nothing, result = DialogResult.None, picked = ""
        shown = MessagesOf(Sub() WithDialogs(Sub() result = Forms.frmStarItems.ShowDialog(),
            Once(Sub(d)
                Dim f = DirectCast(d, frmStarItems)
                ' Only part of the name is typed. Focusing row 0 of the offered names and pressing
                ' Enter copies the full name into the box.
                f.cmbMaterialName.Text = "TEST MAT STAR"
                f.GridView1.FocusedRowHandle = 0
                f.GridView1.PerformKeyDown(Keys.Enter)
                picked = f.cmbMaterialName.Text
                ' An MRP of 2 below the sales rate of 3 is refused with the box checked below, and
                ' the dialog stays open for the next try.
                f.txtMRPRate.EditValue = 2D
                f.txtSalesRate.EditValue = 3D
                f.btnOk.PerformClick()
                ' An MRP of 3.5, above the sales rate of 3, passes and closes the dialog with OK.
                f.txtMRPRate.EditValue = 3.5D
                f.btnOk.PerformClick()
            End Sub)))
        Assert.Equal("TEST MAT STAR BREAD", picked)
        Assert.Equal({"Kindly Check the MRP and Sales Price."}, shown)
        Assert.Equal(DialogResult.OK, result)
        ' The default instance keeps its field values after the dialog closes, so the accepted MRP
        ' can still be read.
        Assert.Equal(3.5D, Forms.frmStarItems.txtMRPRate.EditValue)
    End Sub

    <Fact>
    Public Sub Scan_product_shows_the_name_and_price_of_a_scanned_barcode()
        LoggedIn()
        NewProduct("TM8001", "TEST MAT JUICE", 4D, 5.5D)
        Dim f = Opened(New frmScanProduct)
        f.txtbarcode.EditValue = "TM8001"
        ' A hit shows the name and the price as RM with two decimals, and it empties the box for
        ' the next scan.
        Press(f.txtbarcode, Keys.Enter)
        Assert.Equal({"TEST MAT JUICE", "RM 5.50", ""}, {f.lblproductname.Text, f.lblprice.Text, f.txtbarcode.Text})
        ' A barcode not on file changes nothing shown but says so.
        f.txtbarcode.EditValue = "TM8999"
        Assert.Equal({"This Barcode is not Exists" & Environment.NewLine & "Kindly Refresh(F5) the Windows and Try Again."}, MessagesOf(Sub() Press(f.txtbarcode, Keys.Enter)))
        ' The labels still show the previous product after the miss.
        Assert.Equal({"TEST MAT JUICE", "RM 5.50"}, {f.lblproductname.Text, f.lblprice.Text})
        f.Close()
    End Sub

    ''' <summary>A workbook with one sheet "Sheet1" holding the given rows (first row the header), as Excel writes it.</summary>
    Private Shared Function Workbook(ParamArray rows As String()()) As String
        ' A GUID in the folder name keeps repeated runs apart. The zip is written beside the
        ' folder, under the same name plus .xlsx.
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), "material-xlsx-" & Guid.NewGuid().ToString("N"))
        ' Every part gets the same XML declaration. Directories are created per part, so nested
        ' paths such as xl/worksheets exist.
        Dim write = Sub(name As String, text As String)
                        Dim file = IO.Path.Combine(dir, name)
                        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(file))
                        IO.File.WriteAllText(file, "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?>" & text)
                    End Sub
        ' The content types, the root relationship to the workbook, the workbook naming Sheet1,
        ' and its relationship to worksheets/sheet1.xml together link the package parts.
        write("[Content_Types].xml", "<Types xmlns=""http://schemas.openxmlformats.org/package/2006/content-types""><Default Extension=""rels"" ContentType=""application/vnd.openxmlformats-package.relationships+xml""/><Default Extension=""xml"" ContentType=""application/xml""/><Override PartName=""/xl/workbook.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.sheet.main+xml""/><Override PartName=""/xl/worksheets/sheet1.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.worksheet+xml""/></Types>")
        write("_rels/.rels", "<Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/officeDocument"" Target=""xl/workbook.xml""/></Relationships>")
        write("xl/workbook.xml", "<workbook xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main"" xmlns:r=""http://schemas.openxmlformats.org/officeDocument/2006/relationships""><sheets><sheet name=""Sheet1"" sheetId=""1"" r:id=""rId1""/></sheets></workbook>")
        write("xl/_rels/workbook.xml.rels", "<Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/worksheet"" Target=""worksheets/sheet1.xml""/></Relationships>")
        ' Each value becomes an inline-string cell, so no shared-strings part is needed. The
        ' reference is the letter ChrW(65 + c) plus the 1-based row, so the third value of the
        ' second row is C2. Letters past Z are not produced, which limits a row to 26 cells.
        ' Escape keeps &, < and > in values from breaking the XML.
        Dim cells = rows.Select(Function(r, i) String.Format("<row r=""{0}"">{1}</row>", i + 1,
            String.Concat(r.Select(Function(v, c) String.Format("<c r=""{0}{1}"" t=""inlineStr""><is><t>{2}</t></is></c>", ChrW(65 + c), i + 1, Security.SecurityElement.Escape(v))))))
        write("xl/worksheets/sheet1.xml", "<worksheet xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main""><sheetData>" & String.Concat(cells) & "</sheetData></worksheet>")
        Dim xlsx = dir & ".xlsx"
        ' CreateFromDirectory puts the folder's contents at the zip root, which the part names
        ' above rely on.
        IO.Compression.ZipFile.CreateFromDirectory(dir, xlsx)
        ' The temporary folder is removed; the .xlsx file remains for the caller to delete.
        IO.Directory.Delete(dir, True)
        Return xlsx
    End Function

    ''' <summary>Chooses a workbook with "..." as a user does (the file name typed into the dialog, then Open).</summary>
    Private Shared Sub Browse(f As frmMigrationMaster, file As String)
        ' The form's private filedialog field is read by reflection. If that field were renamed,
        ' GetField would return Nothing and this line would throw a NullReferenceException.
        Dim dialog = DirectCast(f.GetType().GetField("filedialog", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), FileDialog)
        ' The handler types the file name into FileDialog's private fileNameComboBox and clicks
        ' openSaveButton, both fields looked up by name.
        Dim field = Function(name As String) GetType(FileDialog).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)
        WithDialogs(AddressOf f.btnfilebrowser.PerformClick, Sub(d)
                                                                DirectCast(field("fileNameComboBox"), ComboBox).Text = file
                                                                DirectCast(field("openSaveButton"), Button).PerformClick()
                                                            End Sub)
    End Sub

    <Fact>
    Public Sub Migration_imports_products_then_their_barcodes_rates_and_stock()
        LoggedIn()
        ' The first array is the header row. The grid later shows two rows, so the header is not
        ' loaded as data.
        Dim names = Workbook({"Item Name", "Short Name", "Category", "Brand", "Department", "Manufacturer"},
                             {"Test Mat Import Milk", "MILK 1L", "Test Mat Dairy", "GENERAL", "GENERAL", "GENERAL"},
                             {"Test Mat Import Cheese", "CHEESE", "Test Mat Dairy", "GENERAL", "GENERAL", "GENERAL"})
        Dim f = Opened(Forms.frmMigrationMaster)
        Browse(f, names)
        Assert.Equal(2, f.GridView1.RowCount)
        ' The first import of new names shows a single box. The products get their short names and
        ' a category taken from the sheet's text.
        Assert.Equal(1, MessagesOf(AddressOf f.SimpleButton1.PerformClick).Count)
        Dim made = Query("SELECT m.ShortName, c.MaterialCategory FROM M_Material m JOIN M_Category c ON c.MC_ID = m.MC_ID WHERE m.MaterialName LIKE 'Test Mat Import%' ORDER BY m.M_ID")
        Assert.Equal({"MILK 1L", "CHEESE"}, made.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("ShortName"))))
        Assert.All(made.Rows.Cast(Of DataRow)(), Sub(r) Assert.Equal("Test Mat Dairy", r("MaterialCategory")))
        ' The same names again are duplicates: one box each, then the closing one.
        Assert.Equal(3, MessagesOf(AddressOf f.SimpleButton1.PerformClick).Count)

        ' The second sheet finds products by name and gives them a barcode, sales, cost and
        ' wholesale rates, and stock. Note that "6.50" is read as 6.5.
        Dim rates = Workbook({"Barcode", "Code", "Name", "Sales", "Cost", "Wholesale", "Stock"},
                             {"TM9001", "1", "Test Mat Import Milk", "6.50", "5", "6", "24"},
                             {"TM9002", "2", "Test Mat Import Cheese", "12", "9", "11", "10"})
        Browse(f, rates)
        Assert.Equal(1, MessagesOf(AddressOf f.SimpleButton2.PerformClick).Count)
        ' Joining M_Stock at location 1 shows the imported stock of 24 landing there.
        Dim milk = Query("SELECT v.MaterialName, v.SalesRate, v.PurchaseRate, v.WholesaleRate, s.S_Quantity FROM V_Material v JOIN M_Stock s ON s.M_TRID = v.M_TRID AND s.LID = 1 WHERE v.MBarcode = 'TM9001'").Rows(0)
        Assert.Equal(New Object() {"Test Mat Import Milk", 6.5D, 5D, 6D, 24D}, milk.ItemArray)
        Assert.NotNull(Scalar("SELECT M_TRID FROM M_MaterialTR WHERE MBarcode = 'TM9002'"))
        f.Close()
        IO.File.Delete(names)
        IO.File.Delete(rates)
        ' The category created by the import is removed here, since LoggedIn's delete only clears
        ' materials.
        Query("DELETE FROM M_Category WHERE MaterialCategory = 'Test Mat Dairy'")
    End Sub
End Class
