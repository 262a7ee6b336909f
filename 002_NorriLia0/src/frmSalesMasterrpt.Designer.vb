<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSalesMasterrpt
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode2 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode3 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode4 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSalesMasterrpt))
        Me.GridViewPurchaseDetails = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumnMBarcode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnBatchCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMaterialName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMaterialCategory = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnDesignName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnC_Colorname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnBrandName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPurchasePrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEditTax = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumnDiscountPer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditdisper = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumnNetRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPurchaseNetPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPE_Quantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnptotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridControlPurchaseMasterrpt = New DevExpress.XtraGrid.GridControl()
        Me.GridViewOtherExp = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumnO_HeaderName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnOAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridViewPaymode = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumnPaymode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPayamount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridViewPurchaseMaster = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumnPM_ID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnGRNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnBillNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnCompanyName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSupplierName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnTotalAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditDiscountper = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumnSal_DisAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSal_NetAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnAccount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBoxActype = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.ImageCollectionSalesMaster = New DevExpress.Utils.ImageCollection(Me.components)
        Me.GridColumnSal_UserID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSal_LID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSal_COID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPurchaseDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnNewreturn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBoxRetrun = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.GridColumnSal_SYS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMdate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1ReturnBillNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBoxHomedelivery = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarManagerSalesMasterrpt = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.barfromdate = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.bartodate = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemDateEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.barbtnsearch = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.GridViewPurchaseDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditTax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditdisper, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlPurchaseMasterrpt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewOtherExp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewPaymode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewPurchaseMaster, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditDiscountper, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBoxActype, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollectionSalesMaster, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBoxRetrun, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBoxHomedelivery, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManagerSalesMasterrpt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridViewPurchaseDetails
        '
        Me.GridViewPurchaseDetails.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnMBarcode, Me.GridColumnBatchCode, Me.GridColumnMaterialName, Me.GridColumnMaterialCategory, Me.GridColumnDesignName, Me.GridColumnC_Colorname, Me.GridColumnBrandName, Me.GridColumnPurchasePrice, Me.GridColumnTax, Me.GridColumnDiscountPer, Me.GridColumnNetRate, Me.GridColumnPurchaseNetPrice, Me.GridColumnPE_Quantity, Me.GridColumnptotal})
        Me.GridViewPurchaseDetails.GridControl = Me.GridControlPurchaseMasterrpt
        Me.GridViewPurchaseDetails.Name = "GridViewPurchaseDetails"
        Me.GridViewPurchaseDetails.OptionsBehavior.Editable = False
        Me.GridViewPurchaseDetails.OptionsView.ShowGroupPanel = False
        '
        'GridColumnMBarcode
        '
        Me.GridColumnMBarcode.Caption = "Barcode"
        Me.GridColumnMBarcode.FieldName = "MBarcode"
        Me.GridColumnMBarcode.Name = "GridColumnMBarcode"
        Me.GridColumnMBarcode.Visible = True
        Me.GridColumnMBarcode.VisibleIndex = 0
        '
        'GridColumnBatchCode
        '
        Me.GridColumnBatchCode.Caption = "Batch Code"
        Me.GridColumnBatchCode.FieldName = "BatchCode"
        Me.GridColumnBatchCode.Name = "GridColumnBatchCode"
        Me.GridColumnBatchCode.Visible = True
        Me.GridColumnBatchCode.VisibleIndex = 1
        '
        'GridColumnMaterialName
        '
        Me.GridColumnMaterialName.Caption = "Material Name"
        Me.GridColumnMaterialName.FieldName = "MaterialName"
        Me.GridColumnMaterialName.Name = "GridColumnMaterialName"
        Me.GridColumnMaterialName.Visible = True
        Me.GridColumnMaterialName.VisibleIndex = 4
        '
        'GridColumnMaterialCategory
        '
        Me.GridColumnMaterialCategory.Caption = "Material Category"
        Me.GridColumnMaterialCategory.FieldName = "MaterialCategory"
        Me.GridColumnMaterialCategory.Name = "GridColumnMaterialCategory"
        Me.GridColumnMaterialCategory.Visible = True
        Me.GridColumnMaterialCategory.VisibleIndex = 2
        '
        'GridColumnDesignName
        '
        Me.GridColumnDesignName.Caption = "Department"
        Me.GridColumnDesignName.FieldName = "DesignName"
        Me.GridColumnDesignName.Name = "GridColumnDesignName"
        Me.GridColumnDesignName.Visible = True
        Me.GridColumnDesignName.VisibleIndex = 3
        '
        'GridColumnC_Colorname
        '
        Me.GridColumnC_Colorname.Caption = "Manufacturer"
        Me.GridColumnC_Colorname.FieldName = "C_Colorname"
        Me.GridColumnC_Colorname.Name = "GridColumnC_Colorname"
        Me.GridColumnC_Colorname.Visible = True
        Me.GridColumnC_Colorname.VisibleIndex = 5
        '
        'GridColumnBrandName
        '
        Me.GridColumnBrandName.Caption = "Brand Name"
        Me.GridColumnBrandName.FieldName = "BrandName"
        Me.GridColumnBrandName.Name = "GridColumnBrandName"
        Me.GridColumnBrandName.Visible = True
        Me.GridColumnBrandName.VisibleIndex = 6
        '
        'GridColumnPurchasePrice
        '
        Me.GridColumnPurchasePrice.Caption = "MRP"
        Me.GridColumnPurchasePrice.FieldName = "Sal_MRP"
        Me.GridColumnPurchasePrice.Name = "GridColumnPurchasePrice"
        Me.GridColumnPurchasePrice.Visible = True
        Me.GridColumnPurchasePrice.VisibleIndex = 7
        '
        'GridColumnTax
        '
        Me.GridColumnTax.Caption = "Tax"
        Me.GridColumnTax.ColumnEdit = Me.RepositoryItemLookUpEditTax
        Me.GridColumnTax.FieldName = "Sal_TaxID"
        Me.GridColumnTax.FieldNameSortGroup = "THID"
        Me.GridColumnTax.Name = "GridColumnTax"
        Me.GridColumnTax.Visible = True
        Me.GridColumnTax.VisibleIndex = 8
        '
        'RepositoryItemLookUpEditTax
        '
        Me.RepositoryItemLookUpEditTax.AutoHeight = False
        Me.RepositoryItemLookUpEditTax.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEditTax.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Taxheader", "Tax Header"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Taxpec", "Tax %"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("THID", "THID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default)})
        Me.RepositoryItemLookUpEditTax.Name = "RepositoryItemLookUpEditTax"
        '
        'GridColumnDiscountPer
        '
        Me.GridColumnDiscountPer.Caption = "Discount %"
        Me.GridColumnDiscountPer.ColumnEdit = Me.RepositoryItemTextEditdisper
        Me.GridColumnDiscountPer.FieldName = "Sal_DisPer"
        Me.GridColumnDiscountPer.Name = "GridColumnDiscountPer"
        Me.GridColumnDiscountPer.Visible = True
        Me.GridColumnDiscountPer.VisibleIndex = 9
        '
        'RepositoryItemTextEditdisper
        '
        Me.RepositoryItemTextEditdisper.AutoHeight = False
        Me.RepositoryItemTextEditdisper.Mask.EditMask = "P2"
        Me.RepositoryItemTextEditdisper.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEditdisper.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEditdisper.Name = "RepositoryItemTextEditdisper"
        '
        'GridColumnNetRate
        '
        Me.GridColumnNetRate.Caption = "Cost Price"
        Me.GridColumnNetRate.FieldName = "Cost_Unit"
        Me.GridColumnNetRate.Name = "GridColumnNetRate"
        Me.GridColumnNetRate.Visible = True
        Me.GridColumnNetRate.VisibleIndex = 10
        '
        'GridColumnPurchaseNetPrice
        '
        Me.GridColumnPurchaseNetPrice.Caption = "Sales Rate"
        Me.GridColumnPurchaseNetPrice.FieldName = "Sal_SaleRate"
        Me.GridColumnPurchaseNetPrice.Name = "GridColumnPurchaseNetPrice"
        Me.GridColumnPurchaseNetPrice.Visible = True
        Me.GridColumnPurchaseNetPrice.VisibleIndex = 11
        '
        'GridColumnPE_Quantity
        '
        Me.GridColumnPE_Quantity.Caption = "Quantity"
        Me.GridColumnPE_Quantity.FieldName = "Sal_Qty"
        Me.GridColumnPE_Quantity.Name = "GridColumnPE_Quantity"
        Me.GridColumnPE_Quantity.Visible = True
        Me.GridColumnPE_Quantity.VisibleIndex = 12
        '
        'GridColumnptotal
        '
        Me.GridColumnptotal.Caption = "Total Amount"
        Me.GridColumnptotal.FieldName = "TotalAmt"
        Me.GridColumnptotal.Name = "GridColumnptotal"
        Me.GridColumnptotal.Visible = True
        Me.GridColumnptotal.VisibleIndex = 13
        '
        'GridControlPurchaseMasterrpt
        '
        GridLevelNode1.LevelTemplate = Me.GridViewPurchaseDetails
        GridLevelNode1.RelationName = "Level1"
        GridLevelNode2.LevelTemplate = Me.GridViewOtherExp
        GridLevelNode2.RelationName = "Level2"
        GridLevelNode3.LevelTemplate = Me.GridViewPaymode
        GridLevelNode3.RelationName = "Level3"
        GridLevelNode4.RelationName = "Level4"
        Me.GridControlPurchaseMasterrpt.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1, GridLevelNode2, GridLevelNode3, GridLevelNode4})
        Me.GridControlPurchaseMasterrpt.Location = New System.Drawing.Point(12, 12)
        Me.GridControlPurchaseMasterrpt.MainView = Me.GridViewPurchaseMaster
        Me.GridControlPurchaseMasterrpt.Name = "GridControlPurchaseMasterrpt"
        Me.GridControlPurchaseMasterrpt.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBoxRetrun, Me.RepositoryItemImageComboBoxActype, Me.RepositoryItemTextEditDiscountper, Me.RepositoryItemLookUpEditTax, Me.RepositoryItemTextEditdisper, Me.RepositoryItemImageComboBoxHomedelivery})
        Me.GridControlPurchaseMasterrpt.Size = New System.Drawing.Size(1037, 552)
        Me.GridControlPurchaseMasterrpt.TabIndex = 6
        Me.GridControlPurchaseMasterrpt.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewOtherExp, Me.GridViewPaymode, Me.GridViewPurchaseMaster, Me.GridViewPurchaseDetails})
        '
        'GridViewOtherExp
        '
        Me.GridViewOtherExp.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnO_HeaderName, Me.GridColumnOAmount})
        Me.GridViewOtherExp.GridControl = Me.GridControlPurchaseMasterrpt
        Me.GridViewOtherExp.Name = "GridViewOtherExp"
        Me.GridViewOtherExp.OptionsView.ColumnAutoWidth = False
        Me.GridViewOtherExp.OptionsView.ShowFooter = True
        Me.GridViewOtherExp.OptionsView.ShowGroupPanel = False
        '
        'GridColumnO_HeaderName
        '
        Me.GridColumnO_HeaderName.Caption = "Heading"
        Me.GridColumnO_HeaderName.FieldName = "O_HeaderName"
        Me.GridColumnO_HeaderName.Name = "GridColumnO_HeaderName"
        Me.GridColumnO_HeaderName.Visible = True
        Me.GridColumnO_HeaderName.VisibleIndex = 0
        '
        'GridColumnOAmount
        '
        Me.GridColumnOAmount.Caption = "Amount"
        Me.GridColumnOAmount.FieldName = "OAmount"
        Me.GridColumnOAmount.Name = "GridColumnOAmount"
        Me.GridColumnOAmount.Visible = True
        Me.GridColumnOAmount.VisibleIndex = 1
        '
        'GridViewPaymode
        '
        Me.GridViewPaymode.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnPaymode, Me.GridColumnPayamount})
        Me.GridViewPaymode.GridControl = Me.GridControlPurchaseMasterrpt
        Me.GridViewPaymode.Name = "GridViewPaymode"
        Me.GridViewPaymode.OptionsBehavior.Editable = False
        Me.GridViewPaymode.OptionsView.ColumnAutoWidth = False
        Me.GridViewPaymode.OptionsView.ShowFooter = True
        Me.GridViewPaymode.OptionsView.ShowGroupPanel = False
        '
        'GridColumnPaymode
        '
        Me.GridColumnPaymode.Caption = "Paymode Type"
        Me.GridColumnPaymode.FieldName = "PayModeType"
        Me.GridColumnPaymode.Name = "GridColumnPaymode"
        Me.GridColumnPaymode.Visible = True
        Me.GridColumnPaymode.VisibleIndex = 0
        '
        'GridColumnPayamount
        '
        Me.GridColumnPayamount.Caption = "Amount"
        Me.GridColumnPayamount.FieldName = "Amount"
        Me.GridColumnPayamount.Name = "GridColumnPayamount"
        Me.GridColumnPayamount.Visible = True
        Me.GridColumnPayamount.VisibleIndex = 1
        '
        'GridViewPurchaseMaster
        '
        Me.GridViewPurchaseMaster.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnPM_ID, Me.GridColumnGRNo, Me.GridColumnBillNo, Me.GridColumnCompanyName, Me.GridColumnSupplierName, Me.GridColumnTotalAmt, Me.GridColumnSal_DisAmt, Me.GridColumnSal_NetAmt, Me.GridColumnAccount, Me.GridColumnType, Me.GridColumnSal_UserID, Me.GridColumnSal_LID, Me.GridColumnSal_COID, Me.GridColumnPurchaseDate, Me.GridColumnNewreturn, Me.GridColumnSal_SYS, Me.GridColumnMdate, Me.GridColumn1ReturnBillNo, Me.GridColumn1})
        Me.GridViewPurchaseMaster.GridControl = Me.GridControlPurchaseMasterrpt
        Me.GridViewPurchaseMaster.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Sal_NetAmt", Me.GridColumnSal_NetAmt, "")})
        Me.GridViewPurchaseMaster.Name = "GridViewPurchaseMaster"
        Me.GridViewPurchaseMaster.OptionsBehavior.Editable = False
        Me.GridViewPurchaseMaster.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.GridViewPurchaseMaster.OptionsView.ShowAutoFilterRow = True
        Me.GridViewPurchaseMaster.OptionsView.ShowChildrenInGroupPanel = True
        Me.GridViewPurchaseMaster.OptionsView.ShowFooter = True
        Me.GridViewPurchaseMaster.OptionsView.ShowGroupedColumns = True
        '
        'GridColumnPM_ID
        '
        Me.GridColumnPM_ID.Caption = "GridColumn1"
        Me.GridColumnPM_ID.FieldName = "Sal_ID"
        Me.GridColumnPM_ID.Name = "GridColumnPM_ID"
        '
        'GridColumnGRNo
        '
        Me.GridColumnGRNo.Caption = "Bill No"
        Me.GridColumnGRNo.FieldName = "Sal_BillNo"
        Me.GridColumnGRNo.Name = "GridColumnGRNo"
        Me.GridColumnGRNo.Visible = True
        Me.GridColumnGRNo.VisibleIndex = 0
        '
        'GridColumnBillNo
        '
        Me.GridColumnBillNo.Caption = "No of item"
        Me.GridColumnBillNo.FieldName = "Sa_NoItem"
        Me.GridColumnBillNo.Name = "GridColumnBillNo"
        Me.GridColumnBillNo.Visible = True
        Me.GridColumnBillNo.VisibleIndex = 2
        '
        'GridColumnCompanyName
        '
        Me.GridColumnCompanyName.Caption = "Total Quantity"
        Me.GridColumnCompanyName.FieldName = "Sal_Qty"
        Me.GridColumnCompanyName.Name = "GridColumnCompanyName"
        Me.GridColumnCompanyName.Visible = True
        Me.GridColumnCompanyName.VisibleIndex = 3
        Me.GridColumnCompanyName.Width = 183
        '
        'GridColumnSupplierName
        '
        Me.GridColumnSupplierName.Caption = "Total Amount"
        Me.GridColumnSupplierName.FieldName = "Sal_TotAmt"
        Me.GridColumnSupplierName.Name = "GridColumnSupplierName"
        Me.GridColumnSupplierName.Visible = True
        Me.GridColumnSupplierName.VisibleIndex = 4
        Me.GridColumnSupplierName.Width = 213
        '
        'GridColumnTotalAmt
        '
        Me.GridColumnTotalAmt.Caption = "Discount %"
        Me.GridColumnTotalAmt.ColumnEdit = Me.RepositoryItemTextEditDiscountper
        Me.GridColumnTotalAmt.DisplayFormat.FormatString = "P2"
        Me.GridColumnTotalAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnTotalAmt.FieldName = "Sal_DisPer"
        Me.GridColumnTotalAmt.GroupFormat.FormatString = "P2"
        Me.GridColumnTotalAmt.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnTotalAmt.Name = "GridColumnTotalAmt"
        Me.GridColumnTotalAmt.Visible = True
        Me.GridColumnTotalAmt.VisibleIndex = 5
        '
        'RepositoryItemTextEditDiscountper
        '
        Me.RepositoryItemTextEditDiscountper.AutoHeight = False
        Me.RepositoryItemTextEditDiscountper.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEditDiscountper.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEditDiscountper.Mask.EditMask = "P2"
        Me.RepositoryItemTextEditDiscountper.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEditDiscountper.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEditDiscountper.Name = "RepositoryItemTextEditDiscountper"
        '
        'GridColumnSal_DisAmt
        '
        Me.GridColumnSal_DisAmt.Caption = "Discount Amount"
        Me.GridColumnSal_DisAmt.FieldName = "Sal_DisAmt"
        Me.GridColumnSal_DisAmt.Name = "GridColumnSal_DisAmt"
        Me.GridColumnSal_DisAmt.Visible = True
        Me.GridColumnSal_DisAmt.VisibleIndex = 6
        Me.GridColumnSal_DisAmt.Width = 90
        '
        'GridColumnSal_NetAmt
        '
        Me.GridColumnSal_NetAmt.Caption = "Net Amount"
        Me.GridColumnSal_NetAmt.DisplayFormat.FormatString = "n2"
        Me.GridColumnSal_NetAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnSal_NetAmt.FieldName = "Sal_NetAmt"
        Me.GridColumnSal_NetAmt.GroupFormat.FormatString = "n2"
        Me.GridColumnSal_NetAmt.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnSal_NetAmt.Name = "GridColumnSal_NetAmt"
        Me.GridColumnSal_NetAmt.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.GridColumnSal_NetAmt.Visible = True
        Me.GridColumnSal_NetAmt.VisibleIndex = 7
        '
        'GridColumnAccount
        '
        Me.GridColumnAccount.Caption = "Account"
        Me.GridColumnAccount.FieldName = "HEAD_NAME"
        Me.GridColumnAccount.Name = "GridColumnAccount"
        Me.GridColumnAccount.Visible = True
        Me.GridColumnAccount.VisibleIndex = 8
        '
        'GridColumnType
        '
        Me.GridColumnType.Caption = "AC Type"
        Me.GridColumnType.ColumnEdit = Me.RepositoryItemImageComboBoxActype
        Me.GridColumnType.FieldName = "Type"
        Me.GridColumnType.Name = "GridColumnType"
        Me.GridColumnType.Visible = True
        Me.GridColumnType.VisibleIndex = 9
        '
        'RepositoryItemImageComboBoxActype
        '
        Me.RepositoryItemImageComboBoxActype.AutoHeight = False
        Me.RepositoryItemImageComboBoxActype.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBoxActype.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Customer", "CU", 4), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Supplier", "SU", 6), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Staff", "ST", 5), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("None", "None", -1)})
        Me.RepositoryItemImageComboBoxActype.Name = "RepositoryItemImageComboBoxActype"
        Me.RepositoryItemImageComboBoxActype.SmallImages = Me.ImageCollectionSalesMaster
        '
        'ImageCollectionSalesMaster
        '
        Me.ImageCollectionSalesMaster.ImageStream = CType(resources.GetObject("ImageCollectionSalesMaster.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollectionSalesMaster.Images.SetKeyName(0, "stop_green.png")
        Me.ImageCollectionSalesMaster.Images.SetKeyName(1, "stop_red.png")
        Me.ImageCollectionSalesMaster.Images.SetKeyName(2, "refresh.png")
        Me.ImageCollectionSalesMaster.Images.SetKeyName(3, "stop_blue.png")
        Me.ImageCollectionSalesMaster.Images.SetKeyName(4, "CustomerRevenue_16x16.png")
        Me.ImageCollectionSalesMaster.Images.SetKeyName(5, "Employee_16x16.png")
        Me.ImageCollectionSalesMaster.Images.SetKeyName(6, "TopCustomers_16x16.png")
        Me.ImageCollectionSalesMaster.Images.SetKeyName(7, "cancel-16x16.png")
        '
        'GridColumnSal_UserID
        '
        Me.GridColumnSal_UserID.Caption = "User ID"
        Me.GridColumnSal_UserID.FieldName = "Sal_UserID"
        Me.GridColumnSal_UserID.Name = "GridColumnSal_UserID"
        Me.GridColumnSal_UserID.Visible = True
        Me.GridColumnSal_UserID.VisibleIndex = 10
        '
        'GridColumnSal_LID
        '
        Me.GridColumnSal_LID.Caption = "Location"
        Me.GridColumnSal_LID.FieldName = "Sal_LID"
        Me.GridColumnSal_LID.Name = "GridColumnSal_LID"
        '
        'GridColumnSal_COID
        '
        Me.GridColumnSal_COID.Caption = "Company"
        Me.GridColumnSal_COID.FieldName = "Sal_COID"
        Me.GridColumnSal_COID.Name = "GridColumnSal_COID"
        '
        'GridColumnPurchaseDate
        '
        Me.GridColumnPurchaseDate.Caption = "Date"
        Me.GridColumnPurchaseDate.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.GridColumnPurchaseDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumnPurchaseDate.FieldName = "Sal_Date"
        Me.GridColumnPurchaseDate.GroupFormat.FormatString = "dd-MMM-yyyy"
        Me.GridColumnPurchaseDate.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumnPurchaseDate.Name = "GridColumnPurchaseDate"
        Me.GridColumnPurchaseDate.Visible = True
        Me.GridColumnPurchaseDate.VisibleIndex = 1
        '
        'GridColumnNewreturn
        '
        Me.GridColumnNewreturn.Caption = "Type"
        Me.GridColumnNewreturn.ColumnEdit = Me.RepositoryItemImageComboBoxRetrun
        Me.GridColumnNewreturn.FieldName = "Sal_Type"
        Me.GridColumnNewreturn.Name = "GridColumnNewreturn"
        Me.GridColumnNewreturn.Visible = True
        Me.GridColumnNewreturn.VisibleIndex = 11
        '
        'RepositoryItemImageComboBoxRetrun
        '
        Me.RepositoryItemImageComboBoxRetrun.AutoHeight = False
        Me.RepositoryItemImageComboBoxRetrun.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBoxRetrun.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("New", "SS", 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Return", "SR", 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Exchange", "SE", 3), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Cancel", "SC", 7)})
        Me.RepositoryItemImageComboBoxRetrun.Name = "RepositoryItemImageComboBoxRetrun"
        Me.RepositoryItemImageComboBoxRetrun.SmallImages = Me.ImageCollectionSalesMaster
        '
        'GridColumnSal_SYS
        '
        Me.GridColumnSal_SYS.Caption = "Bill Counter"
        Me.GridColumnSal_SYS.FieldName = "Sal_SYS"
        Me.GridColumnSal_SYS.Name = "GridColumnSal_SYS"
        Me.GridColumnSal_SYS.Visible = True
        Me.GridColumnSal_SYS.VisibleIndex = 12
        '
        'GridColumnMdate
        '
        Me.GridColumnMdate.Caption = "MDate"
        Me.GridColumnMdate.DisplayFormat.FormatString = "dd/MM/yyyy hh:mm:ss tt"
        Me.GridColumnMdate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumnMdate.FieldName = "Sal_ModifiedDate"
        Me.GridColumnMdate.GroupFormat.FormatString = "dd/MM/yyyy hh:mm:ss tt"
        Me.GridColumnMdate.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumnMdate.Name = "GridColumnMdate"
        Me.GridColumnMdate.Visible = True
        Me.GridColumnMdate.VisibleIndex = 13
        '
        'GridColumn1ReturnBillNo
        '
        Me.GridColumn1ReturnBillNo.Caption = "Return BillNo"
        Me.GridColumn1ReturnBillNo.FieldName = "SalExchangeBill"
        Me.GridColumn1ReturnBillNo.Name = "GridColumn1ReturnBillNo"
        Me.GridColumn1ReturnBillNo.Visible = True
        Me.GridColumn1ReturnBillNo.VisibleIndex = 14
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Home Delivery"
        Me.GridColumn1.ColumnEdit = Me.RepositoryItemImageComboBoxHomedelivery
        Me.GridColumn1.FieldName = "HomeDelivery"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 15
        '
        'RepositoryItemImageComboBoxHomedelivery
        '
        Me.RepositoryItemImageComboBoxHomedelivery.AutoHeight = False
        Me.RepositoryItemImageComboBoxHomedelivery.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBoxHomedelivery.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Not Applicable", 0, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Waiting", 1, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Delivered", 2, -1)})
        Me.RepositoryItemImageComboBoxHomedelivery.Name = "RepositoryItemImageComboBoxHomedelivery"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.GridControlPurchaseMasterrpt)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(820, 254, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1061, 578)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleSeparator1, Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1061, 578)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.CustomizationFormText = "SimpleSeparator1"
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 556)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(1041, 2)
        Me.SimpleSeparator1.Text = "SimpleSeparator1"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridControlPurchaseMasterrpt
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(1041, 556)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.FloatLocation = New System.Drawing.Point(51, 154)
        Me.Bar1.OptionsBar.MultiLine = True
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'BarManagerSalesMasterrpt
        '
        Me.BarManagerSalesMasterrpt.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2})
        Me.BarManagerSalesMasterrpt.DockControls.Add(Me.barDockControlTop)
        Me.BarManagerSalesMasterrpt.DockControls.Add(Me.barDockControlBottom)
        Me.BarManagerSalesMasterrpt.DockControls.Add(Me.barDockControlLeft)
        Me.BarManagerSalesMasterrpt.DockControls.Add(Me.barDockControlRight)
        Me.BarManagerSalesMasterrpt.Form = Me
        Me.BarManagerSalesMasterrpt.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.barfromdate, Me.bartodate, Me.barbtnsearch})
        Me.BarManagerSalesMasterrpt.MaxItemId = 3
        Me.BarManagerSalesMasterrpt.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemDateEdit1, Me.RepositoryItemDateEdit2})
        '
        'Bar2
        '
        Me.Bar2.BarName = "Tools"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barfromdate, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.bartodate, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barbtnsearch, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar2.Text = "Tools"
        '
        'barfromdate
        '
        Me.barfromdate.Caption = "From Date :"
        Me.barfromdate.Edit = Me.RepositoryItemDateEdit1
        Me.barfromdate.Id = 0
        Me.barfromdate.Name = "barfromdate"
        Me.barfromdate.Width = 130
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.[Default]
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'bartodate
        '
        Me.bartodate.Caption = "To Date :"
        Me.bartodate.Edit = Me.RepositoryItemDateEdit2
        Me.bartodate.Id = 1
        Me.bartodate.Name = "bartodate"
        Me.bartodate.Width = 103
        '
        'RepositoryItemDateEdit2
        '
        Me.RepositoryItemDateEdit2.AutoHeight = False
        Me.RepositoryItemDateEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit2.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit2.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.RepositoryItemDateEdit2.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.[Default]
        Me.RepositoryItemDateEdit2.Name = "RepositoryItemDateEdit2"
        '
        'barbtnsearch
        '
        Me.barbtnsearch.Caption = "Search"
        Me.barbtnsearch.Glyph = CType(resources.GetObject("barbtnsearch.Glyph"), System.Drawing.Image)
        Me.barbtnsearch.Id = 2
        Me.barbtnsearch.LargeGlyph = CType(resources.GetObject("barbtnsearch.LargeGlyph"), System.Drawing.Image)
        Me.barbtnsearch.Name = "barbtnsearch"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(1061, 31)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 609)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1061, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 31)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 578)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1061, 31)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 578)
        '
        'frmSalesMasterrpt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1061, 609)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "frmSalesMasterrpt"
        Me.Text = "Sales Master"
        CType(Me.GridViewPurchaseDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditTax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditdisper, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlPurchaseMasterrpt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewOtherExp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewPaymode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewPurchaseMaster, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditDiscountper, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBoxActype, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollectionSalesMaster, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBoxRetrun, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBoxHomedelivery, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManagerSalesMasterrpt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarManagerSalesMasterrpt As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ImageCollectionSalesMaster As DevExpress.Utils.ImageCollection
    Friend WithEvents GridControlPurchaseMasterrpt As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewPurchaseDetails As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumnMBarcode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnBatchCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnMaterialName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnMaterialCategory As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnDesignName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnC_Colorname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnBrandName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnPurchasePrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEditTax As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridColumnDiscountPer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEditdisper As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridColumnNetRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnPurchaseNetPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnPE_Quantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnptotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridViewOtherExp As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumnO_HeaderName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnOAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridViewPaymode As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumnPaymode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnPayamount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridViewPurchaseMaster As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumnPM_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnGRNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnBillNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnCompanyName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSupplierName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnTotalAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEditDiscountper As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridColumnSal_DisAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSal_NetAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnAccount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBoxActype As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridColumnSal_UserID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSal_LID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSal_COID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnPurchaseDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnNewreturn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBoxRetrun As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridColumnSal_SYS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnMdate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1ReturnBillNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBoxHomedelivery As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents barfromdate As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents bartodate As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemDateEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents barbtnsearch As DevExpress.XtraBars.BarButtonItem
End Class
