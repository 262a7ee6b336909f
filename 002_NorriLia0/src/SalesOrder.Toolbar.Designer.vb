Partial Class SalesOrder
    Inherits DevExpress.XtraEditors.XtraForm
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SalesOrder))
        Me.GridColumnQty = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemTextEditQty = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl
        Me.txtbsalesamt = New DevExpress.XtraEditors.TextEdit
        Me.BarManagerPOSfrm = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar
        Me.btnNew = New DevExpress.XtraBars.BarButtonItem
        Me.barbtnopenbill = New DevExpress.XtraBars.BarButtonItem
        Me.btnSave = New DevExpress.XtraBars.BarButtonItem
        Me.barbtnRefresh = New DevExpress.XtraBars.BarButtonItem
        Me.btnDeleteitem = New DevExpress.XtraBars.BarButtonItem
        Me.barbtnwholesales = New DevExpress.XtraBars.BarCheckItem
        Me.BarSubItem6 = New DevExpress.XtraBars.BarSubItem
        Me.barbtncustomerSelection = New DevExpress.XtraBars.BarButtonItem
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem
        Me.barbtnchkPrintOffOn = New DevExpress.XtraBars.BarCheckItem
        Me.btnRecentBill = New DevExpress.XtraBars.BarButtonItem
        Me.barbtnprintLastbill = New DevExpress.XtraBars.BarButtonItem
        Me.barbtnRecentData = New DevExpress.XtraBars.BarButtonItem
        Me.barbtnPrintDesign = New DevExpress.XtraBars.BarButtonItem
        Me.BarSubItem3 = New DevExpress.XtraBars.BarSubItem
        Me.BarSubItem4 = New DevExpress.XtraBars.BarSubItem
        Me.barbtnBillHold = New DevExpress.XtraBars.BarButtonItem
        Me.barbtnonbillhold = New DevExpress.XtraBars.BarButtonItem
        Me.btnloadbill = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem
        Me.barbtnLayoutSave = New DevExpress.XtraBars.BarSubItem
        Me.barbtnSalesLayout = New DevExpress.XtraBars.BarButtonItem
        Me.barbtnExit = New DevExpress.XtraBars.BarButtonItem
        Me.Bar3 = New DevExpress.XtraBars.Bar
        Me.bsVersion = New DevExpress.XtraBars.BarStaticItem
        Me.bscompany = New DevExpress.XtraBars.BarStaticItem
        Me.bslocation = New DevExpress.XtraBars.BarStaticItem
        Me.bscounterName = New DevExpress.XtraBars.BarStaticItem
        Me.bscounterstatus = New DevExpress.XtraBars.BarStaticItem
        Me.bsusername = New DevExpress.XtraBars.BarStaticItem
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.DockManager1 = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.panelContainer1 = New DevExpress.XtraBars.Docking.DockPanel
        Me.Properities = New DevExpress.XtraBars.Docking.DockPanel
        Me.DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl
        Me.txtremarks = New DevExpress.XtraEditors.MemoEdit
        Me.lblsalesacct = New DevExpress.XtraEditors.LabelControl
        Me.VGridControl1 = New DevExpress.XtraVerticalGrid.VGridControl
        Me.txtdicountperc = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.txtdiscountamt = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.FlashCard = New DevExpress.XtraVerticalGrid.Rows.CategoryRow
        Me.editorRowInvoiceDate = New DevExpress.XtraVerticalGrid.Rows.EditorRow
        Me.editorRowInvoiceNumber = New DevExpress.XtraVerticalGrid.Rows.EditorRow
        Me.editorRowGrossAmt = New DevExpress.XtraVerticalGrid.Rows.EditorRow
        Me.editorRowItemDiscAmt = New DevExpress.XtraVerticalGrid.Rows.EditorRow
        Me.editorRowTotalSalesA = New DevExpress.XtraVerticalGrid.Rows.EditorRow
        Me.editorRowTotalTaxIn = New DevExpress.XtraVerticalGrid.Rows.EditorRow
        Me.editorRowTotalTaxEx = New DevExpress.XtraVerticalGrid.Rows.EditorRow
        Me.editorRowTotalBillAmt = New DevExpress.XtraVerticalGrid.Rows.EditorRow
        Me.editorRowCashDiscP = New DevExpress.XtraVerticalGrid.Rows.EditorRow
        Me.editorRowCashDiscAmt = New DevExpress.XtraVerticalGrid.Rows.EditorRow
        Me.editorRowAfterDiscFinalAmt = New DevExpress.XtraVerticalGrid.Rows.EditorRow
        Me.editorRowRoundOff = New DevExpress.XtraVerticalGrid.Rows.EditorRow
        Me.editorRowTotalNetAmt = New DevExpress.XtraVerticalGrid.Rows.EditorRow
        Me.editorRowTotalQty = New DevExpress.XtraVerticalGrid.Rows.EditorRow
        Me.editorRowTotalItem = New DevExpress.XtraVerticalGrid.Rows.EditorRow
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem
        Me.SimpleSeparator12 = New DevExpress.XtraLayout.SimpleSeparator
        Me.SimpleSeparator13 = New DevExpress.XtraLayout.SimpleSeparator
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem
        Me.SimpleSeparator11 = New DevExpress.XtraLayout.SimpleSeparator
        Me.SimpleSeparator15 = New DevExpress.XtraLayout.SimpleSeparator
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem
        Me.SimpleSeparator7 = New DevExpress.XtraLayout.SimpleSeparator
        Me.DockPanel2 = New DevExpress.XtraBars.Docking.DockPanel
        Me.DockPanel2_Container = New DevExpress.XtraBars.Docking.ControlContainer
        Me.LayoutControl4 = New DevExpress.XtraLayout.LayoutControl
        Me.cmbcustomerCode = New DevExpress.XtraEditors.LookUpEdit
        Me.txtcustomerName = New DevExpress.XtraEditors.TextEdit
        Me.txtmobileno = New DevExpress.XtraEditors.TextEdit
        Me.txtbalance = New DevExpress.XtraEditors.TextEdit
        Me.btnflashcardgo = New DevExpress.XtraEditors.SimpleButton
        Me.GridControlHold = New DevExpress.XtraGrid.GridControl
        Me.GridViewhold = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.BillNo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.SimpleSeparator8 = New DevExpress.XtraLayout.SimpleSeparator
        Me.SimpleSeparator9 = New DevExpress.XtraLayout.SimpleSeparator
        Me.SimpleSeparator10 = New DevExpress.XtraLayout.SimpleSeparator
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem
        Me.SimpleSeparator16 = New DevExpress.XtraLayout.SimpleSeparator
        Me.SimpleSeparator14 = New DevExpress.XtraLayout.SimpleSeparator
        Me.btnPaymode = New DevExpress.XtraBars.BarButtonItem
        Me.barbtnBillCancel = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem
        Me.barbtnMoreOption = New DevExpress.XtraBars.BarSubItem
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem
        Me.btnCheckManualRate = New DevExpress.XtraBars.BarCheckItem
        Me.barbtnManualQuantity = New DevExpress.XtraBars.BarCheckItem
        Me.barchkaccounttype = New DevExpress.XtraBars.BarCheckItem
        Me.BarSubItem9 = New DevExpress.XtraBars.BarSubItem
        Me.barbtnledgercreate = New DevExpress.XtraBars.BarButtonItem
        Me.barbtnproductcreate = New DevExpress.XtraBars.BarButtonItem
        Me.btnCustomer = New DevExpress.XtraBars.BarButtonItem
        Me.barbtnsupplier = New DevExpress.XtraBars.BarButtonItem
        Me.barbtnPurchase = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem
        Me.btnsalesman = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem11 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem12 = New DevExpress.XtraBars.BarButtonItem
        Me.BarSubItem5 = New DevExpress.XtraBars.BarSubItem
        Me.BarChkWeighing = New DevExpress.XtraBars.BarCheckItem
        Me.barbtnbreakoutweight = New DevExpress.XtraBars.BarButtonItem
        Me.barbtnOtherDetails = New DevExpress.XtraBars.BarSubItem
        Me.barbtnClearSort = New DevExpress.XtraBars.BarButtonItem
        Me.BarSubItem7 = New DevExpress.XtraBars.BarSubItem
        Me.barchkstartwith = New DevExpress.XtraBars.BarCheckItem
        Me.barchkcontain = New DevExpress.XtraBars.BarCheckItem
        Me.barchkendwith = New DevExpress.XtraBars.BarCheckItem
        Me.barchkShowDoubleMRP = New DevExpress.XtraBars.BarCheckItem
        Me.barbtnProductvsName = New DevExpress.XtraBars.BarCheckItem
        Me.barchkRoundOff = New DevExpress.XtraBars.BarCheckItem
        Me.barchkRoundOff2 = New DevExpress.XtraBars.BarButtonItem
        Me.BarChkWeighing1 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem13 = New DevExpress.XtraBars.BarButtonItem
        Me.barchkcustomerpole = New DevExpress.XtraBars.BarCheckItem
        Me.barreturnsales = New DevExpress.XtraBars.BarCheckItem
        Me.barbtnCounterClose = New DevExpress.XtraBars.BarButtonItem
        Me.BarSubItem8 = New DevExpress.XtraBars.BarSubItem
        Me.batbtnReceipt = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem
        Me.barbtnPayment = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem15 = New DevExpress.XtraBars.BarButtonItem
        Me.barLedgerReport = New DevExpress.XtraBars.BarButtonItem
        Me.barbtnCashDrawer = New DevExpress.XtraBars.BarButtonItem
        Me.btnPoledisplaysetting = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem16 = New DevExpress.XtraBars.BarButtonItem
        Me.txtNetAmount = New DevExpress.XtraEditors.TextEdit
        Me.txtbgivenamt = New DevExpress.XtraEditors.TextEdit
        Me.txtbbalanceamt = New DevExpress.XtraEditors.TextEdit
        Me.cmbMaterialSearch = New DevExpress.XtraEditors.PopupContainerEdit
        Me.PopConSales = New DevExpress.XtraEditors.PopupContainerControl
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl
        Me.txtMqty = New DevExpress.XtraEditors.TextEdit
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumnBarcodeSearch = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnProduct = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnMRPSearch = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnSalesPriceSearch = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnWholesaleRate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnProductCode = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn7ShortName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.txtsearch2 = New DevExpress.XtraEditors.TextEdit
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem
        Me.txtsearch = New DevExpress.XtraEditors.TextEdit
        Me.GridControlBilling = New DevExpress.XtraGrid.GridControl
        Me.GridViewPOS = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnMaterial = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnBatch = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnDiscount = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnTax = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnTotal = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnSalesPrice = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemTextEditSalesRate = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.GridColumnMRP = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnSalesManID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnOrder = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnStockQty = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnAID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnProductCodeSales = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn7Rate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn7Discper = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemTextEditDis = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.GridColumnShortName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnFixedPrice = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnTaxType = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnDisType = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn8TotalTaxValue = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn8TotalDisValue = New DevExpress.XtraGrid.Columns.GridColumn
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator
        Me.SimpleSeparator2 = New DevExpress.XtraLayout.SimpleSeparator
        Me.SimpleSeparator3 = New DevExpress.XtraLayout.SimpleSeparator
        Me.SimpleSeparator4 = New DevExpress.XtraLayout.SimpleSeparator
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem
        Me.SimpleSeparator21 = New DevExpress.XtraLayout.SimpleSeparator
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem
        Me.SimpleSeparator5 = New DevExpress.XtraLayout.SimpleSeparator
        Me.SimpleSeparator6 = New DevExpress.XtraLayout.SimpleSeparator
        Me.ImageCollectionPaymode = New DevExpress.Utils.ImageCollection(Me.components)
        Me.ImageCollectionGift = New DevExpress.Utils.ImageCollection(Me.components)
        Me.SerialPortWeight = New System.IO.Ports.SerialPort(Me.components)
        Me.SerialPortCustomerPole = New System.IO.Ports.SerialPort(Me.components)
        Me.AlertControlPOSGift = New DevExpress.XtraBars.Alerter.AlertControl(Me.components)
        CType(Me.RepositoryItemTextEditQty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtbsalesamt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManagerPOSfrm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelContainer1.SuspendLayout()
        Me.Properities.SuspendLayout()
        Me.DockPanel1_Container.SuspendLayout()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.txtremarks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VGridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdicountperc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdiscountamt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockPanel2.SuspendLayout()
        Me.DockPanel2_Container.SuspendLayout()
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl4.SuspendLayout()
        CType(Me.cmbcustomerCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcustomerName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmobileno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbalance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlHold, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewhold, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNetAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbgivenamt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbbalanceamt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMaterialSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopConSales, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PopConSales.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.txtMqty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsearch2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlBilling, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewPOS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditSalesRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditDis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollectionPaymode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollectionGift, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridColumnQty
        '
        Me.GridColumnQty.Caption = "Qty"
        Me.GridColumnQty.ColumnEdit = Me.RepositoryItemTextEditQty
        Me.GridColumnQty.DisplayFormat.FormatString = "n3"
        Me.GridColumnQty.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnQty.FieldName = "Quantity"
        Me.GridColumnQty.Name = "GridColumnQty"
        Me.GridColumnQty.OptionsColumn.AllowEdit = False
        Me.GridColumnQty.OptionsColumn.AllowFocus = False
        Me.GridColumnQty.Visible = True
        Me.GridColumnQty.VisibleIndex = 6
        Me.GridColumnQty.Width = 90
        '
        'RepositoryItemTextEditQty
        '
        Me.RepositoryItemTextEditQty.AutoHeight = False
        Me.RepositoryItemTextEditQty.Name = "RepositoryItemTextEditQty"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.BackColor = System.Drawing.Color.Transparent
        Me.LayoutControl1.Controls.Add(Me.txtbsalesamt)
        Me.LayoutControl1.Controls.Add(Me.txtNetAmount)
        Me.LayoutControl1.Controls.Add(Me.txtbgivenamt)
        Me.LayoutControl1.Controls.Add(Me.txtbbalanceamt)
        Me.LayoutControl1.Controls.Add(Me.cmbMaterialSearch)
        Me.LayoutControl1.Controls.Add(Me.txtsearch)
        Me.LayoutControl1.Controls.Add(Me.PopConSales)
        Me.LayoutControl1.Controls.Add(Me.GridControlBilling)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5})
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 59)
        Me.LayoutControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.LayoutControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(241, 525, 335, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(847, 684)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtbsalesamt
        '
        Me.txtbsalesamt.EditValue = "0.00"
        Me.txtbsalesamt.Enabled = False
        Me.txtbsalesamt.Location = New System.Drawing.Point(19, 29)
        Me.txtbsalesamt.MenuManager = Me.BarManagerPOSfrm
        Me.txtbsalesamt.Name = "txtbsalesamt"
        Me.txtbsalesamt.Properties.Appearance.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.txtbsalesamt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 25.0!, System.Drawing.FontStyle.Bold)
        Me.txtbsalesamt.Properties.Appearance.ForeColor = System.Drawing.Color.White
        Me.txtbsalesamt.Properties.Appearance.Options.UseBackColor = True
        Me.txtbsalesamt.Properties.Appearance.Options.UseFont = True
        Me.txtbsalesamt.Properties.Appearance.Options.UseForeColor = True
        Me.txtbsalesamt.Properties.Appearance.Options.UseTextOptions = True
        Me.txtbsalesamt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtbsalesamt.Properties.DisplayFormat.FormatString = "n2"
        Me.txtbsalesamt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtbsalesamt.Size = New System.Drawing.Size(189, 46)
        Me.txtbsalesamt.StyleController = Me.LayoutControl1
        Me.txtbsalesamt.TabIndex = 7
        '
        'BarManagerPOSfrm
        '
        Me.BarManagerPOSfrm.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2, Me.Bar3})
        Me.BarManagerPOSfrm.DockControls.Add(Me.barDockControlTop)
        Me.BarManagerPOSfrm.DockControls.Add(Me.barDockControlBottom)
        Me.BarManagerPOSfrm.DockControls.Add(Me.barDockControlLeft)
        Me.BarManagerPOSfrm.DockControls.Add(Me.barDockControlRight)
        Me.BarManagerPOSfrm.DockManager = Me.DockManager1
        Me.BarManagerPOSfrm.Form = Me
        Me.BarManagerPOSfrm.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnNew, Me.barbtnopenbill, Me.btnSave, Me.btnPaymode, Me.barbtnBillCancel, Me.btnDeleteitem, Me.BarButtonItem7, Me.barbtnRefresh, Me.BarButtonItem9, Me.barbtnMoreOption, Me.BarSubItem2, Me.btnCheckManualRate, Me.barbtnManualQuantity, Me.barbtnwholesales, Me.BarButtonItem1, Me.btnsalesman, Me.BarButtonItem3, Me.BarSubItem1, Me.btnRecentBill, Me.barbtnprintLastbill, Me.barbtnRecentData, Me.BarButtonItem2, Me.BarSubItem3, Me.BarSubItem4, Me.barbtnBillHold, Me.barbtnonbillhold, Me.btnloadbill, Me.BarButtonItem5, Me.BarButtonItem6, Me.BarButtonItem8, Me.BarButtonItem10, Me.BarButtonItem11, Me.BarButtonItem12, Me.BarSubItem5, Me.BarSubItem6, Me.barbtnOtherDetails, Me.barbtnClearSort, Me.BarSubItem7, Me.barchkRoundOff2, Me.barchkstartwith, Me.barchkcontain, Me.barchkendwith, Me.barchkRoundOff, Me.BarChkWeighing1, Me.barbtnbreakoutweight, Me.BarButtonItem13, Me.BarChkWeighing, Me.barchkcustomerpole, Me.barbtnLayoutSave, Me.barbtnSalesLayout, Me.barreturnsales, Me.barchkShowDoubleMRP, Me.barbtnProductvsName, Me.barbtnCounterClose, Me.bscounterName, Me.bscounterstatus, Me.bsusername, Me.bscompany, Me.bsVersion, Me.bslocation, Me.BarSubItem8, Me.barbtnExit, Me.barbtnchkPrintOffOn, Me.batbtnReceipt, Me.barbtncustomerSelection, Me.BarButtonItem4, Me.barchkaccounttype, Me.barbtnPayment, Me.BarSubItem9, Me.barbtnsupplier, Me.BarButtonItem15, Me.barbtnproductcreate, Me.barbtnledgercreate, Me.barbtnPurchase, Me.barLedgerReport, Me.barbtnCashDrawer, Me.btnCustomer, Me.btnPoledisplaysetting, Me.barbtnPrintDesign, Me.BarButtonItem16})
        Me.BarManagerPOSfrm.MainMenu = Me.Bar2
        Me.BarManagerPOSfrm.MaxItemId = 80
        Me.BarManagerPOSfrm.StatusBar = Me.Bar3
        '
        'Bar2
        '
        Me.Bar2.BarAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Bar2.BarAppearance.Normal.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Bar2.BarAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Bar2.BarAppearance.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Bar2.BarAppearance.Normal.Options.UseBackColor = True
        Me.Bar2.BarAppearance.Normal.Options.UseFont = True
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(CType((DevExpress.XtraBars.BarLinkUserDefines.PaintStyle Or DevExpress.XtraBars.BarLinkUserDefines.KeyTip), DevExpress.XtraBars.BarLinkUserDefines), Me.btnNew, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph, "CTRL +N", ""), New DevExpress.XtraBars.LinkPersistInfo(CType((DevExpress.XtraBars.BarLinkUserDefines.PaintStyle Or DevExpress.XtraBars.BarLinkUserDefines.KeyTip), DevExpress.XtraBars.BarLinkUserDefines), Me.barbtnopenbill, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph, "CTRL+O", ""), New DevExpress.XtraBars.LinkPersistInfo(CType((DevExpress.XtraBars.BarLinkUserDefines.PaintStyle Or DevExpress.XtraBars.BarLinkUserDefines.KeyTip), DevExpress.XtraBars.BarLinkUserDefines), Me.btnSave, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph, "", ""), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barbtnRefresh, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDeleteitem, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barbtnwholesales, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem6, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem1, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem3, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barbtnLayoutSave, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(CType((DevExpress.XtraBars.BarLinkUserDefines.PaintStyle Or DevExpress.XtraBars.BarLinkUserDefines.KeyTip), DevExpress.XtraBars.BarLinkUserDefines), Me.barbtnExit, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph, "CTRL+E", "")})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Main menu"
        '
        'btnNew
        '
        Me.btnNew.Caption = "&New F1"
        Me.btnNew.Glyph = CType(resources.GetObject("btnNew.Glyph"), System.Drawing.Image)
        Me.btnNew.Id = 0
        Me.btnNew.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F1)
        Me.btnNew.LargeGlyph = CType(resources.GetObject("btnNew.LargeGlyph"), System.Drawing.Image)
        Me.btnNew.Name = "btnNew"
        '
        'barbtnopenbill
        '
        Me.barbtnopenbill.Caption = "&Open F2"
        Me.barbtnopenbill.Glyph = CType(resources.GetObject("barbtnopenbill.Glyph"), System.Drawing.Image)
        Me.barbtnopenbill.Id = 1
        Me.barbtnopenbill.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.barbtnopenbill.LargeGlyph = CType(resources.GetObject("barbtnopenbill.LargeGlyph"), System.Drawing.Image)
        Me.barbtnopenbill.Name = "barbtnopenbill"
        '
        'btnSave
        '
        Me.btnSave.Caption = "Cash F12"
        Me.btnSave.Glyph = CType(resources.GetObject("btnSave.Glyph"), System.Drawing.Image)
        Me.btnSave.Id = 2
        Me.btnSave.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
        Me.btnSave.LargeGlyph = CType(resources.GetObject("btnSave.LargeGlyph"), System.Drawing.Image)
        Me.btnSave.Name = "btnSave"
        '
        'barbtnRefresh
        '
        Me.barbtnRefresh.Caption = "Refresh F5"
        Me.barbtnRefresh.Glyph = CType(resources.GetObject("barbtnRefresh.Glyph"), System.Drawing.Image)
        Me.barbtnRefresh.Id = 7
        Me.barbtnRefresh.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.barbtnRefresh.LargeGlyph = CType(resources.GetObject("barbtnRefresh.LargeGlyph"), System.Drawing.Image)
        Me.barbtnRefresh.Name = "barbtnRefresh"
        '
        'btnDeleteitem
        '
        Me.btnDeleteitem.Caption = "Delete Item F6"
        Me.btnDeleteitem.Glyph = CType(resources.GetObject("btnDeleteitem.Glyph"), System.Drawing.Image)
        Me.btnDeleteitem.Id = 5
        Me.btnDeleteitem.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnDeleteitem.LargeGlyph = CType(resources.GetObject("btnDeleteitem.LargeGlyph"), System.Drawing.Image)
        Me.btnDeleteitem.Name = "btnDeleteitem"
        '
        'barbtnwholesales
        '
        Me.barbtnwholesales.Caption = "WholeSale F8"
        Me.barbtnwholesales.Glyph = CType(resources.GetObject("barbtnwholesales.Glyph"), System.Drawing.Image)
        Me.barbtnwholesales.Id = 13
        Me.barbtnwholesales.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.barbtnwholesales.LargeGlyph = CType(resources.GetObject("barbtnwholesales.LargeGlyph"), System.Drawing.Image)
        Me.barbtnwholesales.Name = "barbtnwholesales"
        '
        'BarSubItem6
        '
        Me.BarSubItem6.Caption = "Counter"
        Me.BarSubItem6.Glyph = CType(resources.GetObject("BarSubItem6.Glyph"), System.Drawing.Image)
        Me.BarSubItem6.Id = 34
        Me.BarSubItem6.LargeGlyph = CType(resources.GetObject("BarSubItem6.LargeGlyph"), System.Drawing.Image)
        Me.BarSubItem6.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barbtncustomerSelection)})
        Me.BarSubItem6.Name = "BarSubItem6"
        '
        'barbtncustomerSelection
        '
        Me.barbtncustomerSelection.Caption = "Customer Select"
        Me.barbtncustomerSelection.Id = 64
        Me.barbtncustomerSelection.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F12)
        Me.barbtncustomerSelection.Name = "barbtncustomerSelection"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Recent Bill"
        Me.BarSubItem1.Id = 17
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barbtnchkPrintOffOn, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnRecentBill), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnprintLastbill), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnRecentData), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnPrintDesign)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'barbtnchkPrintOffOn
        '
        Me.barbtnchkPrintOffOn.Caption = "Print On/Off"
        Me.barbtnchkPrintOffOn.Glyph = CType(resources.GetObject("barbtnchkPrintOffOn.Glyph"), System.Drawing.Image)
        Me.barbtnchkPrintOffOn.Id = 62
        Me.barbtnchkPrintOffOn.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.O)
        Me.barbtnchkPrintOffOn.LargeGlyph = CType(resources.GetObject("barbtnchkPrintOffOn.LargeGlyph"), System.Drawing.Image)
        Me.barbtnchkPrintOffOn.Name = "barbtnchkPrintOffOn"
        '
        'btnRecentBill
        '
        Me.btnRecentBill.Caption = "Load Last Bill"
        Me.btnRecentBill.Id = 18
        Me.btnRecentBill.Name = "btnRecentBill"
        '
        'barbtnprintLastbill
        '
        Me.barbtnprintLastbill.Caption = "Print Last Bill"
        Me.barbtnprintLastbill.Id = 19
        Me.barbtnprintLastbill.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F9)
        Me.barbtnprintLastbill.Name = "barbtnprintLastbill"
        '
        'barbtnRecentData
        '
        Me.barbtnRecentData.Caption = "Recent Data"
        Me.barbtnRecentData.Id = 20
        Me.barbtnRecentData.Name = "barbtnRecentData"
        '
        'barbtnPrintDesign
        '
        Me.barbtnPrintDesign.Caption = "Print Design"
        Me.barbtnPrintDesign.Id = 78
        Me.barbtnPrintDesign.Name = "barbtnPrintDesign"
        '
        'BarSubItem3
        '
        Me.BarSubItem3.Caption = "Bill Hold"
        Me.BarSubItem3.Id = 22
        Me.BarSubItem3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem4, True), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnBillHold, True), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnonbillhold), New DevExpress.XtraBars.LinkPersistInfo(Me.btnloadbill), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem5), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem6)})
        Me.BarSubItem3.Name = "BarSubItem3"
        '
        'BarSubItem4
        '
        Me.BarSubItem4.Caption = "Suspense Data"
        Me.BarSubItem4.Id = 23
        Me.BarSubItem4.Name = "BarSubItem4"
        '
        'barbtnBillHold
        '
        Me.barbtnBillHold.Caption = "Bill Hold"
        Me.barbtnBillHold.Id = 24
        Me.barbtnBillHold.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F11)
        Me.barbtnBillHold.Name = "barbtnBillHold"
        '
        'barbtnonbillhold
        '
        Me.barbtnonbillhold.Caption = "Recal Bill Hold"
        Me.barbtnonbillhold.Id = 25
        Me.barbtnonbillhold.Name = "barbtnonbillhold"
        '
        'btnloadbill
        '
        Me.btnloadbill.Caption = "Load Selected Bill"
        Me.btnloadbill.Id = 26
        Me.btnloadbill.Name = "btnloadbill"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Delete Selected Bill"
        Me.BarButtonItem5.Id = 27
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Delete All"
        Me.BarButtonItem6.Id = 28
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'barbtnLayoutSave
        '
        Me.barbtnLayoutSave.Caption = "Layout"
        Me.barbtnLayoutSave.Glyph = CType(resources.GetObject("barbtnLayoutSave.Glyph"), System.Drawing.Image)
        Me.barbtnLayoutSave.Id = 48
        Me.barbtnLayoutSave.LargeGlyph = CType(resources.GetObject("barbtnLayoutSave.LargeGlyph"), System.Drawing.Image)
        Me.barbtnLayoutSave.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnSalesLayout)})
        Me.barbtnLayoutSave.Name = "barbtnLayoutSave"
        '
        'barbtnSalesLayout
        '
        Me.barbtnSalesLayout.Caption = "SaveLayout"
        Me.barbtnSalesLayout.Id = 49
        Me.barbtnSalesLayout.Name = "barbtnSalesLayout"
        '
        'barbtnExit
        '
        Me.barbtnExit.Caption = "&Exit"
        Me.barbtnExit.Glyph = CType(resources.GetObject("barbtnExit.Glyph"), System.Drawing.Image)
        Me.barbtnExit.Id = 61
        Me.barbtnExit.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.barbtnExit.ItemAppearance.Normal.Options.UseFont = True
        Me.barbtnExit.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E)
        Me.barbtnExit.LargeGlyph = CType(resources.GetObject("barbtnExit.LargeGlyph"), System.Drawing.Image)
        Me.barbtnExit.Name = "barbtnExit"
        Me.barbtnExit.ShortcutKeyDisplayString = "Ctrl +X"
        '
        'Bar3
        '
        Me.Bar3.BarName = "Status bar"
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bsVersion), New DevExpress.XtraBars.LinkPersistInfo(Me.bscompany), New DevExpress.XtraBars.LinkPersistInfo(Me.bslocation), New DevExpress.XtraBars.LinkPersistInfo(Me.bscounterName), New DevExpress.XtraBars.LinkPersistInfo(Me.bscounterstatus), New DevExpress.XtraBars.LinkPersistInfo(Me.bsusername)})
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "Status bar"
        '
        'bsVersion
        '
        Me.bsVersion.Caption = "Version"
        Me.bsVersion.Id = 58
        Me.bsVersion.Name = "bsVersion"
        Me.bsVersion.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'bscompany
        '
        Me.bscompany.Caption = "Company"
        Me.bscompany.Id = 57
        Me.bscompany.Name = "bscompany"
        Me.bscompany.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'bslocation
        '
        Me.bslocation.Caption = "Billing Date:"
        Me.bslocation.Id = 59
        Me.bslocation.Name = "bslocation"
        Me.bslocation.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'bscounterName
        '
        Me.bscounterName.Caption = "Counter : "
        Me.bscounterName.Id = 54
        Me.bscounterName.Name = "bscounterName"
        Me.bscounterName.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'bscounterstatus
        '
        Me.bscounterstatus.Caption = "Status :"
        Me.bscounterstatus.Id = 55
        Me.bscounterstatus.Name = "bscounterstatus"
        Me.bscounterstatus.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'bsusername
        '
        Me.bsusername.Caption = "User :"
        Me.bsusername.Id = 56
        Me.bsusername.Name = "bsusername"
        Me.bsusername.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(1076, 59)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 743)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1076, 25)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 59)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 684)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1076, 59)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 684)
        '
        'DockManager1
        '
        Me.DockManager1.AutoHiddenPanelCaptionShowMode = DevExpress.XtraBars.Docking.AutoHiddenPanelCaptionShowMode.ShowForAllPanels
        Me.DockManager1.DockingOptions.ShowCloseButton = False
        Me.DockManager1.DockMode = DevExpress.XtraBars.Docking.Helpers.DockMode.VS2005
        Me.DockManager1.Form = Me
        Me.DockManager1.MenuManager = Me.BarManagerPOSfrm
        Me.DockManager1.RootPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.panelContainer1})
        Me.DockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.StatusBar", "System.Windows.Forms.MenuStrip", "System.Windows.Forms.StatusStrip", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl"})
        '
        'panelContainer1
        '
        Me.panelContainer1.ActiveChild = Me.Properities
        Me.panelContainer1.Controls.Add(Me.Properities)
        Me.panelContainer1.Controls.Add(Me.DockPanel2)
        Me.panelContainer1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.panelContainer1.ID = New System.Guid("e7617486-4da7-492e-99bd-6a93fa81046e")
        Me.panelContainer1.Location = New System.Drawing.Point(847, 59)
        Me.panelContainer1.Name = "panelContainer1"
        Me.panelContainer1.Options.ShowCloseButton = False
        Me.panelContainer1.Options.ShowMaximizeButton = False
        Me.panelContainer1.OriginalSize = New System.Drawing.Size(229, 200)
        Me.panelContainer1.Size = New System.Drawing.Size(229, 684)
        Me.panelContainer1.Tabbed = True
        Me.panelContainer1.Text = "panelContainer1"
        '
        'Properities
        '
        Me.Properities.Controls.Add(Me.DockPanel1_Container)
        Me.Properities.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.Properities.FloatVertical = True
        Me.Properities.ID = New System.Guid("0d4e8146-7993-43d9-80f8-ea0f57d7aa0a")
        Me.Properities.Location = New System.Drawing.Point(4, 23)
        Me.Properities.Name = "Properities"
        Me.Properities.Options.ShowAutoHideButton = False
        Me.Properities.Options.ShowCloseButton = False
        Me.Properities.Options.ShowMaximizeButton = False
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub
End Class
