Partial Class MaterialMaster
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MaterialMaster))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.GridColumnFixedRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSize = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMRPRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnWholesale = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMaterialName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnCategory = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnBrand = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnColor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnDesign = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnUnit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMaterialCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSalesRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnC_CompanyName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnS_SupplierName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnM_ID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMBarcode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEditTax = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridControllMaterialView = New DevExpress.XtraGrid.GridControl()
        Me.GridViewMaterialView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtmaterialcode = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlMaterialMaster = New DevExpress.XtraLayout.LayoutControl()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.btnLayout = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbtaxtype = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.ChkDiscount = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkAutoNumber = New DevExpress.XtraEditors.CheckEdit()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.btnclear = New DevExpress.XtraEditors.SimpleButton()
        Me.btnsave = New DevExpress.XtraEditors.SimpleButton()
        Me.txtdiscountamt = New DevExpress.XtraEditors.TextEdit()
        Me.txtminQty = New DevExpress.XtraEditors.TextEdit()
        Me.txtdiscountper = New DevExpress.XtraEditors.TextEdit()
        Me.txtPurchaserate = New DevExpress.XtraEditors.TextEdit()
        Me.txtwholesalerate = New DevExpress.XtraEditors.TextEdit()
        Me.cmbStatus = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.cmbSupplierName = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtsellinRate = New DevExpress.XtraEditors.TextEdit()
        Me.cmbmargintype = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.ImageCollectionMaterialMaster = New DevExpress.Utils.ImageCollection(Me.components)
        Me.cmbUnit = New DevExpress.XtraEditors.LookUpEdit()
        Me.Txtfixedrate = New DevExpress.XtraEditors.TextEdit()
        Me.cmbCompany = New DevExpress.XtraEditors.LookUpEdit()
        Me.cmblocation = New DevExpress.XtraEditors.LookUpEdit()
        Me.cmbCategory = New DevExpress.XtraEditors.LookUpEdit()
        Me.cmbBrand = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtprintname = New DevExpress.XtraEditors.TextEdit()
        Me.txtitemname = New DevExpress.XtraEditors.TextEdit()
        Me.txtbarcode = New DevExpress.XtraEditors.TextEdit()
        Me.GridSplitContainer1 = New DevExpress.XtraGrid.GridSplitContainer()
        Me.cmbTax = New DevExpress.XtraEditors.LookUpEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleSeparator3 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator4 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator5 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator6 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator7 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator8 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator9 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator13 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator15 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator16 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator18 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator19 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator21 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator22 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator23 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator24 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator28 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator29 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator30 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleSeparator31 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator34 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator36 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator37 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator20 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator12 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator10 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator11 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator2 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator14 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator17 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleSeparator25 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleSeparator26 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.barbtnMenu = New DevExpress.XtraBars.BarSubItem()
        Me.barbtnSave = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnClear = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnClose = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.RepositoryItemLookUpEditTax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControllMaterialView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewMaterialView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmaterialcode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlMaterialMaster, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControlMaterialMaster.SuspendLayout()
        CType(Me.cmbtaxtype.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkDiscount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkAutoNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdiscountamt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtminQty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdiscountper.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPurchaserate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtwholesalerate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSupplierName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsellinRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbmargintype.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollectionMaterialMaster, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txtfixedrate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCompany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmblocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCategory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBrand.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtprintname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtitemname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbarcode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridSplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridSplitContainer1.SuspendLayout()
        CType(Me.cmbTax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridColumnFixedRate
        '
        Me.GridColumnFixedRate.Caption = "Fixed Rate"
        Me.GridColumnFixedRate.FieldName = "FixedRate"
        Me.GridColumnFixedRate.Name = "GridColumnFixedRate"
        Me.GridColumnFixedRate.Visible = True
        Me.GridColumnFixedRate.VisibleIndex = 7
        Me.GridColumnFixedRate.Width = 64
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Brand Name"
        Me.GridColumn5.FieldName = "BrandName"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Color"
        Me.GridColumn7.FieldName = "C_Colorname"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 6
        '
        'GridColumnSize
        '
        Me.GridColumnSize.Caption = "Size"
        Me.GridColumnSize.FieldName = "MSize"
        Me.GridColumnSize.Name = "GridColumnSize"
        Me.GridColumnSize.Visible = True
        Me.GridColumnSize.VisibleIndex = 7
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Unit"
        Me.GridColumn8.FieldName = "UnitName"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 8
        '
        'GridColumnMRPRate
        '
        Me.GridColumnMRPRate.Caption = "MRP Rate"
        Me.GridColumnMRPRate.FieldName = "MRPRate"
        Me.GridColumnMRPRate.Name = "GridColumnMRPRate"
        Me.GridColumnMRPRate.Visible = True
        Me.GridColumnMRPRate.VisibleIndex = 9
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Sales Rate"
        Me.GridColumn9.FieldName = "SalesRate"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 10
        '
        'GridColumnWholesale
        '
        Me.GridColumnWholesale.Caption = "Wholesale Rate"
        Me.GridColumnWholesale.FieldName = "WholesaleRate"
        Me.GridColumnWholesale.Name = "GridColumnWholesale"
        Me.GridColumnWholesale.Visible = True
        Me.GridColumnWholesale.VisibleIndex = 11
        Me.GridColumnWholesale.Width = 84
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Design Name"
        Me.GridColumn6.FieldName = "DesignName"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Batch Code"
        Me.GridColumn10.FieldName = "BatchCode"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 1
        '
        'GridColumnMaterialName
        '
        Me.GridColumnMaterialName.Caption = "Material Name"
        Me.GridColumnMaterialName.FieldName = "MaterialName"
        Me.GridColumnMaterialName.Name = "GridColumnMaterialName"
        Me.GridColumnMaterialName.Visible = True
        Me.GridColumnMaterialName.VisibleIndex = 1
        Me.GridColumnMaterialName.Width = 80
        '
        'GridColumnCategory
        '
        Me.GridColumnCategory.Caption = "Category"
        Me.GridColumnCategory.FieldName = "MaterialCategory"
        Me.GridColumnCategory.Name = "GridColumnCategory"
        Me.GridColumnCategory.Visible = True
        Me.GridColumnCategory.VisibleIndex = 2
        Me.GridColumnCategory.Width = 57
        '
        'GridColumnBrand
        '
        Me.GridColumnBrand.Caption = "Brand"
        Me.GridColumnBrand.FieldName = "BrandName"
        Me.GridColumnBrand.Name = "GridColumnBrand"
        Me.GridColumnBrand.Visible = True
        Me.GridColumnBrand.VisibleIndex = 3
        Me.GridColumnBrand.Width = 40
        '
        'GridColumnColor
        '
        Me.GridColumnColor.Caption = "Color"
        Me.GridColumnColor.FieldName = "Color"
        Me.GridColumnColor.Name = "GridColumnColor"
        Me.GridColumnColor.Visible = True
        Me.GridColumnColor.VisibleIndex = 4
        Me.GridColumnColor.Width = 37
        '
        'GridColumnDesign
        '
        Me.GridColumnDesign.Caption = "Design"
        Me.GridColumnDesign.FieldName = "DesignName"
        Me.GridColumnDesign.Name = "GridColumnDesign"
        Me.GridColumnDesign.Visible = True
        Me.GridColumnDesign.VisibleIndex = 5
        Me.GridColumnDesign.Width = 44
        '
        'GridColumnUnit
        '
        Me.GridColumnUnit.Caption = "Unit"
        Me.GridColumnUnit.FieldName = "Unit_Header"
        Me.GridColumnUnit.Name = "GridColumnUnit"
        Me.GridColumnUnit.Visible = True
        Me.GridColumnUnit.VisibleIndex = 6
        Me.GridColumnUnit.Width = 31
        '
        'GridColumnMaterialCode
        '
        Me.GridColumnMaterialCode.Caption = "MaterialCode"
        Me.GridColumnMaterialCode.FieldName = "MaterialCode"
        Me.GridColumnMaterialCode.Name = "GridColumnMaterialCode"
        Me.GridColumnMaterialCode.Visible = True
        Me.GridColumnMaterialCode.VisibleIndex = 0
        '
        'GridColumnSalesRate
        '
        Me.GridColumnSalesRate.Caption = "Sales Rate"
        Me.GridColumnSalesRate.FieldName = "SalesRate"
        Me.GridColumnSalesRate.Name = "GridColumnSalesRate"
        Me.GridColumnSalesRate.Visible = True
        Me.GridColumnSalesRate.VisibleIndex = 8
        Me.GridColumnSalesRate.Width = 63
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Category"
        Me.GridColumn4.FieldName = "MaterialCategory"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "S_ID"
        Me.GridColumn11.FieldName = "S_ID"
        Me.GridColumn11.Name = "GridColumn11"
        '
        'GridColumnC_CompanyName
        '
        Me.GridColumnC_CompanyName.Caption = "Company Name"
        Me.GridColumnC_CompanyName.FieldName = "C_CompanyName"
        Me.GridColumnC_CompanyName.Name = "GridColumnC_CompanyName"
        Me.GridColumnC_CompanyName.Visible = True
        Me.GridColumnC_CompanyName.VisibleIndex = 0
        '
        'GridColumnS_SupplierName
        '
        Me.GridColumnS_SupplierName.Caption = "Supplier Name"
        Me.GridColumnS_SupplierName.FieldName = "S_SupplierName"
        Me.GridColumnS_SupplierName.Name = "GridColumnS_SupplierName"
        Me.GridColumnS_SupplierName.Visible = True
        Me.GridColumnS_SupplierName.VisibleIndex = 1
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "M_TRID"
        Me.GridColumn1.FieldName = "M_TRID"
        Me.GridColumn1.Name = "GridColumn1"
        '
        'GridColumnM_ID
        '
        Me.GridColumnM_ID.Caption = "M_ID"
        Me.GridColumnM_ID.FieldName = "M_ID"
        Me.GridColumnM_ID.Name = "GridColumnM_ID"
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Material Code"
        Me.GridColumn2.FieldName = "MaterialCode"
        Me.GridColumn2.Name = "GridColumn2"
        '
        'GridColumnMBarcode
        '
        Me.GridColumnMBarcode.Caption = "Barcode"
        Me.GridColumnMBarcode.FieldName = "MBarcode"
        Me.GridColumnMBarcode.Name = "GridColumnMBarcode"
        Me.GridColumnMBarcode.Visible = True
        Me.GridColumnMBarcode.VisibleIndex = 0
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Material Name"
        Me.GridColumn3.FieldName = "MaterialName"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 77
        '
        'RepositoryItemLookUpEditTax
        '
        Me.RepositoryItemLookUpEditTax.AutoHeight = False
        Me.RepositoryItemLookUpEditTax.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEditTax.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Taxheader", "Taxheader"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("THID", "THID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default)})
        Me.RepositoryItemLookUpEditTax.DisplayMember = "Taxheader"
        Me.RepositoryItemLookUpEditTax.Name = "RepositoryItemLookUpEditTax"
        Me.RepositoryItemLookUpEditTax.NullText = ""
        Me.RepositoryItemLookUpEditTax.ValueMember = "THID"
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Taxheader", "Taxheader"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("THID", "THID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default)})
        Me.RepositoryItemLookUpEdit1.DisplayMember = "Taxheader"
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = ""
        Me.RepositoryItemLookUpEdit1.ValueMember = "THID"
        '
        'RepositoryItemLookUpEdit2
        '
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit2.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Taxheader", "Taxheader"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("THID", "THID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default)})
        Me.RepositoryItemLookUpEdit2.DisplayMember = "Taxheader"
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        Me.RepositoryItemLookUpEdit2.NullText = ""
        Me.RepositoryItemLookUpEdit2.ValueMember = "THID"
        '
        'GridControllMaterialView
        '
        Me.GridControllMaterialView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControllMaterialView.Location = New System.Drawing.Point(0, 0)
        Me.GridControllMaterialView.MainView = Me.GridViewMaterialView
        Me.GridControllMaterialView.Name = "GridControllMaterialView"
        Me.GridControllMaterialView.Size = New System.Drawing.Size(1179, 449)
        Me.GridControllMaterialView.TabIndex = 4
        Me.GridControllMaterialView.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewMaterialView})
        '
        'GridViewMaterialView
        '
        Me.GridViewMaterialView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn12, Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn16, Me.GridColumn17})
        Me.GridViewMaterialView.GridControl = Me.GridControllMaterialView
        Me.GridViewMaterialView.Name = "GridViewMaterialView"
        Me.GridViewMaterialView.OptionsBehavior.Editable = False
        Me.GridViewMaterialView.OptionsView.ShowAutoFilterRow = True
        Me.GridViewMaterialView.OptionsView.ShowFooter = True
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "M_TRID"
        Me.GridColumn12.FieldName = "M_TRID"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 0
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "MBarcode"
        Me.GridColumn13.FieldName = "MBarcode"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 1
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "PurchaseRate"
        Me.GridColumn14.FieldName = "PurchaseRate"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 3
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "SalesRate"
        Me.GridColumn15.FieldName = "SalesRate"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 4
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "WholesaleRate"
        Me.GridColumn16.FieldName = "WholesaleRate"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 5
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "MaterialName"
        Me.GridColumn17.FieldName = "MaterialName"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 2
        '
        'txtmaterialcode
        '
        Me.txtmaterialcode.Enabled = False
        Me.txtmaterialcode.Location = New System.Drawing.Point(92, 14)
        Me.txtmaterialcode.Name = "txtmaterialcode"
        Me.txtmaterialcode.Size = New System.Drawing.Size(85, 20)
        Me.txtmaterialcode.StyleController = Me.LayoutControlMaterialMaster
        Me.txtmaterialcode.TabIndex = 5
        '
        'LayoutControlMaterialMaster
        '
        Me.LayoutControlMaterialMaster.Controls.Add(Me.btnClose)
        Me.LayoutControlMaterialMaster.Controls.Add(Me.btnLayout)
        Me.LayoutControlMaterialMaster.Controls.Add(Me.cmbtaxtype)
        Me.LayoutControlMaterialMaster.Controls.Add(Me.ChkDiscount)
        Me.LayoutControlMaterialMaster.Controls.Add(Me.ChkAutoNumber)
        Me.LayoutControlMaterialMaster.Controls.Add(Me.btnDelete)
        Me.LayoutControlMaterialMaster.Controls.Add(Me.btnclear)
        Me.LayoutControlMaterialMaster.Controls.Add(Me.btnsave)
        Me.LayoutControlMaterialMaster.Controls.Add(Me.txtdiscountamt)
        Me.LayoutControlMaterialMaster.Controls.Add(Me.txtminQty)
        Me.LayoutControlMaterialMaster.Controls.Add(Me.txtdiscountper)
        Me.LayoutControlMaterialMaster.Controls.Add(Me.txtPurchaserate)
        Me.LayoutControlMaterialMaster.Controls.Add(Me.txtwholesalerate)
        Me.LayoutControlMaterialMaster.Controls.Add(Me.cmbStatus)
        Me.LayoutControlMaterialMaster.Controls.Add(Me.cmbSupplierName)
        Me.LayoutControlMaterialMaster.Controls.Add(Me.txtsellinRate)
        Me.LayoutControlMaterialMaster.Controls.Add(Me.cmbmargintype)
        Me.LayoutControlMaterialMaster.Controls.Add(Me.cmbUnit)
        Me.LayoutControlMaterialMaster.Controls.Add(Me.Txtfixedrate)
        Me.LayoutControlMaterialMaster.Controls.Add(Me.cmbCompany)
        Me.LayoutControlMaterialMaster.Controls.Add(Me.cmblocation)
        Me.LayoutControlMaterialMaster.Controls.Add(Me.cmbCategory)
        Me.LayoutControlMaterialMaster.Controls.Add(Me.cmbBrand)
        Me.LayoutControlMaterialMaster.Controls.Add(Me.txtprintname)
        Me.LayoutControlMaterialMaster.Controls.Add(Me.txtitemname)
        Me.LayoutControlMaterialMaster.Controls.Add(Me.txtbarcode)
        Me.LayoutControlMaterialMaster.Controls.Add(Me.txtmaterialcode)
        Me.LayoutControlMaterialMaster.Controls.Add(Me.GridSplitContainer1)
        Me.LayoutControlMaterialMaster.Controls.Add(Me.cmbTax)
        Me.LayoutControlMaterialMaster.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControlMaterialMaster.Location = New System.Drawing.Point(0, 29)
        Me.LayoutControlMaterialMaster.Name = "LayoutControlMaterialMaster"
        Me.LayoutControlMaterialMaster.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(797, 448, 250, 350)
        Me.LayoutControlMaterialMaster.Root = Me.LayoutControlGroup1
        Me.LayoutControlMaterialMaster.Size = New System.Drawing.Size(1203, 777)
        Me.LayoutControlMaterialMaster.TabIndex = 0
        Me.LayoutControlMaterialMaster.Text = "LayoutControl1"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(263, 272)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(57, 22)
        Me.btnClose.StyleController = Me.LayoutControlMaterialMaster
        Me.btnClose.TabIndex = 56
        Me.btnClose.Text = "Close"
        '
        'btnLayout
        '
        Me.btnLayout.Location = New System.Drawing.Point(324, 272)
        Me.btnLayout.Name = "btnLayout"
        Me.btnLayout.Size = New System.Drawing.Size(76, 22)
        Me.btnLayout.StyleController = Me.LayoutControlMaterialMaster
        Me.btnLayout.TabIndex = 55
        Me.btnLayout.Text = "LayOut"
        '
        'cmbtaxtype
        '
        Me.cmbtaxtype.EditValue = "0"
        Me.cmbtaxtype.Location = New System.Drawing.Point(378, 142)
        Me.cmbtaxtype.Name = "cmbtaxtype"
        Me.cmbtaxtype.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbtaxtype.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Exclusive", "0", -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Inclusive", "1", -1)})
        Me.cmbtaxtype.Size = New System.Drawing.Size(202, 20)
        Me.cmbtaxtype.StyleController = Me.LayoutControlMaterialMaster
        Me.cmbtaxtype.TabIndex = 53
        Me.cmbtaxtype.TabStop = False
        '
        'ChkDiscount
        '
        Me.ChkDiscount.Location = New System.Drawing.Point(584, 246)
        Me.ChkDiscount.Name = "ChkDiscount"
        Me.ChkDiscount.Properties.Caption = "No Discount"
        Me.ChkDiscount.Size = New System.Drawing.Size(86, 19)
        Me.ChkDiscount.StyleController = Me.LayoutControlMaterialMaster
        Me.ChkDiscount.TabIndex = 38
        '
        'ChkAutoNumber
        '
        Me.ChkAutoNumber.Location = New System.Drawing.Point(504, 40)
        Me.ChkAutoNumber.Name = "ChkAutoNumber"
        Me.ChkAutoNumber.Properties.Caption = "Auto"
        Me.ChkAutoNumber.Size = New System.Drawing.Size(76, 19)
        Me.ChkAutoNumber.StyleController = Me.LayoutControlMaterialMaster
        Me.ChkAutoNumber.TabIndex = 23
        '
        'btnDelete
        '
        Me.btnDelete.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnDelete.Appearance.Options.UseFont = True
        Me.btnDelete.Location = New System.Drawing.Point(177, 272)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(82, 22)
        Me.btnDelete.StyleController = Me.LayoutControlMaterialMaster
        Me.btnDelete.TabIndex = 23
        Me.btnDelete.Text = "Delete"
        '
        'btnclear
        '
        Me.btnclear.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnclear.Appearance.Options.UseFont = True
        Me.btnclear.Location = New System.Drawing.Point(102, 272)
        Me.btnclear.Name = "btnclear"
        Me.btnclear.Size = New System.Drawing.Size(71, 22)
        Me.btnclear.StyleController = Me.LayoutControlMaterialMaster
        Me.btnclear.TabIndex = 22
        Me.btnclear.Text = "&Clear"
        '
        'btnsave
        '
        Me.btnsave.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnsave.Appearance.Options.UseFont = True
        Me.btnsave.Image = CType(resources.GetObject("btnsave.Image"), System.Drawing.Image)
        Me.btnsave.Location = New System.Drawing.Point(14, 272)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(84, 22)
        Me.btnsave.StyleController = Me.LayoutControlMaterialMaster
        ToolTipTitleItem1.Text = "Ctrl + S" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        Me.btnsave.SuperTip = SuperToolTip1
        Me.btnsave.TabIndex = 21
        Me.btnsave.Text = "&Save"
        '
        'txtdiscountamt
        '
        Me.txtdiscountamt.EditValue = "0.0"
        Me.txtdiscountamt.Location = New System.Drawing.Point(480, 246)
        Me.txtdiscountamt.Name = "txtdiscountamt"
        Me.txtdiscountamt.Properties.Mask.EditMask = "n"
        Me.txtdiscountamt.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtdiscountamt.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtdiscountamt.Size = New System.Drawing.Size(98, 20)
        Me.txtdiscountamt.StyleController = Me.LayoutControlMaterialMaster
        Me.txtdiscountamt.TabIndex = 49
        Me.txtdiscountamt.TabStop = False
        '
        'txtminQty
        '
        Me.txtminQty.EditValue = "0.00"
        Me.txtminQty.EnterMoveNextControl = True
        Me.txtminQty.Location = New System.Drawing.Point(284, 194)
        Me.txtminQty.Name = "txtminQty"
        Me.txtminQty.Properties.Mask.BeepOnError = True
        Me.txtminQty.Properties.Mask.EditMask = "n2"
        Me.txtminQty.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtminQty.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtminQty.Size = New System.Drawing.Size(111, 20)
        Me.txtminQty.StyleController = Me.LayoutControlMaterialMaster
        Me.txtminQty.TabIndex = 52
        Me.txtminQty.TabStop = False
        '
        'txtdiscountper
        '
        Me.txtdiscountper.EditValue = "0.00"
        Me.txtdiscountper.Location = New System.Drawing.Point(284, 246)
        Me.txtdiscountper.Name = "txtdiscountper"
        Me.txtdiscountper.Properties.Mask.EditMask = "N"
        Me.txtdiscountper.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtdiscountper.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtdiscountper.Size = New System.Drawing.Size(112, 20)
        Me.txtdiscountper.StyleController = Me.LayoutControlMaterialMaster
        Me.txtdiscountper.TabIndex = 48
        Me.txtdiscountper.TabStop = False
        '
        'txtPurchaserate
        '
        Me.txtPurchaserate.EditValue = "0"
        Me.txtPurchaserate.Location = New System.Drawing.Point(92, 220)
        Me.txtPurchaserate.Name = "txtPurchaserate"
        Me.txtPurchaserate.Properties.Mask.EditMask = "n2"
        Me.txtPurchaserate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtPurchaserate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtPurchaserate.Size = New System.Drawing.Size(108, 20)
        Me.txtPurchaserate.StyleController = Me.LayoutControlMaterialMaster
        Me.txtPurchaserate.TabIndex = 44
        '
        'txtwholesalerate
        '
        Me.txtwholesalerate.EditValue = "0"
        Me.txtwholesalerate.Location = New System.Drawing.Point(479, 220)
        Me.txtwholesalerate.Name = "txtwholesalerate"
        Me.txtwholesalerate.Properties.Mask.EditMask = "n2"
        Me.txtwholesalerate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtwholesalerate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtwholesalerate.Size = New System.Drawing.Size(98, 20)
        Me.txtwholesalerate.StyleController = Me.LayoutControlMaterialMaster
        Me.txtwholesalerate.TabIndex = 45
        Me.txtwholesalerate.Tag = "0"
        '
        'cmbStatus
        '
        Me.cmbStatus.EditValue = "A"
        Me.cmbStatus.Location = New System.Drawing.Point(92, 194)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbStatus.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Active", "A", 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Inactive", "I", 1)})
        Me.cmbStatus.Size = New System.Drawing.Size(108, 20)
        Me.cmbStatus.StyleController = Me.LayoutControlMaterialMaster
        Me.cmbStatus.TabIndex = 19
        Me.cmbStatus.TabStop = False
        '
        'cmbSupplierName
        '
        Me.cmbSupplierName.Location = New System.Drawing.Point(664, 118)
        Me.cmbSupplierName.Name = "cmbSupplierName"
        Me.cmbSupplierName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSupplierName.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("S_ID", "S_ID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("C_CompanyName", "C_CompanyName"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("S_SupplierName", "S_SupplierName")})
        Me.cmbSupplierName.Properties.DisplayMember = "S_SupplierName"
        Me.cmbSupplierName.Properties.NullText = ""
        Me.cmbSupplierName.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbSupplierName.Properties.ValueMember = "S_ID"
        Me.cmbSupplierName.Size = New System.Drawing.Size(525, 20)
        Me.cmbSupplierName.StyleController = Me.LayoutControlMaterialMaster
        Me.cmbSupplierName.TabIndex = 9
        Me.cmbSupplierName.TabStop = False
        '
        'txtsellinRate
        '
        Me.txtsellinRate.EditValue = "0"
        Me.txtsellinRate.Location = New System.Drawing.Point(284, 220)
        Me.txtsellinRate.Name = "txtsellinRate"
        Me.txtsellinRate.Properties.Mask.EditMask = "n2"
        Me.txtsellinRate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtsellinRate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtsellinRate.Size = New System.Drawing.Size(111, 20)
        Me.txtsellinRate.StyleController = Me.LayoutControlMaterialMaster
        Me.txtsellinRate.TabIndex = 42
        Me.txtsellinRate.Tag = "0"
        '
        'cmbmargintype
        '
        Me.cmbmargintype.EditValue = "D"
        Me.cmbmargintype.Location = New System.Drawing.Point(92, 168)
        Me.cmbmargintype.Name = "cmbmargintype"
        Me.cmbmargintype.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbmargintype.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Markup", "U", 3), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Markdown", "D", 2)})
        Me.cmbmargintype.Properties.SmallImages = Me.ImageCollectionMaterialMaster
        Me.cmbmargintype.Size = New System.Drawing.Size(202, 20)
        Me.cmbmargintype.StyleController = Me.LayoutControlMaterialMaster
        Me.cmbmargintype.TabIndex = 30
        Me.cmbmargintype.TabStop = False
        '
        'ImageCollectionMaterialMaster
        '
        Me.ImageCollectionMaterialMaster.ImageStream = CType(resources.GetObject("ImageCollectionMaterialMaster.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollectionMaterialMaster.Images.SetKeyName(0, "accept.png")
        Me.ImageCollectionMaterialMaster.Images.SetKeyName(1, "block.png")
        Me.ImageCollectionMaterialMaster.Images.SetKeyName(2, "pgheadersortdown.png")
        Me.ImageCollectionMaterialMaster.Images.SetKeyName(3, "pgheadersortup.png")
        '
        'cmbUnit
        '
        Me.cmbUnit.Location = New System.Drawing.Point(92, 116)
        Me.cmbUnit.Name = "cmbUnit"
        Me.cmbUnit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbUnit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UID", "UID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UnitName", "Unit Name"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UShortName", "Short Name")})
        Me.cmbUnit.Properties.NullText = ""
        Me.cmbUnit.Size = New System.Drawing.Size(202, 20)
        Me.cmbUnit.StyleController = Me.LayoutControlMaterialMaster
        Me.cmbUnit.TabIndex = 15
        Me.cmbUnit.TabStop = False
        '
        'Txtfixedrate
        '
        Me.Txtfixedrate.EditValue = "0"
        Me.Txtfixedrate.Location = New System.Drawing.Point(92, 246)
        Me.Txtfixedrate.Name = "Txtfixedrate"
        Me.Txtfixedrate.Properties.Mask.EditMask = "n2"
        Me.Txtfixedrate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.Txtfixedrate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.Txtfixedrate.Size = New System.Drawing.Size(108, 20)
        Me.Txtfixedrate.StyleController = Me.LayoutControlMaterialMaster
        Me.Txtfixedrate.TabIndex = 43
        Me.Txtfixedrate.TabStop = False
        '
        'cmbCompany
        '
        Me.cmbCompany.Location = New System.Drawing.Point(664, 14)
        Me.cmbCompany.Name = "cmbCompany"
        Me.cmbCompany.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCompany.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("COID", "COID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CompanyName", "Company Name")})
        Me.cmbCompany.Properties.NullText = ""
        Me.cmbCompany.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCompany.Size = New System.Drawing.Size(525, 20)
        Me.cmbCompany.StyleController = Me.LayoutControlMaterialMaster
        Me.cmbCompany.TabIndex = 12
        Me.cmbCompany.TabStop = False
        '
        'cmblocation
        '
        Me.cmblocation.Location = New System.Drawing.Point(664, 40)
        Me.cmblocation.Name = "cmblocation"
        Me.cmblocation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmblocation.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LID", "LOC_ID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LocationName", "Location Name"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LocationType", "Location Type")})
        Me.cmblocation.Properties.NullText = ""
        Me.cmblocation.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmblocation.Size = New System.Drawing.Size(525, 20)
        Me.cmblocation.StyleController = Me.LayoutControlMaterialMaster
        Me.cmblocation.TabIndex = 12
        Me.cmblocation.TabStop = False
        '
        'cmbCategory
        '
        Me.cmbCategory.Location = New System.Drawing.Point(664, 66)
        Me.cmbCategory.Name = "cmbCategory"
        Me.cmbCategory.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCategory.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MC_ID", "MC_ID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MaterialCategory", "Material Category"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CShortName", "Short Name")})
        Me.cmbCategory.Properties.NullText = ""
        Me.cmbCategory.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbCategory.Size = New System.Drawing.Size(525, 20)
        Me.cmbCategory.StyleController = Me.LayoutControlMaterialMaster
        Me.cmbCategory.TabIndex = 10
        Me.cmbCategory.TabStop = False
        '
        'cmbBrand
        '
        Me.cmbBrand.Location = New System.Drawing.Point(664, 92)
        Me.cmbBrand.Name = "cmbBrand"
        Me.cmbBrand.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBrand.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("B_ID", "B_ID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("BrandName", "Brand Name"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("BShortName", "ShortName")})
        Me.cmbBrand.Properties.NullText = ""
        Me.cmbBrand.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbBrand.Size = New System.Drawing.Size(525, 20)
        Me.cmbBrand.StyleController = Me.LayoutControlMaterialMaster
        Me.cmbBrand.TabIndex = 11
        Me.cmbBrand.TabStop = False
        '
        'txtprintname
        '
        Me.txtprintname.EnterMoveNextControl = True
        Me.txtprintname.Location = New System.Drawing.Point(92, 90)
        Me.txtprintname.Name = "txtprintname"
        Me.txtprintname.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtprintname.Size = New System.Drawing.Size(488, 20)
        Me.txtprintname.StyleController = Me.LayoutControlMaterialMaster
        Me.txtprintname.TabIndex = 44
        '
        'txtitemname
        '
        Me.txtitemname.Location = New System.Drawing.Point(92, 66)
        Me.txtitemname.Name = "txtitemname"
        Me.txtitemname.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtitemname.Size = New System.Drawing.Size(488, 20)
        Me.txtitemname.StyleController = Me.LayoutControlMaterialMaster
        Me.txtitemname.TabIndex = 7
        '
        'txtbarcode
        '
        Me.txtbarcode.Location = New System.Drawing.Point(92, 40)
        Me.txtbarcode.Name = "txtbarcode"
        Me.txtbarcode.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtbarcode.Size = New System.Drawing.Size(391, 20)
        Me.txtbarcode.StyleController = Me.LayoutControlMaterialMaster
        Me.txtbarcode.TabIndex = 0
        '
        'GridSplitContainer1
        '
        Me.GridSplitContainer1.Grid = Me.GridControllMaterialView
        Me.GridSplitContainer1.Location = New System.Drawing.Point(12, 316)
        Me.GridSplitContainer1.Name = "GridSplitContainer1"
        Me.GridSplitContainer1.Panel1.Controls.Add(Me.GridControllMaterialView)
        Me.GridSplitContainer1.Size = New System.Drawing.Size(1179, 449)
        Me.GridSplitContainer1.TabIndex = 54
        '
        'cmbTax
        '
        Me.cmbTax.EditValue = "U"
        Me.cmbTax.Location = New System.Drawing.Point(92, 142)
        Me.cmbTax.Name = "cmbTax"
        Me.cmbTax.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTax.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("TID", "TID"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Taxheader", "TaxName"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Taxpec", "Taxper")})
        Me.cmbTax.Properties.DisplayMember = "Taxheader"
        Me.cmbTax.Properties.NullText = ""
        Me.cmbTax.Properties.PopupSizeable = False
        Me.cmbTax.Properties.ValueMember = "TID"
        Me.cmbTax.Size = New System.Drawing.Size(204, 20)
        Me.cmbTax.StyleController = Me.LayoutControlMaterialMaster
        Me.cmbTax.TabIndex = 30
        Me.cmbTax.TabStop = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem6, Me.LayoutControlItem10, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem21, Me.EmptySpaceItem4, Me.SimpleSeparator3, Me.SimpleSeparator4, Me.SimpleSeparator5, Me.SimpleSeparator6, Me.SimpleSeparator7, Me.SimpleSeparator8, Me.SimpleSeparator9, Me.SimpleSeparator13, Me.SimpleSeparator15, Me.SimpleSeparator1, Me.SimpleSeparator16, Me.SimpleSeparator18, Me.SimpleSeparator19, Me.SimpleSeparator21, Me.SimpleSeparator22, Me.SimpleSeparator23, Me.SimpleSeparator24, Me.SimpleSeparator28, Me.SimpleSeparator29, Me.LayoutControlItem15, Me.LayoutControlItem26, Me.SimpleSeparator30, Me.LayoutControlItem28, Me.EmptySpaceItem3, Me.SimpleSeparator31, Me.LayoutControlItem1, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.LayoutControlItem7, Me.LayoutControlItem11, Me.SimpleSeparator34, Me.LayoutControlItem16, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.LayoutControlItem29, Me.SimpleSeparator36, Me.SimpleSeparator37, Me.SimpleSeparator20, Me.LayoutControlItem20, Me.EmptySpaceItem7, Me.LayoutControlItem9, Me.LayoutControlItem8, Me.LayoutControlItem5, Me.SimpleSeparator12, Me.SimpleSeparator10, Me.SimpleSeparator11, Me.SimpleSeparator2, Me.SimpleSeparator14, Me.SimpleSeparator17, Me.EmptySpaceItem2, Me.SimpleSeparator25, Me.EmptySpaceItem8, Me.SimpleSeparator26, Me.EmptySpaceItem1, Me.LayoutControlItem23, Me.LayoutControlItem22, Me.LayoutControlItem27})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1203, 777)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtmaterialcode
        Me.LayoutControlItem2.CustomizationFormText = "Item Code :"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(2, 2)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(167, 24)
        Me.LayoutControlItem2.Text = "Item Code :"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(75, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtbarcode
        Me.LayoutControlItem3.CustomizationFormText = "Barcode :"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(2, 28)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(473, 24)
        Me.LayoutControlItem3.Text = "Barcode :"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(75, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtitemname
        Me.LayoutControlItem4.CustomizationFormText = "Product Name :"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(2, 54)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(570, 24)
        Me.LayoutControlItem4.Text = "Product Name :"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(75, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.cmbBrand
        Me.LayoutControlItem6.CustomizationFormText = "Brand :"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(574, 80)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(607, 24)
        Me.LayoutControlItem6.Text = "Brand :"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(75, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.cmbUnit
        Me.LayoutControlItem10.CustomizationFormText = "Units :"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(2, 104)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(284, 24)
        Me.LayoutControlItem10.Text = "Units :"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(75, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.cmbTax
        Me.LayoutControlItem12.CustomizationFormText = "Tax :"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(2, 130)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(286, 24)
        Me.LayoutControlItem12.Text = "Tax :"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(75, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.cmbSupplierName
        Me.LayoutControlItem13.CustomizationFormText = "Supplier Name :"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(574, 106)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(607, 24)
        Me.LayoutControlItem13.Text = "Supplier Name :"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(75, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.cmbStatus
        Me.LayoutControlItem14.CustomizationFormText = "Status :"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(2, 182)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(190, 24)
        Me.LayoutControlItem14.Text = "Status :"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(75, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.txtPurchaserate
        Me.LayoutControlItem17.CustomizationFormText = "Cost Price :"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(2, 208)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(190, 24)
        Me.LayoutControlItem17.Text = "Cost Price :"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(75, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.txtsellinRate
        Me.LayoutControlItem18.CustomizationFormText = "Selling Price :"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(194, 208)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(193, 24)
        Me.LayoutControlItem18.Text = "Selling Price :"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(75, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.txtwholesalerate
        Me.LayoutControlItem19.CustomizationFormText = "Whole Sale :"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(389, 208)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(180, 24)
        Me.LayoutControlItem19.Text = "Whole Sale :"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(75, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.txtminQty
        Me.LayoutControlItem21.CustomizationFormText = "Min Qty :"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(194, 182)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(193, 24)
        Me.LayoutControlItem21.Text = "Min Qty :"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(75, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(666, 234)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(515, 24)
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator3
        '
        Me.SimpleSeparator3.AllowHotTrack = False
        Me.SimpleSeparator3.CustomizationFormText = "SimpleSeparator3"
        Me.SimpleSeparator3.Location = New System.Drawing.Point(2, 258)
        Me.SimpleSeparator3.Name = "SimpleSeparator3"
        Me.SimpleSeparator3.Size = New System.Drawing.Size(1179, 2)
        Me.SimpleSeparator3.Text = "SimpleSeparator3"
        '
        'SimpleSeparator4
        '
        Me.SimpleSeparator4.AllowHotTrack = False
        Me.SimpleSeparator4.CustomizationFormText = "SimpleSeparator4"
        Me.SimpleSeparator4.Location = New System.Drawing.Point(572, 2)
        Me.SimpleSeparator4.Name = "SimpleSeparator4"
        Me.SimpleSeparator4.Size = New System.Drawing.Size(2, 178)
        Me.SimpleSeparator4.Text = "SimpleSeparator4"
        '
        'SimpleSeparator5
        '
        Me.SimpleSeparator5.AllowHotTrack = False
        Me.SimpleSeparator5.CustomizationFormText = "SimpleSeparator5"
        Me.SimpleSeparator5.Location = New System.Drawing.Point(2, 0)
        Me.SimpleSeparator5.Name = "SimpleSeparator5"
        Me.SimpleSeparator5.Size = New System.Drawing.Size(1179, 2)
        Me.SimpleSeparator5.Text = "SimpleSeparator5"
        '
        'SimpleSeparator6
        '
        Me.SimpleSeparator6.AllowHotTrack = False
        Me.SimpleSeparator6.CustomizationFormText = "SimpleSeparator6"
        Me.SimpleSeparator6.Location = New System.Drawing.Point(0, 0)
        Me.SimpleSeparator6.Name = "SimpleSeparator6"
        Me.SimpleSeparator6.Size = New System.Drawing.Size(2, 288)
        Me.SimpleSeparator6.Text = "SimpleSeparator6"
        '
        'SimpleSeparator7
        '
        Me.SimpleSeparator7.AllowHotTrack = False
        Me.SimpleSeparator7.CustomizationFormText = "SimpleSeparator7"
        Me.SimpleSeparator7.Location = New System.Drawing.Point(2, 232)
        Me.SimpleSeparator7.Name = "SimpleSeparator7"
        Me.SimpleSeparator7.Size = New System.Drawing.Size(1179, 2)
        Me.SimpleSeparator7.Text = "SimpleSeparator7"
        '
        'SimpleSeparator8
        '
        Me.SimpleSeparator8.AllowHotTrack = False
        Me.SimpleSeparator8.CustomizationFormText = "SimpleSeparator8"
        Me.SimpleSeparator8.Location = New System.Drawing.Point(2, 206)
        Me.SimpleSeparator8.Name = "SimpleSeparator8"
        Me.SimpleSeparator8.Size = New System.Drawing.Size(1179, 2)
        Me.SimpleSeparator8.Text = "SimpleSeparator8"
        '
        'SimpleSeparator9
        '
        Me.SimpleSeparator9.AllowHotTrack = False
        Me.SimpleSeparator9.CustomizationFormText = "SimpleSeparator9"
        Me.SimpleSeparator9.Location = New System.Drawing.Point(2, 180)
        Me.SimpleSeparator9.Name = "SimpleSeparator9"
        Me.SimpleSeparator9.Size = New System.Drawing.Size(1179, 2)
        Me.SimpleSeparator9.Text = "SimpleSeparator9"
        '
        'SimpleSeparator13
        '
        Me.SimpleSeparator13.AllowHotTrack = False
        Me.SimpleSeparator13.CustomizationFormText = "SimpleSeparator13"
        Me.SimpleSeparator13.Location = New System.Drawing.Point(2, 128)
        Me.SimpleSeparator13.Name = "SimpleSeparator13"
        Me.SimpleSeparator13.Size = New System.Drawing.Size(570, 2)
        Me.SimpleSeparator13.Text = "SimpleSeparator13"
        '
        'SimpleSeparator15
        '
        Me.SimpleSeparator15.AllowHotTrack = False
        Me.SimpleSeparator15.CustomizationFormText = "SimpleSeparator15"
        Me.SimpleSeparator15.Location = New System.Drawing.Point(2, 52)
        Me.SimpleSeparator15.Name = "SimpleSeparator15"
        Me.SimpleSeparator15.Size = New System.Drawing.Size(570, 2)
        Me.SimpleSeparator15.Text = "SimpleSeparator15"
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.CustomizationFormText = "SimpleSeparator1"
        Me.SimpleSeparator1.Location = New System.Drawing.Point(1181, 0)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(2, 260)
        Me.SimpleSeparator1.Text = "SimpleSeparator1"
        '
        'SimpleSeparator16
        '
        Me.SimpleSeparator16.AllowHotTrack = False
        Me.SimpleSeparator16.CustomizationFormText = "SimpleSeparator16"
        Me.SimpleSeparator16.Location = New System.Drawing.Point(574, 104)
        Me.SimpleSeparator16.Name = "SimpleSeparator16"
        Me.SimpleSeparator16.Size = New System.Drawing.Size(607, 2)
        Me.SimpleSeparator16.Text = "SimpleSeparator16"
        '
        'SimpleSeparator18
        '
        Me.SimpleSeparator18.AllowHotTrack = False
        Me.SimpleSeparator18.CustomizationFormText = "SimpleSeparator18"
        Me.SimpleSeparator18.Location = New System.Drawing.Point(192, 208)
        Me.SimpleSeparator18.Name = "SimpleSeparator18"
        Me.SimpleSeparator18.Size = New System.Drawing.Size(2, 24)
        Me.SimpleSeparator18.Text = "SimpleSeparator18"
        '
        'SimpleSeparator19
        '
        Me.SimpleSeparator19.AllowHotTrack = False
        Me.SimpleSeparator19.CustomizationFormText = "SimpleSeparator19"
        Me.SimpleSeparator19.Location = New System.Drawing.Point(387, 208)
        Me.SimpleSeparator19.Name = "SimpleSeparator19"
        Me.SimpleSeparator19.Size = New System.Drawing.Size(2, 24)
        Me.SimpleSeparator19.Text = "SimpleSeparator19"
        '
        'SimpleSeparator21
        '
        Me.SimpleSeparator21.AllowHotTrack = False
        Me.SimpleSeparator21.CustomizationFormText = "SimpleSeparator21"
        Me.SimpleSeparator21.Location = New System.Drawing.Point(664, 234)
        Me.SimpleSeparator21.Name = "SimpleSeparator21"
        Me.SimpleSeparator21.Size = New System.Drawing.Size(2, 24)
        Me.SimpleSeparator21.Text = "SimpleSeparator21"
        '
        'SimpleSeparator22
        '
        Me.SimpleSeparator22.AllowHotTrack = False
        Me.SimpleSeparator22.CustomizationFormText = "SimpleSeparator22"
        Me.SimpleSeparator22.Location = New System.Drawing.Point(388, 234)
        Me.SimpleSeparator22.Name = "SimpleSeparator22"
        Me.SimpleSeparator22.Size = New System.Drawing.Size(2, 24)
        Me.SimpleSeparator22.Text = "SimpleSeparator22"
        '
        'SimpleSeparator23
        '
        Me.SimpleSeparator23.AllowHotTrack = False
        Me.SimpleSeparator23.CustomizationFormText = "SimpleSeparator23"
        Me.SimpleSeparator23.Location = New System.Drawing.Point(192, 182)
        Me.SimpleSeparator23.Name = "SimpleSeparator23"
        Me.SimpleSeparator23.Size = New System.Drawing.Size(2, 24)
        Me.SimpleSeparator23.Text = "SimpleSeparator23"
        '
        'SimpleSeparator24
        '
        Me.SimpleSeparator24.AllowHotTrack = False
        Me.SimpleSeparator24.CustomizationFormText = "SimpleSeparator24"
        Me.SimpleSeparator24.Location = New System.Drawing.Point(387, 182)
        Me.SimpleSeparator24.Name = "SimpleSeparator24"
        Me.SimpleSeparator24.Size = New System.Drawing.Size(2, 24)
        Me.SimpleSeparator24.Text = "SimpleSeparator24"
        '
        'SimpleSeparator28
        '
        Me.SimpleSeparator28.AllowHotTrack = False
        Me.SimpleSeparator28.CustomizationFormText = "SimpleSeparator28"
        Me.SimpleSeparator28.Location = New System.Drawing.Point(2, 26)
        Me.SimpleSeparator28.Name = "SimpleSeparator28"
        Me.SimpleSeparator28.Size = New System.Drawing.Size(570, 2)
        Me.SimpleSeparator28.Text = "SimpleSeparator28"
        '
        'SimpleSeparator29
        '
        Me.SimpleSeparator29.AllowHotTrack = False
        Me.SimpleSeparator29.CustomizationFormText = "SimpleSeparator29"
        Me.SimpleSeparator29.Location = New System.Drawing.Point(2, 102)
        Me.SimpleSeparator29.Name = "SimpleSeparator29"
        Me.SimpleSeparator29.Size = New System.Drawing.Size(570, 2)
        Me.SimpleSeparator29.Text = "SimpleSeparator29"
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.btnDelete
        Me.LayoutControlItem15.CustomizationFormText = "LayoutControlItem15"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(165, 260)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(86, 26)
        Me.LayoutControlItem15.Text = "LayoutControlItem15"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextToControlDistance = 0
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.btnsave
        Me.LayoutControlItem26.CustomizationFormText = "LayoutControlItem26"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(2, 260)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(88, 26)
        Me.LayoutControlItem26.Text = "LayoutControlItem26"
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextToControlDistance = 0
        Me.LayoutControlItem26.TextVisible = False
        '
        'SimpleSeparator30
        '
        Me.SimpleSeparator30.AllowHotTrack = False
        Me.SimpleSeparator30.CustomizationFormText = "SimpleSeparator30"
        Me.SimpleSeparator30.Location = New System.Drawing.Point(2, 286)
        Me.SimpleSeparator30.Name = "SimpleSeparator30"
        Me.SimpleSeparator30.Size = New System.Drawing.Size(1181, 2)
        Me.SimpleSeparator30.Text = "SimpleSeparator30"
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.ChkAutoNumber
        Me.LayoutControlItem28.CustomizationFormText = "LayoutControlItem28"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(492, 28)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(80, 24)
        Me.LayoutControlItem28.Text = "LayoutControlItem28"
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextToControlDistance = 0
        Me.LayoutControlItem28.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(477, 28)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(15, 24)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator31
        '
        Me.SimpleSeparator31.AllowHotTrack = False
        Me.SimpleSeparator31.CustomizationFormText = "SimpleSeparator31"
        Me.SimpleSeparator31.Location = New System.Drawing.Point(475, 28)
        Me.SimpleSeparator31.Name = "SimpleSeparator31"
        Me.SimpleSeparator31.Size = New System.Drawing.Size(2, 24)
        Me.SimpleSeparator31.Text = "SimpleSeparator31"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridSplitContainer1
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 288)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(1183, 469)
        Me.LayoutControlItem1.Text = "Product Master"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(75, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(571, 208)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(610, 24)
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(389, 182)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(792, 24)
        Me.EmptySpaceItem6.Text = "EmptySpaceItem6"
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.cmbCategory
        Me.LayoutControlItem7.CustomizationFormText = "Category :"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(574, 54)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(607, 24)
        Me.LayoutControlItem7.Text = "Category :"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(75, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.cmbmargintype
        Me.LayoutControlItem11.CustomizationFormText = "MarkUp :"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(2, 156)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(284, 24)
        Me.LayoutControlItem11.Text = "MarkUp :"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(75, 13)
        '
        'SimpleSeparator34
        '
        Me.SimpleSeparator34.AllowHotTrack = False
        Me.SimpleSeparator34.CustomizationFormText = "SimpleSeparator34"
        Me.SimpleSeparator34.Location = New System.Drawing.Point(569, 208)
        Me.SimpleSeparator34.Name = "SimpleSeparator34"
        Me.SimpleSeparator34.Size = New System.Drawing.Size(2, 24)
        Me.SimpleSeparator34.Text = "SimpleSeparator34"
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.Txtfixedrate
        Me.LayoutControlItem16.CustomizationFormText = "MRP :"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(2, 234)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(190, 24)
        Me.LayoutControlItem16.Text = "Max Rate :"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(75, 13)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.txtdiscountper
        Me.LayoutControlItem24.CustomizationFormText = "Discount % :"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(194, 234)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(194, 24)
        Me.LayoutControlItem24.Text = "Discount % :"
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(75, 13)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.txtdiscountamt
        Me.LayoutControlItem25.CustomizationFormText = "Discount :"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(390, 234)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(180, 24)
        Me.LayoutControlItem25.Text = "Discount :"
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(75, 13)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.ChkDiscount
        Me.LayoutControlItem29.CustomizationFormText = "LayoutControlItem29"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(572, 234)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(90, 24)
        Me.LayoutControlItem29.Text = "LayoutControlItem29"
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextToControlDistance = 0
        Me.LayoutControlItem29.TextVisible = False
        '
        'SimpleSeparator36
        '
        Me.SimpleSeparator36.AllowHotTrack = False
        Me.SimpleSeparator36.CustomizationFormText = "SimpleSeparator36"
        Me.SimpleSeparator36.Location = New System.Drawing.Point(192, 234)
        Me.SimpleSeparator36.Name = "SimpleSeparator36"
        Me.SimpleSeparator36.Size = New System.Drawing.Size(2, 24)
        Me.SimpleSeparator36.Text = "SimpleSeparator36"
        '
        'SimpleSeparator37
        '
        Me.SimpleSeparator37.AllowHotTrack = False
        Me.SimpleSeparator37.CustomizationFormText = "SimpleSeparator37"
        Me.SimpleSeparator37.Location = New System.Drawing.Point(570, 234)
        Me.SimpleSeparator37.Name = "SimpleSeparator37"
        Me.SimpleSeparator37.Size = New System.Drawing.Size(2, 24)
        Me.SimpleSeparator37.Text = "SimpleSeparator37"
        '
        'SimpleSeparator20
        '
        Me.SimpleSeparator20.AllowHotTrack = False
        Me.SimpleSeparator20.CustomizationFormText = "SimpleSeparator20"
        Me.SimpleSeparator20.Location = New System.Drawing.Point(662, 234)
        Me.SimpleSeparator20.Name = "SimpleSeparator20"
        Me.SimpleSeparator20.Size = New System.Drawing.Size(2, 24)
        Me.SimpleSeparator20.Text = "SimpleSeparator20"
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.cmbtaxtype
        Me.LayoutControlItem20.CustomizationFormText = "Tax Type :"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(288, 130)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(284, 24)
        Me.LayoutControlItem20.Text = "Tax Type :"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(75, 13)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(169, 2)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(403, 24)
        Me.EmptySpaceItem7.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.cmbCompany
        Me.LayoutControlItem9.CustomizationFormText = "Comapny :"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(574, 2)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(607, 24)
        Me.LayoutControlItem9.Text = "Comapny :"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(75, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.cmblocation
        Me.LayoutControlItem8.CustomizationFormText = "Location :"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(574, 28)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(607, 24)
        Me.LayoutControlItem8.Text = "Location :"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(75, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtprintname
        Me.LayoutControlItem5.CustomizationFormText = "Print Name :"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(2, 78)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(570, 24)
        Me.LayoutControlItem5.Text = "Print Name :"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(75, 13)
        '
        'SimpleSeparator12
        '
        Me.SimpleSeparator12.AllowHotTrack = False
        Me.SimpleSeparator12.CustomizationFormText = "SimpleSeparator12"
        Me.SimpleSeparator12.Location = New System.Drawing.Point(574, 52)
        Me.SimpleSeparator12.Name = "SimpleSeparator12"
        Me.SimpleSeparator12.Size = New System.Drawing.Size(607, 2)
        Me.SimpleSeparator12.Text = "SimpleSeparator12"
        '
        'SimpleSeparator10
        '
        Me.SimpleSeparator10.AllowHotTrack = False
        Me.SimpleSeparator10.CustomizationFormText = "SimpleSeparator10"
        Me.SimpleSeparator10.Location = New System.Drawing.Point(574, 26)
        Me.SimpleSeparator10.Name = "SimpleSeparator10"
        Me.SimpleSeparator10.Size = New System.Drawing.Size(607, 2)
        Me.SimpleSeparator10.Text = "SimpleSeparator10"
        '
        'SimpleSeparator11
        '
        Me.SimpleSeparator11.AllowHotTrack = False
        Me.SimpleSeparator11.CustomizationFormText = "SimpleSeparator11"
        Me.SimpleSeparator11.Location = New System.Drawing.Point(574, 78)
        Me.SimpleSeparator11.Name = "SimpleSeparator11"
        Me.SimpleSeparator11.Size = New System.Drawing.Size(607, 2)
        Me.SimpleSeparator11.Text = "SimpleSeparator11"
        '
        'SimpleSeparator2
        '
        Me.SimpleSeparator2.AllowHotTrack = False
        Me.SimpleSeparator2.CustomizationFormText = "SimpleSeparator2"
        Me.SimpleSeparator2.Location = New System.Drawing.Point(574, 132)
        Me.SimpleSeparator2.Name = "SimpleSeparator2"
        Me.SimpleSeparator2.Size = New System.Drawing.Size(607, 48)
        Me.SimpleSeparator2.Text = "SimpleSeparator2"
        '
        'SimpleSeparator14
        '
        Me.SimpleSeparator14.AllowHotTrack = False
        Me.SimpleSeparator14.CustomizationFormText = "SimpleSeparator14"
        Me.SimpleSeparator14.Location = New System.Drawing.Point(2, 154)
        Me.SimpleSeparator14.Name = "SimpleSeparator14"
        Me.SimpleSeparator14.Size = New System.Drawing.Size(570, 2)
        Me.SimpleSeparator14.Text = "SimpleSeparator14"
        '
        'SimpleSeparator17
        '
        Me.SimpleSeparator17.AllowHotTrack = False
        Me.SimpleSeparator17.CustomizationFormText = "SimpleSeparator17"
        Me.SimpleSeparator17.Location = New System.Drawing.Point(574, 130)
        Me.SimpleSeparator17.Name = "SimpleSeparator17"
        Me.SimpleSeparator17.Size = New System.Drawing.Size(607, 2)
        Me.SimpleSeparator17.Text = "SimpleSeparator17"
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(288, 156)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(284, 24)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator25
        '
        Me.SimpleSeparator25.AllowHotTrack = False
        Me.SimpleSeparator25.CustomizationFormText = "SimpleSeparator25"
        Me.SimpleSeparator25.Location = New System.Drawing.Point(286, 156)
        Me.SimpleSeparator25.Name = "SimpleSeparator25"
        Me.SimpleSeparator25.Size = New System.Drawing.Size(2, 24)
        Me.SimpleSeparator25.Text = "SimpleSeparator25"
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(288, 104)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(284, 24)
        Me.EmptySpaceItem8.Text = "EmptySpaceItem8"
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator26
        '
        Me.SimpleSeparator26.AllowHotTrack = False
        Me.SimpleSeparator26.CustomizationFormText = "SimpleSeparator26"
        Me.SimpleSeparator26.Location = New System.Drawing.Point(286, 104)
        Me.SimpleSeparator26.Name = "SimpleSeparator26"
        Me.SimpleSeparator26.Size = New System.Drawing.Size(2, 24)
        Me.SimpleSeparator26.Text = "SimpleSeparator26"
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(392, 260)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(791, 26)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.btnClose
        Me.LayoutControlItem23.CustomizationFormText = "LayoutControlItem23"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(251, 260)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(61, 26)
        Me.LayoutControlItem23.Text = "LayoutControlItem23"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextToControlDistance = 0
        Me.LayoutControlItem23.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.btnLayout
        Me.LayoutControlItem22.CustomizationFormText = "LayoutControlItem22"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(312, 260)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(80, 26)
        Me.LayoutControlItem22.Text = "LayoutControlItem22"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextToControlDistance = 0
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.btnclear
        Me.LayoutControlItem27.CustomizationFormText = "LayoutControlItem27"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(90, 260)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(75, 26)
        Me.LayoutControlItem27.Text = "LayoutControlItem27"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextToControlDistance = 0
        Me.LayoutControlItem27.TextVisible = False
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar3})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.barbtnMenu, Me.barbtnSave, Me.barbtnClear, Me.barbtnClose})
        Me.BarManager1.MaxItemId = 4
        Me.BarManager1.StatusBar = Me.Bar3
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnMenu)})
        Me.Bar1.Text = "Tools"
        '
        'barbtnMenu
        '
        Me.barbtnMenu.Caption = "Menu"
        Me.barbtnMenu.Id = 0
        Me.barbtnMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barbtnSave, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barbtnClear, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barbtnClose, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.barbtnMenu.Name = "barbtnMenu"
        '
        'barbtnSave
        '
        Me.barbtnSave.Caption = "Save"
        Me.barbtnSave.Glyph = CType(resources.GetObject("barbtnSave.Glyph"), System.Drawing.Image)
        Me.barbtnSave.Id = 1
        Me.barbtnSave.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys))
        Me.barbtnSave.Name = "barbtnSave"
        '
        'barbtnClear
        '
        Me.barbtnClear.Caption = "Clear"
        Me.barbtnClear.Glyph = CType(resources.GetObject("barbtnClear.Glyph"), System.Drawing.Image)
        Me.barbtnClear.Id = 2
        Me.barbtnClear.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys))
        Me.barbtnClear.Name = "barbtnClear"
        '
        'barbtnClose
        '
        Me.barbtnClose.Caption = "Close"
        Me.barbtnClose.Glyph = CType(resources.GetObject("barbtnClose.Glyph"), System.Drawing.Image)
        Me.barbtnClose.Id = 3
        Me.barbtnClose.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys))
        Me.barbtnClose.Name = "barbtnClose"
        '
        'Bar3
        '
        Me.Bar3.BarName = "Status bar"
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "Status bar"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(1203, 29)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 806)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1203, 23)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 29)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 777)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1203, 29)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 777)
        '
        'MaterialMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1203, 829)
        Me.Controls.Add(Me.LayoutControlMaterialMaster)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "MaterialMaster"
        Me.Text = "MaterialMaster"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RepositoryItemLookUpEditTax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControllMaterialView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewMaterialView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmaterialcode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlMaterialMaster, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControlMaterialMaster.ResumeLayout(False)
        CType(Me.cmbtaxtype.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkDiscount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkAutoNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdiscountamt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtminQty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdiscountper.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPurchaserate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtwholesalerate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSupplierName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsellinRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbmargintype.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollectionMaterialMaster, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txtfixedrate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCompany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmblocation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCategory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBrand.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtprintname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtitemname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbarcode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridSplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridSplitContainer1.ResumeLayout(False)
        CType(Me.cmbTax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
