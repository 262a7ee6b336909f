Partial Class MDIForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIForm))
        Me.RibbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarStaticItemcompanyName = New DevExpress.XtraBars.BarStaticItem()
        Me.TxtLoactionName = New DevExpress.XtraBars.BarStaticItem()
        Me.txtSoftwareversion = New DevExpress.XtraBars.BarStaticItem()
        Me.txttimer = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem5 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem6 = New DevExpress.XtraBars.BarStaticItem()
        Me.bbtnmypos = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnemployeeprofile = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnemployeerights = New DevExpress.XtraBars.BarSubItem()
        Me.bbtnMenuRights = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonGalleryBarItem1 = New DevExpress.XtraBars.RibbonGalleryBarItem()
        Me.GalleryDropDown1 = New DevExpress.XtraBars.Ribbon.GalleryDropDown(Me.components)
        Me.barbtnmaterialmaster = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnLinkRetailProduct = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnScanProduct = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnunitmaster = New DevExpress.XtraBars.BarButtonItem()
        Me.bbtnSuppiler = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnCustomerProfile = New DevExpress.XtraBars.BarButtonItem()
        Me.btnBarCompanyProfile = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnlocationMaster = New DevExpress.XtraBars.BarButtonItem()
        Me.BarLinkContainerItem1 = New DevExpress.XtraBars.BarLinkContainerItem()
        Me.barbtnbrand = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtncategory = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnPurchaseorder = New DevExpress.XtraBars.BarLinkContainerItem()
        Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem15 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarLinkContainerItem3 = New DevExpress.XtraBars.BarLinkContainerItem()
        Me.barbtnGRN = New DevExpress.XtraBars.BarButtonItem()
        Me.bbtnPurchase = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnPurchaseMasterrepot = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnbillnosettings = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnStockTransfer = New DevExpress.XtraBars.BarLinkContainerItem()
        Me.BarButtonItem19 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem20 = New DevExpress.XtraBars.BarButtonItem()
        Me.bbtntaxmaster = New DevExpress.XtraBars.BarButtonItem()
        Me.BarbtnBillcounter = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPOSSetting = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnpos = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnSalesOrder = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnLock = New DevExpress.XtraBars.BarButtonItem()
        Me.BarbtnTaxmaster = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnheadermaster = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnLedgerEntry = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnLedgerReport = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnDaybook = New DevExpress.XtraBars.BarButtonItem()
        Me.bbtnCountry = New DevExpress.XtraBars.BarButtonItem()
        Me.bbtnstate = New DevExpress.XtraBars.BarButtonItem()
        Me.bbtnlocation = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtncustomerpoint = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtncalcSettings = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnPhyiscalStock = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnPaymentReceipt = New DevExpress.XtraBars.BarButtonItem()
        Me.btnJournalReport = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtntrailbalance = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnMigrate = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnshiftclose = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnDualScreen = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnBackup = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnResend = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnSalesMasterRpt = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnsalesreport = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnSalessummary = New DevExpress.XtraBars.BarButtonItem()
        Me.BarbtnProfit = New DevExpress.XtraBars.BarButtonItem()
        Me.barpaymodereport = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnoveralldayend = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnCutomerbill = New DevExpress.XtraBars.BarButtonItem()
        Me.BarbtnStockRpt = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnOverallStock = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnPurchaseDetailsreport = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnageingstock = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtncreadisales = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarBtnMaterialLabel = New DevExpress.XtraBars.BarButtonItem()
        Me.BarbtnBarcodeDesigner = New DevExpress.XtraBars.BarButtonItem()
        Me.barusername = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup9 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup10 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup11 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage3 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup14 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup16 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage4 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup12 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup13 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage5 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup15 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.BackstageViewTabItem3 = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        Me.BackstageViewTabItem2 = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        Me.BackstageViewClientControl2 = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.bkwhatsnew = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        Me.BackstageViewClientControl1 = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl()
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser()
        Me.bkstcontrol = New DevExpress.XtraBars.Ribbon.BackstageViewControl()
        Me.BackstageViewClientControl4 = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnchangepwd = New DevExpress.XtraEditors.SimpleButton()
        Me.RGPaymode = New DevExpress.XtraEditors.RadioGroup()
        Me.PopupContainerEdit1 = New DevExpress.XtraEditors.PopupContainerEdit()
        Me.ImageComboBoxEditLocation = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.ImageCollectionBackstage = New DevExpress.Utils.ImageCollection(Me.components)
        Me.cmbCompanyProfile = New DevExpress.XtraEditors.LookUpEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator2 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator3 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleSeparator4 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator5 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator6 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator7 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator8 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator9 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BackstageViewTabItem1 = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        Me.TabItemSettings = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        Me.BackstageViewClientControl3 = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl()
        Me.AlertControl1 = New DevExpress.XtraBars.Alerter.AlertControl(Me.components)
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.DocumentManager1 = New DevExpress.XtraBars.Docking2010.DocumentManager(Me.components)
        Me.TabbedView1 = New DevExpress.XtraBars.Docking2010.Views.Tabbed.TabbedView(Me.components)
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GalleryDropDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BackstageViewClientControl2.SuspendLayout()
        Me.BackstageViewClientControl1.SuspendLayout()
        Me.bkstcontrol.SuspendLayout()
        Me.BackstageViewClientControl4.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.RGPaymode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupContainerEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageComboBoxEditLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollectionBackstage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCompanyProfile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        '
        '
        '
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl.ExpandCollapseItem, Me.BarStaticItemcompanyName, Me.TxtLoactionName, Me.txtSoftwareversion, Me.txttimer, Me.BarStaticItem5, Me.BarStaticItem6, Me.bbtnmypos, Me.BarButtonItem1, Me.barbtnemployeeprofile, Me.barbtnemployeerights, Me.bbtnMenuRights, Me.BarButtonItem4, Me.BarButtonItem5, Me.RibbonGalleryBarItem1, Me.barbtnmaterialmaster, Me.barbtnLinkRetailProduct, Me.barbtnScanProduct, Me.barbtnunitmaster, Me.bbtnSuppiler, Me.barbtnCustomerProfile, Me.btnBarCompanyProfile, Me.barbtnlocationMaster, Me.BarLinkContainerItem1, Me.barbtnbrand, Me.barbtncategory, Me.barbtnPurchaseorder, Me.BarButtonItem14, Me.BarButtonItem15, Me.BarLinkContainerItem3, Me.bbtnPurchase, Me.barbtnPurchaseMasterrepot, Me.barbtnbillnosettings, Me.barbtnStockTransfer, Me.BarButtonItem19, Me.BarButtonItem20, Me.bbtntaxmaster, Me.BarbtnBillcounter, Me.btnPOSSetting, Me.barbtnpos, Me.barbtnSalesOrder, Me.barbtnLock, Me.BarbtnTaxmaster, Me.barbtnheadermaster, Me.barbtnLedgerEntry, Me.barbtnLedgerReport, Me.barbtnDaybook, Me.bbtnCountry, Me.bbtnstate, Me.bbtnlocation, Me.barbtncustomerpoint, Me.barbtncalcSettings, Me.barbtnPhyiscalStock, Me.barbtnPaymentReceipt, Me.btnJournalReport, Me.barbtntrailbalance, Me.barbtnMigrate, Me.barbtnshiftclose, Me.barbtnDualScreen, Me.barbtnBackup, Me.barbtnResend, Me.barbtnGRN, Me.barbtnSalesMasterRpt, Me.barbtnsalesreport, Me.barbtnSalessummary, Me.BarbtnProfit, Me.barpaymodereport, Me.barbtnoveralldayend, Me.BarButtonItem2, Me.barbtnCutomerbill, Me.BarbtnStockRpt, Me.barbtnOverallStock, Me.barbtnPurchaseDetailsreport, Me.barbtnageingstock, Me.barbtncreadisales, Me.BarButtonItem6, Me.BarBtnMaterialLabel, Me.BarbtnBarcodeDesigner, Me.barusername})
        Me.RibbonControl.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RibbonControl.MaxItemId = 99
        Me.RibbonControl.Name = "RibbonControl"
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1, Me.RibbonPage2, Me.RibbonPage3, Me.RibbonPage4, Me.RibbonPage5})
        Me.RibbonControl.Size = New System.Drawing.Size(1533, 144)
        Me.RibbonControl.StatusBar = Me.RibbonStatusBar
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.bbtnmypos)
        '
        'BarStaticItemcompanyName
        '
        Me.BarStaticItemcompanyName.Caption = "BarStaticItemcompanyName"
        Me.BarStaticItemcompanyName.Id = 1
        Me.BarStaticItemcompanyName.Name = "BarStaticItemcompanyName"
        Me.BarStaticItemcompanyName.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'TxtLoactionName
        '
        Me.TxtLoactionName.Caption = "TxtLoactionName"
        Me.TxtLoactionName.Id = 2
        Me.TxtLoactionName.Name = "TxtLoactionName"
        Me.TxtLoactionName.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'txtSoftwareversion
        '
        Me.txtSoftwareversion.Caption = "BarStaticItem3"
        Me.txtSoftwareversion.Id = 3
        Me.txtSoftwareversion.Name = "txtSoftwareversion"
        Me.txtSoftwareversion.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'txttimer
        '
        Me.txttimer.Caption = "BarStaticItem4"
        Me.txttimer.Id = 4
        Me.txttimer.Name = "txttimer"
        Me.txttimer.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem5
        '
        Me.BarStaticItem5.Caption = "Support : 012 345 6789 / 012 345 6790"
        Me.BarStaticItem5.Id = 5
        Me.BarStaticItem5.Name = "BarStaticItem5"
        Me.BarStaticItem5.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem6
        '
        Me.BarStaticItem6.Caption = "Drateto System KL"
        Me.BarStaticItem6.Id = 6
        Me.BarStaticItem6.Name = "BarStaticItem6"
        Me.BarStaticItem6.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'bbtnmypos
        '
        Me.bbtnmypos.Caption = "bmyposbtn"
        Me.bbtnmypos.Glyph = CType(resources.GetObject("bbtnmypos.Glyph"), System.Drawing.Image)
        Me.bbtnmypos.Id = 20
        Me.bbtnmypos.Name = "bbtnmypos"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "BarButtonItem1"
        Me.BarButtonItem1.Id = 23
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'barbtnemployeeprofile
        '
        Me.barbtnemployeeprofile.Caption = "Staff Profile"
        Me.barbtnemployeeprofile.Glyph = CType(resources.GetObject("barbtnemployeeprofile.Glyph"), System.Drawing.Image)
        Me.barbtnemployeeprofile.Id = 24
        Me.barbtnemployeeprofile.LargeGlyph = My.Resources.Resources.Employee_32x32
        Me.barbtnemployeeprofile.Name = "barbtnemployeeprofile"
        '
        'barbtnemployeerights
        '
        Me.barbtnemployeerights.Caption = "Staff Rights"
        Me.barbtnemployeerights.Glyph = CType(resources.GetObject("barbtnemployeerights.Glyph"), System.Drawing.Image)
        Me.barbtnemployeerights.Id = 26
        Me.barbtnemployeerights.LargeGlyph = My.Resources.Resources.EmployeeActive_32x32
        Me.barbtnemployeerights.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbtnMenuRights), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem4)})
        Me.barbtnemployeerights.Name = "barbtnemployeerights"
        '
        'bbtnMenuRights
        '
        Me.bbtnMenuRights.Caption = "Menu Rights"
        Me.bbtnMenuRights.Id = 27
        Me.bbtnMenuRights.Name = "bbtnMenuRights"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "App Rights"
        Me.BarButtonItem4.Id = 28
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Master Setting"
        Me.BarButtonItem5.Glyph = CType(resources.GetObject("BarButtonItem5.Glyph"), System.Drawing.Image)
        Me.BarButtonItem5.Id = 29
        Me.BarButtonItem5.LargeGlyph = CType(resources.GetObject("BarButtonItem5.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'RibbonGalleryBarItem1
        '
        Me.RibbonGalleryBarItem1.Caption = "RibbonGalleryBarItem1"
        Me.RibbonGalleryBarItem1.GalleryDropDown = Me.GalleryDropDown1
        Me.RibbonGalleryBarItem1.Id = 30
        Me.RibbonGalleryBarItem1.Name = "RibbonGalleryBarItem1"
        Me.RibbonGalleryBarItem1.RememberLastCommand = True
        '
        'GalleryDropDown1
        '
        Me.GalleryDropDown1.Name = "GalleryDropDown1"
        Me.GalleryDropDown1.Ribbon = Me.RibbonControl
        '
        'barbtnmaterialmaster
        '
        Me.barbtnmaterialmaster.Caption = "Product Master"
        Me.barbtnmaterialmaster.Id = 31
        Me.barbtnmaterialmaster.LargeGlyph = My.Resources.Resources.process_add
        Me.barbtnmaterialmaster.Name = "barbtnmaterialmaster"
        '
        'barbtnLinkRetailProduct
        '
        Me.barbtnLinkRetailProduct.Caption = "Link Retail Product"
        Me.barbtnLinkRetailProduct.Id = 96
        Me.barbtnLinkRetailProduct.Name = "barbtnLinkRetailProduct"
        '
        'barbtnScanProduct
        '
        Me.barbtnScanProduct.Caption = "Scan Product"
        Me.barbtnScanProduct.Id = 97
        Me.barbtnScanProduct.Name = "barbtnScanProduct"
        '
        'barbtnunitmaster
        '
        Me.barbtnunitmaster.Caption = "Unit Master"
        Me.barbtnunitmaster.Glyph = CType(resources.GetObject("barbtnunitmaster.Glyph"), System.Drawing.Image)
        Me.barbtnunitmaster.Id = 32
        Me.barbtnunitmaster.LargeGlyph = CType(resources.GetObject("barbtnunitmaster.LargeGlyph"), System.Drawing.Image)
        Me.barbtnunitmaster.Name = "barbtnunitmaster"
        '
        'bbtnSuppiler
        '
        Me.bbtnSuppiler.Caption = "Supplier Profile"
        Me.bbtnSuppiler.Glyph = CType(resources.GetObject("bbtnSuppiler.Glyph"), System.Drawing.Image)
        Me.bbtnSuppiler.Id = 33
        Me.bbtnSuppiler.LargeGlyph = CType(resources.GetObject("bbtnSuppiler.LargeGlyph"), System.Drawing.Image)
        Me.bbtnSuppiler.Name = "bbtnSuppiler"
        '
        'barbtnCustomerProfile
        '
        Me.barbtnCustomerProfile.Caption = "Customer Profile"
        Me.barbtnCustomerProfile.Glyph = CType(resources.GetObject("barbtnCustomerProfile.Glyph"), System.Drawing.Image)
        Me.barbtnCustomerProfile.Id = 34
        Me.barbtnCustomerProfile.LargeGlyph = CType(resources.GetObject("barbtnCustomerProfile.LargeGlyph"), System.Drawing.Image)
        Me.barbtnCustomerProfile.Name = "barbtnCustomerProfile"
        '
        'btnBarCompanyProfile
        '
        Me.btnBarCompanyProfile.Caption = "Company"
        Me.btnBarCompanyProfile.Glyph = CType(resources.GetObject("btnBarCompanyProfile.Glyph"), System.Drawing.Image)
        Me.btnBarCompanyProfile.Id = 35
        Me.btnBarCompanyProfile.LargeGlyph = My.Resources.Resources.BO_Address_32x32
        Me.btnBarCompanyProfile.Name = "btnBarCompanyProfile"
        '
        'barbtnlocationMaster
        '
        Me.barbtnlocationMaster.Caption = "Location"
        Me.barbtnlocationMaster.Glyph = CType(resources.GetObject("barbtnlocationMaster.Glyph"), System.Drawing.Image)
        Me.barbtnlocationMaster.Id = 36
        Me.barbtnlocationMaster.LargeGlyph = My.Resources.Resources.add_to_shopping_cart
        Me.barbtnlocationMaster.Name = "barbtnlocationMaster"
        '
        'BarLinkContainerItem1
        '
        Me.BarLinkContainerItem1.Caption = "Classification"
        Me.BarLinkContainerItem1.Glyph = CType(resources.GetObject("BarLinkContainerItem1.Glyph"), System.Drawing.Image)
        Me.BarLinkContainerItem1.Id = 38
        Me.BarLinkContainerItem1.LargeGlyph = My.Resources.Resources.promo_red
        Me.BarLinkContainerItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barbtnbrand, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barbtncategory, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.BarLinkContainerItem1.Name = "BarLinkContainerItem1"
        '
        'barbtnbrand
        '
        Me.barbtnbrand.Caption = "Brand Master"
        Me.barbtnbrand.Glyph = CType(resources.GetObject("barbtnbrand.Glyph"), System.Drawing.Image)
        Me.barbtnbrand.Id = 39
        Me.barbtnbrand.Name = "barbtnbrand"
        '
        'barbtncategory
        '
        Me.barbtncategory.Caption = "Sub Category"
        Me.barbtncategory.Glyph = CType(resources.GetObject("barbtncategory.Glyph"), System.Drawing.Image)
        Me.barbtncategory.Id = 40
        Me.barbtncategory.Name = "barbtncategory"
        '
        'barbtnPurchaseorder
        '
        Me.barbtnPurchaseorder.Caption = "Orders"
        Me.barbtnPurchaseorder.Id = 42
        Me.barbtnPurchaseorder.LargeGlyph = My.Resources.Resources.add_to_shopping_cart1
        Me.barbtnPurchaseorder.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem14, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.barbtnPurchaseorder.Name = "barbtnPurchaseorder"
        Me.barbtnPurchaseorder.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'BarButtonItem14
        '
        Me.BarButtonItem14.Caption = "Purchase Order"
        Me.BarButtonItem14.Id = 43
        Me.BarButtonItem14.Name = "BarButtonItem14"
        '
        'BarButtonItem15
        '
        Me.BarButtonItem15.Caption = "Purchase Order Report"
        Me.BarButtonItem15.Id = 44
        Me.BarButtonItem15.Name = "BarButtonItem15"
        '
        'BarLinkContainerItem3
        '
        Me.BarLinkContainerItem3.Caption = "Purchase"
        Me.BarLinkContainerItem3.Id = 46
        Me.BarLinkContainerItem3.LargeGlyph = My.Resources.Resources.shopping_cart
        Me.BarLinkContainerItem3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnGRN)})
        Me.BarLinkContainerItem3.Name = "BarLinkContainerItem3"
        '
        'barbtnGRN
        '
        Me.barbtnGRN.Caption = "Purchase Entry"
        Me.barbtnGRN.Glyph = My.Resources.Resources.add_to_shopping_cart2
        Me.barbtnGRN.Id = 77
        Me.barbtnGRN.Name = "barbtnGRN"
        '
        'bbtnPurchase
        '
        Me.bbtnPurchase.Caption = "Purchase Entry"
        Me.bbtnPurchase.Glyph = My.Resources.Resources.add_to_shopping_cart
        Me.bbtnPurchase.Id = 47
        Me.bbtnPurchase.Name = "bbtnPurchase"
        '
        'barbtnPurchaseMasterrepot
        '
        Me.barbtnPurchaseMasterrepot.Caption = "Master Report"
        Me.barbtnPurchaseMasterrepot.Glyph = CType(resources.GetObject("barbtnPurchaseMasterrepot.Glyph"), System.Drawing.Image)
        Me.barbtnPurchaseMasterrepot.Id = 48
        Me.barbtnPurchaseMasterrepot.LargeGlyph = My.Resources.Resources.Views_32x32
        Me.barbtnPurchaseMasterrepot.Name = "barbtnPurchaseMasterrepot"
        '
        'barbtnbillnosettings
        '
        Me.barbtnbillnosettings.Caption = "Bill No Settings"
        Me.barbtnbillnosettings.Id = 49
        Me.barbtnbillnosettings.LargeGlyph = My.Resources.Resources.View_32x32
        Me.barbtnbillnosettings.Name = "barbtnbillnosettings"
        Me.barbtnbillnosettings.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.All
        '
        'barbtnStockTransfer
        '
        Me.barbtnStockTransfer.Caption = "Stock Transfer"
        Me.barbtnStockTransfer.Glyph = CType(resources.GetObject("barbtnStockTransfer.Glyph"), System.Drawing.Image)
        Me.barbtnStockTransfer.Id = 50
        Me.barbtnStockTransfer.LargeGlyph = CType(resources.GetObject("barbtnStockTransfer.LargeGlyph"), System.Drawing.Image)
        Me.barbtnStockTransfer.Name = "barbtnStockTransfer"
        Me.barbtnStockTransfer.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.All
        '
        'BarButtonItem19
        '
        Me.BarButtonItem19.Caption = "Purchase Return"
        Me.BarButtonItem19.Id = 51
        Me.BarButtonItem19.Name = "BarButtonItem19"
        '
        'BarButtonItem20
        '
        Me.BarButtonItem20.Caption = "Purchase Return Report"
        Me.BarButtonItem20.Id = 52
        Me.BarButtonItem20.Name = "BarButtonItem20"
        '
        'bbtntaxmaster
        '
        Me.bbtntaxmaster.Caption = "Tax"
        Me.bbtntaxmaster.Glyph = CType(resources.GetObject("bbtntaxmaster.Glyph"), System.Drawing.Image)
        Me.bbtntaxmaster.Id = 53
        Me.bbtntaxmaster.LargeGlyph = My.Resources.Resources.Palette_32x32
        Me.bbtntaxmaster.Name = "bbtntaxmaster"
        '
        'BarbtnBillcounter
        '
        Me.BarbtnBillcounter.Caption = "BillSettings"
        Me.BarbtnBillcounter.Id = 54
        Me.BarbtnBillcounter.LargeGlyph = My.Resources.Resources.View_32x321
        Me.BarbtnBillcounter.Name = "BarbtnBillcounter"
        '
        'btnPOSSetting
        '
        Me.btnPOSSetting.Caption = "Pos Settings"
        Me.btnPOSSetting.Glyph = CType(resources.GetObject("btnPOSSetting.Glyph"), System.Drawing.Image)
        Me.btnPOSSetting.Id = 55
        Me.btnPOSSetting.LargeGlyph = CType(resources.GetObject("btnPOSSetting.LargeGlyph"), System.Drawing.Image)
        Me.btnPOSSetting.Name = "btnPOSSetting"
        '
        'barbtnpos
        '
        Me.barbtnpos.Caption = "Pos Sales"
        Me.barbtnpos.Glyph = CType(resources.GetObject("barbtnpos.Glyph"), System.Drawing.Image)
        Me.barbtnpos.Id = 56
        Me.barbtnpos.LargeGlyph = My.Resources.Resources.mypos
        Me.barbtnpos.Name = "barbtnpos"
        '
        'barbtnSalesOrder
        '
        Me.barbtnSalesOrder.Caption = "Sales Order"
        Me.barbtnSalesOrder.Id = 95
        Me.barbtnSalesOrder.Name = "barbtnSalesOrder"
        '
        'barbtnLock
        '
        Me.barbtnLock.Caption = "Lock"
        Me.barbtnLock.Id = 98
        Me.barbtnLock.Name = "barbtnLock"
        '
        'BarbtnTaxmaster
        '
        Me.BarbtnTaxmaster.Caption = "Tax Header"
        Me.BarbtnTaxmaster.Glyph = CType(resources.GetObject("BarbtnTaxmaster.Glyph"), System.Drawing.Image)
        Me.BarbtnTaxmaster.Id = 57
        Me.BarbtnTaxmaster.LargeGlyph = CType(resources.GetObject("BarbtnTaxmaster.LargeGlyph"), System.Drawing.Image)
        Me.BarbtnTaxmaster.Name = "BarbtnTaxmaster"
        '
        'barbtnheadermaster
        '
        Me.barbtnheadermaster.Caption = "Head Master"
        Me.barbtnheadermaster.Glyph = CType(resources.GetObject("barbtnheadermaster.Glyph"), System.Drawing.Image)
        Me.barbtnheadermaster.Id = 58
        Me.barbtnheadermaster.LargeGlyph = CType(resources.GetObject("barbtnheadermaster.LargeGlyph"), System.Drawing.Image)
        Me.barbtnheadermaster.Name = "barbtnheadermaster"
        '
        'barbtnLedgerEntry
        '
        Me.barbtnLedgerEntry.Caption = "Ledger Entry"
        Me.barbtnLedgerEntry.Glyph = CType(resources.GetObject("barbtnLedgerEntry.Glyph"), System.Drawing.Image)
        Me.barbtnLedgerEntry.Id = 59
        Me.barbtnLedgerEntry.LargeGlyph = CType(resources.GetObject("barbtnLedgerEntry.LargeGlyph"), System.Drawing.Image)
        Me.barbtnLedgerEntry.Name = "barbtnLedgerEntry"
        '
        'barbtnLedgerReport
        '
        Me.barbtnLedgerReport.Caption = "Ledger Report"
        Me.barbtnLedgerReport.Glyph = CType(resources.GetObject("barbtnLedgerReport.Glyph"), System.Drawing.Image)
        Me.barbtnLedgerReport.Id = 60
        Me.barbtnLedgerReport.LargeGlyph = My.Resources.Resources.Action_Report_ShowDesigner_32x32
        Me.barbtnLedgerReport.Name = "barbtnLedgerReport"
        '
        'barbtnDaybook
        '
        Me.barbtnDaybook.Caption = "Day  Book"
        Me.barbtnDaybook.Glyph = CType(resources.GetObject("barbtnDaybook.Glyph"), System.Drawing.Image)
        Me.barbtnDaybook.Id = 61
        Me.barbtnDaybook.LargeGlyph = CType(resources.GetObject("barbtnDaybook.LargeGlyph"), System.Drawing.Image)
        Me.barbtnDaybook.Name = "barbtnDaybook"
        '
        'bbtnCountry
        '
        Me.bbtnCountry.Caption = "Country"
        Me.bbtnCountry.Id = 62
        Me.bbtnCountry.LargeGlyph = CType(resources.GetObject("bbtnCountry.LargeGlyph"), System.Drawing.Image)
        Me.bbtnCountry.Name = "bbtnCountry"
        '
        'bbtnstate
        '
        Me.bbtnstate.Caption = "State"
        Me.bbtnstate.Id = 63
        Me.bbtnstate.LargeGlyph = CType(resources.GetObject("bbtnstate.LargeGlyph"), System.Drawing.Image)
        Me.bbtnstate.Name = "bbtnstate"
        '
        'bbtnlocation
        '
        Me.bbtnlocation.Caption = "Route"
        Me.bbtnlocation.Id = 64
        Me.bbtnlocation.LargeGlyph = CType(resources.GetObject("bbtnlocation.LargeGlyph"), System.Drawing.Image)
        Me.bbtnlocation.Name = "bbtnlocation"
        '
        'barbtncustomerpoint
        '
        Me.barbtncustomerpoint.Caption = "Customer Points"
        Me.barbtncustomerpoint.Glyph = CType(resources.GetObject("barbtncustomerpoint.Glyph"), System.Drawing.Image)
        Me.barbtncustomerpoint.Id = 66
        Me.barbtncustomerpoint.LargeGlyph = CType(resources.GetObject("barbtncustomerpoint.LargeGlyph"), System.Drawing.Image)
        Me.barbtncustomerpoint.Name = "barbtncustomerpoint"
        '
        'barbtncalcSettings
        '
        Me.barbtncalcSettings.Caption = "Calc Settings"
        Me.barbtncalcSettings.Glyph = CType(resources.GetObject("barbtncalcSettings.Glyph"), System.Drawing.Image)
        Me.barbtncalcSettings.Id = 67
        Me.barbtncalcSettings.LargeGlyph = CType(resources.GetObject("barbtncalcSettings.LargeGlyph"), System.Drawing.Image)
        Me.barbtncalcSettings.Name = "barbtncalcSettings"
        '
        'barbtnPhyiscalStock
        '
        Me.barbtnPhyiscalStock.Caption = "Stock Adjustment"
        Me.barbtnPhyiscalStock.Glyph = CType(resources.GetObject("barbtnPhyiscalStock.Glyph"), System.Drawing.Image)
        Me.barbtnPhyiscalStock.Id = 68
        Me.barbtnPhyiscalStock.LargeGlyph = CType(resources.GetObject("barbtnPhyiscalStock.LargeGlyph"), System.Drawing.Image)
        Me.barbtnPhyiscalStock.Name = "barbtnPhyiscalStock"
        '
        'barbtnPaymentReceipt
        '
        Me.barbtnPaymentReceipt.Caption = "Reprint"
        Me.barbtnPaymentReceipt.Glyph = CType(resources.GetObject("barbtnPaymentReceipt.Glyph"), System.Drawing.Image)
        Me.barbtnPaymentReceipt.Id = 69
        Me.barbtnPaymentReceipt.LargeGlyph = CType(resources.GetObject("barbtnPaymentReceipt.LargeGlyph"), System.Drawing.Image)
        Me.barbtnPaymentReceipt.Name = "barbtnPaymentReceipt"
        '
        'btnJournalReport
        '
        Me.btnJournalReport.Caption = "Journal Report"
        Me.btnJournalReport.Id = 70
        Me.btnJournalReport.LargeGlyph = CType(resources.GetObject("btnJournalReport.LargeGlyph"), System.Drawing.Image)
        Me.btnJournalReport.Name = "btnJournalReport"
        '
        'barbtntrailbalance
        '
        Me.barbtntrailbalance.Caption = "Trial Balance"
        Me.barbtntrailbalance.Id = 71
        Me.barbtntrailbalance.LargeGlyph = CType(resources.GetObject("barbtntrailbalance.LargeGlyph"), System.Drawing.Image)
        Me.barbtntrailbalance.Name = "barbtntrailbalance"
        '
        'barbtnMigrate
        '
        Me.barbtnMigrate.Caption = "MigrateDatabase"
        Me.barbtnMigrate.Id = 72
        Me.barbtnMigrate.LargeGlyph = CType(resources.GetObject("barbtnMigrate.LargeGlyph"), System.Drawing.Image)
        Me.barbtnMigrate.Name = "barbtnMigrate"
        '
        'barbtnshiftclose
        '
        Me.barbtnshiftclose.Caption = "Shift Close"
        Me.barbtnshiftclose.Glyph = CType(resources.GetObject("barbtnshiftclose.Glyph"), System.Drawing.Image)
        Me.barbtnshiftclose.Id = 73
        Me.barbtnshiftclose.LargeGlyph = CType(resources.GetObject("barbtnshiftclose.LargeGlyph"), System.Drawing.Image)
        Me.barbtnshiftclose.Name = "barbtnshiftclose"
        '
        'barbtnDualScreen
        '
        Me.barbtnDualScreen.Caption = "DualScreen"
        Me.barbtnDualScreen.Glyph = CType(resources.GetObject("barbtnDualScreen.Glyph"), System.Drawing.Image)
        Me.barbtnDualScreen.Id = 74
        Me.barbtnDualScreen.LargeGlyph = CType(resources.GetObject("barbtnDualScreen.LargeGlyph"), System.Drawing.Image)
        Me.barbtnDualScreen.Name = "barbtnDualScreen"
        '
        'barbtnBackup
        '
        Me.barbtnBackup.Caption = "BackUp"
        Me.barbtnBackup.Glyph = CType(resources.GetObject("barbtnBackup.Glyph"), System.Drawing.Image)
        Me.barbtnBackup.Id = 75
        Me.barbtnBackup.LargeGlyph = CType(resources.GetObject("barbtnBackup.LargeGlyph"), System.Drawing.Image)
        Me.barbtnBackup.Name = "barbtnBackup"
        '
        'barbtnResend
        '
        Me.barbtnResend.Caption = "ReSend"
        Me.barbtnResend.Glyph = CType(resources.GetObject("barbtnResend.Glyph"), System.Drawing.Image)
        Me.barbtnResend.Id = 76
        Me.barbtnResend.LargeGlyph = CType(resources.GetObject("barbtnResend.LargeGlyph"), System.Drawing.Image)
        Me.barbtnResend.Name = "barbtnResend"
        '
        'barbtnSalesMasterRpt
        '
        Me.barbtnSalesMasterRpt.Caption = "Sales Master"
        Me.barbtnSalesMasterRpt.Glyph = CType(resources.GetObject("barbtnSalesMasterRpt.Glyph"), System.Drawing.Image)
        Me.barbtnSalesMasterRpt.Id = 78
        Me.barbtnSalesMasterRpt.LargeGlyph = CType(resources.GetObject("barbtnSalesMasterRpt.LargeGlyph"), System.Drawing.Image)
        Me.barbtnSalesMasterRpt.Name = "barbtnSalesMasterRpt"
        '
        'barbtnsalesreport
        '
        Me.barbtnsalesreport.Caption = "Sales Report"
        Me.barbtnsalesreport.Id = 79
        Me.barbtnsalesreport.LargeGlyph = My.Resources.Resources.Action_Report_ShowDesigner_32x32
        Me.barbtnsalesreport.Name = "barbtnsalesreport"
        '
        'barbtnSalessummary
        '
        Me.barbtnSalessummary.Caption = "Sales Summary"
        Me.barbtnSalessummary.Id = 80
        Me.barbtnSalessummary.LargeGlyph = My.Resources.Resources.Action_PivotChart_Data_Bind_32x32
        Me.barbtnSalessummary.Name = "barbtnSalessummary"
        '
        'BarbtnProfit
        '
        Me.BarbtnProfit.Caption = "Sales Profit"
        Me.BarbtnProfit.Id = 81
        Me.BarbtnProfit.LargeGlyph = My.Resources.Resources.Action_Chart_ShowDesigner_32x32
        Me.BarbtnProfit.Name = "BarbtnProfit"
        '
        'barpaymodereport
        '
        Me.barpaymodereport.Caption = "Paymode Report"
        Me.barpaymodereport.Id = 82
        Me.barpaymodereport.LargeGlyph = My.Resources.Resources.BO_Opportunity_32x32
        Me.barpaymodereport.Name = "barpaymodereport"
        '
        'barbtnoveralldayend
        '
        Me.barbtnoveralldayend.Caption = "Over All Day End"
        Me.barbtnoveralldayend.Id = 83
        Me.barbtnoveralldayend.LargeGlyph = My.Resources.Resources.chart_pie
        Me.barbtnoveralldayend.Name = "barbtnoveralldayend"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Customer Point"
        Me.BarButtonItem2.Id = 84
        Me.BarButtonItem2.LargeGlyph = My.Resources.Resources.EmployeeStar_32x32
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'barbtnCutomerbill
        '
        Me.barbtnCutomerbill.Caption = "Customer Bill Report"
        Me.barbtnCutomerbill.Id = 85
        Me.barbtnCutomerbill.LargeGlyph = My.Resources.Resources.CustomerRevenue_32x32
        Me.barbtnCutomerbill.Name = "barbtnCutomerbill"
        '
        'BarbtnStockRpt
        '
        Me.BarbtnStockRpt.Caption = "Stock Report"
        Me.BarbtnStockRpt.Id = 86
        Me.BarbtnStockRpt.LargeGlyph = My.Resources.Resources.BarStacked
        Me.BarbtnStockRpt.Name = "BarbtnStockRpt"
        '
        'barbtnOverallStock
        '
        Me.barbtnOverallStock.Caption = "Over All Stock"
        Me.barbtnOverallStock.Id = 87
        Me.barbtnOverallStock.LargeGlyph = My.Resources.Resources.Action_Totals_Row_32x32
        Me.barbtnOverallStock.Name = "barbtnOverallStock"
        '
        'barbtnPurchaseDetailsreport
        '
        Me.barbtnPurchaseDetailsreport.Caption = "Purchase Summary"
        Me.barbtnPurchaseDetailsreport.Id = 88
        Me.barbtnPurchaseDetailsreport.LargeGlyph = My.Resources.Resources.Action_PivotChart_Data_Bind_32x32
        Me.barbtnPurchaseDetailsreport.Name = "barbtnPurchaseDetailsreport"
        '
        'barbtnageingstock
        '
        Me.barbtnageingstock.Caption = "Ageing Stock"
        Me.barbtnageingstock.Id = 89
        Me.barbtnageingstock.LargeGlyph = My.Resources.Resources.downloads
        Me.barbtnageingstock.Name = "barbtnageingstock"
        '
        'barbtncreadisales
        '
        Me.barbtncreadisales.Caption = "Customer Credit Sales"
        Me.barbtncreadisales.Id = 90
        Me.barbtncreadisales.LargeGlyph = My.Resources.Resources.BO_Opportunity_32x32
        Me.barbtncreadisales.Name = "barbtncreadisales"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Customer Outstanding Report"
        Me.BarButtonItem6.Id = 91
        Me.BarButtonItem6.LargeGlyph = My.Resources.Resources.BO_Lead_32x32
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'BarBtnMaterialLabel
        '
        Me.BarBtnMaterialLabel.Caption = "Print Barcode"
        Me.BarBtnMaterialLabel.Glyph = CType(resources.GetObject("BarBtnMaterialLabel.Glyph"), System.Drawing.Image)
        Me.BarBtnMaterialLabel.Id = 92
        Me.BarBtnMaterialLabel.LargeGlyph = CType(resources.GetObject("BarBtnMaterialLabel.LargeGlyph"), System.Drawing.Image)
        Me.BarBtnMaterialLabel.Name = "BarBtnMaterialLabel"
        '
        'BarbtnBarcodeDesigner
        '
        Me.BarbtnBarcodeDesigner.Caption = "Barcode Design"
        Me.BarbtnBarcodeDesigner.Glyph = CType(resources.GetObject("BarbtnBarcodeDesigner.Glyph"), System.Drawing.Image)
        Me.BarbtnBarcodeDesigner.Id = 93
        Me.BarbtnBarcodeDesigner.LargeGlyph = CType(resources.GetObject("BarbtnBarcodeDesigner.LargeGlyph"), System.Drawing.Image)
        Me.BarbtnBarcodeDesigner.Name = "BarbtnBarcodeDesigner"
        '
        'barusername
        '
        Me.barusername.Caption = "User Name :"
        Me.barusername.Id = 94
        Me.barusername.Name = "barusername"
        Me.barusername.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup9})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Master"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.Glyph = CType(resources.GetObject("RibbonPageGroup1.Glyph"), System.Drawing.Image)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem5)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.barbtnemployeeprofile)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.barbtnemployeerights)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        Me.RibbonPageGroup1.Text = "User Rights"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.RibbonGalleryBarItem1)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        Me.RibbonPageGroup2.Text = "Themes"
        '
        'RibbonPageGroup9
        '
        Me.RibbonPageGroup9.ItemLinks.Add(Me.bbtnCountry)
        Me.RibbonPageGroup9.ItemLinks.Add(Me.bbtnstate)
        Me.RibbonPageGroup9.ItemLinks.Add(Me.bbtnlocation)
        Me.RibbonPageGroup9.ItemLinks.Add(Me.barbtnshiftclose)
        Me.RibbonPageGroup9.ItemLinks.Add(Me.barbtnResend)
        Me.RibbonPageGroup9.ItemLinks.Add(Me.barbtnBackup)
        Me.RibbonPageGroup9.ItemLinks.Add(Me.barbtnDualScreen)
        Me.RibbonPageGroup9.Name = "RibbonPageGroup9"
        Me.RibbonPageGroup9.Text = "Location"
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup3, Me.RibbonPageGroup4, Me.RibbonPageGroup10, Me.RibbonPageGroup11})
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "Build"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.barbtnmaterialmaster)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.barbtnLinkRetailProduct)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.barbtnScanProduct)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.bbtnSuppiler)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.barbtnCustomerProfile)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.bbtntaxmaster)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.barbtnunitmaster)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.barbtncalcSettings)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        Me.RibbonPageGroup3.Text = "Master"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarLinkContainerItem1)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.Text = "Class Type"
        '
        'RibbonPageGroup10
        '
        Me.RibbonPageGroup10.ItemLinks.Add(Me.btnBarCompanyProfile)
        Me.RibbonPageGroup10.ItemLinks.Add(Me.barbtnlocationMaster)
        Me.RibbonPageGroup10.Name = "RibbonPageGroup10"
        Me.RibbonPageGroup10.Text = "Profile"
        '
        'RibbonPageGroup11
        '
        Me.RibbonPageGroup11.ItemLinks.Add(Me.barbtncustomerpoint)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.barbtnMigrate)
        Me.RibbonPageGroup11.Name = "RibbonPageGroup11"
        Me.RibbonPageGroup11.Text = "Others"
        '
        'RibbonPage3
        '
        Me.RibbonPage3.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup5, Me.RibbonPageGroup14, Me.RibbonPageGroup16})
        Me.RibbonPage3.Name = "RibbonPage3"
        Me.RibbonPage3.Text = "Purchase"
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.ItemLinks.Add(Me.barbtnbillnosettings, True, "", "", True)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.barbtnPurchaseorder, True)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BarLinkContainerItem3, True)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.barbtnStockTransfer, True, "", "", True)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.barbtnPhyiscalStock)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        Me.RibbonPageGroup5.Text = "Purchase"
        '
        'RibbonPageGroup14
        '
        Me.RibbonPageGroup14.ItemLinks.Add(Me.barbtnPurchaseMasterrepot)
        Me.RibbonPageGroup14.ItemLinks.Add(Me.BarbtnStockRpt)
        Me.RibbonPageGroup14.ItemLinks.Add(Me.barbtnOverallStock)
        Me.RibbonPageGroup14.ItemLinks.Add(Me.barbtnPurchaseDetailsreport)
        Me.RibbonPageGroup14.ItemLinks.Add(Me.barbtnageingstock)
        Me.RibbonPageGroup14.Name = "RibbonPageGroup14"
        Me.RibbonPageGroup14.Text = "Purchase Report"
        '
        'RibbonPageGroup16
        '
        Me.RibbonPageGroup16.ItemLinks.Add(Me.BarBtnMaterialLabel)
        Me.RibbonPageGroup16.ItemLinks.Add(Me.BarbtnBarcodeDesigner)
        Me.RibbonPageGroup16.Name = "RibbonPageGroup16"
        Me.RibbonPageGroup16.Text = "Barcode"
        '
        'RibbonPage4
        '
        Me.RibbonPage4.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup6, Me.RibbonPageGroup7, Me.RibbonPageGroup12, Me.RibbonPageGroup13})
        Me.RibbonPage4.Name = "RibbonPage4"
        Me.RibbonPage4.Text = "Sales"
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.ItemLinks.Add(Me.BarbtnBillcounter)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnPOSSetting)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        Me.RibbonPageGroup6.Text = "Settings"
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.ItemLinks.Add(Me.barbtnpos)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.barbtnSalesOrder)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.barbtnLock)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.barbtnSalesMasterRpt)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.barbtnsalesreport)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.barbtnSalessummary)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.BarbtnProfit)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.barbtnoveralldayend)
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.ShowCaptionButton = False
        Me.RibbonPageGroup7.Text = "Sales"
        '
        'RibbonPageGroup12
        '
        Me.RibbonPageGroup12.ItemLinks.Add(Me.barpaymodereport)
        Me.RibbonPageGroup12.ItemLinks.Add(Me.barbtnPaymentReceipt)
        Me.RibbonPageGroup12.Name = "RibbonPageGroup12"
        Me.RibbonPageGroup12.Text = "Payment"
        '
        'RibbonPageGroup13
        '
        Me.RibbonPageGroup13.ItemLinks.Add(Me.BarButtonItem2)
        Me.RibbonPageGroup13.ItemLinks.Add(Me.barbtnCutomerbill)
        Me.RibbonPageGroup13.Name = "RibbonPageGroup13"
        Me.RibbonPageGroup13.Text = "Customer Point"
        '
        'RibbonPage5
        '
        Me.RibbonPage5.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup8, Me.RibbonPageGroup15})
        Me.RibbonPage5.Name = "RibbonPage5"
        Me.RibbonPage5.Text = "Accounts"
        '
        'RibbonPageGroup8
        '
        Me.RibbonPageGroup8.ItemLinks.Add(Me.BarbtnTaxmaster)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.barbtnheadermaster)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.barbtnLedgerEntry, True)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.barbtnLedgerReport)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.barbtnDaybook)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.btnJournalReport)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.barbtntrailbalance)
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        Me.RibbonPageGroup8.ShowCaptionButton = False
        Me.RibbonPageGroup8.Text = "Master"
        '
        'RibbonPageGroup15
        '
        Me.RibbonPageGroup15.ItemLinks.Add(Me.barbtncreadisales)
        Me.RibbonPageGroup15.ItemLinks.Add(Me.BarButtonItem6)
        Me.RibbonPageGroup15.Name = "RibbonPageGroup15"
        Me.RibbonPageGroup15.Text = "Collection Report"
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.ItemLinks.Add(Me.BarStaticItemcompanyName)
        Me.RibbonStatusBar.ItemLinks.Add(Me.TxtLoactionName)
        Me.RibbonStatusBar.ItemLinks.Add(Me.txtSoftwareversion)
        Me.RibbonStatusBar.ItemLinks.Add(Me.txttimer)
        Me.RibbonStatusBar.ItemLinks.Add(Me.BarStaticItem5)
        Me.RibbonStatusBar.ItemLinks.Add(Me.BarStaticItem6)
        Me.RibbonStatusBar.ItemLinks.Add(Me.barusername)
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 1027)
        Me.RibbonStatusBar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RibbonStatusBar.Name = "RibbonStatusBar"
        Me.RibbonStatusBar.Ribbon = Me.RibbonControl
        Me.RibbonStatusBar.Size = New System.Drawing.Size(1533, 31)
        '
        'BackstageViewTabItem3
        '
        Me.BackstageViewTabItem3.Caption = "BackstageViewTabItem3"
        Me.BackstageViewTabItem3.Name = "BackstageViewTabItem3"
        Me.BackstageViewTabItem3.Selected = False
        '
        'BackstageViewTabItem2
        '
        Me.BackstageViewTabItem2.Caption = "Application Info"
        Me.BackstageViewTabItem2.ContentControl = Me.BackstageViewClientControl2
        Me.BackstageViewTabItem2.Name = "BackstageViewTabItem2"
        Me.BackstageViewTabItem2.Selected = False
        '
        'BackstageViewClientControl2
        '
        Me.BackstageViewClientControl2.Controls.Add(Me.WebBrowser1)
        Me.BackstageViewClientControl2.Location = New System.Drawing.Point(137, 0)
        Me.BackstageViewClientControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BackstageViewClientControl2.Name = "BackstageViewClientControl2"
        Me.BackstageViewClientControl2.Size = New System.Drawing.Size(1396, 914)
        Me.BackstageViewClientControl2.TabIndex = 2
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(26, 25)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(1396, 914)
        Me.WebBrowser1.TabIndex = 0
        '
        'bkwhatsnew
        '
        Me.bkwhatsnew.Caption = "Whats New"
        Me.bkwhatsnew.ContentControl = Me.BackstageViewClientControl1
        Me.bkwhatsnew.Name = "bkwhatsnew"
        Me.bkwhatsnew.Selected = False
        Me.bkwhatsnew.Visible = False
        '
        'BackstageViewClientControl1
        '
        Me.BackstageViewClientControl1.Controls.Add(Me.WebBrowser2)
        Me.BackstageViewClientControl1.Location = New System.Drawing.Point(137, 0)
        Me.BackstageViewClientControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BackstageViewClientControl1.Name = "BackstageViewClientControl1"
        Me.BackstageViewClientControl1.Size = New System.Drawing.Size(1396, 914)
        Me.BackstageViewClientControl1.TabIndex = 0
        '
        'WebBrowser2
        '
        Me.WebBrowser2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser2.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.WebBrowser2.MinimumSize = New System.Drawing.Size(26, 25)
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.Size = New System.Drawing.Size(1396, 914)
        Me.WebBrowser2.TabIndex = 0
        '
        'bkstcontrol
        '
        Me.bkstcontrol.ColorScheme = DevExpress.XtraBars.Ribbon.RibbonControlColorScheme.Yellow
        Me.bkstcontrol.Controls.Add(Me.BackstageViewClientControl2)
        Me.bkstcontrol.Controls.Add(Me.BackstageViewClientControl1)
        Me.bkstcontrol.Controls.Add(Me.BackstageViewClientControl4)
        Me.bkstcontrol.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bkstcontrol.Items.Add(Me.bkwhatsnew)
        Me.bkstcontrol.Items.Add(Me.BackstageViewTabItem2)
        Me.bkstcontrol.Items.Add(Me.BackstageViewTabItem1)
        Me.bkstcontrol.Items.Add(Me.TabItemSettings)
        Me.bkstcontrol.Location = New System.Drawing.Point(0, 144)
        Me.bkstcontrol.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.bkstcontrol.Name = "bkstcontrol"
        Me.bkstcontrol.SelectedTab = Me.TabItemSettings
        Me.bkstcontrol.SelectedTabIndex = 3
        Me.bkstcontrol.Size = New System.Drawing.Size(1533, 914)
        Me.bkstcontrol.TabIndex = 2
        '
        'BackstageViewClientControl4
        '
        Me.BackstageViewClientControl4.Controls.Add(Me.LayoutControl1)
        Me.BackstageViewClientControl4.Location = New System.Drawing.Point(137, 0)
        Me.BackstageViewClientControl4.Name = "BackstageViewClientControl4"
        Me.BackstageViewClientControl4.Size = New System.Drawing.Size(1396, 914)
        Me.BackstageViewClientControl4.TabIndex = 3
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.btnchangepwd)
        Me.LayoutControl1.Controls.Add(Me.RGPaymode)
        Me.LayoutControl1.Controls.Add(Me.PopupContainerEdit1)
        Me.LayoutControl1.Controls.Add(Me.ImageComboBoxEditLocation)
        Me.LayoutControl1.Controls.Add(Me.cmbCompanyProfile)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(524, 450, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1396, 914)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btnchangepwd
        '
        Me.btnchangepwd.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnchangepwd.Appearance.Options.UseFont = True
        Me.btnchangepwd.Location = New System.Drawing.Point(12, 184)
        Me.btnchangepwd.Name = "btnchangepwd"
        Me.btnchangepwd.Size = New System.Drawing.Size(227, 22)
        Me.btnchangepwd.StyleController = Me.LayoutControl1
        Me.btnchangepwd.TabIndex = 11
        Me.btnchangepwd.Text = "Change Password"
        '
        'RGPaymode
        '
        Me.RGPaymode.Location = New System.Drawing.Point(12, 121)
        Me.RGPaymode.Name = "RGPaymode"
        Me.RGPaymode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.RGPaymode.Properties.Appearance.Options.UseFont = True
        Me.RGPaymode.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("CR", "Credit Bill"), New DevExpress.XtraEditors.Controls.RadioGroupItem("CA", "Cash Bill")})
        Me.RGPaymode.Size = New System.Drawing.Size(227, 57)
        Me.RGPaymode.StyleController = Me.LayoutControl1
        Me.RGPaymode.TabIndex = 10
        '
        'PopupContainerEdit1
        '
        Me.PopupContainerEdit1.Location = New System.Drawing.Point(142, 78)
        Me.PopupContainerEdit1.Name = "PopupContainerEdit1"
        Me.PopupContainerEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PopupContainerEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PopupContainerEdit1.Size = New System.Drawing.Size(329, 18)
        Me.PopupContainerEdit1.StyleController = Me.LayoutControl1
        Me.PopupContainerEdit1.TabIndex = 8
        '
        'ImageComboBoxEditLocation
        '
        Me.ImageComboBoxEditLocation.Location = New System.Drawing.Point(142, 40)
        Me.ImageComboBoxEditLocation.Name = "ImageComboBoxEditLocation"
        Me.ImageComboBoxEditLocation.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ImageComboBoxEditLocation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ImageComboBoxEditLocation.Properties.HighlightedItemStyle = DevExpress.XtraEditors.HighlightStyle.Skinned
        Me.ImageComboBoxEditLocation.Properties.LargeImages = Me.ImageCollectionBackstage
        Me.ImageComboBoxEditLocation.Size = New System.Drawing.Size(329, 32)
        Me.ImageComboBoxEditLocation.StyleController = Me.LayoutControl1
        Me.ImageComboBoxEditLocation.TabIndex = 7
        '
        'ImageCollectionBackstage
        '
        Me.ImageCollectionBackstage.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollectionBackstage.ImageStream = CType(resources.GetObject("ImageCollectionBackstage.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollectionBackstage.Images.SetKeyName(0, "shopping_cart16.png")
        Me.ImageCollectionBackstage.Images.SetKeyName(1, "database16.png")
        '
        'cmbCompanyProfile
        '
        Me.cmbCompanyProfile.Location = New System.Drawing.Point(142, 14)
        Me.cmbCompanyProfile.Name = "cmbCompanyProfile"
        Me.cmbCompanyProfile.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmbCompanyProfile.Properties.Appearance.Options.UseFont = True
        Me.cmbCompanyProfile.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.cmbCompanyProfile.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cmbCompanyProfile.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCompanyProfile.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("COID", "COID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CompanyName", "Company Name")})
        Me.cmbCompanyProfile.Properties.DisplayMember = "CompanyName"
        Me.cmbCompanyProfile.Properties.NullText = ""
        Me.cmbCompanyProfile.Properties.ShowFooter = False
        Me.cmbCompanyProfile.Properties.ShowHeader = False
        Me.cmbCompanyProfile.Properties.ValueMember = "COID"
        Me.cmbCompanyProfile.Size = New System.Drawing.Size(329, 20)
        Me.cmbCompanyProfile.StyleController = Me.LayoutControl1
        Me.cmbCompanyProfile.TabIndex = 9
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.LayoutControlItem1, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.EmptySpaceItem4, Me.LayoutControlItem2, Me.LayoutControlItem9, Me.SimpleSeparator1, Me.SimpleSeparator2, Me.SimpleSeparator3, Me.SimpleLabelItem1, Me.SimpleSeparator4, Me.SimpleSeparator5, Me.SimpleSeparator6, Me.SimpleSeparator7, Me.SimpleSeparator8, Me.SimpleSeparator9, Me.EmptySpaceItem5, Me.EmptySpaceItem6})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1396, 914)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(465, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(911, 894)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.cmbCompanyProfile
        Me.LayoutControlItem1.CustomizationFormText = "Default Company"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 2)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(463, 24)
        Me.LayoutControlItem1.Text = "Default Company"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(127, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.PopupContainerEdit1
        Me.LayoutControlItem7.CustomizationFormText = "Defaul Bank"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 66)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(463, 22)
        Me.LayoutControlItem7.Text = "Defaul Bank"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(127, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.RGPaymode
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 109)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(231, 61)
        Me.LayoutControlItem8.Text = "LayoutControlItem8"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 202)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(463, 692)
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.ImageComboBoxEditLocation
        Me.LayoutControlItem2.CustomizationFormText = "Default Location"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 28)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(463, 36)
        Me.LayoutControlItem2.Text = "Default Location"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(127, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.btnchangepwd
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 172)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(231, 26)
        Me.LayoutControlItem9.Text = "LayoutControlItem9"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.CustomizationFormText = "SimpleSeparator1"
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 198)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(463, 2)
        Me.SimpleSeparator1.Text = "SimpleSeparator1"
        '
        'SimpleSeparator2
        '
        Me.SimpleSeparator2.AllowHotTrack = False
        Me.SimpleSeparator2.CustomizationFormText = "SimpleSeparator2"
        Me.SimpleSeparator2.Location = New System.Drawing.Point(0, 170)
        Me.SimpleSeparator2.Name = "SimpleSeparator2"
        Me.SimpleSeparator2.Size = New System.Drawing.Size(463, 2)
        Me.SimpleSeparator2.Text = "SimpleSeparator2"
        '
        'SimpleSeparator3
        '
        Me.SimpleSeparator3.AllowHotTrack = False
        Me.SimpleSeparator3.CustomizationFormText = "SimpleSeparator3"
        Me.SimpleSeparator3.Location = New System.Drawing.Point(0, 107)
        Me.SimpleSeparator3.Name = "SimpleSeparator3"
        Me.SimpleSeparator3.Size = New System.Drawing.Size(463, 2)
        Me.SimpleSeparator3.Text = "SimpleSeparator3"
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.CustomizationFormText = "Purchase GRN Default Pay"
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 90)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(463, 17)
        Me.SimpleLabelItem1.Text = "Purchase GRN Default Pay"
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(127, 13)
        '
        'SimpleSeparator4
        '
        Me.SimpleSeparator4.AllowHotTrack = False
        Me.SimpleSeparator4.CustomizationFormText = "SimpleSeparator4"
        Me.SimpleSeparator4.Location = New System.Drawing.Point(0, 88)
        Me.SimpleSeparator4.Name = "SimpleSeparator4"
        Me.SimpleSeparator4.Size = New System.Drawing.Size(463, 2)
        Me.SimpleSeparator4.Text = "SimpleSeparator4"
        '
        'SimpleSeparator5
        '
        Me.SimpleSeparator5.AllowHotTrack = False
        Me.SimpleSeparator5.CustomizationFormText = "SimpleSeparator5"
        Me.SimpleSeparator5.Location = New System.Drawing.Point(0, 64)
        Me.SimpleSeparator5.Name = "SimpleSeparator5"
        Me.SimpleSeparator5.Size = New System.Drawing.Size(463, 2)
        Me.SimpleSeparator5.Text = "SimpleSeparator5"
        '
        'SimpleSeparator6
        '
        Me.SimpleSeparator6.AllowHotTrack = False
        Me.SimpleSeparator6.CustomizationFormText = "SimpleSeparator6"
        Me.SimpleSeparator6.Location = New System.Drawing.Point(0, 26)
        Me.SimpleSeparator6.Name = "SimpleSeparator6"
        Me.SimpleSeparator6.Size = New System.Drawing.Size(463, 2)
        Me.SimpleSeparator6.Text = "SimpleSeparator6"
        '
        'SimpleSeparator7
        '
        Me.SimpleSeparator7.AllowHotTrack = False
        Me.SimpleSeparator7.CustomizationFormText = "SimpleSeparator7"
        Me.SimpleSeparator7.Location = New System.Drawing.Point(463, 0)
        Me.SimpleSeparator7.Name = "SimpleSeparator7"
        Me.SimpleSeparator7.Size = New System.Drawing.Size(2, 894)
        Me.SimpleSeparator7.Text = "SimpleSeparator7"
        '
        'SimpleSeparator8
        '
        Me.SimpleSeparator8.AllowHotTrack = False
        Me.SimpleSeparator8.CustomizationFormText = "SimpleSeparator8"
        Me.SimpleSeparator8.Location = New System.Drawing.Point(0, 200)
        Me.SimpleSeparator8.Name = "SimpleSeparator8"
        Me.SimpleSeparator8.Size = New System.Drawing.Size(463, 2)
        Me.SimpleSeparator8.Text = "SimpleSeparator8"
        '
        'SimpleSeparator9
        '
        Me.SimpleSeparator9.AllowHotTrack = False
        Me.SimpleSeparator9.CustomizationFormText = "SimpleSeparator9"
        Me.SimpleSeparator9.Location = New System.Drawing.Point(0, 0)
        Me.SimpleSeparator9.Name = "SimpleSeparator9"
        Me.SimpleSeparator9.Size = New System.Drawing.Size(463, 2)
        Me.SimpleSeparator9.Text = "SimpleSeparator9"
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(231, 109)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(232, 61)
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(231, 172)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(232, 26)
        Me.EmptySpaceItem6.Text = "EmptySpaceItem6"
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'BackstageViewTabItem1
        '
        Me.BackstageViewTabItem1.Caption = "Whats New"
        Me.BackstageViewTabItem1.ContentControl = Me.BackstageViewClientControl1
        Me.BackstageViewTabItem1.Name = "BackstageViewTabItem1"
        Me.BackstageViewTabItem1.Selected = False
        '
        'TabItemSettings
        '
        Me.TabItemSettings.Caption = "Admin Settings"
        Me.TabItemSettings.ContentControl = Me.BackstageViewClientControl4
        Me.TabItemSettings.Name = "TabItemSettings"
        Me.TabItemSettings.Selected = True
        '
        'BackstageViewClientControl3
        '
        Me.BackstageViewClientControl3.Location = New System.Drawing.Point(188, 0)
        Me.BackstageViewClientControl3.Name = "BackstageViewClientControl3"
        Me.BackstageViewClientControl3.Size = New System.Drawing.Size(1215, 729)
        Me.BackstageViewClientControl3.TabIndex = 4
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "close-16x16.png")
        Me.ImageCollection1.Images.SetKeyName(1, "State_Validation_Valid.png")
        '
        'DocumentManager1
        '
        Me.DocumentManager1.MdiParent = Me
        Me.DocumentManager1.MenuManager = Me.RibbonControl
        Me.DocumentManager1.View = Me.TabbedView1
        Me.DocumentManager1.ViewCollection.AddRange(New DevExpress.XtraBars.Docking2010.Views.BaseView() {Me.TabbedView1})
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(230, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(622, 477)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 229)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(230, 248)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem6.CustomizationFormText = "GRN Default PayMode :"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 139)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(0, 64)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(193, 64)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(230, 64)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "GRN Default PayMode :"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(189, 16)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem4.CustomizationFormText = "Default Credit Card Bank Account"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 98)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(230, 41)
        Me.LayoutControlItem4.Text = "Default Credit Card Bank Account"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(189, 16)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 43)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(230, 55)
        Me.LayoutControlItem3.Text = "Default Location"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(189, 16)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem5.CustomizationFormText = "Default Company"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(230, 43)
        Me.LayoutControlItem5.Text = "Default Company"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(189, 16)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'MDIForm
        '
        Me.AllowMdiBar = True
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1533, 1058)
        Me.Controls.Add(Me.RibbonStatusBar)
        Me.Controls.Add(Me.bkstcontrol)
        Me.Controls.Add(Me.RibbonControl)
        Me.IsMdiContainer = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "MDIForm"
        Me.Ribbon = Me.RibbonControl
        Me.StatusBar = Me.RibbonStatusBar
        Me.Text = "Mypos"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GalleryDropDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BackstageViewClientControl2.ResumeLayout(False)
        Me.BackstageViewClientControl1.ResumeLayout(False)
        Me.bkstcontrol.ResumeLayout(False)
        Me.BackstageViewClientControl4.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.RGPaymode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupContainerEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageComboBoxEditLocation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollectionBackstage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCompanyProfile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
