Partial Class MDIForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents bbtntaxmaster As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarbtnBillcounter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnPOSSetting As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnpos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnSalesOrder As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnLock As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup7 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarbtnTaxmaster As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnheadermaster As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnLedgerEntry As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnLedgerReport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnDaybook As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup8 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents AlertControl1 As DevExpress.XtraBars.Alerter.AlertControl
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents DocumentManager1 As DevExpress.XtraBars.Docking2010.DocumentManager
    Friend WithEvents TabbedView1 As DevExpress.XtraBars.Docking2010.Views.Tabbed.TabbedView
    Friend WithEvents bbtnCountry As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbtnstate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbtnlocation As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup9 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup10 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents barbtncustomerpoint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup11 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents barbtncalcSettings As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnPhyiscalStock As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnPaymentReceipt As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnJournalReport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtntrailbalance As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BackstageViewClientControl4 As DevExpress.XtraBars.Ribbon.BackstageViewClientControl
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents cmbCompanyProfile As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents TabItemSettings As DevExpress.XtraBars.Ribbon.BackstageViewTabItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ImageCollectionBackstage As DevExpress.Utils.ImageCollection
    Friend WithEvents RGPaymode As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents PopupContainerEdit1 As DevExpress.XtraEditors.PopupContainerEdit
    Friend WithEvents ImageComboBoxEditLocation As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem

End Class
