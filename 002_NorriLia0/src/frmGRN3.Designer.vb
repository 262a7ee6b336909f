Partial Class frmGRN3
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGRN3))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txttotalpurchase = New DevExpress.XtraEditors.TextEdit()
        Me.BarManagerGRN2 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarbtnGRNFile = New DevExpress.XtraBars.BarSubItem()
        Me.barbtnNewGRN = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnOpenfileGRN = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnsaveGRN = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnDeleteGRN = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnOpenPO = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnUpdate = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnOpenPDA = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnClearGRN = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem3 = New DevExpress.XtraBars.BarSubItem()
        Me.barbtnAddnewmaterial = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnEditMaterial = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnGetMaterialSchema = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnRatediff = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem6 = New DevExpress.XtraBars.BarSubItem()
        Me.BarSubItem4 = New DevExpress.XtraBars.BarSubItem()
        Me.barchkschdisamt = New DevExpress.XtraBars.BarCheckItem()
        Me.Barchkschunity = New DevExpress.XtraBars.BarCheckItem()
        Me.barchkaftertaxScheme = New DevExpress.XtraBars.BarCheckItem()
        Me.barchkbasicratesch = New DevExpress.XtraBars.BarCheckItem()
        Me.BarChkSchdisapplied = New DevExpress.XtraBars.BarCheckItem()
        Me.BarSubItem5 = New DevExpress.XtraBars.BarSubItem()
        Me.BarChkDisAmount = New DevExpress.XtraBars.BarCheckItem()
        Me.BarChkDisUnity = New DevExpress.XtraBars.BarCheckItem()
        Me.barchkaftertaxdiscount = New DevExpress.XtraBars.BarCheckItem()
        Me.barchkbasicratedisc = New DevExpress.XtraBars.BarCheckItem()
        Me.barchkDisapplied = New DevExpress.XtraBars.BarCheckItem()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.BarchkProfitAmt = New DevExpress.XtraBars.BarCheckItem()
        Me.BarSubItem9 = New DevExpress.XtraBars.BarSubItem()
        Me.barbtnallinclude = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnSelectInclude = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnExeculed = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnSelectedEx = New DevExpress.XtraBars.BarButtonItem()
        Me.barchkbasicratetax = New DevExpress.XtraBars.BarCheckItem()
        Me.BarSubItem8 = New DevExpress.XtraBars.BarSubItem()
        Me.barbtnaddnewrow = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnDeleteRow = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem7 = New DevExpress.XtraBars.BarSubItem()
        Me.barbtnRecentData = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnGRNFind = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnPrintview = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnPropetiesWindo = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnPrintbarcode = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.bartxtGRN = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemButtonEditGRN = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.barbtnfindgrn = New DevExpress.XtraBars.BarButtonItem()
        Me.StandaloneBarDockControl1 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.DockManagerGRN = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.panelContainer1 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanelProper = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        Me.VGridControlGRNDetails = New DevExpress.XtraVerticalGrid.VGridControl()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemLookUpEditSupplier = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemTextEditdisper = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemTextEditDiscamt = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemTextEditBasicamt = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.CategoryRowGRNDetails = New DevExpress.XtraVerticalGrid.Rows.CategoryRow()
        Me.EditorRowGRNNo = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.EditorRowGRNDate = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.EditorRowBillNo = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.EditorRowPruchaseDate = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.EditorRowSupplierName = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowBasicamt = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowdiscper = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowdiscamt = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.EditorRowBillAmount = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowCForm = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.VGridControlMatDesc = New DevExpress.XtraVerticalGrid.VGridControl()
        Me.RepositoryItemLookUpEditTAXView = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.category = New DevExpress.XtraVerticalGrid.Rows.CategoryRow()
        Me.rowMBarcode = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowBatchCode = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowMaterialName = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowMaterialCategory = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowBrandName = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowDesignName = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowC_Colorname = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowMSize = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowUnitName = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.categoryPrice = New DevExpress.XtraVerticalGrid.Rows.CategoryRow()
        Me.rowMRPRate = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowFixedPrice = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowDiscountno = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowTax_ID = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowSalesRate = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.rowWholesaleRate = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DockPanel1 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.ControlContainer1 = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.LayoutControlOtherDetails = New DevExpress.XtraLayout.LayoutControl()
        Me.btnclearheader = New DevExpress.XtraEditors.SimpleButton()
        Me.btndeleteheader = New DevExpress.XtraEditors.SimpleButton()
        Me.btnsaveheader = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControlOtherHeader = New DevExpress.XtraGrid.GridControl()
        Me.GridViewHeader = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEditOtherHeader = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtotheramount = New DevExpress.XtraEditors.TextEdit()
        Me.cmbheader = New DevExpress.XtraEditors.LookUpEdit()
        Me.LayoutControlGroupOtherdetails = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.barbtnSchdisapplied = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItem1 = New DevExpress.XtraBars.BarCheckItem()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.PopupContainerControl1 = New DevExpress.XtraEditors.PopupContainerControl()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumnBarcodeSearch = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnProduct = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMRPSearch = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSalesPriceSearch = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnBatchCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtSearchitems = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControlGRN = New DevExpress.XtraGrid.GridControl()
        Me.GridViewGRN = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColumnBarcode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbMaterialSearch = New DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit()
        Me.ColumnBatch = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnMaterialName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCalcEditQty = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.BandedGridColumnFreeQty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditFreeQty = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.ColumnMRP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditMRP = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.ColumnPurchaseRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditPR = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.ColumnPDis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditDiscount = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.ColumnTaxtype = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEditItemCheckTax = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.ColumnPTaxID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEditTax = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ColumnPNet = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditNetRate = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.ColumnPurchaseTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnSales = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnM_TRID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnSchDiscount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditSchdiscount = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumnLID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookLocation = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumnBarcodechk = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEditBarcode = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumnTaxPec = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnProfit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditProfit = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn2Margin = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditMargin = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn2Cost = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2Vatamt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditDoz = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumnAvg = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditLastMargin = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.txtBarcode = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RepositoryItemCheckedComboBoxEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.RepositoryItemTextEditQty = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txttotalpurchase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManagerGRN2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEditGRN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DockManagerGRN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelContainer1.SuspendLayout()
        Me.DockPanelProper.SuspendLayout()
        Me.DockPanel1_Container.SuspendLayout()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.VGridControlGRNDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditSupplier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditdisper, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditDiscamt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditBasicamt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VGridControlMatDesc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditTAXView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockPanel1.SuspendLayout()
        Me.ControlContainer1.SuspendLayout()
        CType(Me.LayoutControlOtherDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControlOtherDetails.SuspendLayout()
        CType(Me.GridControlOtherHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditOtherHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtotheramount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbheader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupOtherdetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PopupContainerControl1.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSearchitems.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlGRN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewGRN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMaterialSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEditQty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditFreeQty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditMRP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditPR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditDiscount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditItemCheckTax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditTax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditNetRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditSchdiscount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditBarcode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditProfit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditMargin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditDoz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditLastMargin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBarcode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditQty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txttotalpurchase)
        Me.LayoutControl1.Controls.Add(Me.StandaloneBarDockControl1)
        Me.LayoutControl1.Controls.Add(Me.btnSave)
        Me.LayoutControl1.Controls.Add(Me.btnNew)
        Me.LayoutControl1.Controls.Add(Me.TextEdit1)
        Me.LayoutControl1.Controls.Add(Me.PopupContainerControl1)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl1.Controls.Add(Me.GridControlGRN)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem2, Me.LayoutControlItem6, Me.LayoutControlItem5})
        Me.LayoutControl1.Location = New System.Drawing.Point(227, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(344, 229, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(780, 531)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txttotalpurchase
        '
        Me.txttotalpurchase.EditValue = "0.00"
        Me.txttotalpurchase.Location = New System.Drawing.Point(671, 502)
        Me.txttotalpurchase.MenuManager = Me.BarManagerGRN2
        Me.txttotalpurchase.Name = "txttotalpurchase"
        Me.txttotalpurchase.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txttotalpurchase.Properties.Appearance.Options.UseFont = True
        Me.txttotalpurchase.Properties.Mask.BeepOnError = True
        Me.txttotalpurchase.Properties.Mask.EditMask = "n2"
        Me.txttotalpurchase.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txttotalpurchase.Size = New System.Drawing.Size(102, 22)
        Me.txttotalpurchase.StyleController = Me.LayoutControl1
        Me.txttotalpurchase.TabIndex = 34
        '
        'BarManagerGRN2
        '
        Me.BarManagerGRN2.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManagerGRN2.DockControls.Add(Me.barDockControlTop)
        Me.BarManagerGRN2.DockControls.Add(Me.barDockControlBottom)
        Me.BarManagerGRN2.DockControls.Add(Me.barDockControlLeft)
        Me.BarManagerGRN2.DockControls.Add(Me.barDockControlRight)
        Me.BarManagerGRN2.DockControls.Add(Me.StandaloneBarDockControl1)
        Me.BarManagerGRN2.DockManager = Me.DockManagerGRN
        Me.BarManagerGRN2.Form = Me
        Me.BarManagerGRN2.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.barbtnAddnewmaterial, Me.barbtnEditMaterial, Me.BarbtnGRNFile, Me.barbtnNewGRN, Me.barbtnsaveGRN, Me.barbtnDeleteGRN, Me.BarSubItem3, Me.BarSubItem4, Me.BarSubItem5, Me.BarSubItem6, Me.barchkschdisamt, Me.Barchkschunity, Me.BarChkDisAmount, Me.BarChkDisUnity, Me.barbtnClearGRN, Me.BarSubItem7, Me.barbtnRecentData, Me.barbtnGRNFind, Me.barbtnPrintview, Me.BarSubItem8, Me.barbtnDeleteRow, Me.barbtnaddnewrow, Me.bartxtGRN, Me.barbtnfindgrn, Me.BarSubItem2, Me.BarchkProfitAmt, Me.barbtnRefresh, Me.barbtnPropetiesWindo, Me.barbtnUpdate, Me.barbtnPrintbarcode, Me.barbtnOpenfileGRN, Me.barbtnOpenPO, Me.barbtnRatediff, Me.barbtnSchdisapplied, Me.BarChkSchdisapplied, Me.barchkDisapplied, Me.BarSubItem1, Me.BarButtonItem1, Me.BarSubItem9, Me.BarCheckItem1, Me.barbtnSelectInclude, Me.barbtnallinclude, Me.barbtnExeculed, Me.barbtnSelectedEx, Me.barchkaftertaxScheme, Me.barchkaftertaxdiscount, Me.barchkbasicratesch, Me.barchkbasicratedisc, Me.barchkbasicratetax, Me.barbtnOpenPDA, Me.barbtnGetMaterialSchema})
        Me.BarManagerGRN2.MaxItemId = 60
        Me.BarManagerGRN2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEditGRN})
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Standalone
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar1.FloatLocation = New System.Drawing.Point(584, 134)
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarbtnGRNFile), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem6, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem8), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem7), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barbtnRefresh, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(CType((DevExpress.XtraBars.BarLinkUserDefines.Caption Or DevExpress.XtraBars.BarLinkUserDefines.PaintStyle), DevExpress.XtraBars.BarLinkUserDefines), Me.bartxtGRN, "GRN No :", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barbtnfindgrn, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.StandaloneBarDockControl = Me.StandaloneBarDockControl1
        Me.Bar1.Text = "Tools"
        '
        'BarbtnGRNFile
        '
        Me.BarbtnGRNFile.Caption = "&File"
        Me.BarbtnGRNFile.Id = 4
        Me.BarbtnGRNFile.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnNewGRN), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnOpenfileGRN), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnsaveGRN), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnDeleteGRN), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnOpenPO, True), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnUpdate), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnOpenPDA), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnClearGRN)})
        Me.BarbtnGRNFile.Name = "BarbtnGRNFile"
        '
        'barbtnNewGRN
        '
        Me.barbtnNewGRN.Caption = "New"
        Me.barbtnNewGRN.Glyph = My.Resources.Resources.new_16x16
        Me.barbtnNewGRN.Id = 5
        Me.barbtnNewGRN.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N)
        Me.barbtnNewGRN.Name = "barbtnNewGRN"
        '
        'barbtnOpenfileGRN
        '
        Me.barbtnOpenfileGRN.Caption = "Open"
        Me.barbtnOpenfileGRN.Glyph = My.Resources.Resources.Action_Open
        Me.barbtnOpenfileGRN.Id = 37
        Me.barbtnOpenfileGRN.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O)
        Me.barbtnOpenfileGRN.Name = "barbtnOpenfileGRN"
        '
        'barbtnsaveGRN
        '
        Me.barbtnsaveGRN.Caption = "Save"
        Me.barbtnsaveGRN.Glyph = My.Resources.Resources.save_16x16
        Me.barbtnsaveGRN.Id = 6
        Me.barbtnsaveGRN.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S)
        Me.barbtnsaveGRN.Name = "barbtnsaveGRN"
        '
        'barbtnDeleteGRN
        '
        Me.barbtnDeleteGRN.Caption = "Delete"
        Me.barbtnDeleteGRN.Glyph = My.Resources.Resources.delete_16x16
        Me.barbtnDeleteGRN.Id = 7
        Me.barbtnDeleteGRN.Name = "barbtnDeleteGRN"
        '
        'barbtnOpenPO
        '
        Me.barbtnOpenPO.Caption = "Open PO"
        Me.barbtnOpenPO.Id = 38
        Me.barbtnOpenPO.Name = "barbtnOpenPO"
        '
        'barbtnUpdate
        '
        Me.barbtnUpdate.Caption = "Update"
        Me.barbtnUpdate.Id = 35
        Me.barbtnUpdate.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U)
        Me.barbtnUpdate.Name = "barbtnUpdate"
        Me.barbtnUpdate.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'barbtnOpenPDA
        '
        Me.barbtnOpenPDA.Caption = "Open PDA"
        Me.barbtnOpenPDA.Id = 58
        Me.barbtnOpenPDA.Name = "barbtnOpenPDA"
        '
        'barbtnClearGRN
        '
        Me.barbtnClearGRN.Caption = "Clear Data"
        Me.barbtnClearGRN.Id = 18
        Me.barbtnClearGRN.Name = "barbtnClearGRN"
        '
        'BarSubItem3
        '
        Me.BarSubItem3.Caption = "&Material"
        Me.BarSubItem3.Id = 9
        Me.BarSubItem3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnAddnewmaterial), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnEditMaterial), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnGetMaterialSchema), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnRatediff)})
        Me.BarSubItem3.Name = "BarSubItem3"
        '
        'barbtnAddnewmaterial
        '
        Me.barbtnAddnewmaterial.Caption = "New"
        Me.barbtnAddnewmaterial.Glyph = My.Resources.Resources.new_16x16
        Me.barbtnAddnewmaterial.Id = 1
        Me.barbtnAddnewmaterial.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M)
        Me.barbtnAddnewmaterial.Name = "barbtnAddnewmaterial"
        '
        'barbtnEditMaterial
        '
        Me.barbtnEditMaterial.Caption = "Edit"
        Me.barbtnEditMaterial.Glyph = My.Resources.Resources.CustomDraw_Icon
        Me.barbtnEditMaterial.Id = 2
        Me.barbtnEditMaterial.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E)
        Me.barbtnEditMaterial.Name = "barbtnEditMaterial"
        '
        'barbtnGetMaterialSchema
        '
        Me.barbtnGetMaterialSchema.Caption = "Get Material Schema"
        Me.barbtnGetMaterialSchema.Id = 59
        Me.barbtnGetMaterialSchema.Name = "barbtnGetMaterialSchema"
        '
        'barbtnRatediff
        '
        Me.barbtnRatediff.Caption = "Rate Difference"
        Me.barbtnRatediff.Id = 39
        Me.barbtnRatediff.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F1)
        Me.barbtnRatediff.Name = "barbtnRatediff"
        '
        'BarSubItem6
        '
        Me.BarSubItem6.Caption = "&View"
        Me.BarSubItem6.Id = 12
        Me.BarSubItem6.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem5), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem9)})
        Me.BarSubItem6.Name = "BarSubItem6"
        '
        'BarSubItem4
        '
        Me.BarSubItem4.Caption = "Scheme"
        Me.BarSubItem4.Id = 10
        Me.BarSubItem4.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barchkschdisamt), New DevExpress.XtraBars.LinkPersistInfo(Me.Barchkschunity), New DevExpress.XtraBars.LinkPersistInfo(Me.barchkaftertaxScheme), New DevExpress.XtraBars.LinkPersistInfo(Me.barchkbasicratesch), New DevExpress.XtraBars.LinkPersistInfo(Me.BarChkSchdisapplied)})
        Me.BarSubItem4.Name = "BarSubItem4"
        '
        'barchkschdisamt
        '
        Me.barchkschdisamt.Caption = "Amount"
        Me.barchkschdisamt.Id = 14
        Me.barchkschdisamt.Name = "barchkschdisamt"
        '
        'Barchkschunity
        '
        Me.Barchkschunity.Caption = "Unity"
        Me.Barchkschunity.Id = 15
        Me.Barchkschunity.Name = "Barchkschunity"
        '
        'barchkaftertaxScheme
        '
        Me.barchkaftertaxScheme.Caption = "Calc After Tax"
        Me.barchkaftertaxScheme.Id = 53
        Me.barchkaftertaxScheme.Name = "barchkaftertaxScheme"
        '
        'barchkbasicratesch
        '
        Me.barchkbasicratesch.Caption = "Calc Basic Rate"
        Me.barchkbasicratesch.Id = 55
        Me.barchkbasicratesch.Name = "barchkbasicratesch"
        Me.barchkbasicratesch.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarChkSchdisapplied
        '
        Me.BarChkSchdisapplied.Caption = "Not Applied"
        Me.BarChkSchdisapplied.Id = 41
        Me.BarChkSchdisapplied.Name = "BarChkSchdisapplied"
        '
        'BarSubItem5
        '
        Me.BarSubItem5.Caption = "Discount"
        Me.BarSubItem5.Id = 11
        Me.BarSubItem5.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarChkDisAmount), New DevExpress.XtraBars.LinkPersistInfo(Me.BarChkDisUnity), New DevExpress.XtraBars.LinkPersistInfo(Me.barchkaftertaxdiscount), New DevExpress.XtraBars.LinkPersistInfo(Me.barchkbasicratedisc), New DevExpress.XtraBars.LinkPersistInfo(Me.barchkDisapplied)})
        Me.BarSubItem5.Name = "BarSubItem5"
        '
        'BarChkDisAmount
        '
        Me.BarChkDisAmount.Caption = "Amount"
        Me.BarChkDisAmount.Id = 16
        Me.BarChkDisAmount.Name = "BarChkDisAmount"
        '
        'BarChkDisUnity
        '
        Me.BarChkDisUnity.Caption = "Unity"
        Me.BarChkDisUnity.Id = 17
        Me.BarChkDisUnity.Name = "BarChkDisUnity"
        '
        'barchkaftertaxdiscount
        '
        Me.barchkaftertaxdiscount.Caption = "Calc After Tax"
        Me.barchkaftertaxdiscount.Id = 54
        Me.barchkaftertaxdiscount.Name = "barchkaftertaxdiscount"
        '
        'barchkbasicratedisc
        '
        Me.barchkbasicratedisc.Caption = "Calc Basic Rate"
        Me.barchkbasicratedisc.Id = 56
        Me.barchkbasicratedisc.Name = "barchkbasicratedisc"
        Me.barchkbasicratedisc.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'barchkDisapplied
        '
        Me.barchkDisapplied.Caption = "Not Applied"
        Me.barchkDisapplied.Id = 42
        Me.barchkDisapplied.Name = "barchkDisapplied"
        '
        'BarSubItem2
        '
        Me.BarSubItem2.Caption = "Profit"
        Me.BarSubItem2.Id = 29
        Me.BarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarchkProfitAmt)})
        Me.BarSubItem2.Name = "BarSubItem2"
        '
        'BarchkProfitAmt
        '
        Me.BarchkProfitAmt.Caption = "Amount"
        Me.BarchkProfitAmt.Id = 31
        Me.BarchkProfitAmt.Name = "BarchkProfitAmt"
        '
        'BarSubItem9
        '
        Me.BarSubItem9.Caption = "Tax"
        Me.BarSubItem9.Id = 46
        Me.BarSubItem9.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnallinclude), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnSelectInclude), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnExeculed, True), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnSelectedEx), New DevExpress.XtraBars.LinkPersistInfo(Me.barchkbasicratetax)})
        Me.BarSubItem9.Name = "BarSubItem9"
        '
        'barbtnallinclude
        '
        Me.barbtnallinclude.Caption = "All Include"
        Me.barbtnallinclude.Id = 49
        Me.barbtnallinclude.Name = "barbtnallinclude"
        '
        'barbtnSelectInclude
        '
        Me.barbtnSelectInclude.Caption = "Selected Include"
        Me.barbtnSelectInclude.Id = 48
        Me.barbtnSelectInclude.Name = "barbtnSelectInclude"
        '
        'barbtnExeculed
        '
        Me.barbtnExeculed.Caption = "All Exclude"
        Me.barbtnExeculed.Id = 50
        Me.barbtnExeculed.Name = "barbtnExeculed"
        '
        'barbtnSelectedEx
        '
        Me.barbtnSelectedEx.Caption = "Selected Exclude"
        Me.barbtnSelectedEx.Id = 51
        Me.barbtnSelectedEx.Name = "barbtnSelectedEx"
        '
        'barchkbasicratetax
        '
        Me.barchkbasicratetax.Caption = "Calc Basic Rate"
        Me.barchkbasicratetax.Id = 57
        Me.barchkbasicratetax.Name = "barchkbasicratetax"
        Me.barchkbasicratetax.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarSubItem8
        '
        Me.BarSubItem8.Caption = "Record"
        Me.BarSubItem8.Id = 23
        Me.BarSubItem8.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnaddnewrow), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnDeleteRow)})
        Me.BarSubItem8.Name = "BarSubItem8"
        '
        'barbtnaddnewrow
        '
        Me.barbtnaddnewrow.Caption = "Add New Row"
        Me.barbtnaddnewrow.Glyph = My.Resources.Resources.addNew
        Me.barbtnaddnewrow.Id = 25
        Me.barbtnaddnewrow.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Add)
        Me.barbtnaddnewrow.Name = "barbtnaddnewrow"
        Me.barbtnaddnewrow.ShortcutKeyDisplayString = "Ctrl++"
        '
        'barbtnDeleteRow
        '
        Me.barbtnDeleteRow.Caption = "Delete Selected Row"
        Me.barbtnDeleteRow.Glyph = My.Resources.Resources.delete
        Me.barbtnDeleteRow.Id = 24
        Me.barbtnDeleteRow.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Subtract)
        Me.barbtnDeleteRow.Name = "barbtnDeleteRow"
        Me.barbtnDeleteRow.ShortcutKeyDisplayString = "Ctrl+-"
        '
        'BarSubItem7
        '
        Me.BarSubItem7.Caption = "Tools"
        Me.BarSubItem7.Id = 19
        Me.BarSubItem7.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnRecentData), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnGRNFind), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnPrintview), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnPropetiesWindo), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnPrintbarcode)})
        Me.BarSubItem7.Name = "BarSubItem7"
        '
        'barbtnRecentData
        '
        Me.barbtnRecentData.Caption = "Recent Data"
        Me.barbtnRecentData.Glyph = My.Resources.Resources.undo_16x16
        Me.barbtnRecentData.Id = 20
        Me.barbtnRecentData.Name = "barbtnRecentData"
        '
        'barbtnGRNFind
        '
        Me.barbtnGRNFind.Caption = "Find GRN"
        Me.barbtnGRNFind.Glyph = My.Resources.Resources.FindFilter_Icon
        Me.barbtnGRNFind.Id = 21
        Me.barbtnGRNFind.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G)
        Me.barbtnGRNFind.Name = "barbtnGRNFind"
        '
        'barbtnPrintview
        '
        Me.barbtnPrintview.Caption = "Print Preview"
        Me.barbtnPrintview.Glyph = My.Resources.Resources.preview_chart_16x16
        Me.barbtnPrintview.Id = 22
        Me.barbtnPrintview.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P)
        Me.barbtnPrintview.Name = "barbtnPrintview"
        '
        'barbtnPropetiesWindo
        '
        Me.barbtnPropetiesWindo.Caption = "Properties Window"
        Me.barbtnPropetiesWindo.Id = 34
        Me.barbtnPropetiesWindo.Name = "barbtnPropetiesWindo"
        '
        'barbtnPrintbarcode
        '
        Me.barbtnPrintbarcode.Caption = "Print Barcode"
        Me.barbtnPrintbarcode.Glyph = My.Resources.Resources.barcode16X16
        Me.barbtnPrintbarcode.Id = 36
        Me.barbtnPrintbarcode.Name = "barbtnPrintbarcode"
        '
        'barbtnRefresh
        '
        Me.barbtnRefresh.Caption = "Refresh"
        Me.barbtnRefresh.Glyph = My.Resources.Resources.refresh
        Me.barbtnRefresh.Id = 33
        Me.barbtnRefresh.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.barbtnRefresh.Name = "barbtnRefresh"
        '
        'bartxtGRN
        '
        Me.bartxtGRN.Caption = "GRN No :"
        Me.bartxtGRN.Description = "GRN No :"
        Me.bartxtGRN.Edit = Me.RepositoryItemButtonEditGRN
        Me.bartxtGRN.Id = 26
        Me.bartxtGRN.Name = "bartxtGRN"
        Me.bartxtGRN.Width = 100
        '
        'RepositoryItemButtonEditGRN
        '
        Me.RepositoryItemButtonEditGRN.AutoHeight = False
        Me.RepositoryItemButtonEditGRN.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemButtonEditGRN.Name = "RepositoryItemButtonEditGRN"
        '
        'barbtnfindgrn
        '
        Me.barbtnfindgrn.Caption = "Search"
        Me.barbtnfindgrn.Glyph = My.Resources.Resources.SearchLookUpEditDemo_Icon
        Me.barbtnfindgrn.Id = 27
        Me.barbtnfindgrn.Name = "barbtnfindgrn"
        '
        'StandaloneBarDockControl1
        '
        Me.StandaloneBarDockControl1.CausesValidation = False
        Me.StandaloneBarDockControl1.Location = New System.Drawing.Point(7, 7)
        Me.StandaloneBarDockControl1.Name = "StandaloneBarDockControl1"
        Me.StandaloneBarDockControl1.Size = New System.Drawing.Size(766, 31)
        Me.StandaloneBarDockControl1.Text = "StandaloneBarDockControl1"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(1007, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 531)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1007, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 531)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1007, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 531)
        '
        'DockManagerGRN
        '
        Me.DockManagerGRN.Form = Me
        Me.DockManagerGRN.MenuManager = Me.BarManagerGRN2
        Me.DockManagerGRN.RootPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.panelContainer1})
        Me.DockManagerGRN.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.StatusBar", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl"})
        '
        'panelContainer1
        '
        Me.panelContainer1.ActiveChild = Me.DockPanelProper
        Me.panelContainer1.Controls.Add(Me.DockPanelProper)
        Me.panelContainer1.Controls.Add(Me.DockPanel1)
        Me.panelContainer1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.panelContainer1.FloatVertical = True
        Me.panelContainer1.ID = New System.Guid("91852452-4ad7-4473-accc-24c5c205c7d3")
        Me.panelContainer1.Location = New System.Drawing.Point(0, 0)
        Me.panelContainer1.Name = "panelContainer1"
        Me.panelContainer1.OriginalSize = New System.Drawing.Size(227, 200)
        Me.panelContainer1.Size = New System.Drawing.Size(227, 531)
        Me.panelContainer1.Tabbed = True
        Me.panelContainer1.Text = "panelContainer1"
        '
        'DockPanelProper
        '
        Me.DockPanelProper.Controls.Add(Me.DockPanel1_Container)
        Me.DockPanelProper.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.DockPanelProper.FloatVertical = True
        Me.DockPanelProper.ID = New System.Guid("068f1fc2-213d-48f0-9f30-b4f55d9e87c5")
        Me.DockPanelProper.Location = New System.Drawing.Point(4, 23)
        Me.DockPanelProper.Name = "DockPanelProper"
        Me.DockPanelProper.Options.ShowCloseButton = False
        Me.DockPanelProper.OriginalSize = New System.Drawing.Size(219, 396)
        Me.DockPanelProper.Size = New System.Drawing.Size(219, 477)
        Me.DockPanelProper.Text = "Properties"
        '
        'DockPanel1_Container
        '
        Me.DockPanel1_Container.Controls.Add(Me.LayoutControl3)
        Me.DockPanel1_Container.Location = New System.Drawing.Point(0, 0)
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        Me.DockPanel1_Container.Size = New System.Drawing.Size(219, 477)
        Me.DockPanel1_Container.TabIndex = 0
        '
        'LayoutControl3
        '
        Me.LayoutControl3.Controls.Add(Me.VGridControlGRNDetails)
        Me.LayoutControl3.Controls.Add(Me.VGridControlMatDesc)
        Me.LayoutControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.LayoutControl3.Root = Me.LayoutControlGroup2
        Me.LayoutControl3.Size = New System.Drawing.Size(219, 477)
        Me.LayoutControl3.TabIndex = 0
        Me.LayoutControl3.Text = "LayoutControl3"
        '
        'VGridControlGRNDetails
        '
        Me.VGridControlGRNDetails.LayoutStyle = DevExpress.XtraVerticalGrid.LayoutViewStyle.SingleRecordView
        Me.VGridControlGRNDetails.Location = New System.Drawing.Point(7, 7)
        Me.VGridControlGRNDetails.Name = "VGridControlGRNDetails"
        Me.VGridControlGRNDetails.RecordWidth = 105
        Me.VGridControlGRNDetails.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.RepositoryItemLookUpEditSupplier, Me.RepositoryItemTextEditdisper, Me.RepositoryItemTextEditDiscamt, Me.RepositoryItemTextEditBasicamt})
        Me.VGridControlGRNDetails.RowHeaderWidth = 95
        Me.VGridControlGRNDetails.Rows.AddRange(New DevExpress.XtraVerticalGrid.Rows.BaseRow() {Me.CategoryRowGRNDetails, Me.EditorRowGRNNo, Me.EditorRowGRNDate, Me.EditorRowBillNo, Me.EditorRowPruchaseDate, Me.EditorRowSupplierName, Me.rowBasicamt, Me.rowdiscper, Me.rowdiscamt, Me.EditorRowBillAmount, Me.rowCForm})
        Me.VGridControlGRNDetails.Size = New System.Drawing.Size(205, 204)
        Me.VGridControlGRNDetails.TabIndex = 32
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        Me.RepositoryItemCheckEdit1.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        Me.RepositoryItemCheckEdit1.ValueChecked = 1
        Me.RepositoryItemCheckEdit1.ValueUnchecked = 0
        '
        'RepositoryItemLookUpEditSupplier
        '
        Me.RepositoryItemLookUpEditSupplier.AutoHeight = False
        Me.RepositoryItemLookUpEditSupplier.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEditSupplier.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("S_ID", "S_ID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("S_SupplierName", "Supplier Name")})
        Me.RepositoryItemLookUpEditSupplier.DisplayMember = "S_SupplierName"
        Me.RepositoryItemLookUpEditSupplier.Name = "RepositoryItemLookUpEditSupplier"
        Me.RepositoryItemLookUpEditSupplier.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.RepositoryItemLookUpEditSupplier.ValueMember = "S_ID"
        '
        'RepositoryItemTextEditdisper
        '
        Me.RepositoryItemTextEditdisper.AutoHeight = False
        Me.RepositoryItemTextEditdisper.Mask.BeepOnError = True
        Me.RepositoryItemTextEditdisper.Mask.EditMask = "P"
        Me.RepositoryItemTextEditdisper.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEditdisper.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEditdisper.Name = "RepositoryItemTextEditdisper"
        '
        'RepositoryItemTextEditDiscamt
        '
        Me.RepositoryItemTextEditDiscamt.AutoHeight = False
        Me.RepositoryItemTextEditDiscamt.Mask.BeepOnError = True
        Me.RepositoryItemTextEditDiscamt.Mask.EditMask = "n2"
        Me.RepositoryItemTextEditDiscamt.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEditDiscamt.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEditDiscamt.Name = "RepositoryItemTextEditDiscamt"
        '
        'RepositoryItemTextEditBasicamt
        '
        Me.RepositoryItemTextEditBasicamt.AutoHeight = False
        Me.RepositoryItemTextEditBasicamt.Mask.BeepOnError = True
        Me.RepositoryItemTextEditBasicamt.Mask.EditMask = "n2"
        Me.RepositoryItemTextEditBasicamt.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEditBasicamt.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEditBasicamt.Name = "RepositoryItemTextEditBasicamt"
        '
        'CategoryRowGRNDetails
        '
        Me.CategoryRowGRNDetails.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CategoryRowGRNDetails.Appearance.Options.UseFont = True
        Me.CategoryRowGRNDetails.Appearance.Options.UseTextOptions = True
        Me.CategoryRowGRNDetails.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.CategoryRowGRNDetails.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.CategoryRowGRNDetails.Name = "CategoryRowGRNDetails"
        Me.CategoryRowGRNDetails.Properties.Caption = "GRN Details"
        '
        'EditorRowGRNNo
        '
        Me.EditorRowGRNNo.Name = "EditorRowGRNNo"
        Me.EditorRowGRNNo.Properties.Caption = "GRN No"
        Me.EditorRowGRNNo.Properties.FieldName = "GRNNo"
        '
        'EditorRowGRNDate
        '
        Me.EditorRowGRNDate.Name = "EditorRowGRNDate"
        Me.EditorRowGRNDate.Properties.Caption = "GRN Date"
        Me.EditorRowGRNDate.Properties.FieldName = "GRNDate"
        Me.EditorRowGRNDate.Properties.Format.FormatString = "dd-MM-yyyy"
        Me.EditorRowGRNDate.Properties.Format.FormatType = DevExpress.Utils.FormatType.DateTime
        '
        'EditorRowBillNo
        '
        Me.EditorRowBillNo.Name = "EditorRowBillNo"
        Me.EditorRowBillNo.Properties.Caption = "Bill No"
        Me.EditorRowBillNo.Properties.FieldName = "BillNo"
        '
        'EditorRowPruchaseDate
        '
        Me.EditorRowPruchaseDate.Name = "EditorRowPruchaseDate"
        Me.EditorRowPruchaseDate.Properties.Caption = "Purchase Date"
        Me.EditorRowPruchaseDate.Properties.FieldName = "PurchaseDate"
        Me.EditorRowPruchaseDate.Properties.Format.FormatString = "dd-MM-yyyy"
        Me.EditorRowPruchaseDate.Properties.Format.FormatType = DevExpress.Utils.FormatType.DateTime
        '
        'EditorRowSupplierName
        '
        Me.EditorRowSupplierName.Name = "EditorRowSupplierName"
        Me.EditorRowSupplierName.Properties.Caption = "Supplier Name"
        Me.EditorRowSupplierName.Properties.FieldName = "SupplierID"
        Me.EditorRowSupplierName.Properties.RowEdit = Me.RepositoryItemLookUpEditSupplier
        '
        'rowBasicamt
        '
        Me.rowBasicamt.Name = "rowBasicamt"
        Me.rowBasicamt.Properties.Caption = "Total Amount"
        Me.rowBasicamt.Properties.FieldName = "Basicamt"
        Me.rowBasicamt.Properties.Format.FormatString = "n2"
        Me.rowBasicamt.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.rowBasicamt.Properties.RowEdit = Me.RepositoryItemTextEditBasicamt
        '
        'rowdiscper
        '
        Me.rowdiscper.Name = "rowdiscper"
        Me.rowdiscper.Properties.Caption = "Discount"
        Me.rowdiscper.Properties.FieldName = "Discper"
        Me.rowdiscper.Properties.Format.FormatString = "P"
        Me.rowdiscper.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.rowdiscper.Properties.RowEdit = Me.RepositoryItemTextEditdisper
        '
        'rowdiscamt
        '
        Me.rowdiscamt.Name = "rowdiscamt"
        Me.rowdiscamt.Properties.Caption = "Discount"
        Me.rowdiscamt.Properties.FieldName = "Discamt"
        Me.rowdiscamt.Properties.Format.FormatString = "n2"
        Me.rowdiscamt.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.rowdiscamt.Properties.RowEdit = Me.RepositoryItemTextEditDiscamt
        '
        'EditorRowBillAmount
        '
        Me.EditorRowBillAmount.Name = "EditorRowBillAmount"
        Me.EditorRowBillAmount.Properties.Caption = "Net Amount"
        Me.EditorRowBillAmount.Properties.FieldName = "BillAmt"
        Me.EditorRowBillAmount.Properties.Format.FormatString = "n2"
        Me.EditorRowBillAmount.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.EditorRowBillAmount.Properties.ReadOnly = True
        '
        'rowCForm
        '
        Me.rowCForm.Name = "rowCForm"
        Me.rowCForm.Properties.Caption = "C Form"
        Me.rowCForm.Properties.FieldName = "CForm"
        Me.rowCForm.Properties.RowEdit = Me.RepositoryItemCheckEdit1
        '
        'VGridControlMatDesc
        '
        Me.VGridControlMatDesc.LayoutStyle = DevExpress.XtraVerticalGrid.LayoutViewStyle.SingleRecordView
        Me.VGridControlMatDesc.Location = New System.Drawing.Point(7, 215)
        Me.VGridControlMatDesc.Name = "VGridControlMatDesc"
        Me.VGridControlMatDesc.RecordWidth = 105
        Me.VGridControlMatDesc.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEditTAXView})
        Me.VGridControlMatDesc.RowHeaderWidth = 95
        Me.VGridControlMatDesc.Rows.AddRange(New DevExpress.XtraVerticalGrid.Rows.BaseRow() {Me.category, Me.rowMBarcode, Me.rowBatchCode, Me.rowMaterialName, Me.rowMaterialCategory, Me.rowBrandName, Me.rowDesignName, Me.rowC_Colorname, Me.rowMSize, Me.rowUnitName, Me.categoryPrice, Me.rowMRPRate, Me.rowFixedPrice, Me.rowDiscountno, Me.rowTax_ID, Me.rowSalesRate, Me.rowWholesaleRate})
        Me.VGridControlMatDesc.Size = New System.Drawing.Size(205, 255)
        Me.VGridControlMatDesc.TabIndex = 31
        '
        'RepositoryItemLookUpEditTAXView
        '
        Me.RepositoryItemLookUpEditTAXView.AutoHeight = False
        Me.RepositoryItemLookUpEditTAXView.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEditTAXView.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Taxheader", "Tax"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("THID", "THID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default)})
        Me.RepositoryItemLookUpEditTAXView.DisplayMember = "Taxheader"
        Me.RepositoryItemLookUpEditTAXView.Name = "RepositoryItemLookUpEditTAXView"
        Me.RepositoryItemLookUpEditTAXView.ValueMember = "THID"
        '
        'category
        '
        Me.category.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.category.Appearance.Options.UseFont = True
        Me.category.Appearance.Options.UseTextOptions = True
        Me.category.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.category.Name = "category"
        Me.category.Properties.Caption = "Description"
        '
        'rowMBarcode
        '
        Me.rowMBarcode.Name = "rowMBarcode"
        Me.rowMBarcode.Properties.Caption = "Barcode"
        Me.rowMBarcode.Properties.FieldName = "MBarcode"
        '
        'rowBatchCode
        '
        Me.rowBatchCode.Name = "rowBatchCode"
        Me.rowBatchCode.Properties.Caption = "Batch"
        Me.rowBatchCode.Properties.FieldName = "BatchCode"
        '
        'rowMaterialName
        '
        Me.rowMaterialName.Name = "rowMaterialName"
        Me.rowMaterialName.Properties.Caption = "Material Name"
        Me.rowMaterialName.Properties.FieldName = "MaterialName"
        '
        'rowMaterialCategory
        '
        Me.rowMaterialCategory.Name = "rowMaterialCategory"
        Me.rowMaterialCategory.Properties.Caption = "Category"
        Me.rowMaterialCategory.Properties.FieldName = "MaterialCategory"
        '
        'rowBrandName
        '
        Me.rowBrandName.Name = "rowBrandName"
        Me.rowBrandName.Properties.Caption = "Brand"
        Me.rowBrandName.Properties.FieldName = "BrandName"
        '
        'rowDesignName
        '
        Me.rowDesignName.Name = "rowDesignName"
        Me.rowDesignName.Properties.Caption = "Department"
        Me.rowDesignName.Properties.FieldName = "DesignName"
        '
        'rowC_Colorname
        '
        Me.rowC_Colorname.Name = "rowC_Colorname"
        Me.rowC_Colorname.Properties.Caption = "Manufacturer"
        Me.rowC_Colorname.Properties.FieldName = "C_Colorname"
        '
        'rowMSize
        '
        Me.rowMSize.Name = "rowMSize"
        Me.rowMSize.Properties.Caption = "Size"
        Me.rowMSize.Properties.FieldName = "MSize"
        '
        'rowUnitName
        '
        Me.rowUnitName.Name = "rowUnitName"
        Me.rowUnitName.Properties.Caption = "Unit"
        Me.rowUnitName.Properties.FieldName = "UnitName"
        '
        'categoryPrice
        '
        Me.categoryPrice.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.categoryPrice.Appearance.Options.UseFont = True
        Me.categoryPrice.Appearance.Options.UseTextOptions = True
        Me.categoryPrice.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.categoryPrice.Name = "categoryPrice"
        Me.categoryPrice.Properties.Caption = "Price"
        '
        'rowMRPRate
        '
        Me.rowMRPRate.Name = "rowMRPRate"
        Me.rowMRPRate.Properties.Caption = "MRP Rate"
        Me.rowMRPRate.Properties.FieldName = "MRPRate"
        '
        'rowFixedPrice
        '
        Me.rowFixedPrice.Name = "rowFixedPrice"
        Me.rowFixedPrice.Properties.Caption = "Fixed Price"
        Me.rowFixedPrice.Properties.FieldName = "FixedPrice"
        '
        'rowDiscountno
        '
        Me.rowDiscountno.Name = "rowDiscountno"
        Me.rowDiscountno.Properties.Caption = "Discount %"
        Me.rowDiscountno.Properties.FieldName = "Discountno"
        '
        'rowTax_ID
        '
        Me.rowTax_ID.Name = "rowTax_ID"
        Me.rowTax_ID.Properties.Caption = "Tax %"
        Me.rowTax_ID.Properties.FieldName = "Tax_ID"
        Me.rowTax_ID.Properties.RowEdit = Me.RepositoryItemLookUpEditTAXView
        '
        'rowSalesRate
        '
        Me.rowSalesRate.Name = "rowSalesRate"
        Me.rowSalesRate.Properties.Caption = "Sales Rate"
        Me.rowSalesRate.Properties.FieldName = "SalesRate"
        '
        'rowWholesaleRate
        '
        Me.rowWholesaleRate.Name = "rowWholesaleRate"
        Me.rowWholesaleRate.Properties.Caption = "Wholesale Rate"
        Me.rowWholesaleRate.Properties.FieldName = "WholesaleRate"
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem4})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(219, 477)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.VGridControlGRNDetails
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(0, 208)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(104, 208)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(209, 208)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.VGridControlMatDesc
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 208)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(209, 259)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'DockPanel1
        '
        Me.DockPanel1.Controls.Add(Me.ControlContainer1)
        Me.DockPanel1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.DockPanel1.FloatVertical = True
        Me.DockPanel1.ID = New System.Guid("add0eaf9-bf95-443f-9c83-9e1e86f4bd12")
        Me.DockPanel1.Location = New System.Drawing.Point(4, 23)
        Me.DockPanel1.Name = "DockPanel1"
        Me.DockPanel1.Options.ShowCloseButton = False
        Me.DockPanel1.OriginalSize = New System.Drawing.Size(219, 396)
        Me.DockPanel1.Size = New System.Drawing.Size(219, 477)
        Me.DockPanel1.Text = "Other Details"
        '
        'ControlContainer1
        '
        Me.ControlContainer1.Controls.Add(Me.LayoutControlOtherDetails)
        Me.ControlContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ControlContainer1.Name = "ControlContainer1"
        Me.ControlContainer1.Size = New System.Drawing.Size(219, 477)
        Me.ControlContainer1.TabIndex = 0
        '
        'LayoutControlOtherDetails
        '
        Me.LayoutControlOtherDetails.Controls.Add(Me.btnclearheader)
        Me.LayoutControlOtherDetails.Controls.Add(Me.btndeleteheader)
        Me.LayoutControlOtherDetails.Controls.Add(Me.btnsaveheader)
        Me.LayoutControlOtherDetails.Controls.Add(Me.GridControlOtherHeader)
        Me.LayoutControlOtherDetails.Controls.Add(Me.txtotheramount)
        Me.LayoutControlOtherDetails.Controls.Add(Me.cmbheader)
        Me.LayoutControlOtherDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControlOtherDetails.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlOtherDetails.Name = "LayoutControlOtherDetails"
        Me.LayoutControlOtherDetails.Root = Me.LayoutControlGroupOtherdetails
        Me.LayoutControlOtherDetails.Size = New System.Drawing.Size(219, 477)
        Me.LayoutControlOtherDetails.TabIndex = 0
        Me.LayoutControlOtherDetails.Text = "LayoutControl4"
        '
        'btnclearheader
        '
        Me.btnclearheader.Location = New System.Drawing.Point(159, 55)
        Me.btnclearheader.Name = "btnclearheader"
        Me.btnclearheader.Size = New System.Drawing.Size(53, 22)
        Me.btnclearheader.StyleController = Me.LayoutControlOtherDetails
        Me.btnclearheader.TabIndex = 9
        Me.btnclearheader.Text = "Clear"
        '
        'btndeleteheader
        '
        Me.btndeleteheader.Image = My.Resources.Resources.delete
        Me.btndeleteheader.Location = New System.Drawing.Point(99, 55)
        Me.btndeleteheader.Name = "btndeleteheader"
        Me.btndeleteheader.Size = New System.Drawing.Size(56, 22)
        Me.btndeleteheader.StyleController = Me.LayoutControlOtherDetails
        Me.btndeleteheader.TabIndex = 10
        Me.btndeleteheader.Text = "Delete"
        '
        'btnsaveheader
        '
        Me.btnsaveheader.Image = My.Resources.Resources.addNew
        Me.btnsaveheader.Location = New System.Drawing.Point(38, 55)
        Me.btnsaveheader.Name = "btnsaveheader"
        Me.btnsaveheader.Size = New System.Drawing.Size(57, 22)
        Me.btnsaveheader.StyleController = Me.LayoutControlOtherDetails
        Me.btnsaveheader.TabIndex = 7
        Me.btnsaveheader.Text = "Save"
        '
        'GridControlOtherHeader
        '
        GridLevelNode1.RelationName = "Level1"
        Me.GridControlOtherHeader.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.GridControlOtherHeader.Location = New System.Drawing.Point(7, 81)
        Me.GridControlOtherHeader.MainView = Me.GridViewHeader
        Me.GridControlOtherHeader.Name = "GridControlOtherHeader"
        Me.GridControlOtherHeader.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEditOtherHeader})
        Me.GridControlOtherHeader.Size = New System.Drawing.Size(205, 389)
        Me.GridControlOtherHeader.TabIndex = 6
        Me.GridControlOtherHeader.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewHeader})
        '
        'GridViewHeader
        '
        Me.GridViewHeader.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn19, Me.GridColumn20, Me.GridColumn6})
        Me.GridViewHeader.GridControl = Me.GridControlOtherHeader
        Me.GridViewHeader.Name = "GridViewHeader"
        Me.GridViewHeader.OptionsBehavior.Editable = False
        Me.GridViewHeader.OptionsView.ShowFooter = True
        Me.GridViewHeader.OptionsView.ShowGroupPanel = False
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Header"
        Me.GridColumn19.ColumnEdit = Me.RepositoryItemLookUpEditOtherHeader
        Me.GridColumn19.FieldName = "Header"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 0
        '
        'RepositoryItemLookUpEditOtherHeader
        '
        Me.RepositoryItemLookUpEditOtherHeader.AutoHeight = False
        Me.RepositoryItemLookUpEditOtherHeader.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEditOtherHeader.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("O_ID", "O_ID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("O_HeaderName", "Header")})
        Me.RepositoryItemLookUpEditOtherHeader.DisplayMember = "O_HeaderName"
        Me.RepositoryItemLookUpEditOtherHeader.Name = "RepositoryItemLookUpEditOtherHeader"
        Me.RepositoryItemLookUpEditOtherHeader.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.RepositoryItemLookUpEditOtherHeader.ValueMember = "O_ID"
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Amount"
        Me.GridColumn20.DisplayFormat.FormatString = "n2"
        Me.GridColumn20.FieldName = "Amt"
        Me.GridColumn20.GroupFormat.FormatString = "n2"
        Me.GridColumn20.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 1
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "HID"
        Me.GridColumn6.FieldName = "HID"
        Me.GridColumn6.Name = "GridColumn6"
        '
        'txtotheramount
        '
        Me.txtotheramount.EditValue = "0.00"
        Me.txtotheramount.Location = New System.Drawing.Point(54, 31)
        Me.txtotheramount.Name = "txtotheramount"
        Me.txtotheramount.Properties.Mask.EditMask = "n2"
        Me.txtotheramount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtotheramount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtotheramount.Size = New System.Drawing.Size(158, 20)
        Me.txtotheramount.StyleController = Me.LayoutControlOtherDetails
        Me.txtotheramount.TabIndex = 7
        '
        'cmbheader
        '
        Me.cmbheader.Location = New System.Drawing.Point(54, 7)
        Me.cmbheader.Name = "cmbheader"
        Me.cmbheader.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbheader.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("O_ID", "O_ID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("O_HeaderName", "Header")})
        Me.cmbheader.Properties.NullText = ""
        Me.cmbheader.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbheader.Size = New System.Drawing.Size(158, 20)
        Me.cmbheader.StyleController = Me.LayoutControlOtherDetails
        Me.cmbheader.TabIndex = 6
        '
        'LayoutControlGroupOtherdetails
        '
        Me.LayoutControlGroupOtherdetails.CustomizationFormText = "LayoutControlGroup4"
        Me.LayoutControlGroupOtherdetails.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupOtherdetails.GroupBordersVisible = False
        Me.LayoutControlGroupOtherdetails.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem10, Me.LayoutControlItem13, Me.EmptySpaceItem2, Me.LayoutControlItem14, Me.LayoutControlItem17})
        Me.LayoutControlGroupOtherdetails.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupOtherdetails.Name = "LayoutControlGroupOtherdetails"
        Me.LayoutControlGroupOtherdetails.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlGroupOtherdetails.Size = New System.Drawing.Size(219, 477)
        Me.LayoutControlGroupOtherdetails.Text = "LayoutControlGroupOtherdetails"
        Me.LayoutControlGroupOtherdetails.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.cmbheader
        Me.LayoutControlItem11.CustomizationFormText = "Header :"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(209, 24)
        Me.LayoutControlItem11.Text = "Header :"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(44, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.GridControlOtherHeader
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 74)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(209, 393)
        Me.LayoutControlItem12.Text = "LayoutControlItem12"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextToControlDistance = 0
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.txtotheramount
        Me.LayoutControlItem10.CustomizationFormText = "Amount :"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(209, 24)
        Me.LayoutControlItem10.Text = "Amount :"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(44, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.btnsaveheader
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem13"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(31, 48)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(61, 26)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(61, 26)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(61, 26)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.Text = "LayoutControlItem13"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextToControlDistance = 0
        Me.LayoutControlItem13.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(31, 26)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.btndeleteheader
        Me.LayoutControlItem14.CustomizationFormText = "LayoutControlItem14"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(92, 48)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(60, 26)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(60, 26)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(60, 26)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.Text = "LayoutControlItem14"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextToControlDistance = 0
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.btnclearheader
        Me.LayoutControlItem17.CustomizationFormText = "LayoutControlItem17"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(152, 48)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(57, 26)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(57, 26)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(57, 26)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.Text = "LayoutControlItem17"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextToControlDistance = 0
        Me.LayoutControlItem17.TextVisible = False
        '
        'barbtnSchdisapplied
        '
        Me.barbtnSchdisapplied.Caption = "Not Applied"
        Me.barbtnSchdisapplied.Id = 40
        Me.barbtnSchdisapplied.Name = "barbtnSchdisapplied"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Tax"
        Me.BarSubItem1.Id = 43
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "All Tax"
        Me.BarButtonItem1.Id = 45
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarCheckItem1
        '
        Me.BarCheckItem1.Caption = "All Include"
        Me.BarCheckItem1.Id = 47
        Me.BarCheckItem1.Name = "BarCheckItem1"
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.save_16x16
        Me.btnSave.Location = New System.Drawing.Point(654, 470)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 22)
        Me.btnSave.StyleController = Me.LayoutControl1
        Me.btnSave.TabIndex = 33
        Me.btnSave.Text = "Save"
        '
        'btnNew
        '
        Me.btnNew.Image = My.Resources.Resources.new_16x16
        Me.btnNew.Location = New System.Drawing.Point(733, 470)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(71, 22)
        Me.btnNew.StyleController = Me.LayoutControl1
        Me.btnNew.TabIndex = 32
        Me.btnNew.Text = "New"
        '
        'TextEdit1
        '
        Me.TextEdit1.Location = New System.Drawing.Point(319, 33)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Size = New System.Drawing.Size(696, 20)
        Me.TextEdit1.StyleController = Me.LayoutControl1
        Me.TextEdit1.TabIndex = 3
        '
        'PopupContainerControl1
        '
        Me.PopupContainerControl1.AutoSize = True
        Me.PopupContainerControl1.Controls.Add(Me.LayoutControl2)
        Me.PopupContainerControl1.Location = New System.Drawing.Point(24, 140)
        Me.PopupContainerControl1.Name = "PopupContainerControl1"
        Me.PopupContainerControl1.Size = New System.Drawing.Size(774, 208)
        Me.PopupContainerControl1.TabIndex = 30
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.GridControl1)
        Me.LayoutControl2.Controls.Add(Me.txtSearchitems)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(592, 169, 250, 350)
        Me.LayoutControl2.Root = Me.LayoutControlGroup3
        Me.LayoutControl2.Size = New System.Drawing.Size(774, 208)
        Me.LayoutControl2.TabIndex = 2
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(5, 29)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(764, 174)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnBarcodeSearch, Me.GridColumnProduct, Me.GridColumnMRPSearch, Me.GridColumnSalesPriceSearch, Me.GridColumnBatchCode, Me.GridColumn1})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumnBarcodeSearch
        '
        Me.GridColumnBarcodeSearch.Caption = "Barcode"
        Me.GridColumnBarcodeSearch.FieldName = "MBarcode"
        Me.GridColumnBarcodeSearch.Name = "GridColumnBarcodeSearch"
        Me.GridColumnBarcodeSearch.Visible = True
        Me.GridColumnBarcodeSearch.VisibleIndex = 1
        Me.GridColumnBarcodeSearch.Width = 194
        '
        'GridColumnProduct
        '
        Me.GridColumnProduct.Caption = "Product Name"
        Me.GridColumnProduct.FieldName = "MaterialName"
        Me.GridColumnProduct.Name = "GridColumnProduct"
        Me.GridColumnProduct.Visible = True
        Me.GridColumnProduct.VisibleIndex = 0
        Me.GridColumnProduct.Width = 287
        '
        'GridColumnMRPSearch
        '
        Me.GridColumnMRPSearch.Caption = "MRP"
        Me.GridColumnMRPSearch.FieldName = "MRPRate"
        Me.GridColumnMRPSearch.Name = "GridColumnMRPSearch"
        Me.GridColumnMRPSearch.Visible = True
        Me.GridColumnMRPSearch.VisibleIndex = 2
        Me.GridColumnMRPSearch.Width = 92
        '
        'GridColumnSalesPriceSearch
        '
        Me.GridColumnSalesPriceSearch.Caption = "Sales Price"
        Me.GridColumnSalesPriceSearch.FieldName = "SalesRate"
        Me.GridColumnSalesPriceSearch.Name = "GridColumnSalesPriceSearch"
        Me.GridColumnSalesPriceSearch.Visible = True
        Me.GridColumnSalesPriceSearch.VisibleIndex = 3
        Me.GridColumnSalesPriceSearch.Width = 102
        '
        'GridColumnBatchCode
        '
        Me.GridColumnBatchCode.Caption = "BatchCode"
        Me.GridColumnBatchCode.FieldName = "BatchCode"
        Me.GridColumnBatchCode.Name = "GridColumnBatchCode"
        Me.GridColumnBatchCode.Visible = True
        Me.GridColumnBatchCode.VisibleIndex = 4
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "M_TRID"
        Me.GridColumn1.FieldName = "M_TRID"
        Me.GridColumn1.Name = "GridColumn1"
        '
        'txtSearchitems
        '
        Me.txtSearchitems.Location = New System.Drawing.Point(5, 5)
        Me.txtSearchitems.Name = "txtSearchitems"
        Me.txtSearchitems.Size = New System.Drawing.Size(764, 20)
        Me.txtSearchitems.StyleController = Me.LayoutControl2
        Me.txtSearchitems.TabIndex = 1
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "LayoutControlGroup3"
        Me.LayoutControlGroup3.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16, Me.LayoutControlItem15})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(774, 208)
        Me.LayoutControlGroup3.Text = "LayoutControlGroup3"
        Me.LayoutControlGroup3.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.GridControl1
        Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(768, 178)
        Me.LayoutControlItem16.Text = "LayoutControlItem16"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextToControlDistance = 0
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.txtSearchitems
        Me.LayoutControlItem15.CustomizationFormText = "LayoutControlItem15"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(768, 24)
        Me.LayoutControlItem15.Text = "LayoutControlItem15"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextToControlDistance = 0
        Me.LayoutControlItem15.TextVisible = False
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(284, 7)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(178, 22)
        Me.SimpleButton1.StyleController = Me.LayoutControl1
        Me.SimpleButton1.TabIndex = 4
        Me.SimpleButton1.Text = "Add New Material"
        '
        'GridControlGRN
        '
        Me.GridControlGRN.Location = New System.Drawing.Point(7, 42)
        Me.GridControlGRN.MainView = Me.GridViewGRN
        Me.GridControlGRN.Name = "GridControlGRN"
        Me.GridControlGRN.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookLocation, Me.RepositoryItemCheckEditItemCheckTax, Me.txtBarcode, Me.cmbMaterialSearch, Me.RepositoryItemComboBox1, Me.RepositoryItemCheckedComboBoxEdit1, Me.RepositoryItemCheckEditBarcode, Me.RepositoryItemLookUpEditTax, Me.RepositoryItemTextEditDiscount, Me.RepositoryItemTextEditSchdiscount, Me.RepositoryItemTextEditPR, Me.RepositoryItemTextEditNetRate, Me.RepositoryItemTextEditQty, Me.RepositoryItemTextEditMRP, Me.RepositoryItemTextEditFreeQty, Me.RepositoryItemTextEditProfit, Me.RepositoryItemTextEditMargin, Me.RepositoryItemTextEditDoz, Me.RepositoryItemCalcEditQty, Me.RepositoryItemTextEditLastMargin})
        Me.GridControlGRN.Size = New System.Drawing.Size(766, 454)
        Me.GridControlGRN.TabIndex = 2
        Me.GridControlGRN.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewGRN})
        '
        'GridViewGRN
        '
        Me.GridViewGRN.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.GridViewGRN.Appearance.Row.Options.UseFont = True
        Me.GridViewGRN.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColumnBarcode, Me.ColumnBatch, Me.ColumnMaterialName, Me.ColumnQuantity, Me.BandedGridColumnFreeQty, Me.ColumnMRP, Me.ColumnPurchaseRate, Me.ColumnPDis, Me.ColumnTaxtype, Me.ColumnPTaxID, Me.ColumnPNet, Me.ColumnPurchaseTotal, Me.ColumnSales, Me.ColumnM_TRID, Me.ColumnSchDiscount, Me.GridColumnLID, Me.GridColumnBarcodechk, Me.GridColumnTaxPec, Me.GridColumnProfit, Me.GridColumn2Margin, Me.GridColumn2Cost, Me.GridColumn2Vatamt, Me.GridColumn2, Me.GridColumnAvg})
        Me.GridViewGRN.GridControl = Me.GridControlGRN
        Me.GridViewGRN.Name = "GridViewGRN"
        Me.GridViewGRN.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewGRN.OptionsLayout.StoreAppearance = True
        Me.GridViewGRN.OptionsNavigation.AutoMoveRowFocus = False
        Me.GridViewGRN.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridViewGRN.OptionsSelection.MultiSelect = True
        Me.GridViewGRN.OptionsView.ColumnAutoWidth = False
        Me.GridViewGRN.OptionsView.ShowFooter = True
        Me.GridViewGRN.OptionsView.ShowGroupPanel = False
        '
        'ColumnBarcode
        '
        Me.ColumnBarcode.Caption = "Barcode"
        Me.ColumnBarcode.ColumnEdit = Me.cmbMaterialSearch
        Me.ColumnBarcode.FieldName = "Barcode"
        Me.ColumnBarcode.Name = "ColumnBarcode"
        Me.ColumnBarcode.Visible = True
        Me.ColumnBarcode.VisibleIndex = 1
        Me.ColumnBarcode.Width = 86
        '
        'cmbMaterialSearch
        '
        Me.cmbMaterialSearch.AutoHeight = False
        Me.cmbMaterialSearch.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbMaterialSearch.Name = "cmbMaterialSearch"
        Me.cmbMaterialSearch.PopupControl = Me.PopupContainerControl1
        Me.cmbMaterialSearch.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        '
        'ColumnBatch
        '
        Me.ColumnBatch.Caption = "Batch"
        Me.ColumnBatch.FieldName = "Batch"
        Me.ColumnBatch.Name = "ColumnBatch"
        Me.ColumnBatch.OptionsColumn.AllowEdit = False
        Me.ColumnBatch.OptionsColumn.AllowFocus = False
        Me.ColumnBatch.Visible = True
        Me.ColumnBatch.VisibleIndex = 2
        Me.ColumnBatch.Width = 70
        '
        'ColumnMaterialName
        '
        Me.ColumnMaterialName.Caption = "Material Name"
        Me.ColumnMaterialName.FieldName = "MaterialName"
        Me.ColumnMaterialName.Name = "ColumnMaterialName"
        Me.ColumnMaterialName.OptionsColumn.AllowEdit = False
        Me.ColumnMaterialName.OptionsColumn.AllowFocus = False
        Me.ColumnMaterialName.Visible = True
        Me.ColumnMaterialName.VisibleIndex = 3
        Me.ColumnMaterialName.Width = 103
        '
        'ColumnQuantity
        '
        Me.ColumnQuantity.Caption = "Qty"
        Me.ColumnQuantity.ColumnEdit = Me.RepositoryItemCalcEditQty
        Me.ColumnQuantity.DisplayFormat.FormatString = "n3"
        Me.ColumnQuantity.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColumnQuantity.FieldName = "Quantity"
        Me.ColumnQuantity.GroupFormat.FormatString = "n3"
        Me.ColumnQuantity.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColumnQuantity.Name = "ColumnQuantity"
        Me.ColumnQuantity.Visible = True
        Me.ColumnQuantity.VisibleIndex = 5
        Me.ColumnQuantity.Width = 63
        '
        'RepositoryItemCalcEditQty
        '
        Me.RepositoryItemCalcEditQty.AutoHeight = False
        Me.RepositoryItemCalcEditQty.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCalcEditQty.Mask.BeepOnError = True
        Me.RepositoryItemCalcEditQty.Mask.EditMask = "n3"
        Me.RepositoryItemCalcEditQty.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemCalcEditQty.Name = "RepositoryItemCalcEditQty"
        '
        'BandedGridColumnFreeQty
        '
        Me.BandedGridColumnFreeQty.Caption = "Free Qty"
        Me.BandedGridColumnFreeQty.ColumnEdit = Me.RepositoryItemTextEditFreeQty
        Me.BandedGridColumnFreeQty.DisplayFormat.FormatString = "n3"
        Me.BandedGridColumnFreeQty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BandedGridColumnFreeQty.FieldName = "FreeQty"
        Me.BandedGridColumnFreeQty.GroupFormat.FormatString = "n3"
        Me.BandedGridColumnFreeQty.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BandedGridColumnFreeQty.Name = "BandedGridColumnFreeQty"
        Me.BandedGridColumnFreeQty.Visible = True
        Me.BandedGridColumnFreeQty.VisibleIndex = 6
        Me.BandedGridColumnFreeQty.Width = 66
        '
        'RepositoryItemTextEditFreeQty
        '
        Me.RepositoryItemTextEditFreeQty.AutoHeight = False
        Me.RepositoryItemTextEditFreeQty.DisplayFormat.FormatString = "n3"
        Me.RepositoryItemTextEditFreeQty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEditFreeQty.EditFormat.FormatString = "n3"
        Me.RepositoryItemTextEditFreeQty.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEditFreeQty.Mask.BeepOnError = True
        Me.RepositoryItemTextEditFreeQty.Mask.EditMask = "n3"
        Me.RepositoryItemTextEditFreeQty.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEditFreeQty.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEditFreeQty.Name = "RepositoryItemTextEditFreeQty"
        Me.RepositoryItemTextEditFreeQty.NullText = "0.00"
        Me.RepositoryItemTextEditFreeQty.NullValuePrompt = "0.00"
        '
        'ColumnMRP
        '
        Me.ColumnMRP.Caption = "MRP Rate"
        Me.ColumnMRP.ColumnEdit = Me.RepositoryItemTextEditMRP
        Me.ColumnMRP.DisplayFormat.FormatString = "n2"
        Me.ColumnMRP.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColumnMRP.FieldName = "MRPRate"
        Me.ColumnMRP.GroupFormat.FormatString = "n2"
        Me.ColumnMRP.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColumnMRP.Name = "ColumnMRP"
        Me.ColumnMRP.Visible = True
        Me.ColumnMRP.VisibleIndex = 4
        Me.ColumnMRP.Width = 56
        '
        'RepositoryItemTextEditMRP
        '
        Me.RepositoryItemTextEditMRP.AutoHeight = False
        Me.RepositoryItemTextEditMRP.Mask.BeepOnError = True
        Me.RepositoryItemTextEditMRP.Mask.EditMask = "n2"
        Me.RepositoryItemTextEditMRP.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEditMRP.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEditMRP.Name = "RepositoryItemTextEditMRP"
        Me.RepositoryItemTextEditMRP.NullText = "0.00"
        '
        'ColumnPurchaseRate
        '
        Me.ColumnPurchaseRate.Caption = "Purchase Rate"
        Me.ColumnPurchaseRate.ColumnEdit = Me.RepositoryItemTextEditPR
        Me.ColumnPurchaseRate.DisplayFormat.FormatString = "n2"
        Me.ColumnPurchaseRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColumnPurchaseRate.FieldName = "PRate"
        Me.ColumnPurchaseRate.GroupFormat.FormatString = "n2"
        Me.ColumnPurchaseRate.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColumnPurchaseRate.Name = "ColumnPurchaseRate"
        Me.ColumnPurchaseRate.Visible = True
        Me.ColumnPurchaseRate.VisibleIndex = 8
        Me.ColumnPurchaseRate.Width = 86
        '
        'RepositoryItemTextEditPR
        '
        Me.RepositoryItemTextEditPR.AutoHeight = False
        Me.RepositoryItemTextEditPR.Mask.BeepOnError = True
        Me.RepositoryItemTextEditPR.Mask.EditMask = "n2"
        Me.RepositoryItemTextEditPR.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEditPR.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEditPR.Name = "RepositoryItemTextEditPR"
        Me.RepositoryItemTextEditPR.NullText = "0.00"
        '
        'ColumnPDis
        '
        Me.ColumnPDis.Caption = "Discount"
        Me.ColumnPDis.ColumnEdit = Me.RepositoryItemTextEditDiscount
        Me.ColumnPDis.DisplayFormat.FormatString = "n2"
        Me.ColumnPDis.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColumnPDis.FieldName = "PDis"
        Me.ColumnPDis.GroupFormat.FormatString = "n2"
        Me.ColumnPDis.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColumnPDis.Name = "ColumnPDis"
        Me.ColumnPDis.Visible = True
        Me.ColumnPDis.VisibleIndex = 10
        Me.ColumnPDis.Width = 63
        '
        'RepositoryItemTextEditDiscount
        '
        Me.RepositoryItemTextEditDiscount.AutoHeight = False
        Me.RepositoryItemTextEditDiscount.Mask.BeepOnError = True
        Me.RepositoryItemTextEditDiscount.Mask.EditMask = "P"
        Me.RepositoryItemTextEditDiscount.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEditDiscount.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEditDiscount.Name = "RepositoryItemTextEditDiscount"
        Me.RepositoryItemTextEditDiscount.NullText = "0.00"
        Me.RepositoryItemTextEditDiscount.NullValuePrompt = "0.00"
        '
        'ColumnTaxtype
        '
        Me.ColumnTaxtype.Caption = " "
        Me.ColumnTaxtype.ColumnEdit = Me.RepositoryItemCheckEditItemCheckTax
        Me.ColumnTaxtype.FieldName = "TaxType"
        Me.ColumnTaxtype.Name = "ColumnTaxtype"
        Me.ColumnTaxtype.Visible = True
        Me.ColumnTaxtype.VisibleIndex = 11
        Me.ColumnTaxtype.Width = 20
        '
        'RepositoryItemCheckEditItemCheckTax
        '
        Me.RepositoryItemCheckEditItemCheckTax.AutoHeight = False
        Me.RepositoryItemCheckEditItemCheckTax.Caption = "Check"
        Me.RepositoryItemCheckEditItemCheckTax.Name = "RepositoryItemCheckEditItemCheckTax"
        Me.RepositoryItemCheckEditItemCheckTax.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        Me.RepositoryItemCheckEditItemCheckTax.ValueChecked = 0
        Me.RepositoryItemCheckEditItemCheckTax.ValueUnchecked = 1
        '
        'ColumnPTaxID
        '
        Me.ColumnPTaxID.Caption = "Tax %"
        Me.ColumnPTaxID.ColumnEdit = Me.RepositoryItemLookUpEditTax
        Me.ColumnPTaxID.FieldName = "THID"
        Me.ColumnPTaxID.Name = "ColumnPTaxID"
        Me.ColumnPTaxID.Visible = True
        Me.ColumnPTaxID.VisibleIndex = 12
        Me.ColumnPTaxID.Width = 97
        '
        'RepositoryItemLookUpEditTax
        '
        Me.RepositoryItemLookUpEditTax.AutoHeight = False
        Me.RepositoryItemLookUpEditTax.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEditTax.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Taxheader", "Tax"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Taxpec", "Value"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("THID", "THID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default)})
        Me.RepositoryItemLookUpEditTax.Name = "RepositoryItemLookUpEditTax"
        Me.RepositoryItemLookUpEditTax.NullText = ""
        Me.RepositoryItemLookUpEditTax.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        '
        'ColumnPNet
        '
        Me.ColumnPNet.Caption = "Net Rate"
        Me.ColumnPNet.ColumnEdit = Me.RepositoryItemTextEditNetRate
        Me.ColumnPNet.DisplayFormat.FormatString = "n2"
        Me.ColumnPNet.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColumnPNet.FieldName = "NetRate"
        Me.ColumnPNet.GroupFormat.FormatString = "n2"
        Me.ColumnPNet.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColumnPNet.Name = "ColumnPNet"
        Me.ColumnPNet.OptionsColumn.AllowEdit = False
        Me.ColumnPNet.Visible = True
        Me.ColumnPNet.VisibleIndex = 13
        Me.ColumnPNet.Width = 67
        '
        'RepositoryItemTextEditNetRate
        '
        Me.RepositoryItemTextEditNetRate.AutoHeight = False
        Me.RepositoryItemTextEditNetRate.Mask.BeepOnError = True
        Me.RepositoryItemTextEditNetRate.Mask.EditMask = "n2"
        Me.RepositoryItemTextEditNetRate.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEditNetRate.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEditNetRate.Name = "RepositoryItemTextEditNetRate"
        Me.RepositoryItemTextEditNetRate.NullText = "0.00"
        '
        'ColumnPurchaseTotal
        '
        Me.ColumnPurchaseTotal.Caption = "Total"
        Me.ColumnPurchaseTotal.DisplayFormat.FormatString = "n2"
        Me.ColumnPurchaseTotal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColumnPurchaseTotal.FieldName = "TotalPurchase"
        Me.ColumnPurchaseTotal.GroupFormat.FormatString = "n2"
        Me.ColumnPurchaseTotal.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColumnPurchaseTotal.Name = "ColumnPurchaseTotal"
        Me.ColumnPurchaseTotal.OptionsColumn.AllowEdit = False
        Me.ColumnPurchaseTotal.OptionsColumn.AllowFocus = False
        Me.ColumnPurchaseTotal.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.ColumnPurchaseTotal.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.ColumnPurchaseTotal.Visible = True
        Me.ColumnPurchaseTotal.VisibleIndex = 19
        Me.ColumnPurchaseTotal.Width = 79
        '
        'ColumnSales
        '
        Me.ColumnSales.Caption = "Sales Rate"
        Me.ColumnSales.FieldName = "SalesRate"
        Me.ColumnSales.Name = "ColumnSales"
        Me.ColumnSales.OptionsColumn.AllowFocus = False
        Me.ColumnSales.Visible = True
        Me.ColumnSales.VisibleIndex = 18
        Me.ColumnSales.Width = 62
        '
        'ColumnM_TRID
        '
        Me.ColumnM_TRID.Caption = "Product Code"
        Me.ColumnM_TRID.FieldName = "M_TRID"
        Me.ColumnM_TRID.Name = "ColumnM_TRID"
        '
        'ColumnSchDiscount
        '
        Me.ColumnSchDiscount.Caption = "Sch Dis"
        Me.ColumnSchDiscount.ColumnEdit = Me.RepositoryItemTextEditSchdiscount
        Me.ColumnSchDiscount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColumnSchDiscount.FieldName = "SchDis"
        Me.ColumnSchDiscount.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColumnSchDiscount.Name = "ColumnSchDiscount"
        Me.ColumnSchDiscount.Visible = True
        Me.ColumnSchDiscount.VisibleIndex = 9
        Me.ColumnSchDiscount.Width = 61
        '
        'RepositoryItemTextEditSchdiscount
        '
        Me.RepositoryItemTextEditSchdiscount.AutoHeight = False
        Me.RepositoryItemTextEditSchdiscount.Mask.BeepOnError = True
        Me.RepositoryItemTextEditSchdiscount.Mask.EditMask = "P"
        Me.RepositoryItemTextEditSchdiscount.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEditSchdiscount.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEditSchdiscount.Name = "RepositoryItemTextEditSchdiscount"
        Me.RepositoryItemTextEditSchdiscount.NullText = "0.00"
        Me.RepositoryItemTextEditSchdiscount.NullValuePrompt = "0.00"
        '
        'GridColumnLID
        '
        Me.GridColumnLID.Caption = "Location"
        Me.GridColumnLID.ColumnEdit = Me.RepositoryItemLookLocation
        Me.GridColumnLID.FieldName = "LID"
        Me.GridColumnLID.Name = "GridColumnLID"
        Me.GridColumnLID.Visible = True
        Me.GridColumnLID.VisibleIndex = 20
        Me.GridColumnLID.Width = 110
        '
        'RepositoryItemLookLocation
        '
        Me.RepositoryItemLookLocation.AutoHeight = False
        Me.RepositoryItemLookLocation.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookLocation.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LID", "LID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LocationName", "Location")})
        Me.RepositoryItemLookLocation.DisplayMember = "LocationName"
        Me.RepositoryItemLookLocation.Name = "RepositoryItemLookLocation"
        Me.RepositoryItemLookLocation.ValueMember = "LID"
        '
        'GridColumnBarcodechk
        '
        Me.GridColumnBarcodechk.Caption = " "
        Me.GridColumnBarcodechk.ColumnEdit = Me.RepositoryItemCheckEditBarcode
        Me.GridColumnBarcodechk.FieldName = "Checkitem"
        Me.GridColumnBarcodechk.Name = "GridColumnBarcodechk"
        Me.GridColumnBarcodechk.Visible = True
        Me.GridColumnBarcodechk.VisibleIndex = 0
        Me.GridColumnBarcodechk.Width = 21
        '
        'RepositoryItemCheckEditBarcode
        '
        Me.RepositoryItemCheckEditBarcode.AutoHeight = False
        Me.RepositoryItemCheckEditBarcode.Caption = "Check"
        Me.RepositoryItemCheckEditBarcode.Name = "RepositoryItemCheckEditBarcode"
        Me.RepositoryItemCheckEditBarcode.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        Me.RepositoryItemCheckEditBarcode.ValueChecked = 1
        Me.RepositoryItemCheckEditBarcode.ValueUnchecked = 0
        '
        'GridColumnTaxPec
        '
        Me.GridColumnTaxPec.Caption = "Tax Value"
        Me.GridColumnTaxPec.FieldName = "PTaxpec"
        Me.GridColumnTaxPec.Name = "GridColumnTaxPec"
        '
        'GridColumnProfit
        '
        Me.GridColumnProfit.Caption = "Profit"
        Me.GridColumnProfit.ColumnEdit = Me.RepositoryItemTextEditProfit
        Me.GridColumnProfit.DisplayFormat.FormatString = "p"
        Me.GridColumnProfit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnProfit.FieldName = "ProfitPer"
        Me.GridColumnProfit.GroupFormat.FormatString = "p"
        Me.GridColumnProfit.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnProfit.Name = "GridColumnProfit"
        Me.GridColumnProfit.OptionsColumn.AllowEdit = False
        Me.GridColumnProfit.OptionsColumn.AllowFocus = False
        Me.GridColumnProfit.Visible = True
        Me.GridColumnProfit.VisibleIndex = 15
        Me.GridColumnProfit.Width = 55
        '
        'RepositoryItemTextEditProfit
        '
        Me.RepositoryItemTextEditProfit.AutoHeight = False
        Me.RepositoryItemTextEditProfit.Mask.BeepOnError = True
        Me.RepositoryItemTextEditProfit.Mask.EditMask = "P"
        Me.RepositoryItemTextEditProfit.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEditProfit.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEditProfit.Name = "RepositoryItemTextEditProfit"
        Me.RepositoryItemTextEditProfit.NullText = "0.00"
        '
        'GridColumn2Margin
        '
        Me.GridColumn2Margin.Caption = "Margin"
        Me.GridColumn2Margin.ColumnEdit = Me.RepositoryItemTextEditMargin
        Me.GridColumn2Margin.FieldName = "Margin"
        Me.GridColumn2Margin.Name = "GridColumn2Margin"
        Me.GridColumn2Margin.OptionsColumn.AllowEdit = False
        Me.GridColumn2Margin.OptionsColumn.AllowFocus = False
        Me.GridColumn2Margin.Visible = True
        Me.GridColumn2Margin.VisibleIndex = 16
        Me.GridColumn2Margin.Width = 55
        '
        'RepositoryItemTextEditMargin
        '
        Me.RepositoryItemTextEditMargin.AutoHeight = False
        Me.RepositoryItemTextEditMargin.Mask.BeepOnError = True
        Me.RepositoryItemTextEditMargin.Mask.EditMask = "P"
        Me.RepositoryItemTextEditMargin.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEditMargin.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEditMargin.Name = "RepositoryItemTextEditMargin"
        '
        'GridColumn2Cost
        '
        Me.GridColumn2Cost.Caption = "Cost Price"
        Me.GridColumn2Cost.DisplayFormat.FormatString = "n2"
        Me.GridColumn2Cost.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn2Cost.FieldName = "CostPrice"
        Me.GridColumn2Cost.GroupFormat.FormatString = "n2"
        Me.GridColumn2Cost.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn2Cost.Name = "GridColumn2Cost"
        Me.GridColumn2Cost.OptionsColumn.AllowEdit = False
        Me.GridColumn2Cost.OptionsColumn.AllowFocus = False
        Me.GridColumn2Cost.Visible = True
        Me.GridColumn2Cost.VisibleIndex = 14
        '
        'GridColumn2Vatamt
        '
        Me.GridColumn2Vatamt.Caption = "Vat Amount"
        Me.GridColumn2Vatamt.DisplayFormat.FormatString = "n2"
        Me.GridColumn2Vatamt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn2Vatamt.FieldName = "Vatamt"
        Me.GridColumn2Vatamt.GroupFormat.FormatString = "n2"
        Me.GridColumn2Vatamt.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn2Vatamt.Name = "GridColumn2Vatamt"
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Doz Amt"
        Me.GridColumn2.ColumnEdit = Me.RepositoryItemTextEditDoz
        Me.GridColumn2.DisplayFormat.FormatString = "(\d*\.\d{2})\/(\d*\.\d{2})"
        Me.GridColumn2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GridColumn2.FieldName = "Dozamt"
        Me.GridColumn2.GroupFormat.FormatString = "(\d*\.\d{2})\/(\d*\.\d{2})"
        Me.GridColumn2.GroupFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 7
        Me.GridColumn2.Width = 138
        '
        'RepositoryItemTextEditDoz
        '
        Me.RepositoryItemTextEditDoz.AutoHeight = False
        Me.RepositoryItemTextEditDoz.Mask.BeepOnError = True
        Me.RepositoryItemTextEditDoz.Mask.EditMask = "(\d*\.\d{2})\/(\d*\.\d{2})"
        Me.RepositoryItemTextEditDoz.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.RepositoryItemTextEditDoz.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEditDoz.Name = "RepositoryItemTextEditDoz"
        Me.RepositoryItemTextEditDoz.NullText = "0.00/0.00"
        Me.RepositoryItemTextEditDoz.NullValuePrompt = "0.00/0.00"
        '
        'GridColumnAvg
        '
        Me.GridColumnAvg.Caption = "Last Margin"
        Me.GridColumnAvg.ColumnEdit = Me.RepositoryItemTextEditLastMargin
        Me.GridColumnAvg.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnAvg.FieldName = "LastMargin"
        Me.GridColumnAvg.GroupFormat.FormatString = "P"
        Me.GridColumnAvg.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnAvg.Name = "GridColumnAvg"
        Me.GridColumnAvg.OptionsColumn.AllowEdit = False
        Me.GridColumnAvg.OptionsColumn.AllowFocus = False
        Me.GridColumnAvg.Visible = True
        Me.GridColumnAvg.VisibleIndex = 17
        '
        'RepositoryItemTextEditLastMargin
        '
        Me.RepositoryItemTextEditLastMargin.AutoHeight = False
        Me.RepositoryItemTextEditLastMargin.Mask.BeepOnError = True
        Me.RepositoryItemTextEditLastMargin.Mask.EditMask = "P"
        Me.RepositoryItemTextEditLastMargin.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEditLastMargin.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEditLastMargin.Name = "RepositoryItemTextEditLastMargin"
        '
        'txtBarcode
        '
        Me.txtBarcode.AutoHeight = False
        Me.txtBarcode.Name = "txtBarcode"
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'RepositoryItemCheckedComboBoxEdit1
        '
        Me.RepositoryItemCheckedComboBoxEdit1.AutoHeight = False
        Me.RepositoryItemCheckedComboBoxEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCheckedComboBoxEdit1.Name = "RepositoryItemCheckedComboBoxEdit1"
        '
        'RepositoryItemTextEditQty
        '
        Me.RepositoryItemTextEditQty.AutoHeight = False
        Me.RepositoryItemTextEditQty.Mask.BeepOnError = True
        Me.RepositoryItemTextEditQty.Mask.EditMask = "n3"
        Me.RepositoryItemTextEditQty.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEditQty.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEditQty.Name = "RepositoryItemTextEditQty"
        Me.RepositoryItemTextEditQty.NullText = "0.00"
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.TextEdit1
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(213, 26)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(799, 24)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(96, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.SimpleButton1
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(277, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(182, 33)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnSave
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(647, 463)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(79, 26)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(79, 26)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(79, 26)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnNew
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(726, 463)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(75, 26)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(75, 26)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(75, 26)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SimpleSeparator1, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(780, 531)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridControlGRN
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 35)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(770, 458)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.CustomizationFormText = "SimpleSeparator1"
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 493)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(770, 2)
        Me.SimpleSeparator1.Text = "SimpleSeparator1"
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.StandaloneBarDockControl1
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(770, 35)
        Me.LayoutControlItem8.Text = "LayoutControlItem8"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem9.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem9.Control = Me.txttotalpurchase
        Me.LayoutControlItem9.CustomizationFormText = "Total Purchase Amount :"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(501, 495)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(269, 26)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(269, 26)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(269, 26)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "Total Purchase Amount :"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(160, 16)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 495)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(501, 26)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'frmGRN3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1007, 531)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.panelContainer1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmGRN2"
        Me.Text = "GRN"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        Me.LayoutControl1.PerformLayout()
        CType(Me.txttotalpurchase.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManagerGRN2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEditGRN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DockManagerGRN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelContainer1.ResumeLayout(False)
        Me.DockPanelProper.ResumeLayout(False)
        Me.DockPanel1_Container.ResumeLayout(False)
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl3.ResumeLayout(False)
        CType(Me.VGridControlGRNDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditSupplier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditdisper, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditDiscamt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditBasicamt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VGridControlMatDesc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditTAXView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockPanel1.ResumeLayout(False)
        Me.ControlContainer1.ResumeLayout(False)
        CType(Me.LayoutControlOtherDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControlOtherDetails.ResumeLayout(False)
        CType(Me.GridControlOtherHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditOtherHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtotheramount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbheader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupOtherdetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PopupContainerControl1.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSearchitems.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlGRN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewGRN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMaterialSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEditQty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditFreeQty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditMRP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditPR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditDiscount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditItemCheckTax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditTax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditNetRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditSchdiscount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditBarcode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditProfit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditMargin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditDoz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditLastMargin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBarcode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditQty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
