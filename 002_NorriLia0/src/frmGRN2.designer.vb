Partial Class frmGRN2
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGRN2))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.barbtnNewGRN = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnOpenfileGRN = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnsaveGRN = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnClearGRN = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnDeleteGRN = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.bbtnSaveLayout = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem3 = New DevExpress.XtraBars.BarSubItem()
        Me.BarSubItem4 = New DevExpress.XtraBars.BarSubItem()
        Me.bchkDiscPDisA = New DevExpress.XtraBars.BarCheckItem()
        Me.BarSubItem5 = New DevExpress.XtraBars.BarSubItem()
        Me.bChkAfterTaxCost = New DevExpress.XtraBars.BarCheckItem()
        Me.BarSubItem6 = New DevExpress.XtraBars.BarSubItem()
        Me.barbtnRecentData = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnGRNFind = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnPrintbarcode = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.bartxtGRN = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.barbtnfindgrn = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.DockManager1 = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.DockPanel1 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.VGridControl2 = New DevExpress.XtraVerticalGrid.VGridControl()
        Me.category = New DevExpress.XtraVerticalGrid.Rows.CategoryRow()
        Me.row = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.row1 = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.row2 = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.row3 = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.row4 = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.row5 = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.row6 = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.row7 = New DevExpress.XtraVerticalGrid.Rows.EditorRow()
        Me.VGridControlGRNDetails = New DevExpress.XtraVerticalGrid.VGridControl()
        Me.RepositoryItemLookUpEditSupplier = New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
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
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.bbtnDiscpdiscamt = New DevExpress.XtraBars.BarButtonItem()
        Me.bbtnAfterTaxCost = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItem1 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.BarEditItem2 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.popConSearchItem = New DevExpress.XtraEditors.PopupContainerControl()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtsearch2 = New DevExpress.XtraEditors.TextEdit()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtsearch = New DevExpress.XtraEditors.TextEdit()
        Me.GridControlGRN = New DevExpress.XtraGrid.GridControl()
        Me.GridViewGRN = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepItemRate = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colQty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepItemQty = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colTotalAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDiscPer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepItemDiscP = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colDiscAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepItemDiscAmt = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colWholeSale = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepItemWholeSale = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colSaleRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepItemSalePrice = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmbMaterialSerach = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator2 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator3 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator4 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator5 = New DevExpress.XtraLayout.SimpleSeparator()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockPanel1.SuspendLayout()
        Me.DockPanel1_Container.SuspendLayout()
        CType(Me.VGridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VGridControlGRNDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditSupplier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.popConSearchItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popConSearchItem.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.txtsearch2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtsearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlGRN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewGRN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepItemRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepItemQty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepItemDiscP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepItemDiscAmt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepItemWholeSale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepItemSalePrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMaterialSerach, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar3})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.DockManager = Me.DockManager1
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarSubItem1, Me.barbtnNewGRN, Me.barbtnOpenfileGRN, Me.barbtnClearGRN, Me.barbtnsaveGRN, Me.BarButtonItem1, Me.BarSubItem2, Me.bbtnSaveLayout, Me.BarSubItem3, Me.BarSubItem4, Me.bbtnDiscpdiscamt, Me.bchkDiscPDisA, Me.BarSubItem5, Me.bbtnAfterTaxCost, Me.bChkAfterTaxCost, Me.BarSubItem6, Me.barbtnRefresh, Me.BarButtonItem3, Me.BarEditItem1, Me.BarEditItem2, Me.bartxtGRN, Me.barbtnfindgrn, Me.barbtnDeleteGRN, Me.barbtnRecentData, Me.barbtnGRNFind, Me.barbtnPrintbarcode})
        Me.BarManager1.MaxItemId = 26
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemTextEdit2, Me.RepositoryItemButtonEdit1})
        Me.BarManager1.StatusBar = Me.Bar3
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem1, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem2, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem3, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem6, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barbtnRefresh, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.bartxtGRN, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barbtnfindgrn, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.Text = "Tools"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "&File"
        Me.BarSubItem1.Id = 0
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barbtnNewGRN, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnOpenfileGRN), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barbtnsaveGRN, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barbtnClearGRN, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barbtnDeleteGRN, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'barbtnNewGRN
        '
        Me.barbtnNewGRN.Caption = "&New"
        Me.barbtnNewGRN.Glyph = CType(resources.GetObject("barbtnNewGRN.Glyph"), System.Drawing.Image)
        Me.barbtnNewGRN.Id = 1
        Me.barbtnNewGRN.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N)
        Me.barbtnNewGRN.Name = "barbtnNewGRN"
        '
        'barbtnOpenfileGRN
        '
        Me.barbtnOpenfileGRN.Caption = "&Open"
        Me.barbtnOpenfileGRN.Glyph = CType(resources.GetObject("barbtnOpenfileGRN.Glyph"), System.Drawing.Image)
        Me.barbtnOpenfileGRN.Id = 2
        Me.barbtnOpenfileGRN.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O)
        Me.barbtnOpenfileGRN.Name = "barbtnOpenfileGRN"
        '
        'barbtnsaveGRN
        '
        Me.barbtnsaveGRN.Caption = "Save GRN"
        Me.barbtnsaveGRN.Glyph = CType(resources.GetObject("barbtnsaveGRN.Glyph"), System.Drawing.Image)
        Me.barbtnsaveGRN.Id = 4
        Me.barbtnsaveGRN.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S)
        Me.barbtnsaveGRN.Name = "barbtnsaveGRN"
        '
        'barbtnClearGRN
        '
        Me.barbtnClearGRN.Caption = "&Clear"
        Me.barbtnClearGRN.Glyph = CType(resources.GetObject("barbtnClearGRN.Glyph"), System.Drawing.Image)
        Me.barbtnClearGRN.Id = 3
        Me.barbtnClearGRN.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C)
        Me.barbtnClearGRN.Name = "barbtnClearGRN"
        '
        'barbtnDeleteGRN
        '
        Me.barbtnDeleteGRN.Caption = "Delete"
        Me.barbtnDeleteGRN.Glyph = CType(resources.GetObject("barbtnDeleteGRN.Glyph"), System.Drawing.Image)
        Me.barbtnDeleteGRN.Id = 22
        Me.barbtnDeleteGRN.Name = "barbtnDeleteGRN"
        '
        'BarSubItem2
        '
        Me.BarSubItem2.Caption = "&Edit"
        Me.BarSubItem2.Id = 6
        Me.BarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.bbtnSaveLayout, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.BarSubItem2.Name = "BarSubItem2"
        '
        'bbtnSaveLayout
        '
        Me.bbtnSaveLayout.Caption = "Save Layout"
        Me.bbtnSaveLayout.Glyph = CType(resources.GetObject("bbtnSaveLayout.Glyph"), System.Drawing.Image)
        Me.bbtnSaveLayout.Id = 7
        Me.bbtnSaveLayout.Name = "bbtnSaveLayout"
        '
        'BarSubItem3
        '
        Me.BarSubItem3.Caption = "&View"
        Me.BarSubItem3.Id = 8
        Me.BarSubItem3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem5)})
        Me.BarSubItem3.Name = "BarSubItem3"
        '
        'BarSubItem4
        '
        Me.BarSubItem4.Caption = "Discount"
        Me.BarSubItem4.Id = 9
        Me.BarSubItem4.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bchkDiscPDisA)})
        Me.BarSubItem4.Name = "BarSubItem4"
        '
        'bchkDiscPDisA
        '
        Me.bchkDiscPDisA.Caption = "DiscPer / DiscAmt"
        Me.bchkDiscPDisA.Id = 11
        Me.bchkDiscPDisA.Name = "bchkDiscPDisA"
        '
        'BarSubItem5
        '
        Me.BarSubItem5.Caption = "CostPrice"
        Me.BarSubItem5.Id = 12
        Me.BarSubItem5.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bChkAfterTaxCost)})
        Me.BarSubItem5.Name = "BarSubItem5"
        '
        'bChkAfterTaxCost
        '
        Me.bChkAfterTaxCost.Caption = "After Tax Cost"
        Me.bChkAfterTaxCost.Id = 14
        Me.bChkAfterTaxCost.Name = "bChkAfterTaxCost"
        '
        'BarSubItem6
        '
        Me.BarSubItem6.Caption = "&Tools"
        Me.BarSubItem6.Id = 15
        Me.BarSubItem6.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barbtnRecentData, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barbtnGRNFind, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnPrintbarcode)})
        Me.BarSubItem6.Name = "BarSubItem6"
        '
        'barbtnRecentData
        '
        Me.barbtnRecentData.Caption = "Recent Data"
        Me.barbtnRecentData.Glyph = CType(resources.GetObject("barbtnRecentData.Glyph"), System.Drawing.Image)
        Me.barbtnRecentData.Id = 23
        Me.barbtnRecentData.LargeGlyph = CType(resources.GetObject("barbtnRecentData.LargeGlyph"), System.Drawing.Image)
        Me.barbtnRecentData.Name = "barbtnRecentData"
        '
        'barbtnGRNFind
        '
        Me.barbtnGRNFind.Caption = "Find GRN "
        Me.barbtnGRNFind.Glyph = CType(resources.GetObject("barbtnGRNFind.Glyph"), System.Drawing.Image)
        Me.barbtnGRNFind.Id = 24
        Me.barbtnGRNFind.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G)
        Me.barbtnGRNFind.LargeGlyph = CType(resources.GetObject("barbtnGRNFind.LargeGlyph"), System.Drawing.Image)
        Me.barbtnGRNFind.Name = "barbtnGRNFind"
        '
        'barbtnPrintbarcode
        '
        Me.barbtnPrintbarcode.Caption = "Print Barcode"
        Me.barbtnPrintbarcode.Glyph = CType(resources.GetObject("barbtnPrintbarcode.Glyph"), System.Drawing.Image)
        Me.barbtnPrintbarcode.Id = 25
        Me.barbtnPrintbarcode.LargeGlyph = CType(resources.GetObject("barbtnPrintbarcode.LargeGlyph"), System.Drawing.Image)
        Me.barbtnPrintbarcode.Name = "barbtnPrintbarcode"
        '
        'barbtnRefresh
        '
        Me.barbtnRefresh.Caption = "Refresh"
        Me.barbtnRefresh.Glyph = CType(resources.GetObject("barbtnRefresh.Glyph"), System.Drawing.Image)
        Me.barbtnRefresh.Id = 16
        Me.barbtnRefresh.LargeGlyph = CType(resources.GetObject("barbtnRefresh.LargeGlyph"), System.Drawing.Image)
        Me.barbtnRefresh.Name = "barbtnRefresh"
        '
        'bartxtGRN
        '
        Me.bartxtGRN.Caption = "GRN No:"
        Me.bartxtGRN.Edit = Me.RepositoryItemButtonEdit1
        Me.bartxtGRN.Glyph = CType(resources.GetObject("bartxtGRN.Glyph"), System.Drawing.Image)
        Me.bartxtGRN.Id = 20
        Me.bartxtGRN.LargeGlyph = CType(resources.GetObject("bartxtGRN.LargeGlyph"), System.Drawing.Image)
        Me.bartxtGRN.Name = "bartxtGRN"
        Me.bartxtGRN.Width = 100
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        '
        'barbtnfindgrn
        '
        Me.barbtnfindgrn.Caption = "Search"
        Me.barbtnfindgrn.Glyph = CType(resources.GetObject("barbtnfindgrn.Glyph"), System.Drawing.Image)
        Me.barbtnfindgrn.Id = 21
        Me.barbtnfindgrn.LargeGlyph = CType(resources.GetObject("barbtnfindgrn.LargeGlyph"), System.Drawing.Image)
        Me.barbtnfindgrn.Name = "barbtnfindgrn"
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
        Me.barDockControlTop.Size = New System.Drawing.Size(1204, 31)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 714)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1204, 23)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 31)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 683)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1204, 31)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 683)
        '
        'DockManager1
        '
        Me.DockManager1.Form = Me
        Me.DockManager1.MenuManager = Me.BarManager1
        Me.DockManager1.RootPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.DockPanel1})
        Me.DockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.StatusBar", "System.Windows.Forms.MenuStrip", "System.Windows.Forms.StatusStrip", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl"})
        '
        'DockPanel1
        '
        Me.DockPanel1.Controls.Add(Me.DockPanel1_Container)
        Me.DockPanel1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.DockPanel1.ID = New System.Guid("36062942-e592-4174-b22a-d8fae52e5315")
        Me.DockPanel1.Location = New System.Drawing.Point(995, 31)
        Me.DockPanel1.Name = "DockPanel1"
        Me.DockPanel1.OriginalSize = New System.Drawing.Size(209, 200)
        Me.DockPanel1.Size = New System.Drawing.Size(209, 683)
        Me.DockPanel1.Text = "Properities"
        '
        'DockPanel1_Container
        '
        Me.DockPanel1_Container.Controls.Add(Me.VGridControl2)
        Me.DockPanel1_Container.Controls.Add(Me.VGridControlGRNDetails)
        Me.DockPanel1_Container.Location = New System.Drawing.Point(4, 23)
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        Me.DockPanel1_Container.Size = New System.Drawing.Size(201, 656)
        Me.DockPanel1_Container.TabIndex = 0
        '
        'VGridControl2
        '
        Me.VGridControl2.Appearance.Category.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.VGridControl2.Appearance.Category.Options.UseFont = True
        Me.VGridControl2.Appearance.Category.Options.UseTextOptions = True
        Me.VGridControl2.Appearance.Category.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.VGridControl2.Appearance.RecordValue.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.VGridControl2.Appearance.RecordValue.Options.UseFont = True
        Me.VGridControl2.Appearance.RowHeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.VGridControl2.Appearance.RowHeaderPanel.Options.UseFont = True
        Me.VGridControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.VGridControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.VGridControl2.Location = New System.Drawing.Point(0, 182)
        Me.VGridControl2.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.VGridControl2.Margin = New System.Windows.Forms.Padding(2)
        Me.VGridControl2.Name = "VGridControl2"
        Me.VGridControl2.RowHeaderWidth = 95
        Me.VGridControl2.Rows.AddRange(New DevExpress.XtraVerticalGrid.Rows.BaseRow() {Me.category, Me.row, Me.row1, Me.row2, Me.row3, Me.row4, Me.row5, Me.row6, Me.row7})
        Me.VGridControl2.ScrollVisibility = DevExpress.XtraVerticalGrid.ScrollVisibility.Vertical
        Me.VGridControl2.Size = New System.Drawing.Size(201, 280)
        Me.VGridControl2.TabIndex = 6
        '
        'category
        '
        Me.category.Height = 26
        Me.category.Name = "category"
        Me.category.Properties.Caption = "Dash Board"
        '
        'row
        '
        Me.row.Appearance.Options.UseTextOptions = True
        Me.row.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.row.Height = 30
        Me.row.Name = "row"
        Me.row.Properties.Caption = "Tot Qty :"
        Me.row.Properties.FieldName = "PHDR_TOTALQTY"
        Me.row.Properties.Format.FormatString = "n3"
        Me.row.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'row1
        '
        Me.row1.Appearance.Options.UseTextOptions = True
        Me.row1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.row1.Height = 30
        Me.row1.Name = "row1"
        Me.row1.Properties.Caption = "Tot Purchase :"
        Me.row1.Properties.FieldName = "PHDR_INVAMT"
        Me.row1.Properties.Format.FormatString = "n2"
        Me.row1.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'row2
        '
        Me.row2.Appearance.Options.UseTextOptions = True
        Me.row2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.row2.Height = 30
        Me.row2.Name = "row2"
        Me.row2.Properties.Caption = "Tot DiscAmt :"
        Me.row2.Properties.FieldName = "PHDR_DISCAMT"
        Me.row2.Properties.Format.FormatString = "n2"
        Me.row2.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'row3
        '
        Me.row3.Appearance.Options.UseTextOptions = True
        Me.row3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.row3.Height = 30
        Me.row3.Name = "row3"
        Me.row3.Properties.Caption = "Tot GrossAmt :"
        Me.row3.Properties.FieldName = "PHDR_GROSSAMT"
        Me.row3.Properties.Format.FormatString = "n2"
        Me.row3.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'row4
        '
        Me.row4.Appearance.Options.UseTextOptions = True
        Me.row4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.row4.Height = 30
        Me.row4.Name = "row4"
        Me.row4.Properties.Caption = "TotTaxAmt :"
        Me.row4.Properties.FieldName = "PHDR_TAXAMT"
        Me.row4.Properties.Format.FormatString = "n2"
        Me.row4.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'row5
        '
        Me.row5.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.row5.Appearance.Options.UseBackColor = True
        Me.row5.Appearance.Options.UseTextOptions = True
        Me.row5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.row5.Height = 30
        Me.row5.Name = "row5"
        Me.row5.Properties.Caption = "Tot NetAmt:"
        Me.row5.Properties.FieldName = "PHDR_NETAMT"
        Me.row5.Properties.Format.FormatString = "n2"
        Me.row5.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'row6
        '
        Me.row6.Appearance.Options.UseTextOptions = True
        Me.row6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.row6.Height = 30
        Me.row6.Name = "row6"
        Me.row6.Properties.Caption = "Round Off :"
        Me.row6.Properties.FieldName = "PHDR_ROUNDOFF"
        Me.row6.Properties.Format.FormatString = "n2"
        Me.row6.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'row7
        '
        Me.row7.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.row7.Appearance.Options.UseBackColor = True
        Me.row7.Appearance.Options.UseTextOptions = True
        Me.row7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.row7.Height = 30
        Me.row7.Name = "row7"
        Me.row7.Properties.Caption = "Final Amount :"
        Me.row7.Properties.FieldName = "PHDR_GIVENAMT"
        Me.row7.Properties.Format.FormatString = "n2"
        Me.row7.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'VGridControlGRNDetails
        '
        Me.VGridControlGRNDetails.Dock = System.Windows.Forms.DockStyle.Top
        Me.VGridControlGRNDetails.LayoutStyle = DevExpress.XtraVerticalGrid.LayoutViewStyle.MultiRecordView
        Me.VGridControlGRNDetails.Location = New System.Drawing.Point(0, 0)
        Me.VGridControlGRNDetails.Name = "VGridControlGRNDetails"
        Me.VGridControlGRNDetails.RecordWidth = 105
        Me.VGridControlGRNDetails.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEditSupplier})
        Me.VGridControlGRNDetails.RowHeaderWidth = 95
        Me.VGridControlGRNDetails.Rows.AddRange(New DevExpress.XtraVerticalGrid.Rows.BaseRow() {Me.CategoryRowGRNDetails, Me.EditorRowGRNNo, Me.EditorRowGRNDate, Me.EditorRowBillNo, Me.EditorRowPruchaseDate, Me.EditorRowSupplierName, Me.rowBasicamt, Me.rowdiscper, Me.rowdiscamt, Me.EditorRowBillAmount})
        Me.VGridControlGRNDetails.Size = New System.Drawing.Size(201, 182)
        Me.VGridControlGRNDetails.TabIndex = 4
        '
        'RepositoryItemLookUpEditSupplier
        '
        Me.RepositoryItemLookUpEditSupplier.AutoHeight = False
        Me.RepositoryItemLookUpEditSupplier.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFit
        Me.RepositoryItemLookUpEditSupplier.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEditSupplier.DisplayMember = "S_SupplierName"
        Me.RepositoryItemLookUpEditSupplier.Name = "RepositoryItemLookUpEditSupplier"
        Me.RepositoryItemLookUpEditSupplier.NullText = ""
        Me.RepositoryItemLookUpEditSupplier.ValueMember = "S_ID"
        Me.RepositoryItemLookUpEditSupplier.View = Me.GridView1
        Me.RepositoryItemLookUpEditSupplier.ViewType = DevExpress.XtraEditors.Repository.GridLookUpViewType.GridView
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "S_ID"
        Me.GridColumn1.FieldName = "S_ID"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "S_SupplierName"
        Me.GridColumn2.FieldName = "S_SupplierName"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'CategoryRowGRNDetails
        '
        Me.CategoryRowGRNDetails.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CategoryRowGRNDetails.Appearance.Options.UseFont = True
        Me.CategoryRowGRNDetails.Appearance.Options.UseTextOptions = True
        Me.CategoryRowGRNDetails.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.CategoryRowGRNDetails.Height = 15
        Me.CategoryRowGRNDetails.Name = "CategoryRowGRNDetails"
        Me.CategoryRowGRNDetails.Properties.Caption = "GRN Details"
        '
        'EditorRowGRNNo
        '
        Me.EditorRowGRNNo.Height = 17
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
        '
        'rowdiscper
        '
        Me.rowdiscper.Name = "rowdiscper"
        Me.rowdiscper.Properties.Caption = "DiscountP"
        Me.rowdiscper.Properties.FieldName = "Discper"
        Me.rowdiscper.Properties.Format.FormatString = "P"
        Me.rowdiscper.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'rowdiscamt
        '
        Me.rowdiscamt.Name = "rowdiscamt"
        Me.rowdiscamt.Properties.Caption = "Discount"
        Me.rowdiscamt.Properties.FieldName = "Discamt"
        Me.rowdiscamt.Properties.Format.FormatString = "n2"
        Me.rowdiscamt.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'EditorRowBillAmount
        '
        Me.EditorRowBillAmount.Name = "EditorRowBillAmount"
        Me.EditorRowBillAmount.Properties.Caption = "Net Amount"
        Me.EditorRowBillAmount.Properties.FieldName = "BillAmt"
        Me.EditorRowBillAmount.Properties.Format.FormatString = "n2"
        Me.EditorRowBillAmount.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "&Edit"
        Me.BarButtonItem1.Id = 5
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'bbtnDiscpdiscamt
        '
        Me.bbtnDiscpdiscamt.Caption = "DiscPer/DiscAmt"
        Me.bbtnDiscpdiscamt.Id = 10
        Me.bbtnDiscpdiscamt.Name = "bbtnDiscpdiscamt"
        '
        'bbtnAfterTaxCost
        '
        Me.bbtnAfterTaxCost.Caption = "After Tax"
        Me.bbtnAfterTaxCost.Id = 13
        Me.bbtnAfterTaxCost.Name = "bbtnAfterTaxCost"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "BarButtonItem3"
        Me.BarButtonItem3.Id = 17
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarEditItem1
        '
        Me.BarEditItem1.Caption = "BarEditItem1"
        Me.BarEditItem1.Edit = Me.RepositoryItemTextEdit1
        Me.BarEditItem1.Id = 18
        Me.BarEditItem1.Name = "BarEditItem1"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'BarEditItem2
        '
        Me.BarEditItem2.Caption = "BarEditItem2"
        Me.BarEditItem2.Edit = Me.RepositoryItemTextEdit2
        Me.BarEditItem2.Id = 19
        Me.BarEditItem2.Name = "BarEditItem2"
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        '
        'popConSearchItem
        '
        Me.popConSearchItem.AllowTouchScroll = True
        Me.popConSearchItem.Controls.Add(Me.LayoutControl2)
        Me.popConSearchItem.Location = New System.Drawing.Point(124, 75)
        Me.popConSearchItem.Name = "popConSearchItem"
        Me.popConSearchItem.Size = New System.Drawing.Size(859, 474)
        Me.popConSearchItem.TabIndex = 7
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.txtsearch2)
        Me.LayoutControl2.Controls.Add(Me.GridControl1)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.Root = Me.LayoutControlGroup2
        Me.LayoutControl2.Size = New System.Drawing.Size(859, 474)
        Me.LayoutControl2.TabIndex = 0
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'txtsearch2
        '
        Me.txtsearch2.Location = New System.Drawing.Point(12, 12)
        Me.txtsearch2.MenuManager = Me.BarManager1
        Me.txtsearch2.Name = "txtsearch2"
        Me.txtsearch2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtsearch2.Properties.Appearance.Options.UseFont = True
        Me.txtsearch2.Size = New System.Drawing.Size(835, 26)
        Me.txtsearch2.StyleController = Me.LayoutControl2
        Me.txtsearch2.TabIndex = 5
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(12, 42)
        Me.GridControl1.MainView = Me.GridView2
        Me.GridControl1.MenuManager = Me.BarManager1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(835, 420)
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView2.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView2.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.Row.Options.UseFont = True
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn6, Me.GridColumn16, Me.GridColumn22, Me.GridColumn23, Me.GridColumn24, Me.GridColumn25})
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.RowHeight = 25
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "M_TRID"
        Me.GridColumn6.FieldName = "M_TRID"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 0
        Me.GridColumn6.Width = 68
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "MBarcode"
        Me.GridColumn16.FieldName = "MBarcode"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 1
        Me.GridColumn16.Width = 123
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "MaterialName"
        Me.GridColumn22.FieldName = "MaterialName"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 2
        Me.GridColumn22.Width = 345
        '
        'GridColumn23
        '
        Me.GridColumn23.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn23.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn23.Caption = "SalesRate"
        Me.GridColumn23.FieldName = "SalesRate"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 3
        Me.GridColumn23.Width = 74
        '
        'GridColumn24
        '
        Me.GridColumn24.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn24.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn24.Caption = "Qty"
        Me.GridColumn24.FieldName = "S_Quantity"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 4
        Me.GridColumn24.Width = 78
        '
        'GridColumn25
        '
        Me.GridColumn25.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn25.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn25.Caption = "WholesaleRate"
        Me.GridColumn25.FieldName = "WholesaleRate"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 5
        Me.GridColumn25.Width = 129
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem4})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(859, 474)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.GridControl1
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(839, 424)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtsearch2
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(839, 30)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txtsearch)
        Me.LayoutControl1.Controls.Add(Me.popConSearchItem)
        Me.LayoutControl1.Controls.Add(Me.GridControlGRN)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(790, 516, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(995, 683)
        Me.LayoutControl1.TabIndex = 5
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtsearch
        '
        Me.txtsearch.Location = New System.Drawing.Point(126, 14)
        Me.txtsearch.MenuManager = Me.BarManager1
        Me.txtsearch.Name = "txtsearch"
        Me.txtsearch.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtsearch.Properties.Appearance.Options.UseFont = True
        Me.txtsearch.Size = New System.Drawing.Size(855, 28)
        Me.txtsearch.StyleController = Me.LayoutControl1
        Me.txtsearch.TabIndex = 6
        '
        'GridControlGRN
        '
        Me.GridControlGRN.Location = New System.Drawing.Point(14, 48)
        Me.GridControlGRN.MainView = Me.GridViewGRN
        Me.GridControlGRN.MenuManager = Me.BarManager1
        Me.GridControlGRN.Name = "GridControlGRN"
        Me.GridControlGRN.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepItemSalePrice, Me.cmbMaterialSerach, Me.RepItemDiscP, Me.RepItemRate, Me.RepItemQty, Me.RepItemDiscAmt, Me.RepItemWholeSale})
        Me.GridControlGRN.Size = New System.Drawing.Size(967, 621)
        Me.GridControlGRN.TabIndex = 5
        Me.GridControlGRN.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewGRN})
        '
        'GridViewGRN
        '
        Me.GridViewGRN.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GridViewGRN.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridViewGRN.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewGRN.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridViewGRN.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.GridViewGRN.Appearance.Row.Options.UseFont = True
        Me.GridViewGRN.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.colRate, Me.colQty, Me.colTotalAmt, Me.colDiscPer, Me.colDiscAmt, Me.GridColumn7, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn26, Me.GridColumn14, Me.GridColumn15, Me.colWholeSale, Me.colSaleRate, Me.GridColumn17, Me.GridColumn18, Me.GridColumn19, Me.GridColumn20, Me.GridColumn21})
        Me.GridViewGRN.GridControl = Me.GridControlGRN
        Me.GridViewGRN.Name = "GridViewGRN"
        Me.GridViewGRN.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewGRN.OptionsBehavior.Editable = False
        Me.GridViewGRN.OptionsCustomization.AllowGroup = False
        Me.GridViewGRN.OptionsCustomization.AllowSort = False
        Me.GridViewGRN.OptionsLayout.StoreAppearance = True
        Me.GridViewGRN.OptionsNavigation.AutoMoveRowFocus = False
        Me.GridViewGRN.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridViewGRN.OptionsSelection.MultiSelect = True
        Me.GridViewGRN.OptionsView.ShowFooter = True
        Me.GridViewGRN.OptionsView.ShowGroupPanel = False
        Me.GridViewGRN.RowHeight = 30
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "M_TRID"
        Me.GridColumn3.FieldName = "M_TRID"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.OptionsColumn.AllowFocus = False
        Me.GridColumn3.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Barcode"
        Me.GridColumn4.FieldName = "MBarcode"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.OptionsColumn.AllowFocus = False
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 0
        Me.GridColumn4.Width = 150
        '
        'GridColumn5
        '
        Me.GridColumn5.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn5.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn5.Caption = "ProductName"
        Me.GridColumn5.FieldName = "MaterialName"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.OptionsColumn.AllowFocus = False
        Me.GridColumn5.UnboundType = DevExpress.Data.UnboundColumnType.Bound
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 1
        Me.GridColumn5.Width = 200
        '
        'colRate
        '
        Me.colRate.AppearanceCell.Options.UseTextOptions = True
        Me.colRate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colRate.Caption = "Rate"
        Me.colRate.ColumnEdit = Me.RepItemRate
        Me.colRate.DisplayFormat.FormatString = "n2"
        Me.colRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colRate.FieldName = "PDTL_PURCHASERATE"
        Me.colRate.Name = "colRate"
        Me.colRate.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.colRate.Visible = True
        Me.colRate.VisibleIndex = 3
        '
        'RepItemRate
        '
        Me.RepItemRate.AutoHeight = False
        Me.RepItemRate.Name = "RepItemRate"
        '
        'colQty
        '
        Me.colQty.AppearanceCell.Options.UseTextOptions = True
        Me.colQty.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colQty.Caption = "Qty"
        Me.colQty.ColumnEdit = Me.RepItemQty
        Me.colQty.DisplayFormat.FormatString = "n3"
        Me.colQty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colQty.FieldName = "PDTL_PURCHASEQTY"
        Me.colQty.Name = "colQty"
        Me.colQty.Visible = True
        Me.colQty.VisibleIndex = 2
        '
        'RepItemQty
        '
        Me.RepItemQty.AutoHeight = False
        Me.RepItemQty.Name = "RepItemQty"
        '
        'colTotalAmt
        '
        Me.colTotalAmt.AppearanceCell.Options.UseTextOptions = True
        Me.colTotalAmt.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colTotalAmt.Caption = "TotalAmt"
        Me.colTotalAmt.DisplayFormat.FormatString = "n2"
        Me.colTotalAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTotalAmt.FieldName = "PDTL_PURCHASEAMT"
        Me.colTotalAmt.Name = "colTotalAmt"
        Me.colTotalAmt.OptionsColumn.AllowEdit = False
        Me.colTotalAmt.OptionsColumn.AllowFocus = False
        Me.colTotalAmt.Visible = True
        Me.colTotalAmt.VisibleIndex = 4
        Me.colTotalAmt.Width = 69
        '
        'colDiscPer
        '
        Me.colDiscPer.AppearanceCell.Options.UseTextOptions = True
        Me.colDiscPer.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colDiscPer.Caption = "Disc %"
        Me.colDiscPer.ColumnEdit = Me.RepItemDiscP
        Me.colDiscPer.DisplayFormat.FormatString = "P0"
        Me.colDiscPer.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colDiscPer.FieldName = "PDTL_DISCP"
        Me.colDiscPer.Name = "colDiscPer"
        Me.colDiscPer.Visible = True
        Me.colDiscPer.VisibleIndex = 5
        Me.colDiscPer.Width = 51
        '
        'RepItemDiscP
        '
        Me.RepItemDiscP.AutoHeight = False
        Me.RepItemDiscP.Name = "RepItemDiscP"
        '
        'colDiscAmt
        '
        Me.colDiscAmt.AppearanceCell.Options.UseTextOptions = True
        Me.colDiscAmt.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colDiscAmt.Caption = "DiscAmt"
        Me.colDiscAmt.ColumnEdit = Me.RepItemDiscAmt
        Me.colDiscAmt.DisplayFormat.FormatString = "n2"
        Me.colDiscAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colDiscAmt.FieldName = "PDTL_DISCAMT"
        Me.colDiscAmt.Name = "colDiscAmt"
        Me.colDiscAmt.Visible = True
        Me.colDiscAmt.VisibleIndex = 6
        Me.colDiscAmt.Width = 51
        '
        'RepItemDiscAmt
        '
        Me.RepItemDiscAmt.AutoHeight = False
        Me.RepItemDiscAmt.Name = "RepItemDiscAmt"
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "GrossAmt"
        Me.GridColumn7.DisplayFormat.FormatString = "n2"
        Me.GridColumn7.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn7.FieldName = "PDTL_GROSSAMT"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.OptionsColumn.AllowFocus = False
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 7
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "TaxId"
        Me.GridColumn9.FieldName = "PDTL_TAXID"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.OptionsColumn.AllowFocus = False
        '
        'GridColumn10
        '
        Me.GridColumn10.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn10.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn10.Caption = "TaxValue"
        Me.GridColumn10.DisplayFormat.FormatString = "n2"
        Me.GridColumn10.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn10.FieldName = "PDTL_TAX"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.AllowEdit = False
        Me.GridColumn10.OptionsColumn.AllowFocus = False
        Me.GridColumn10.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 8
        Me.GridColumn10.Width = 51
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "TaxType"
        Me.GridColumn11.FieldName = "PDTL_TAXTYPE"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.AllowEdit = False
        Me.GridColumn11.OptionsColumn.AllowFocus = False
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "TaxAmt"
        Me.GridColumn26.DisplayFormat.FormatString = "n2"
        Me.GridColumn26.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn26.FieldName = "PDTL_TAXAMT"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.OptionsColumn.AllowEdit = False
        Me.GridColumn26.OptionsColumn.AllowFocus = False
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 9
        '
        'GridColumn14
        '
        Me.GridColumn14.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn14.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn14.Caption = "NetAmt"
        Me.GridColumn14.DisplayFormat.FormatString = "n2"
        Me.GridColumn14.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn14.FieldName = "PDTL_NETAMT"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.AllowEdit = False
        Me.GridColumn14.OptionsColumn.AllowFocus = False
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 10
        Me.GridColumn14.Width = 51
        '
        'GridColumn15
        '
        Me.GridColumn15.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn15.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn15.Caption = "CostPrice"
        Me.GridColumn15.DisplayFormat.FormatString = "n2"
        Me.GridColumn15.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn15.FieldName = "PDTL_COSTPRICE"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsColumn.AllowEdit = False
        Me.GridColumn15.OptionsColumn.AllowFocus = False
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 11
        Me.GridColumn15.Width = 51
        '
        'colWholeSale
        '
        Me.colWholeSale.Caption = "WholeSale"
        Me.colWholeSale.ColumnEdit = Me.RepItemWholeSale
        Me.colWholeSale.DisplayFormat.FormatString = "n2"
        Me.colWholeSale.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colWholeSale.FieldName = "PDTL_WHOLESALERATE"
        Me.colWholeSale.Name = "colWholeSale"
        Me.colWholeSale.Visible = True
        Me.colWholeSale.VisibleIndex = 14
        '
        'RepItemWholeSale
        '
        Me.RepItemWholeSale.AutoHeight = False
        Me.RepItemWholeSale.Name = "RepItemWholeSale"
        '
        'colSaleRate
        '
        Me.colSaleRate.AppearanceCell.Options.UseTextOptions = True
        Me.colSaleRate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colSaleRate.Caption = "SaleRate"
        Me.colSaleRate.ColumnEdit = Me.RepItemSalePrice
        Me.colSaleRate.DisplayFormat.FormatString = "n2"
        Me.colSaleRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSaleRate.FieldName = "PDTL_SALERATE"
        Me.colSaleRate.Name = "colSaleRate"
        Me.colSaleRate.Visible = True
        Me.colSaleRate.VisibleIndex = 12
        '
        'RepItemSalePrice
        '
        Me.RepItemSalePrice.AutoHeight = False
        Me.RepItemSalePrice.Name = "RepItemSalePrice"
        '
        'GridColumn17
        '
        Me.GridColumn17.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn17.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn17.Caption = "Margin"
        Me.GridColumn17.DisplayFormat.FormatString = "n2"
        Me.GridColumn17.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn17.FieldName = "PDTL_MARGIN"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsColumn.AllowEdit = False
        Me.GridColumn17.OptionsColumn.AllowFocus = False
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 13
        Me.GridColumn17.Width = 56
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "ComId"
        Me.GridColumn18.FieldName = "PDTL_COMID"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.OptionsColumn.AllowEdit = False
        Me.GridColumn18.OptionsColumn.AllowFocus = False
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "LocId"
        Me.GridColumn19.FieldName = "PDTL_LOCID"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.OptionsColumn.AllowEdit = False
        Me.GridColumn19.OptionsColumn.AllowFocus = False
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "MachineId"
        Me.GridColumn20.FieldName = "PDTL_MACHINEID"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.OptionsColumn.AllowEdit = False
        Me.GridColumn20.OptionsColumn.AllowFocus = False
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Status"
        Me.GridColumn21.FieldName = "PDTL_STAUTS"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.OptionsColumn.AllowEdit = False
        Me.GridColumn21.OptionsColumn.AllowFocus = False
        '
        'cmbMaterialSerach
        '
        Me.cmbMaterialSerach.AutoHeight = False
        Me.cmbMaterialSerach.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFit
        Me.cmbMaterialSerach.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbMaterialSerach.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("M_TRID", "M_TRID"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MaterialName", 30, "MaterialName"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MBarcode", "MBarcode"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SalesRate", "SalesRate"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UnitName", "UnitName")})
        Me.cmbMaterialSerach.ImmediatePopup = True
        Me.cmbMaterialSerach.Name = "cmbMaterialSerach"
        Me.cmbMaterialSerach.NullText = ""
        Me.cmbMaterialSerach.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.AppearanceGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LayoutControlGroup1.AppearanceGroup.Options.UseBackColor = True
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem1, Me.SimpleSeparator1, Me.SimpleSeparator2, Me.SimpleSeparator3, Me.SimpleSeparator4, Me.SimpleSeparator5})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(995, 683)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.GridControlGRN
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(2, 36)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(971, 625)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.txtsearch
        Me.LayoutControlItem1.CustomizationFormText = "BarCode / Item :"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(2, 2)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(971, 32)
        Me.LayoutControlItem1.Text = "BarCode / Item :"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(109, 16)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.CustomizationFormText = "SimpleSeparator1"
        Me.SimpleSeparator1.Location = New System.Drawing.Point(2, 0)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(971, 2)
        Me.SimpleSeparator1.Text = "SimpleSeparator1"
        '
        'SimpleSeparator2
        '
        Me.SimpleSeparator2.AllowHotTrack = False
        Me.SimpleSeparator2.CustomizationFormText = "SimpleSeparator2"
        Me.SimpleSeparator2.Location = New System.Drawing.Point(2, 34)
        Me.SimpleSeparator2.Name = "SimpleSeparator2"
        Me.SimpleSeparator2.Size = New System.Drawing.Size(971, 2)
        Me.SimpleSeparator2.Text = "SimpleSeparator2"
        '
        'SimpleSeparator3
        '
        Me.SimpleSeparator3.AllowHotTrack = False
        Me.SimpleSeparator3.CustomizationFormText = "SimpleSeparator3"
        Me.SimpleSeparator3.Location = New System.Drawing.Point(973, 0)
        Me.SimpleSeparator3.Name = "SimpleSeparator3"
        Me.SimpleSeparator3.Size = New System.Drawing.Size(2, 661)
        Me.SimpleSeparator3.Text = "SimpleSeparator3"
        '
        'SimpleSeparator4
        '
        Me.SimpleSeparator4.AllowHotTrack = False
        Me.SimpleSeparator4.CustomizationFormText = "SimpleSeparator4"
        Me.SimpleSeparator4.Location = New System.Drawing.Point(2, 661)
        Me.SimpleSeparator4.Name = "SimpleSeparator4"
        Me.SimpleSeparator4.Size = New System.Drawing.Size(973, 2)
        Me.SimpleSeparator4.Text = "SimpleSeparator4"
        '
        'SimpleSeparator5
        '
        Me.SimpleSeparator5.AllowHotTrack = False
        Me.SimpleSeparator5.CustomizationFormText = "SimpleSeparator5"
        Me.SimpleSeparator5.Location = New System.Drawing.Point(0, 0)
        Me.SimpleSeparator5.Name = "SimpleSeparator5"
        Me.SimpleSeparator5.Size = New System.Drawing.Size(2, 663)
        Me.SimpleSeparator5.Text = "SimpleSeparator5"
        '
        'frmGRN2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1204, 737)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.DockPanel1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "frmGRN2"
        Me.Text = "frmGRN"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockPanel1.ResumeLayout(False)
        Me.DockPanel1_Container.ResumeLayout(False)
        CType(Me.VGridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VGridControlGRNDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditSupplier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.popConSearchItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.popConSearchItem.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.txtsearch2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtsearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlGRN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewGRN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepItemRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepItemQty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepItemDiscP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepItemDiscAmt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepItemWholeSale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepItemSalePrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMaterialSerach, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
