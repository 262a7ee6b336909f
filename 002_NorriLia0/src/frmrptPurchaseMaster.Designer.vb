<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmrptPurchaseMaster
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmrptPurchaseMaster))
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
        Me.GridColumnDiscountPer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPurchaseNetPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPE_Quantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnptotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14FreeQty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14SchDis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridControlPurchaseMasterrpt = New DevExpress.XtraGrid.GridControl()
        Me.GridViewOtherExp = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumnO_HeaderName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnOAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridViewPaymode = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumnPaymode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPayamount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridViewDetailsView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMRPRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSalesRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnExpDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnGRNNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnDetailBillNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnS_SupplierName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14PurchaseDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnLocationName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14FreeQtys = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14Schemes = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridViewPurchaseMaster = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumnPM_ID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnGRNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnBillNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPurchaseDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnCompanyName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSupplierName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnTotalAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnNewreturn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBoxRetrun = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.GridColumn14Billamount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14OtherCount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14S_SupplierName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14St_UserID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barbtnIndicate = New DevExpress.XtraBars.BarCheckItem()
        Me.barDetailview = New DevExpress.XtraBars.BarCheckItem()
        Me.barbtnsearch = New DevExpress.XtraBars.BarButtonItem()
        Me.bartodate = New DevExpress.XtraBars.BarEditItem()
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.barfromdate = New DevExpress.XtraBars.BarEditItem()
        Me.barfromdated = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.bartodated = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemDateEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.BarManagerSalesMasterrpt = New DevExpress.XtraBars.BarManager(Me.components)
        Me.BarEditItem1 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemDateEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.ImageCollectionPurchaseMaster = New DevExpress.Utils.ImageCollection(Me.components)
        CType(Me.GridViewPurchaseDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlPurchaseMasterrpt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewOtherExp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewPaymode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewDetailsView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewPurchaseMaster, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBoxRetrun, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit3.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManagerSalesMasterrpt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.ImageCollectionPurchaseMaster, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridViewPurchaseDetails
        '
        Me.GridViewPurchaseDetails.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnMBarcode, Me.GridColumnBatchCode, Me.GridColumnMaterialName, Me.GridColumnMaterialCategory, Me.GridColumnDesignName, Me.GridColumnC_Colorname, Me.GridColumnBrandName, Me.GridColumnPurchasePrice, Me.GridColumnTax, Me.GridColumnDiscountPer, Me.GridColumnPurchaseNetPrice, Me.GridColumnPE_Quantity, Me.GridColumnptotal, Me.GridColumn14FreeQty, Me.GridColumn14SchDis})
        Me.GridViewPurchaseDetails.GridControl = Me.GridControlPurchaseMasterrpt
        Me.GridViewPurchaseDetails.Name = "GridViewPurchaseDetails"
        Me.GridViewPurchaseDetails.OptionsBehavior.Editable = False
        Me.GridViewPurchaseDetails.OptionsSelection.MultiSelect = True
        Me.GridViewPurchaseDetails.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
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
        Me.GridColumnPurchasePrice.Caption = "Purchase Price"
        Me.GridColumnPurchasePrice.FieldName = "PurchasePrice"
        Me.GridColumnPurchasePrice.Name = "GridColumnPurchasePrice"
        Me.GridColumnPurchasePrice.Visible = True
        Me.GridColumnPurchasePrice.VisibleIndex = 7
        '
        'GridColumnTax
        '
        Me.GridColumnTax.Caption = "Tax"
        Me.GridColumnTax.FieldName = "Tax"
        Me.GridColumnTax.Name = "GridColumnTax"
        Me.GridColumnTax.Visible = True
        Me.GridColumnTax.VisibleIndex = 8
        '
        'GridColumnDiscountPer
        '
        Me.GridColumnDiscountPer.Caption = "Discount"
        Me.GridColumnDiscountPer.FieldName = "DiscountPer"
        Me.GridColumnDiscountPer.Name = "GridColumnDiscountPer"
        Me.GridColumnDiscountPer.Visible = True
        Me.GridColumnDiscountPer.VisibleIndex = 9
        '
        'GridColumnPurchaseNetPrice
        '
        Me.GridColumnPurchaseNetPrice.Caption = "NetPrice"
        Me.GridColumnPurchaseNetPrice.FieldName = "PurchaseNetPrice"
        Me.GridColumnPurchaseNetPrice.Name = "GridColumnPurchaseNetPrice"
        Me.GridColumnPurchaseNetPrice.Visible = True
        Me.GridColumnPurchaseNetPrice.VisibleIndex = 11
        '
        'GridColumnPE_Quantity
        '
        Me.GridColumnPE_Quantity.Caption = "Quantity"
        Me.GridColumnPE_Quantity.FieldName = "PE_Quantity"
        Me.GridColumnPE_Quantity.Name = "GridColumnPE_Quantity"
        Me.GridColumnPE_Quantity.Visible = True
        Me.GridColumnPE_Quantity.VisibleIndex = 13
        '
        'GridColumnptotal
        '
        Me.GridColumnptotal.Caption = "Total Amount"
        Me.GridColumnptotal.FieldName = "ptotal"
        Me.GridColumnptotal.Name = "GridColumnptotal"
        Me.GridColumnptotal.Visible = True
        Me.GridColumnptotal.VisibleIndex = 14
        '
        'GridColumn14FreeQty
        '
        Me.GridColumn14FreeQty.Caption = "Free Qty"
        Me.GridColumn14FreeQty.FieldName = "FreeQty"
        Me.GridColumn14FreeQty.Name = "GridColumn14FreeQty"
        Me.GridColumn14FreeQty.Visible = True
        Me.GridColumn14FreeQty.VisibleIndex = 12
        '
        'GridColumn14SchDis
        '
        Me.GridColumn14SchDis.Caption = "Scheme Dis"
        Me.GridColumn14SchDis.FieldName = "SchDis"
        Me.GridColumn14SchDis.Name = "GridColumn14SchDis"
        Me.GridColumn14SchDis.Visible = True
        Me.GridColumn14SchDis.VisibleIndex = 10
        '
        'GridControlPurchaseMasterrpt
        '
        GridLevelNode1.LevelTemplate = Me.GridViewPurchaseDetails
        GridLevelNode1.RelationName = "Level1"
        GridLevelNode2.LevelTemplate = Me.GridViewOtherExp
        GridLevelNode2.RelationName = "Level2"
        GridLevelNode3.LevelTemplate = Me.GridViewPaymode
        GridLevelNode3.RelationName = "Level3"
        GridLevelNode4.LevelTemplate = Me.GridViewDetailsView
        GridLevelNode4.RelationName = "Level4"
        Me.GridControlPurchaseMasterrpt.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1, GridLevelNode2, GridLevelNode3, GridLevelNode4})
        Me.GridControlPurchaseMasterrpt.Location = New System.Drawing.Point(7, 9)
        Me.GridControlPurchaseMasterrpt.MainView = Me.GridViewPurchaseMaster
        Me.GridControlPurchaseMasterrpt.Name = "GridControlPurchaseMasterrpt"
        Me.GridControlPurchaseMasterrpt.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBoxRetrun})
        Me.GridControlPurchaseMasterrpt.Size = New System.Drawing.Size(951, 512)
        Me.GridControlPurchaseMasterrpt.TabIndex = 5
        Me.GridControlPurchaseMasterrpt.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewOtherExp, Me.GridViewPaymode, Me.GridViewDetailsView, Me.GridViewPurchaseMaster, Me.GridView1, Me.GridViewPurchaseDetails})
        '
        'GridViewOtherExp
        '
        Me.GridViewOtherExp.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnO_HeaderName, Me.GridColumnOAmount})
        Me.GridViewOtherExp.GridControl = Me.GridControlPurchaseMasterrpt
        Me.GridViewOtherExp.Name = "GridViewOtherExp"
        Me.GridViewOtherExp.OptionsBehavior.Editable = False
        Me.GridViewOtherExp.OptionsSelection.MultiSelect = True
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
        Me.GridViewPaymode.OptionsSelection.MultiSelect = True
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
        'GridViewDetailsView
        '
        Me.GridViewDetailsView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumnMRPRate, Me.GridColumnSalesRate, Me.GridColumnExpDate, Me.GridColumnGRNNo, Me.GridColumnDetailBillNo, Me.GridColumnS_SupplierName, Me.GridColumn14PurchaseDate, Me.GridColumnLocationName, Me.GridColumn14FreeQtys, Me.GridColumn14Schemes})
        Me.GridViewDetailsView.GridControl = Me.GridControlPurchaseMasterrpt
        Me.GridViewDetailsView.Name = "GridViewDetailsView"
        Me.GridViewDetailsView.OptionsBehavior.Editable = False
        Me.GridViewDetailsView.OptionsSelection.InvertSelection = True
        Me.GridViewDetailsView.OptionsSelection.MultiSelect = True
        Me.GridViewDetailsView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        Me.GridViewDetailsView.OptionsView.ShowAutoFilterRow = True
        Me.GridViewDetailsView.OptionsView.ShowFooter = True
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Barcode"
        Me.GridColumn1.FieldName = "MBarcode"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Batch Code"
        Me.GridColumn2.FieldName = "BatchCode"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Material Name"
        Me.GridColumn3.FieldName = "MaterialName"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 4
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Material Category"
        Me.GridColumn4.FieldName = "MaterialCategory"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 2
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Design Name"
        Me.GridColumn5.FieldName = "DesignName"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 3
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Color Name"
        Me.GridColumn6.FieldName = "C_Colorname"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Brand Name"
        Me.GridColumn7.FieldName = "BrandName"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 6
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Purchase Price"
        Me.GridColumn8.FieldName = "PurchasePrice"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 7
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Tax"
        Me.GridColumn9.FieldName = "Tax"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 8
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Discount"
        Me.GridColumn10.FieldName = "DiscountPer"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 9
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "NetPrice"
        Me.GridColumn11.FieldName = "PurchaseNetPrice"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 12
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Quantity"
        Me.GridColumn12.FieldName = "PE_Quantity"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 13
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Total Amount"
        Me.GridColumn13.FieldName = "ptotal"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 14
        '
        'GridColumnMRPRate
        '
        Me.GridColumnMRPRate.Caption = "MRP Rate"
        Me.GridColumnMRPRate.FieldName = "MRPRate"
        Me.GridColumnMRPRate.Name = "GridColumnMRPRate"
        Me.GridColumnMRPRate.Visible = True
        Me.GridColumnMRPRate.VisibleIndex = 15
        '
        'GridColumnSalesRate
        '
        Me.GridColumnSalesRate.Caption = "Sales Rate"
        Me.GridColumnSalesRate.FieldName = "SalesRate"
        Me.GridColumnSalesRate.Name = "GridColumnSalesRate"
        Me.GridColumnSalesRate.Visible = True
        Me.GridColumnSalesRate.VisibleIndex = 16
        '
        'GridColumnExpDate
        '
        Me.GridColumnExpDate.Caption = "ExpDate"
        Me.GridColumnExpDate.DisplayFormat.FormatString = "dd-MM-yyyy"
        Me.GridColumnExpDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumnExpDate.FieldName = "ExpDate"
        Me.GridColumnExpDate.GroupFormat.FormatString = "dd-MM-yyyy"
        Me.GridColumnExpDate.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumnExpDate.Name = "GridColumnExpDate"
        Me.GridColumnExpDate.Visible = True
        Me.GridColumnExpDate.VisibleIndex = 17
        '
        'GridColumnGRNNo
        '
        Me.GridColumnGRNNo.Caption = "GRNNo"
        Me.GridColumnGRNNo.FieldName = "GRNNo"
        Me.GridColumnGRNNo.Name = "GridColumnGRNNo"
        Me.GridColumnGRNNo.Visible = True
        Me.GridColumnGRNNo.VisibleIndex = 18
        '
        'GridColumnDetailBillNo
        '
        Me.GridColumnDetailBillNo.Caption = "BillNo"
        Me.GridColumnDetailBillNo.FieldName = "BillNo"
        Me.GridColumnDetailBillNo.Name = "GridColumnDetailBillNo"
        Me.GridColumnDetailBillNo.Visible = True
        Me.GridColumnDetailBillNo.VisibleIndex = 19
        '
        'GridColumnS_SupplierName
        '
        Me.GridColumnS_SupplierName.Caption = "Supplier Name"
        Me.GridColumnS_SupplierName.FieldName = "S_SupplierName"
        Me.GridColumnS_SupplierName.Name = "GridColumnS_SupplierName"
        Me.GridColumnS_SupplierName.Visible = True
        Me.GridColumnS_SupplierName.VisibleIndex = 20
        '
        'GridColumn14PurchaseDate
        '
        Me.GridColumn14PurchaseDate.Caption = "Purchase Date"
        Me.GridColumn14PurchaseDate.DisplayFormat.FormatString = "dd-MM-yyyy"
        Me.GridColumn14PurchaseDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn14PurchaseDate.FieldName = "PurchaseDate"
        Me.GridColumn14PurchaseDate.GroupFormat.FormatString = "dd-MM-yyyy"
        Me.GridColumn14PurchaseDate.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn14PurchaseDate.Name = "GridColumn14PurchaseDate"
        Me.GridColumn14PurchaseDate.Visible = True
        Me.GridColumn14PurchaseDate.VisibleIndex = 21
        '
        'GridColumnLocationName
        '
        Me.GridColumnLocationName.Caption = "Location Name"
        Me.GridColumnLocationName.FieldName = "LocationName"
        Me.GridColumnLocationName.Name = "GridColumnLocationName"
        Me.GridColumnLocationName.Visible = True
        Me.GridColumnLocationName.VisibleIndex = 22
        '
        'GridColumn14FreeQtys
        '
        Me.GridColumn14FreeQtys.Caption = "Free Qty"
        Me.GridColumn14FreeQtys.FieldName = "FreeQty"
        Me.GridColumn14FreeQtys.Name = "GridColumn14FreeQtys"
        Me.GridColumn14FreeQtys.Visible = True
        Me.GridColumn14FreeQtys.VisibleIndex = 11
        '
        'GridColumn14Schemes
        '
        Me.GridColumn14Schemes.Caption = "Scheme Dis"
        Me.GridColumn14Schemes.FieldName = "SchDis"
        Me.GridColumn14Schemes.Name = "GridColumn14Schemes"
        Me.GridColumn14Schemes.Visible = True
        Me.GridColumn14Schemes.VisibleIndex = 10
        '
        'GridViewPurchaseMaster
        '
        Me.GridViewPurchaseMaster.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnPM_ID, Me.GridColumnGRNo, Me.GridColumnBillNo, Me.GridColumnPurchaseDate, Me.GridColumnCompanyName, Me.GridColumnSupplierName, Me.GridColumnTotalAmt, Me.GridColumnNewreturn, Me.GridColumn14Billamount, Me.GridColumn14OtherCount, Me.GridColumn14S_SupplierName, Me.GridColumn14St_UserID})
        Me.GridViewPurchaseMaster.GridControl = Me.GridControlPurchaseMasterrpt
        Me.GridViewPurchaseMaster.Name = "GridViewPurchaseMaster"
        Me.GridViewPurchaseMaster.OptionsBehavior.Editable = False
        Me.GridViewPurchaseMaster.OptionsSelection.MultiSelect = True
        Me.GridViewPurchaseMaster.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        Me.GridViewPurchaseMaster.OptionsView.ShowAutoFilterRow = True
        Me.GridViewPurchaseMaster.OptionsView.ShowFooter = True
        '
        'GridColumnPM_ID
        '
        Me.GridColumnPM_ID.Caption = "GridColumn1"
        Me.GridColumnPM_ID.FieldName = "PM_ID"
        Me.GridColumnPM_ID.Name = "GridColumnPM_ID"
        '
        'GridColumnGRNo
        '
        Me.GridColumnGRNo.Caption = "GRN No"
        Me.GridColumnGRNo.FieldName = "GRNNo"
        Me.GridColumnGRNo.Name = "GridColumnGRNo"
        Me.GridColumnGRNo.Visible = True
        Me.GridColumnGRNo.VisibleIndex = 0
        '
        'GridColumnBillNo
        '
        Me.GridColumnBillNo.Caption = "Bill No"
        Me.GridColumnBillNo.FieldName = "BillNo"
        Me.GridColumnBillNo.Name = "GridColumnBillNo"
        Me.GridColumnBillNo.Visible = True
        Me.GridColumnBillNo.VisibleIndex = 1
        '
        'GridColumnPurchaseDate
        '
        Me.GridColumnPurchaseDate.Caption = "Purchase Date"
        Me.GridColumnPurchaseDate.DisplayFormat.FormatString = "dd-MM-yyyy"
        Me.GridColumnPurchaseDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumnPurchaseDate.FieldName = "PurchaseDate"
        Me.GridColumnPurchaseDate.GroupFormat.FormatString = "dd-MM-yyyy"
        Me.GridColumnPurchaseDate.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumnPurchaseDate.Name = "GridColumnPurchaseDate"
        Me.GridColumnPurchaseDate.Visible = True
        Me.GridColumnPurchaseDate.VisibleIndex = 2
        '
        'GridColumnCompanyName
        '
        Me.GridColumnCompanyName.Caption = "Company Name"
        Me.GridColumnCompanyName.FieldName = "C_CompanyName"
        Me.GridColumnCompanyName.Name = "GridColumnCompanyName"
        Me.GridColumnCompanyName.Visible = True
        Me.GridColumnCompanyName.VisibleIndex = 3
        Me.GridColumnCompanyName.Width = 183
        '
        'GridColumnSupplierName
        '
        Me.GridColumnSupplierName.Caption = "Supplier Name"
        Me.GridColumnSupplierName.FieldName = "S_SupplierName"
        Me.GridColumnSupplierName.Name = "GridColumnSupplierName"
        Me.GridColumnSupplierName.Visible = True
        Me.GridColumnSupplierName.VisibleIndex = 4
        Me.GridColumnSupplierName.Width = 213
        '
        'GridColumnTotalAmt
        '
        Me.GridColumnTotalAmt.Caption = "Total Amount"
        Me.GridColumnTotalAmt.FieldName = "TotalAmt"
        Me.GridColumnTotalAmt.Name = "GridColumnTotalAmt"
        Me.GridColumnTotalAmt.Visible = True
        Me.GridColumnTotalAmt.VisibleIndex = 6
        '
        'GridColumnNewreturn
        '
        Me.GridColumnNewreturn.Caption = "New/Return"
        Me.GridColumnNewreturn.ColumnEdit = Me.RepositoryItemImageComboBoxRetrun
        Me.GridColumnNewreturn.FieldName = "StatusPR"
        Me.GridColumnNewreturn.Name = "GridColumnNewreturn"
        Me.GridColumnNewreturn.Visible = True
        Me.GridColumnNewreturn.VisibleIndex = 7
        '
        'RepositoryItemImageComboBoxRetrun
        '
        Me.RepositoryItemImageComboBoxRetrun.AutoHeight = False
        Me.RepositoryItemImageComboBoxRetrun.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBoxRetrun.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("New", "PI", 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Return", "PR", 1)})
        Me.RepositoryItemImageComboBoxRetrun.Name = "RepositoryItemImageComboBoxRetrun"
        '
        'GridColumn14Billamount
        '
        Me.GridColumn14Billamount.Caption = "Bill Amt"
        Me.GridColumn14Billamount.FieldName = "BillAmount"
        Me.GridColumn14Billamount.Name = "GridColumn14Billamount"
        Me.GridColumn14Billamount.Visible = True
        Me.GridColumn14Billamount.VisibleIndex = 5
        '
        'GridColumn14OtherCount
        '
        Me.GridColumn14OtherCount.Caption = "Count"
        Me.GridColumn14OtherCount.FieldName = "OtherCount"
        Me.GridColumn14OtherCount.Name = "GridColumn14OtherCount"
        '
        'GridColumn14S_SupplierName
        '
        Me.GridColumn14S_SupplierName.Caption = "User Name"
        Me.GridColumn14S_SupplierName.FieldName = "St_StaffName"
        Me.GridColumn14S_SupplierName.Name = "GridColumn14S_SupplierName"
        '
        'GridColumn14St_UserID
        '
        Me.GridColumn14St_UserID.Caption = "User ID"
        Me.GridColumn14St_UserID.FieldName = "St_UserID"
        Me.GridColumn14St_UserID.Name = "GridColumn14St_UserID"
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.GridControlPurchaseMasterrpt
        Me.GridView1.Name = "GridView1"
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 31)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 528)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(965, 31)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 528)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 559)
        Me.barDockControlBottom.Size = New System.Drawing.Size(965, 0)
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(965, 31)
        '
        'barbtnIndicate
        '
        Me.barbtnIndicate.Caption = "Indicator"
        Me.barbtnIndicate.Glyph = CType(resources.GetObject("barbtnIndicate.Glyph"), System.Drawing.Image)
        Me.barbtnIndicate.Id = 6
        Me.barbtnIndicate.LargeGlyph = CType(resources.GetObject("barbtnIndicate.LargeGlyph"), System.Drawing.Image)
        Me.barbtnIndicate.Name = "barbtnIndicate"
        '
        'barDetailview
        '
        Me.barDetailview.Caption = "Detail View"
        Me.barDetailview.Glyph = CType(resources.GetObject("barDetailview.Glyph"), System.Drawing.Image)
        Me.barDetailview.Id = 3
        Me.barDetailview.LargeGlyph = CType(resources.GetObject("barDetailview.LargeGlyph"), System.Drawing.Image)
        Me.barDetailview.Name = "barDetailview"
        Me.barDetailview.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barbtnsearch
        '
        Me.barbtnsearch.Caption = "Search"
        Me.barbtnsearch.Glyph = CType(resources.GetObject("barbtnsearch.Glyph"), System.Drawing.Image)
        Me.barbtnsearch.Id = 2
        Me.barbtnsearch.LargeGlyph = CType(resources.GetObject("barbtnsearch.LargeGlyph"), System.Drawing.Image)
        Me.barbtnsearch.Name = "barbtnsearch"
        Me.barbtnsearch.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'bartodate
        '
        Me.bartodate.Caption = "To Date :"
        Me.bartodate.Edit = Nothing
        Me.bartodate.Id = 1
        Me.bartodate.Name = "bartodate"
        Me.bartodate.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.bartodate.Width = 100
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.FloatLocation = New System.Drawing.Point(120, 142)
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barfromdate, True), New DevExpress.XtraBars.LinkPersistInfo(Me.barfromdated), New DevExpress.XtraBars.LinkPersistInfo(Me.bartodate, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bartodated), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnsearch, True), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barDetailview, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barbtnIndicate, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.MultiLine = True
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'barfromdate
        '
        Me.barfromdate.Caption = "From Date :"
        Me.barfromdate.Edit = Nothing
        Me.barfromdate.Id = 0
        Me.barfromdate.Name = "barfromdate"
        Me.barfromdate.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.barfromdate.Width = 100
        '
        'barfromdated
        '
        Me.barfromdated.Caption = "From Date :"
        Me.barfromdated.Edit = Me.RepositoryItemDateEdit1
        Me.barfromdated.Id = 7
        Me.barfromdated.Name = "barfromdated"
        Me.barfromdated.Width = 92
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Default
        Me.RepositoryItemDateEdit1.DisplayFormat.FormatString = "dd-MM-yyyy"
        Me.RepositoryItemDateEdit1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.RepositoryItemDateEdit1.EditFormat.FormatString = "dd-MM-yyyy"
        Me.RepositoryItemDateEdit1.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.RepositoryItemDateEdit1.Mask.EditMask = "dd-MM-yyyy"
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'bartodated
        '
        Me.bartodated.Caption = "d"
        Me.bartodated.Edit = Me.RepositoryItemDateEdit3
        Me.bartodated.Id = 11
        Me.bartodated.Name = "bartodated"
        Me.bartodated.Width = 96
        '
        'RepositoryItemDateEdit3
        '
        Me.RepositoryItemDateEdit3.AutoHeight = False
        Me.RepositoryItemDateEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit3.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit3.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.RepositoryItemDateEdit3.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Default
        Me.RepositoryItemDateEdit3.DisplayFormat.FormatString = "dd-MM-yyyy"
        Me.RepositoryItemDateEdit3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.RepositoryItemDateEdit3.EditFormat.FormatString = "dd-MM-yyyy"
        Me.RepositoryItemDateEdit3.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.RepositoryItemDateEdit3.Mask.EditMask = "dd-MM-yyyy"
        Me.RepositoryItemDateEdit3.Name = "RepositoryItemDateEdit3"
        '
        'BarManagerSalesMasterrpt
        '
        Me.BarManagerSalesMasterrpt.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManagerSalesMasterrpt.DockControls.Add(Me.barDockControlTop)
        Me.BarManagerSalesMasterrpt.DockControls.Add(Me.barDockControlBottom)
        Me.BarManagerSalesMasterrpt.DockControls.Add(Me.barDockControlLeft)
        Me.BarManagerSalesMasterrpt.DockControls.Add(Me.barDockControlRight)
        Me.BarManagerSalesMasterrpt.Form = Me
        Me.BarManagerSalesMasterrpt.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.barfromdate, Me.bartodate, Me.barbtnsearch, Me.barDetailview, Me.barbtnIndicate, Me.barfromdated, Me.BarEditItem1, Me.bartodated})
        Me.BarManagerSalesMasterrpt.MaxItemId = 12
        Me.BarManagerSalesMasterrpt.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemDateEdit1, Me.RepositoryItemTextEdit1, Me.RepositoryItemTextEdit2, Me.RepositoryItemDateEdit2, Me.RepositoryItemDateEdit3})
        '
        'BarEditItem1
        '
        Me.BarEditItem1.Caption = "BarEditItem1"
        Me.BarEditItem1.Edit = Me.RepositoryItemDateEdit2
        Me.BarEditItem1.Id = 10
        Me.BarEditItem1.Name = "BarEditItem1"
        '
        'RepositoryItemDateEdit2
        '
        Me.RepositoryItemDateEdit2.AutoHeight = False
        Me.RepositoryItemDateEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit2.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit2.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.RepositoryItemDateEdit2.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Default
        Me.RepositoryItemDateEdit2.Name = "RepositoryItemDateEdit2"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SimpleSeparator1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(965, 528)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridControlPurchaseMasterrpt
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 2)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(955, 516)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.CustomizationFormText = "SimpleSeparator1"
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(955, 2)
        Me.SimpleSeparator1.Text = "SimpleSeparator1"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.GridControlPurchaseMasterrpt)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(868, 255, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(965, 528)
        Me.LayoutControl1.TabIndex = 9
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'ImageCollectionPurchaseMaster
        '
        Me.ImageCollectionPurchaseMaster.ImageStream = CType(resources.GetObject("ImageCollectionPurchaseMaster.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollectionPurchaseMaster.Images.SetKeyName(0, "stop_green.png")
        Me.ImageCollectionPurchaseMaster.Images.SetKeyName(1, "stop_red.png")
        Me.ImageCollectionPurchaseMaster.Images.SetKeyName(2, "refresh.png")
        Me.ImageCollectionPurchaseMaster.Images.SetKeyName(3, "stop_blue.png")
        Me.ImageCollectionPurchaseMaster.Images.SetKeyName(4, "CustomerRevenue_16x16.png")
        Me.ImageCollectionPurchaseMaster.Images.SetKeyName(5, "Employee_16x16.png")
        Me.ImageCollectionPurchaseMaster.Images.SetKeyName(6, "TopCustomers_16x16.png")
        Me.ImageCollectionPurchaseMaster.Images.SetKeyName(7, "cancel-16x16.png")
        '
        'frmrptPurchaseMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(965, 559)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "frmrptPurchaseMaster"
        Me.Text = "PurchaseMasterReport"
        CType(Me.GridViewPurchaseDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlPurchaseMasterrpt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewOtherExp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewPaymode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewDetailsView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewPurchaseMaster, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBoxRetrun, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit3.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManagerSalesMasterrpt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.ImageCollectionPurchaseMaster, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barbtnIndicate As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents barDetailview As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents barbtnsearch As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bartodate As DevExpress.XtraBars.BarEditItem
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents barfromdate As DevExpress.XtraBars.BarEditItem
    Friend WithEvents BarManagerSalesMasterrpt As DevExpress.XtraBars.BarManager
    Friend WithEvents barfromdated As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents bartodated As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemDateEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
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
    Friend WithEvents GridColumnDiscountPer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnPurchaseNetPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnPE_Quantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnptotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14FreeQty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14SchDis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridViewOtherExp As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumnO_HeaderName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnOAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridViewPaymode As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumnPaymode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnPayamount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridViewDetailsView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnMRPRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSalesRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnExpDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnGRNNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnDetailBillNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnS_SupplierName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14PurchaseDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnLocationName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14FreeQtys As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14Schemes As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridViewPurchaseMaster As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumnPM_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnGRNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnBillNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnPurchaseDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnCompanyName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSupplierName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnTotalAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnNewreturn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBoxRetrun As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridColumn14Billamount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14OtherCount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14S_SupplierName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14St_UserID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents BarEditItem1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemDateEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ImageCollectionPurchaseMaster As DevExpress.Utils.ImageCollection
End Class
