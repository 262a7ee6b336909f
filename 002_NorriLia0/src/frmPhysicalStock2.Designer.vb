<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPhysicalStock2
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form Designer の初期化で必要です
    Private components As System.ComponentModel.IContainer

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPhysicalStock2))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.GridViewPOSFree = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumnM_TRID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnGetM_TRID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11MaterialName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12Qty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9MBarcode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9BatchCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridControlBilling = New DevExpress.XtraGrid.GridControl()
        Me.GridViewPOS = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMaterial = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnBatch = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnQty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditQty = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumnDiscount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnTax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEditTax = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumnTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSalesPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMRP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSalesManID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEditSalesManID = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumnOrder = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnStockQty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnAID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtSearchitems = New DevExpress.XtraEditors.TextEdit()
        Me.BarManagerPOSfrm = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.btnNew = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSave = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnRecentData = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnBillHold = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnprintLastbill = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRecentBill = New DevExpress.XtraBars.BarButtonItem()
        Me.BarChkWeighing = New DevExpress.XtraBars.BarCheckItem()
        Me.barbtnbreakoutweight = New DevExpress.XtraBars.BarCheckItem()
        Me.btndeleteall = New DevExpress.XtraBars.BarButtonItem()
        Me.btndeteleselect = New DevExpress.XtraBars.BarButtonItem()
        Me.btnloadbill = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtncustomerSelection = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCounterDenomination = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPrintrecentcounter = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnOtherDetails = New DevExpress.XtraBars.BarCheckItem()
        Me.barbtnSave_Suspense = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem6 = New DevExpress.XtraBars.BarSubItem()
        Me.barbtnLoadSuspense = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnDelete_Suspense = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumnBarcodeSearch = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnProduct = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMRPSearch = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSalesPriceSearch = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PopupContainerControl1 = New DevExpress.XtraEditors.PopupContainerControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtbarcodeNo = New DevExpress.XtraEditors.TextEdit()
        Me.btnAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEdit6 = New DevExpress.XtraEditors.TextEdit()
        Me.txtdicountperc = New DevExpress.XtraEditors.TextEdit()
        Me.txtdiscountamt = New DevExpress.XtraEditors.TextEdit()
        Me.cmbMaterialSearch = New DevExpress.XtraEditors.PopupContainerEdit()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemAdd = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItemMaterialSearch = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.AlertControlPOSGift = New DevExpress.XtraBars.Alerter.AlertControl(Me.components)
        Me.ImageCollectionGift = New DevExpress.Utils.ImageCollection(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        CType(Me.GridViewPOSFree, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlBilling, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewPOS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditQty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditTax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditSalesManID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSearchitems.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManagerPOSfrm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PopupContainerControl1.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtbarcodeNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdicountperc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdiscountamt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMaterialSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMaterialSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollectionGift, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridViewPOSFree
        '
        Me.GridViewPOSFree.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnM_TRID, Me.GridColumnGetM_TRID, Me.GridColumn11MaterialName, Me.GridColumn12Qty, Me.GridColumn9MBarcode, Me.GridColumn9BatchCode})
        Me.GridViewPOSFree.GridControl = Me.GridControlBilling
        Me.GridViewPOSFree.Name = "GridViewPOSFree"
        '
        'GridColumnM_TRID
        '
        Me.GridColumnM_TRID.Caption = "M_TRID"
        Me.GridColumnM_TRID.FieldName = "M_TRID"
        Me.GridColumnM_TRID.Name = "GridColumnM_TRID"
        '
        'GridColumnGetM_TRID
        '
        Me.GridColumnGetM_TRID.Caption = "GetM_TRID"
        Me.GridColumnGetM_TRID.FieldName = "GetM_TRID"
        Me.GridColumnGetM_TRID.Name = "GridColumnGetM_TRID"
        '
        'GridColumn11MaterialName
        '
        Me.GridColumn11MaterialName.Caption = "MaterialName"
        Me.GridColumn11MaterialName.FieldName = "MaterialName"
        Me.GridColumn11MaterialName.Name = "GridColumn11MaterialName"
        Me.GridColumn11MaterialName.Visible = True
        Me.GridColumn11MaterialName.VisibleIndex = 2
        '
        'GridColumn12Qty
        '
        Me.GridColumn12Qty.Caption = "Qty"
        Me.GridColumn12Qty.FieldName = "Qty"
        Me.GridColumn12Qty.Name = "GridColumn12Qty"
        Me.GridColumn12Qty.Visible = True
        Me.GridColumn12Qty.VisibleIndex = 3
        '
        'GridColumn9MBarcode
        '
        Me.GridColumn9MBarcode.Caption = "BarCode"
        Me.GridColumn9MBarcode.FieldName = "MBarcode"
        Me.GridColumn9MBarcode.Name = "GridColumn9MBarcode"
        Me.GridColumn9MBarcode.Visible = True
        Me.GridColumn9MBarcode.VisibleIndex = 0
        '
        'GridColumn9BatchCode
        '
        Me.GridColumn9BatchCode.Caption = "Batch Code"
        Me.GridColumn9BatchCode.FieldName = "BatchCode"
        Me.GridColumn9BatchCode.Name = "GridColumn9BatchCode"
        Me.GridColumn9BatchCode.Visible = True
        Me.GridColumn9BatchCode.VisibleIndex = 1
        '
        'GridControlBilling
        '
        Me.GridControlBilling.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridControlBilling.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridControlBilling.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridControlBilling.Font = New System.Drawing.Font("Tahoma", 10.0!)
        GridLevelNode1.LevelTemplate = Me.GridViewPOSFree
        GridLevelNode1.RelationName = "POSFree"
        Me.GridControlBilling.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.GridControlBilling.Location = New System.Drawing.Point(5, 58)
        Me.GridControlBilling.MainView = Me.GridViewPOS
        Me.GridControlBilling.Name = "GridControlBilling"
        Me.GridControlBilling.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEditTax, Me.RepositoryItemTextEditQty, Me.RepositoryItemLookUpEditSalesManID})
        Me.GridControlBilling.Size = New System.Drawing.Size(1085, 549)
        Me.GridControlBilling.TabIndex = 2
        Me.GridControlBilling.UseEmbeddedNavigator = True
        Me.GridControlBilling.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewPOS, Me.GridViewPOSFree})
        '
        'GridViewPOS
        '
        Me.GridViewPOS.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.GridViewPOS.Appearance.Row.Options.UseFont = True
        Me.GridViewPOS.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumnMaterial, Me.GridColumn3, Me.GridColumnBatch, Me.GridColumnQty, Me.GridColumnDiscount, Me.GridColumnTax, Me.GridColumnTotal, Me.GridColumnSalesPrice, Me.GridColumnMRP, Me.GridColumnSalesManID, Me.GridColumnOrder, Me.GridColumnStockQty, Me.GridColumnAID})
        Me.GridViewPOS.CustomizationFormBounds = New System.Drawing.Rectangle(1029, 249, 216, 178)
        StyleFormatCondition1.Column = Me.GridColumnQty
        Me.GridViewPOS.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridViewPOS.GridControl = Me.GridControlBilling
        Me.GridViewPOS.Name = "GridViewPOS"
        Me.GridViewPOS.OptionsSelection.MultiSelect = True
        Me.GridViewPOS.OptionsView.ShowFooter = True
        Me.GridViewPOS.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "S.No"
        Me.GridColumn1.FieldName = "SNo"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 42
        '
        'GridColumnMaterial
        '
        Me.GridColumnMaterial.Caption = "Material Name"
        Me.GridColumnMaterial.FieldName = "MaterialName"
        Me.GridColumnMaterial.Name = "GridColumnMaterial"
        Me.GridColumnMaterial.OptionsColumn.AllowEdit = False
        Me.GridColumnMaterial.Visible = True
        Me.GridColumnMaterial.VisibleIndex = 3
        Me.GridColumnMaterial.Width = 284
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Barcode"
        Me.GridColumn3.FieldName = "Barcode"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 1
        Me.GridColumn3.Width = 110
        '
        'GridColumnBatch
        '
        Me.GridColumnBatch.Caption = "Batch"
        Me.GridColumnBatch.FieldName = "Batch"
        Me.GridColumnBatch.Name = "GridColumnBatch"
        Me.GridColumnBatch.OptionsColumn.AllowEdit = False
        Me.GridColumnBatch.Visible = True
        Me.GridColumnBatch.VisibleIndex = 2
        Me.GridColumnBatch.Width = 73
        '
        'GridColumnQty
        '
        Me.GridColumnQty.Caption = "Quanity"
        Me.GridColumnQty.ColumnEdit = Me.RepositoryItemTextEditQty
        Me.GridColumnQty.FieldName = "Quantity"
        Me.GridColumnQty.Name = "GridColumnQty"
        Me.GridColumnQty.Visible = True
        Me.GridColumnQty.VisibleIndex = 6
        Me.GridColumnQty.Width = 90
        '
        'RepositoryItemTextEditQty
        '
        Me.RepositoryItemTextEditQty.AutoHeight = False
        Me.RepositoryItemTextEditQty.Mask.BeepOnError = True
        Me.RepositoryItemTextEditQty.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEditQty.Name = "RepositoryItemTextEditQty"
        '
        'GridColumnDiscount
        '
        Me.GridColumnDiscount.Caption = "Discount"
        Me.GridColumnDiscount.DisplayFormat.FormatString = "n2"
        Me.GridColumnDiscount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnDiscount.FieldName = "SaleDiscountamt"
        Me.GridColumnDiscount.GroupFormat.FormatString = "n2"
        Me.GridColumnDiscount.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnDiscount.Name = "GridColumnDiscount"
        Me.GridColumnDiscount.OptionsColumn.AllowEdit = False
        Me.GridColumnDiscount.Visible = True
        Me.GridColumnDiscount.VisibleIndex = 7
        Me.GridColumnDiscount.Width = 65
        '
        'GridColumnTax
        '
        Me.GridColumnTax.Caption = "Tax"
        Me.GridColumnTax.ColumnEdit = Me.RepositoryItemLookUpEditTax
        Me.GridColumnTax.FieldName = "STaxID"
        Me.GridColumnTax.Name = "GridColumnTax"
        Me.GridColumnTax.OptionsColumn.AllowEdit = False
        Me.GridColumnTax.Visible = True
        Me.GridColumnTax.VisibleIndex = 8
        Me.GridColumnTax.Width = 123
        '
        'RepositoryItemLookUpEditTax
        '
        Me.RepositoryItemLookUpEditTax.AutoHeight = False
        Me.RepositoryItemLookUpEditTax.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEditTax.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Taxheader", "Tax Header"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Taxpec", "Tax %")})
        Me.RepositoryItemLookUpEditTax.DisplayMember = "Taxheader"
        Me.RepositoryItemLookUpEditTax.Name = "RepositoryItemLookUpEditTax"
        Me.RepositoryItemLookUpEditTax.ValueMember = "THID"
        '
        'GridColumnTotal
        '
        Me.GridColumnTotal.Caption = "Total"
        Me.GridColumnTotal.DisplayFormat.FormatString = "n2"
        Me.GridColumnTotal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnTotal.FieldName = "TotalSales"
        Me.GridColumnTotal.GroupFormat.FormatString = "n2"
        Me.GridColumnTotal.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnTotal.Name = "GridColumnTotal"
        Me.GridColumnTotal.OptionsColumn.AllowEdit = False
        Me.GridColumnTotal.Visible = True
        Me.GridColumnTotal.VisibleIndex = 9
        Me.GridColumnTotal.Width = 109
        '
        'GridColumnSalesPrice
        '
        Me.GridColumnSalesPrice.Caption = "Sales Price"
        Me.GridColumnSalesPrice.DisplayFormat.FormatString = "n2"
        Me.GridColumnSalesPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnSalesPrice.FieldName = "SalesRate"
        Me.GridColumnSalesPrice.GroupFormat.FormatString = "n2"
        Me.GridColumnSalesPrice.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnSalesPrice.Name = "GridColumnSalesPrice"
        Me.GridColumnSalesPrice.OptionsColumn.AllowEdit = False
        Me.GridColumnSalesPrice.Visible = True
        Me.GridColumnSalesPrice.VisibleIndex = 5
        Me.GridColumnSalesPrice.Width = 97
        '
        'GridColumnMRP
        '
        Me.GridColumnMRP.Caption = "MRP"
        Me.GridColumnMRP.DisplayFormat.FormatString = "n2"
        Me.GridColumnMRP.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnMRP.FieldName = "MRP"
        Me.GridColumnMRP.GroupFormat.FormatString = "n2"
        Me.GridColumnMRP.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnMRP.Name = "GridColumnMRP"
        Me.GridColumnMRP.Visible = True
        Me.GridColumnMRP.VisibleIndex = 4
        Me.GridColumnMRP.Width = 66
        '
        'GridColumnSalesManID
        '
        Me.GridColumnSalesManID.Caption = "Sales Man"
        Me.GridColumnSalesManID.ColumnEdit = Me.RepositoryItemLookUpEditSalesManID
        Me.GridColumnSalesManID.FieldName = "SalesManID"
        Me.GridColumnSalesManID.Name = "GridColumnSalesManID"
        Me.GridColumnSalesManID.Width = 80
        '
        'RepositoryItemLookUpEditSalesManID
        '
        Me.RepositoryItemLookUpEditSalesManID.AutoHeight = False
        Me.RepositoryItemLookUpEditSalesManID.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEditSalesManID.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("St_ID", "St_ID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("St_Code", "Code"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("St_StaffName", "Staff Name")})
        Me.RepositoryItemLookUpEditSalesManID.DisplayMember = "St_StaffName"
        Me.RepositoryItemLookUpEditSalesManID.Name = "RepositoryItemLookUpEditSalesManID"
        Me.RepositoryItemLookUpEditSalesManID.NullText = ""
        Me.RepositoryItemLookUpEditSalesManID.ValueMember = "St_ID"
        '
        'GridColumnOrder
        '
        Me.GridColumnOrder.Caption = "Order"
        Me.GridColumnOrder.FieldName = "Order"
        Me.GridColumnOrder.Name = "GridColumnOrder"
        '
        'GridColumnStockQty
        '
        Me.GridColumnStockQty.Caption = "Stock"
        Me.GridColumnStockQty.FieldName = "S_Quantity"
        Me.GridColumnStockQty.Name = "GridColumnStockQty"
        Me.GridColumnStockQty.OptionsColumn.AllowEdit = False
        Me.GridColumnStockQty.Visible = True
        Me.GridColumnStockQty.VisibleIndex = 10
        '
        'GridColumnAID
        '
        Me.GridColumnAID.Caption = "AID"
        Me.GridColumnAID.FieldName = "A_ID"
        Me.GridColumnAID.Name = "GridColumnAID"
        '
        'txtSearchitems
        '
        Me.txtSearchitems.Location = New System.Drawing.Point(5, 5)
        Me.txtSearchitems.MenuManager = Me.BarManagerPOSfrm
        Me.txtSearchitems.Name = "txtSearchitems"
        Me.txtSearchitems.Size = New System.Drawing.Size(904, 20)
        Me.txtSearchitems.StyleController = Me.LayoutControl2
        Me.txtSearchitems.TabIndex = 1
        '
        'BarManagerPOSfrm
        '
        Me.BarManagerPOSfrm.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar3})
        Me.BarManagerPOSfrm.DockControls.Add(Me.barDockControlTop)
        Me.BarManagerPOSfrm.DockControls.Add(Me.barDockControlBottom)
        Me.BarManagerPOSfrm.DockControls.Add(Me.barDockControlLeft)
        Me.BarManagerPOSfrm.DockControls.Add(Me.barDockControlRight)
        Me.BarManagerPOSfrm.Form = Me
        Me.BarManagerPOSfrm.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarSubItem1, Me.BarButtonItem1, Me.btnNew, Me.btnSave, Me.barbtnBillHold, Me.barbtnprintLastbill, Me.BarStaticItem1, Me.BarButtonItem5, Me.btnRecentBill, Me.BarChkWeighing, Me.barbtnbreakoutweight, Me.btndeleteall, Me.btndeteleselect, Me.btnloadbill, Me.barbtncustomerSelection, Me.btnCounterDenomination, Me.btnPrintrecentcounter, Me.barbtnOtherDetails, Me.barbtnSave_Suspense, Me.BarSubItem6, Me.barbtnDelete_Suspense, Me.barbtnLoadSuspense, Me.barbtnRecentData, Me.barbtnRefresh, Me.BarButtonItem2})
        Me.BarManagerPOSfrm.MainMenu = Me.Bar3
        Me.BarManagerPOSfrm.MaxItemId = 46
        Me.BarManagerPOSfrm.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.RepositoryItemDateEdit1})
        '
        'Bar3
        '
        Me.Bar3.BarName = "Custom 3"
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnNew, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSave, True), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem2, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barbtnRecentData, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barbtnRefresh, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar3.OptionsBar.MultiLine = True
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "Tools"
        '
        'btnNew
        '
        Me.btnNew.Caption = "&New Bill"
        Me.btnNew.Glyph = CType(resources.GetObject("btnNew.Glyph"), System.Drawing.Image)
        Me.btnNew.Id = 3
        Me.btnNew.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys))
        Me.btnNew.LargeGlyph = CType(resources.GetObject("btnNew.LargeGlyph"), System.Drawing.Image)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipItem1.Text = "Ctrl+N"
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnNew.SuperTip = SuperToolTip1
        '
        'btnSave
        '
        Me.btnSave.Caption = "&Cash F3"
        Me.btnSave.Glyph = CType(resources.GetObject("btnSave.Glyph"), System.Drawing.Image)
        Me.btnSave.Id = 4
        Me.btnSave.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys))
        Me.btnSave.LargeGlyph = CType(resources.GetObject("btnSave.LargeGlyph"), System.Drawing.Image)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipItem2.Text = "Ctrl+S"
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.btnSave.SuperTip = SuperToolTip2
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Delete Record"
        Me.BarButtonItem2.Glyph = CType(resources.GetObject("BarButtonItem2.Glyph"), System.Drawing.Image)
        Me.BarButtonItem2.Id = 45
        Me.BarButtonItem2.LargeGlyph = CType(resources.GetObject("BarButtonItem2.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'barbtnRecentData
        '
        Me.barbtnRecentData.Caption = "Recent Data"
        Me.barbtnRecentData.Glyph = CType(resources.GetObject("barbtnRecentData.Glyph"), System.Drawing.Image)
        Me.barbtnRecentData.Id = 43
        Me.barbtnRecentData.LargeGlyph = CType(resources.GetObject("barbtnRecentData.LargeGlyph"), System.Drawing.Image)
        Me.barbtnRecentData.Name = "barbtnRecentData"
        '
        'barbtnRefresh
        '
        Me.barbtnRefresh.Caption = "Refresh"
        Me.barbtnRefresh.Glyph = CType(resources.GetObject("barbtnRefresh.Glyph"), System.Drawing.Image)
        Me.barbtnRefresh.Id = 44
        Me.barbtnRefresh.LargeGlyph = CType(resources.GetObject("barbtnRefresh.LargeGlyph"), System.Drawing.Image)
        Me.barbtnRefresh.Name = "barbtnRefresh"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(1095, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 646)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1095, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 622)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1095, 24)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 622)
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "File"
        Me.BarSubItem1.Id = 0
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Save"
        Me.BarButtonItem1.Id = 1
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'barbtnBillHold
        '
        Me.barbtnBillHold.Caption = "Bill Hold Ctrl+H"
        Me.barbtnBillHold.Id = 5
        Me.barbtnBillHold.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys))
        Me.barbtnBillHold.Name = "barbtnBillHold"
        ToolTipItem3.Text = "Ctrl+H"
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.barbtnBillHold.SuperTip = SuperToolTip3
        '
        'barbtnprintLastbill
        '
        Me.barbtnprintLastbill.Caption = "Print Last Bill"
        Me.barbtnprintLastbill.Id = 8
        Me.barbtnprintLastbill.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys))
        Me.barbtnprintLastbill.Name = "barbtnprintLastbill"
        ToolTipItem4.Text = "Ctrl+L"
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.barbtnprintLastbill.SuperTip = SuperToolTip4
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Powered by Evlatix Computers"
        Me.BarStaticItem1.Id = 13
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "BarButtonItem5"
        Me.BarButtonItem5.Id = 17
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'btnRecentBill
        '
        Me.btnRecentBill.Caption = "Load Last Bill"
        Me.btnRecentBill.Id = 22
        Me.btnRecentBill.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys))
        Me.btnRecentBill.Name = "btnRecentBill"
        ToolTipItem5.Text = "Ctrl+B"
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.btnRecentBill.SuperTip = SuperToolTip5
        '
        'BarChkWeighing
        '
        Me.BarChkWeighing.Caption = "Weighing"
        Me.BarChkWeighing.Id = 23
        Me.BarChkWeighing.Name = "BarChkWeighing"
        '
        'barbtnbreakoutweight
        '
        Me.barbtnbreakoutweight.Caption = "Breakout Weight"
        Me.barbtnbreakoutweight.Id = 24
        Me.barbtnbreakoutweight.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.NumPad1), System.Windows.Forms.Keys))
        Me.barbtnbreakoutweight.Name = "barbtnbreakoutweight"
        ToolTipTitleItem1.Text = "Ctrl+1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Weight Without Break"
        SuperToolTip6.Items.Add(ToolTipTitleItem1)
        Me.barbtnbreakoutweight.SuperTip = SuperToolTip6
        '
        'btndeleteall
        '
        Me.btndeleteall.Caption = "Delete All"
        Me.btndeleteall.Id = 29
        Me.btndeleteall.Name = "btndeleteall"
        '
        'btndeteleselect
        '
        Me.btndeteleselect.Caption = "Delete Selected Bill"
        Me.btndeteleselect.Id = 30
        Me.btndeteleselect.Name = "btndeteleselect"
        '
        'btnloadbill
        '
        Me.btnloadbill.Caption = "Load Selected Bill"
        Me.btnloadbill.Id = 31
        Me.btnloadbill.Name = "btnloadbill"
        '
        'barbtncustomerSelection
        '
        Me.barbtncustomerSelection.Caption = "Customer Selection"
        Me.barbtncustomerSelection.Id = 33
        Me.barbtncustomerSelection.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.NumPad2), System.Windows.Forms.Keys))
        Me.barbtncustomerSelection.Name = "barbtncustomerSelection"
        '
        'btnCounterDenomination
        '
        Me.btnCounterDenomination.Caption = "Counter Denomination"
        Me.btnCounterDenomination.Id = 35
        Me.btnCounterDenomination.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys))
        Me.btnCounterDenomination.Name = "btnCounterDenomination"
        '
        'btnPrintrecentcounter
        '
        Me.btnPrintrecentcounter.Caption = "Print Recent Counter Closing Report"
        Me.btnPrintrecentcounter.Id = 37
        Me.btnPrintrecentcounter.Name = "btnPrintrecentcounter"
        '
        'barbtnOtherDetails
        '
        Me.barbtnOtherDetails.Caption = "Other Details"
        Me.barbtnOtherDetails.Id = 38
        Me.barbtnOtherDetails.Name = "barbtnOtherDetails"
        '
        'barbtnSave_Suspense
        '
        Me.barbtnSave_Suspense.Caption = "Save"
        Me.barbtnSave_Suspense.Id = 39
        Me.barbtnSave_Suspense.Name = "barbtnSave_Suspense"
        '
        'BarSubItem6
        '
        Me.BarSubItem6.Caption = "Suspense"
        Me.BarSubItem6.Id = 40
        Me.BarSubItem6.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnSave_Suspense), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnLoadSuspense), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnDelete_Suspense)})
        Me.BarSubItem6.Name = "BarSubItem6"
        '
        'barbtnLoadSuspense
        '
        Me.barbtnLoadSuspense.Caption = "Load Suspense"
        Me.barbtnLoadSuspense.Id = 42
        Me.barbtnLoadSuspense.Name = "barbtnLoadSuspense"
        '
        'barbtnDelete_Suspense
        '
        Me.barbtnDelete_Suspense.Caption = "Delete"
        Me.barbtnDelete_Suspense.Id = 41
        Me.barbtnDelete_Suspense.Name = "barbtnDelete_Suspense"
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Default
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.GridControl1)
        Me.LayoutControl2.Controls.Add(Me.txtSearchitems)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.Root = Me.LayoutControlGroup3
        Me.LayoutControl2.Size = New System.Drawing.Size(914, 277)
        Me.LayoutControl2.TabIndex = 2
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(5, 29)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.MenuManager = Me.BarManagerPOSfrm
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(904, 243)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 15.0!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnBarcodeSearch, Me.GridColumnProduct, Me.GridColumnMRPSearch, Me.GridColumnSalesPriceSearch})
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
        Me.GridColumnBarcodeSearch.VisibleIndex = 0
        Me.GridColumnBarcodeSearch.Width = 290
        '
        'GridColumnProduct
        '
        Me.GridColumnProduct.Caption = "Product Name"
        Me.GridColumnProduct.FieldName = "MaterialName"
        Me.GridColumnProduct.Name = "GridColumnProduct"
        Me.GridColumnProduct.Visible = True
        Me.GridColumnProduct.VisibleIndex = 1
        Me.GridColumnProduct.Width = 586
        '
        'GridColumnMRPSearch
        '
        Me.GridColumnMRPSearch.Caption = "MRP"
        Me.GridColumnMRPSearch.FieldName = "MRPRate"
        Me.GridColumnMRPSearch.Name = "GridColumnMRPSearch"
        Me.GridColumnMRPSearch.Visible = True
        Me.GridColumnMRPSearch.VisibleIndex = 2
        Me.GridColumnMRPSearch.Width = 121
        '
        'GridColumnSalesPriceSearch
        '
        Me.GridColumnSalesPriceSearch.Caption = "Sales Price"
        Me.GridColumnSalesPriceSearch.FieldName = "SalesRate"
        Me.GridColumnSalesPriceSearch.Name = "GridColumnSalesPriceSearch"
        Me.GridColumnSalesPriceSearch.Visible = True
        Me.GridColumnSalesPriceSearch.VisibleIndex = 3
        Me.GridColumnSalesPriceSearch.Width = 167
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "LayoutControlGroup3"
        Me.LayoutControlGroup3.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem15, Me.LayoutControlItem16})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(914, 277)
        Me.LayoutControlGroup3.Text = "LayoutControlGroup3"
        Me.LayoutControlGroup3.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.txtSearchitems
        Me.LayoutControlItem15.CustomizationFormText = "LayoutControlItem15"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(908, 24)
        Me.LayoutControlItem15.Text = "LayoutControlItem15"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextToControlDistance = 0
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.GridControl1
        Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(908, 247)
        Me.LayoutControlItem16.Text = "LayoutControlItem16"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextToControlDistance = 0
        Me.LayoutControlItem16.TextVisible = False
        '
        'PopupContainerControl1
        '
        Me.PopupContainerControl1.AutoSize = True
        Me.PopupContainerControl1.Controls.Add(Me.LayoutControl2)
        Me.PopupContainerControl1.Location = New System.Drawing.Point(8, 111)
        Me.PopupContainerControl1.Name = "PopupContainerControl1"
        Me.PopupContainerControl1.Size = New System.Drawing.Size(914, 277)
        Me.PopupContainerControl1.TabIndex = 29
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.PopupContainerControl1)
        Me.LayoutControl1.Controls.Add(Me.txtbarcodeNo)
        Me.LayoutControl1.Controls.Add(Me.GridControlBilling)
        Me.LayoutControl1.Controls.Add(Me.btnAdd)
        Me.LayoutControl1.Controls.Add(Me.TextEdit6)
        Me.LayoutControl1.Controls.Add(Me.txtdicountperc)
        Me.LayoutControl1.Controls.Add(Me.txtdiscountamt)
        Me.LayoutControl1.Controls.Add(Me.cmbMaterialSearch)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem9, Me.LayoutControlItemAdd, Me.LayoutControlItem14})
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(772, 182, 250, 350)
        Me.LayoutControl1.Padding = New System.Windows.Forms.Padding(10)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1095, 622)
        Me.LayoutControl1.TabIndex = 9
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtbarcodeNo
        '
        Me.txtbarcodeNo.Location = New System.Drawing.Point(5, 92)
        Me.txtbarcodeNo.MenuManager = Me.BarManagerPOSfrm
        Me.txtbarcodeNo.Name = "txtbarcodeNo"
        Me.txtbarcodeNo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!, System.Drawing.FontStyle.Bold)
        Me.txtbarcodeNo.Properties.Appearance.Options.UseFont = True
        Me.txtbarcodeNo.Size = New System.Drawing.Size(282, 30)
        Me.txtbarcodeNo.StyleController = Me.LayoutControl1
        Me.txtbarcodeNo.TabIndex = 28
        '
        'btnAdd
        '
        Me.btnAdd.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnAdd.Appearance.Options.UseFont = True
        Me.btnAdd.Location = New System.Drawing.Point(8, 129)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(64, 23)
        Me.btnAdd.StyleController = Me.LayoutControl1
        Me.btnAdd.TabIndex = 8
        Me.btnAdd.Text = "Add"
        '
        'TextEdit6
        '
        Me.TextEdit6.EditValue = "0.00"
        Me.TextEdit6.Location = New System.Drawing.Point(618, 73)
        Me.TextEdit6.MenuManager = Me.BarManagerPOSfrm
        Me.TextEdit6.Name = "TextEdit6"
        Me.TextEdit6.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!, System.Drawing.FontStyle.Bold)
        Me.TextEdit6.Properties.Appearance.Options.UseFont = True
        Me.TextEdit6.Properties.Mask.BeepOnError = True
        Me.TextEdit6.Properties.Mask.EditMask = "n2"
        Me.TextEdit6.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit6.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TextEdit6.Size = New System.Drawing.Size(157, 30)
        Me.TextEdit6.StyleController = Me.LayoutControl1
        Me.TextEdit6.TabIndex = 7
        '
        'txtdicountperc
        '
        Me.txtdicountperc.EditValue = "0"
        Me.txtdicountperc.Location = New System.Drawing.Point(326, 464)
        Me.txtdicountperc.Name = "txtdicountperc"
        Me.txtdicountperc.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!, System.Drawing.FontStyle.Bold)
        Me.txtdicountperc.Properties.Appearance.Options.UseFont = True
        Me.txtdicountperc.Properties.Mask.BeepOnError = True
        Me.txtdicountperc.Properties.Mask.EditMask = "P2"
        Me.txtdicountperc.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtdicountperc.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtdicountperc.Size = New System.Drawing.Size(124, 30)
        Me.txtdicountperc.StyleController = Me.LayoutControl1
        Me.txtdicountperc.TabIndex = 7
        '
        'txtdiscountamt
        '
        Me.txtdiscountamt.EditValue = "0.00"
        Me.txtdiscountamt.Location = New System.Drawing.Point(128, 464)
        Me.txtdiscountamt.MenuManager = Me.BarManagerPOSfrm
        Me.txtdiscountamt.Name = "txtdiscountamt"
        Me.txtdiscountamt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!, System.Drawing.FontStyle.Bold)
        Me.txtdiscountamt.Properties.Appearance.Options.UseFont = True
        Me.txtdiscountamt.Properties.Mask.BeepOnError = True
        Me.txtdiscountamt.Properties.Mask.EditMask = "n2"
        Me.txtdiscountamt.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtdiscountamt.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtdiscountamt.Size = New System.Drawing.Size(106, 30)
        Me.txtdiscountamt.StyleController = Me.LayoutControl1
        Me.txtdiscountamt.TabIndex = 4
        '
        'cmbMaterialSearch
        '
        Me.cmbMaterialSearch.EditValue = ""
        Me.cmbMaterialSearch.Location = New System.Drawing.Point(5, 24)
        Me.cmbMaterialSearch.Name = "cmbMaterialSearch"
        Me.cmbMaterialSearch.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.cmbMaterialSearch.Properties.Appearance.Options.UseFont = True
        Me.cmbMaterialSearch.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbMaterialSearch.Properties.EditValueChangedDelay = 1000
        Me.cmbMaterialSearch.Properties.PopupControl = Me.PopupContainerControl1
        Me.cmbMaterialSearch.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbMaterialSearch.Size = New System.Drawing.Size(1085, 30)
        Me.cmbMaterialSearch.StyleController = Me.LayoutControl1
        Me.cmbMaterialSearch.TabIndex = 27
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 15.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(265, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(451, 78)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(451, 78)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(451, 78)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Net Amount :"
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(133, 24)
        Me.LayoutControlItem3.TextToControlDistance = 0
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem9.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem9.Control = Me.TextEdit6
        Me.LayoutControlItem9.CustomizationFormText = "Quantity :"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(543, 68)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(231, 34)
        Me.LayoutControlItem9.Text = "Quantity :"
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(65, 16)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlItemAdd
        '
        Me.LayoutControlItemAdd.Control = Me.btnAdd
        Me.LayoutControlItemAdd.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItemAdd.Location = New System.Drawing.Point(0, 121)
        Me.LayoutControlItemAdd.MaxSize = New System.Drawing.Size(74, 33)
        Me.LayoutControlItemAdd.MinSize = New System.Drawing.Size(74, 33)
        Me.LayoutControlItemAdd.Name = "LayoutControlItemAdd"
        Me.LayoutControlItemAdd.Size = New System.Drawing.Size(74, 33)
        Me.LayoutControlItemAdd.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemAdd.Spacing = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.LayoutControlItemAdd.Text = "LayoutControlItemAdd"
        Me.LayoutControlItemAdd.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemAdd.TextToControlDistance = 0
        Me.LayoutControlItemAdd.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LayoutControlItem14.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem14.Control = Me.txtbarcodeNo
        Me.LayoutControlItem14.CustomizationFormText = "Barcode"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 68)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(286, 53)
        Me.LayoutControlItem14.Text = "Barcode"
        Me.LayoutControlItem14.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(120, 16)
        Me.LayoutControlItem14.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemMaterialSearch, Me.LayoutControlItem10, Me.EmptySpaceItem7})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1095, 622)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemMaterialSearch
        '
        Me.LayoutControlItemMaterialSearch.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LayoutControlItemMaterialSearch.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItemMaterialSearch.Control = Me.cmbMaterialSearch
        Me.LayoutControlItemMaterialSearch.CustomizationFormText = "Material Search :"
        Me.LayoutControlItemMaterialSearch.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemMaterialSearch.Name = "LayoutControlItemMaterialSearch"
        Me.LayoutControlItemMaterialSearch.Size = New System.Drawing.Size(1089, 53)
        Me.LayoutControlItemMaterialSearch.Text = "Material Search :"
        Me.LayoutControlItemMaterialSearch.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItemMaterialSearch.TextSize = New System.Drawing.Size(99, 16)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.GridControlBilling
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 53)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(1089, 553)
        Me.LayoutControlItem10.Text = "LayoutControlItem10"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 606)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(1089, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'AlertControlPOSGift
        '
        Me.AlertControlPOSGift.AutoFormDelay = 3000
        Me.AlertControlPOSGift.FormLocation = DevExpress.XtraBars.Alerter.AlertFormLocation.TopLeft
        Me.AlertControlPOSGift.FormShowingEffect = DevExpress.XtraBars.Alerter.AlertFormShowingEffect.SlideVertical
        '
        'ImageCollectionGift
        '
        Me.ImageCollectionGift.ImageSize = New System.Drawing.Size(48, 48)
        Me.ImageCollectionGift.ImageStream = CType(resources.GetObject("ImageCollectionGift.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Main menu"
        '
        'frmPhysicalStock2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1095, 646)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "frmPhysicalStock2"
        Me.Text = "frmPhysicalStock2"
        CType(Me.GridViewPOSFree, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlBilling, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewPOS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditQty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditTax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditSalesManID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSearchitems.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManagerPOSfrm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PopupContainerControl1.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        Me.LayoutControl1.PerformLayout()
        CType(Me.txtbarcodeNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdicountperc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdiscountamt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMaterialSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemAdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMaterialSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollectionGift, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtSearchitems As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BarManagerPOSfrm As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents btnNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnRecentData As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents PopupContainerControl1 As DevExpress.XtraEditors.PopupContainerControl
    Friend WithEvents LayoutControl2 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumnBarcodeSearch As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnProduct As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnMRPSearch As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSalesPriceSearch As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtbarcodeNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GridControlBilling As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewPOSFree As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumnM_TRID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnGetM_TRID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11MaterialName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12Qty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9MBarcode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9BatchCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridViewPOS As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnMaterial As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnBatch As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnQty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEditQty As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridColumnDiscount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnTax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEditTax As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridColumnTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSalesPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnMRP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSalesManID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEditSalesManID As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridColumnOrder As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnStockQty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnAID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextEdit6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtdicountperc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtdiscountamt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbMaterialSearch As DevExpress.XtraEditors.PopupContainerEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItemAdd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItemMaterialSearch As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnBillHold As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnprintLastbill As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRecentBill As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarChkWeighing As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents barbtnbreakoutweight As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents btndeleteall As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btndeteleselect As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnloadbill As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtncustomerSelection As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCounterDenomination As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPrintrecentcounter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnOtherDetails As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents barbtnSave_Suspense As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem6 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents barbtnLoadSuspense As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnDelete_Suspense As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents AlertControlPOSGift As DevExpress.XtraBars.Alerter.AlertControl
    Friend WithEvents ImageCollectionGift As DevExpress.Utils.ImageCollection
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
End Class
