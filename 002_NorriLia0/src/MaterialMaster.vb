' Maintains the product master: the form loads the lookup lists and a grid of saved materials
' through one stored procedure, lets the user pick a material by grid row or by entering a known
' barcode, and adds, updates or deletes it through sp_MaterialMaster. txtID carries the state
' between these paths: ClearMethod sets it to 0, ShowMaterial sets it to the material's M_TRID,
' and SaveMethod and btnDelete_Click read it to choose add, update or delete. CalculateMethod
' derives the margin and discount amount from the rates, both while the selling price changes and
' just before a save. After each successful save or delete the form is cleared and LoadMethod
' refills the lists and the grid.
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MaterialMaster
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container exists only when the designer created components that need it,
        ' so it is disposed only on an explicit dispose and only when present.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The controls are declared WithEvents so the Handles clauses further down can bind the click,
    ''' key and value-change events to them.
    ''' </summary>
    Friend WithEvents Txtfixedrate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleSeparator3 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator4 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator5 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator6 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator7 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator8 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator9 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator10 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator11 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator12 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator13 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator15 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator16 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator18 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator19 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator21 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator22 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator23 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator24 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator28 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator29 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnclear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnsave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleSeparator30 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents ChkAutoNumber As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleSeparator31 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents ChkDiscount As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmbTax As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleSeparator34 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator36 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator37 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator20 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents cmbtaxtype As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridSplitContainer1 As DevExpress.XtraGrid.GridSplitContainer
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ImageCollectionMaterialMaster As DevExpress.Utils.ImageCollection
    Friend WithEvents SimpleSeparator2 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator14 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator17 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleSeparator25 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleSeparator26 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents btnLayout As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents barbtnMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents barbtnSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnClear As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl

    ''' <summary>
    ''' One data helper instance serves every query and command the form runs.
    ''' </summary>
    Private ReadOnly dbcls As New dbClass
    ''' <summary>
    ''' Zero means the form holds a new material; any other value is the M_TRID of the material
    ''' shown, and it turns a save into an update and allows a delete.
    ''' </summary>
    Public txtID As Int32
    Private Const caption As String = "Material Master"
    ''' <summary>
    ''' Holds the DataSet of the material last brought up by ShowMaterial.
    ''' </summary>
    Private _dsM As DataSet
    ''' <summary>
    ''' Holds the eight result tables of the load procedure; tables 0 to 6 feed the lookups and
    ''' table 7 feeds the grid, so it must stay alive while they are bound.
    ''' </summary>
    Private _DataSet As DataSet
    Dim Barcode As String
    Dim _MenuSavelayout As DXMenuItem
    Dim errstr As String

    ''decl
    Private _MaterialCode As String
    Private _M_Trid As Integer
    Private _Barcode As String
    Private _purchaseMode As Boolean

    ''decl
    Dim Dt As DataTable
    Dim dtt As DataTable
    Dim proft, s, d, taxx As Decimal
    ''' <summary>
    ''' Remembers the product name as it was before the latest edit, so the print name can tell
    ''' whether it still matches the name.
    ''' </summary>
    Dim valuematerialname As String
    ''' <summary>
    ''' Valueprofit, Profitamt, Valuediscountper, ValuePruchaseRate and valueSalesRate are written
    ''' by CalculateMethod and read by SaveMethod as the values it sends.
    ''' </summary>
    Dim Valueprofit As Decimal
    Dim Profitamt As Decimal
    Dim profitamtboolean As Boolean
    Dim Valuediscountper As Decimal
    Dim salesrateboolean As Boolean
    Dim ValuePurchasetaxamt As Decimal
    Dim ValueProfitper As Decimal
    Dim MTRIDValue As Integer
    Dim taxsal As Decimal
    Dim ValuePurchasedisamt As Decimal
    Dim ValueDiscountamt As Decimal
    Dim ValuePurchaseNetamt As Decimal
    Dim _profitamt As Decimal
    Dim _Disamt As Decimal
    Dim _taxamt As Decimal
    Dim ValuePruchaseRate As Decimal
    Dim valueSalesRate As Decimal

    Private Sub MaterialMaster_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The lookups are filled first, so clearing can put the login's company and location in them.
            LoadMethod()
            ClearMethod()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' MaterialMaster_Load gives units, categories, brands, companies, locations, suppliers and
    ''' taxes for the lookups and, last, the materials the grid lists.
    ''' </summary>
    Private Sub LoadMethod()
        ' VB array bounds are upper indexes, so para(1) holds two parameters.
        Dim para(1) As SqlParameter
        para(0) = New SqlParameter("@COID", MGeneral.G_COID)
        para(1) = New SqlParameter("@LID", MGeneral.G_LID)
        ' The tables are taken by position, so the procedure's result sets must come back in
        ' exactly this order or the lookups bind the wrong columns.
        _DataSet = dbcls._sqlDataAdapter("MaterialMaster_Load", para)
        SetLookUp(cmbUnit, _DataSet.Tables(0), "UID", "UnitName")
        SetLookUp(cmbCategory, _DataSet.Tables(1), "MC_ID", "MaterialCategory")
        SetLookUp(cmbBrand, _DataSet.Tables(2), "B_ID", "BrandName")
        SetLookUp(cmbCompany, _DataSet.Tables(3), "COID", "CompanyName")
        SetLookUp(cmblocation, _DataSet.Tables(4), "LID", "LocationName")
        SetLookUp(cmbSupplierName, _DataSet.Tables(5), "S_ID", "S_SupplierName")
        SetLookUp(cmbTax, _DataSet.Tables(6), "TID", "Taxheader")
        GridControllMaterialView.DataSource = _DataSet.Tables(7)
    End Sub

    ''' <summary>
    ''' Each lookup stores the key column as its EditValue and shows the name column, so the
    ''' EditValue read at save time is the id the procedure expects.
    ''' </summary>
    Private Sub SetLookUp(cmb As LookUpEdit, table As DataTable, valueMember As String, displayMember As String)
        cmb.Properties.DataSource = table
        cmb.Properties.ValueMember = valueMember
        cmb.Properties.DisplayMember = displayMember
    End Sub

    ''' <summary>
    ''' A new product: the next MAT number (BillNoSettings) as its item code, the login's company
    ''' and location, exclusive tax, markdown, active, no rates.
    ''' </summary>
    Private Sub ClearMethod()
        txtID = 0
        ' The code comes from the data helper for the "MAT" format and the login's location and
        ' company, and is kept in _MaterialCode as well as shown.
        _MaterialCode = dbcls.GetBillFormat("MAT", MGeneral.G_LID, MGeneral.G_COID)
        txtmaterialcode.Text = _MaterialCode
        txtbarcode.Text = String.Empty
        txtitemname.Text = String.Empty
        txtprintname.Text = String.Empty
        ' Setting EditValue to Nothing empties each lookup; SaveMethod then refuses to save until
        ' a unit is picked again.
        For Each cmb As LookUpEdit In {cmbUnit, cmbCategory, cmbBrand, cmbSupplierName, cmbTax}
            cmb.EditValue = Nothing
        Next
        cmbCompany.EditValue = MGeneral.G_COID
        cmblocation.EditValue = MGeneral.G_LID
        ' "D" is not "U", so CalculateMethod takes the markdown branch for a new material.
        cmbtaxtype.EditValue = "0"
        cmbmargintype.EditValue = "D"
        cmbStatus.EditValue = "A"
        ' The order matters: setting the selling rate fires CalculateMethod, which writes a
        ' discount amount from the old discount %, and the later zeroing of the discount fields in
        ' this same loop overwrites that amount.
        For Each txt As TextEdit In {txtPurchaserate, txtsellinRate, txtwholesalerate, Txtfixedrate, txtminQty, txtdiscountper, txtdiscountamt}
            txt.EditValue = 0D
        Next
        ChkDiscount.Checked = False
        ChkAutoNumber.Checked = False
        ' With txtID at 0 there is nothing to delete, so the button stays off until ShowMaterial
        ' enables it.
        btnDelete.Enabled = False
        ' The barcode field is the start of the Enter-key chain through the entry fields.
        txtbarcode.Focus()
    End Sub

    ''' <summary>Shows the saved material of one barcode/batch for editing.</summary>
    Private Function ShowMaterial(ByVal M_TRID As Integer, ByRef ErrorMsg As String) As Boolean
        ' A missing DataSet and an empty first table both end in the same "No Data." message, and
        ' the form is then left unchanged.
        _dsM = dbcls.GetMeterial_ID(M_TRID)
        If _dsM Is Nothing OrElse _dsM.Tables(0).Rows.Count = 0 Then
            ErrorMsg = "No Data."
            Return False
        End If
        Dim row As DataRow = _dsM.Tables(0).Rows(0)
        ' Once txtID holds the M_TRID, the next save sends mode "U" for this material instead of
        ' adding a new one.
        txtID = row("M_TRID")
        _M_Trid = txtID
        txtmaterialcode.Text = row("MN_ID").ToString
        txtbarcode.Text = row("MBarcode").ToString
        txtitemname.Text = row("MaterialName").ToString
        txtprintname.Text = row("ShortName").ToString
        ' ValueOf turns DBNull into Nothing, so a missing unit, category, brand, supplier or tax
        ' leaves the lookup empty and the unit check in SaveMethod can still catch it.
        cmbUnit.EditValue = ValueOf(row("UID"))
        cmbCategory.EditValue = ValueOf(row("MC_ID"))
        cmbBrand.EditValue = ValueOf(row("B_ID"))
        cmbSupplierName.EditValue = ValueOf(row("S_ID"))
        cmbTax.EditValue = ValueOf(row("Tax_ID"))
        cmbCompany.EditValue = row("COID")
        cmbtaxtype.EditValue = row("TaxType").ToString
        cmbmargintype.EditValue = row("MarginType").ToString
        cmbStatus.EditValue = row("Status").ToString
        txtPurchaserate.EditValue = row("PurchaseRate")
        ' Setting the selling rate fires CalculateMethod before the discount fields below are
        ' loaded, so its discount amount comes from the previous discount %; the stored discount
        ' amount set two lines later replaces it.
        txtsellinRate.EditValue = row("SalesRate")
        txtwholesalerate.EditValue = row("WholesaleRate")
        Txtfixedrate.EditValue = row("FixedRate")
        txtminQty.EditValue = row("MinQty")
        txtdiscountper.EditValue = row("Discountno")
        txtdiscountamt.EditValue = row("SaleDiscountamt")
        ' The stored NoDiscount flag drives the check box, and SaveMethod writes the box back as
        ' the same flag, so checked means no discount.
        ChkDiscount.Checked = CBool(row("NoDiscount"))
        ChkAutoNumber.Checked = False
        btnDelete.Enabled = True
        Return True
    End Function

    ''' <summary>
    ''' Shared because it uses no form state; any non-null value is returned as it is.
    ''' </summary>
    Private Shared Function ValueOf(value As Object) As Object
        Return If(IsDBNull(value), Nothing, value)
    End Function

    ''' <summary>
    ''' The margin of the selling price over the cost (markup: on the cost, markdown: on the
    ''' selling price, in %) and the discount amount the discount % gives on the selling price.
    ''' </summary>
    Private Sub CalculateMethod()
        ' Empty or non-numeric entries are turned into decimals by MCaluation.ConvertDecimal
        ' before any arithmetic is done.
        ValuePruchaseRate = MCaluation.ConvertDecimal(txtPurchaserate.EditValue)
        valueSalesRate = MCaluation.ConvertDecimal(txtsellinRate.EditValue)
        Valuediscountper = MCaluation.ConvertDecimal(txtdiscountper.EditValue)
        Profitamt = valueSalesRate - ValuePruchaseRate
        Valueprofit = 0
        ' Markup divides by the cost and any other margin type divides by the selling price, each
        ' only when the divisor is above zero, so a zero rate gives a margin of 0. Example: cost
        ' 80, selling 100, profit 20; markup gives 20 * 100 / 80 = 25.00, markdown gives 20 * 100
        ' / 100 = 20.00.
        If cmbmargintype.EditValue = "U" AndAlso ValuePruchaseRate > 0 Then
            Valueprofit = Math.Round(Profitamt * 100 / ValuePruchaseRate, 2)
        ElseIf cmbmargintype.EditValue <> "U" AndAlso valueSalesRate > 0 Then
            Valueprofit = Math.Round(Profitamt * 100 / valueSalesRate, 2)
        End If
        ' The discount amount always follows from the selling rate and the discount %, for example
        ' 10 % of 100 is 10.00; Math.Round on a Decimal rounds halves to even, so 12.345 becomes
        ' 12.34.
        txtdiscountamt.EditValue = Math.Round(valueSalesRate * Valuediscountper / 100, 2)
    End Sub

    ''' <summary>
    ''' Checks run in order and the first failing one gives the message. Auto takes the item code
    ''' as the barcode. txtID 0 adds the material, otherwise the one shown is updated.
    ''' </summary>
    Private Function SaveMethod(ByRef ErrorMsg As String) As Boolean
        ' A typed barcode is kept; only a blank one takes the item code, and if the item code is
        ' blank too the barcode check below still fails.
        If ChkAutoNumber.Checked AndAlso txtbarcode.Text.Trim = String.Empty Then txtbarcode.Text = txtmaterialcode.Text
        If txtbarcode.Text.Trim = String.Empty Then
            ErrorMsg = "Please Enter the Barcode"
            txtbarcode.Focus()
            Return False
        ElseIf txtitemname.Text.Trim = String.Empty Then
            ErrorMsg = "Please Enter the Product Name"
            txtitemname.Focus()
            Return False
        ElseIf cmbUnit.EditValue Is Nothing Then
            ErrorMsg = "Please Select the Unit"
            cmbUnit.Focus()
            Return False
        ElseIf MCaluation.ConvertDecimal(txtsellinRate.EditValue) < MCaluation.ConvertDecimal(txtPurchaserate.EditValue) Then
            ErrorMsg = "Sales Rate Can't Be Less Than Cost Price"
            txtsellinRate.Focus()
            Return False
        End If
        ' Recalculating here means the margin, discount % and discount amount sent below match the
        ' current rates even if the discount % changed without the selling rate changing.
        CalculateMethod()
        ' Twenty-five parameters, indexes 0 to 24; a new parameter needs a larger bound as well as
        ' its own slot.
        Dim para(24) As SqlParameter
        ' The same procedure serves add, update and delete; the mode letter chooses which, and for
        ' an add txtID sends 0 as the M_TRID.
        para(0) = New SqlParameter("@mode", If(txtID = 0, "A", "U"))
        para(1) = New SqlParameter("@M_TRID", txtID)
        para(2) = New SqlParameter("@MN_ID", txtmaterialcode.Text)
        para(3) = New SqlParameter("@MBarcode", txtbarcode.Text.Trim)
        para(4) = New SqlParameter("@ItemName", txtitemname.Text.Trim)
        para(5) = New SqlParameter("@PrintName", txtprintname.Text.Trim)
        para(6) = New SqlParameter("@PurchaseRate", ValuePruchaseRate)
        para(7) = New SqlParameter("@SalesRate", valueSalesRate)
        para(8) = New SqlParameter("@WholesaleRate", MCaluation.ConvertDecimal(txtwholesalerate.EditValue))
        para(9) = New SqlParameter("@FixedRate", MCaluation.ConvertDecimal(Txtfixedrate.EditValue))
        ' If() with two arguments falls back to the login's company or location when the lookup is
        ' empty.
        para(10) = New SqlParameter("@COID", If(cmbCompany.EditValue, MGeneral.G_COID))
        para(11) = New SqlParameter("@LOID", If(cmblocation.EditValue, MGeneral.G_LID))
        para(12) = New SqlParameter("@MinQty", MCaluation.ConvertDecimal(txtminQty.EditValue))
        para(13) = New SqlParameter("@MC_ID", cmbCategory.EditValue)
        para(14) = New SqlParameter("@B_ID", cmbBrand.EditValue)
        para(15) = New SqlParameter("@UID", cmbUnit.EditValue)
        para(16) = New SqlParameter("@TID", cmbTax.EditValue)
        para(17) = New SqlParameter("@TaxType", cmbtaxtype.EditValue)
        para(18) = New SqlParameter("@S_ID", cmbSupplierName.EditValue)
        para(19) = New SqlParameter("@MarginType", cmbmargintype.EditValue)
        para(20) = New SqlParameter("@Margin", Valueprofit)
        para(21) = New SqlParameter("@Discountper", Valuediscountper)
        ' Read after CalculateMethod, so the value sent is the computed amount and not whatever
        ' was typed into the field.
        para(22) = New SqlParameter("@Discountamt", MCaluation.ConvertDecimal(txtdiscountamt.EditValue))
        para(23) = New SqlParameter("@NoDiscount", ChkDiscount.Checked)
        para(24) = New SqlParameter("@Status", cmbStatus.EditValue)
        Return dbcls._ExecuteNonQuery("sp_MaterialMaster", para, ErrorMsg)
    End Function

    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click, barbtnSave.ItemClick
        Try
            ' The message and the product name are taken before saving, because ClearMethod
            ' afterwards resets txtID and blanks the name the alert shows.
            Dim message As String = If(txtID = 0, "The {0} is Saved Successfully", "The {0} is Updated Successfully")
            Dim name As String = txtitemname.Text
            If Not SaveMethod(errstr) Then
                XtraMessageBox.Show(errstr, caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' The success alert is shown through the MDI form's alert control with its second
            ' image.
            MDIForm.AlertControl1.Show(Me, caption, String.Format(message, name), MDIForm.ImageCollection1.Images(1))
            ClearMethod()
            ' Reloading refreshes the grid so the saved material appears with its new values, and
            ' refreshes the lookup tables.
            LoadMethod()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>Deletes the material shown; one that holds stock is refused by the procedure.</summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Try
            ' Nothing is shown when txtID is 0, so there is nothing to delete.
            If txtID = 0 Then Exit Sub
            Dim para(1) As SqlParameter
            para(0) = New SqlParameter("@mode", "D")
            para(1) = New SqlParameter("@M_TRID", txtID)
            ' Only the mode and the M_TRID are sent; the procedure's error text comes back through
            ' errstr and is shown as it is.
            If Not dbcls._ExecuteNonQuery("sp_MaterialMaster", para, errstr) Then
                XtraMessageBox.Show(errstr, caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' The product name is read before ClearMethod blanks it.
            MDIForm.AlertControl1.Show(Me, caption, String.Format("The {0} is Deleted Successfully", txtitemname.Text), MDIForm.ImageCollection1.Images(1))
            ClearMethod()
            LoadMethod()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnclear_Click(sender As Object, e As EventArgs) Handles btnclear.Click, barbtnClear.ItemClick
        ClearMethod()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click, barbtnClose.ItemClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clicking a grid row loads that material into the entry fields for editing.
    ''' </summary>
    Private Sub GridViewMaterialView_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GridViewMaterialView.RowClick
        Try
            ' Negative row handles are not data rows (for example group rows), so they carry no
            ' M_TRID to look up.
            If e.RowHandle < 0 Then Exit Sub
            If Not ShowMaterial(GridViewMaterialView.GetRowCellValue(e.RowHandle, "M_TRID"), errstr) Then
                XtraMessageBox.Show(errstr, caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>Enter: a barcode already saved brings its material up for editing; then the name.</summary>
    Private Sub txtbarcode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtbarcode.KeyDown
        Try
            If e.KeyCode <> Keys.Enter Then Exit Sub
            Barcode = txtbarcode.Text.Trim
            If Barcode <> String.Empty Then
                Dim ds As DataSet = dbcls.GetMeterialBarcode(Barcode)
                ' ShowMaterial runs only when the barcode lookup returned a row; an unknown
                ' barcode leaves the form as it is, with the typed barcode kept for whatever is
                ' being entered.
                If ds IsNot Nothing AndAlso ds.Tables(0).Rows.Count > 0 AndAlso Not ShowMaterial(ds.Tables(0).Rows(0)("M_TRID"), errstr) Then
                    XtraMessageBox.Show(errstr, caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
            ' Focus moves on to the product name whether or not a material was found.
            txtitemname.Focus()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>The print name follows the product name until it is given one of its own.</summary>
    Private Sub txtitemname_EditValueChanged(sender As Object, e As EventArgs) Handles txtitemname.EditValueChanged
        ' Example: name "Sug" and print name "Sug"; typing "Suga" finds the print name equal to
        ' the old name and copies "Suga" over. Once the print name is edited to something else it
        ' no longer matches and stops following. At the start the remembered name is Nothing,
        ' which VB compares as equal to an empty print name, so the first change is copied too.
        If txtprintname.Text = valuematerialname Then txtprintname.Text = txtitemname.Text
        valuematerialname = txtitemname.Text
    End Sub

    ''' <summary>
    ''' Each change of the selling price refreshes the margin and discount amount; any exception
    ''' from the calculation is ignored, so no error box appears while typing.
    ''' </summary>
    Private Sub txtsellinRate_EditValueChanged(sender As Object, e As EventArgs) Handles txtsellinRate.EditValueChanged
        Try
            CalculateMethod()
        Catch ex As Exception
        End Try
    End Sub

    ' Enter walks the entry fields: barcode, product name, print name, cost, selling and wholesale
    ' price, then the Save button.
    Private Sub txtitemname_KeyDown(sender As Object, e As KeyEventArgs) Handles txtitemname.KeyDown
        ' Enter in the product name moves on to the print name.
        If e.KeyCode = Keys.Enter Then txtprintname.Focus()
    End Sub

    Private Sub txtprintname_KeyDown(sender As Object, e As KeyEventArgs) Handles txtprintname.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        txtPurchaserate.Focus()
        ' Marking the key handled keeps the Enter press from being processed any further by the
        ' print name editor after focus has moved.
        e.Handled = True
    End Sub

    Private Sub txtPurchaserate_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPurchaserate.KeyDown
        ' Enter in the cost price moves on to the selling price.
        If e.KeyCode = Keys.Enter Then txtsellinRate.Focus()
    End Sub

    Private Sub txtsellinRate_KeyDown(sender As Object, e As KeyEventArgs) Handles txtsellinRate.KeyDown
        ' Enter in the selling price moves on to the wholesale price.
        If e.KeyCode = Keys.Enter Then txtwholesalerate.Focus()
    End Sub

    Private Sub txtwholesalerate_KeyDown(sender As Object, e As KeyEventArgs) Handles txtwholesalerate.KeyDown
        ' Focus lands on Save, so a further Enter presses the button and saves.
        If e.KeyCode = Keys.Enter Then btnsave.Focus()
    End Sub
End Class
