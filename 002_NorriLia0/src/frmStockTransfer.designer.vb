<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStockTransfer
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
        Me.RepositoryItemCheckEditchek = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemTextEditQtyF = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.cmbLocationfrom = New DevExpress.XtraEditors.LookUpEdit()
        Me.LayoutControlStockTransfer = New DevExpress.XtraLayout.LayoutControl()
        Me.btnNext = New DevExpress.XtraEditors.SimpleButton()
        Me.btnsearchto = New DevExpress.XtraEditors.SimpleButton()
        Me.btnsearchfrm = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControlto = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn32 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn34 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn35 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn36 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn37 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn38 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn39 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn40 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn41 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridControlfrom = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumnChk = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMBarcode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBatchCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMaterialName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBrandName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMaterialCategory = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMSize = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BandedGridColumnColor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BandedGridColumnDesing = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQSize = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnQty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMRPRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPurchaseRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSalesRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnWholesaleRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnExpDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmblocationto = New DevExpress.XtraEditors.LookUpEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.RepositoryItemCheckEditchek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditQtyF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLocationfrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlStockTransfer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControlStockTransfer.SuspendLayout()
        CType(Me.GridControlto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlfrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmblocationto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RepositoryItemCheckEditchek
        '
        Me.RepositoryItemCheckEditchek.AutoHeight = False
        Me.RepositoryItemCheckEditchek.Caption = "Check"
        Me.RepositoryItemCheckEditchek.LookAndFeel.SkinName = "Metropolis"
        Me.RepositoryItemCheckEditchek.Name = "RepositoryItemCheckEditchek"
        Me.RepositoryItemCheckEditchek.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        Me.RepositoryItemCheckEditchek.ValueChecked = CType(1, Object)
        Me.RepositoryItemCheckEditchek.ValueUnchecked = CType(0, Object)
        '
        'RepositoryItemTextEditQtyF
        '
        Me.RepositoryItemTextEditQtyF.AutoHeight = False
        Me.RepositoryItemTextEditQtyF.Mask.EditMask = "n3"
        Me.RepositoryItemTextEditQtyF.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEditQtyF.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEditQtyF.Name = "RepositoryItemTextEditQtyF"
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cmbLocationfrom
        Me.LayoutControlItem3.CustomizationFormText = "Location :"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(499, 26)
        Me.LayoutControlItem3.Text = "Location :"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(47, 13)
        '
        'cmbLocationfrom
        '
        Me.cmbLocationfrom.EditValue = ""
        Me.cmbLocationfrom.Location = New System.Drawing.Point(64, 33)
        Me.cmbLocationfrom.Name = "cmbLocationfrom"
        Me.cmbLocationfrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbLocationfrom.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LID", "LID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LocationName", "Location Name"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LocationType", "Type")})
        Me.cmbLocationfrom.Properties.DisplayMember = "LocationName"
        Me.cmbLocationfrom.Properties.NullText = ""
        Me.cmbLocationfrom.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbLocationfrom.Properties.ValueMember = "LID"
        Me.cmbLocationfrom.Size = New System.Drawing.Size(445, 20)
        Me.cmbLocationfrom.StyleController = Me.LayoutControlStockTransfer
        Me.cmbLocationfrom.TabIndex = 33
        '
        'LayoutControlStockTransfer
        '
        Me.LayoutControlStockTransfer.Controls.Add(Me.btnNext)
        Me.LayoutControlStockTransfer.Controls.Add(Me.btnsearchto)
        Me.LayoutControlStockTransfer.Controls.Add(Me.btnsearchfrm)
        Me.LayoutControlStockTransfer.Controls.Add(Me.GridControlto)
        Me.LayoutControlStockTransfer.Controls.Add(Me.GridControlfrom)
        Me.LayoutControlStockTransfer.Controls.Add(Me.cmbLocationfrom)
        Me.LayoutControlStockTransfer.Controls.Add(Me.cmblocationto)
        Me.LayoutControlStockTransfer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControlStockTransfer.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlStockTransfer.Name = "LayoutControlStockTransfer"
        Me.LayoutControlStockTransfer.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(895, 222, 250, 350)
        Me.LayoutControlStockTransfer.Root = Me.LayoutControlGroup1
        Me.LayoutControlStockTransfer.Size = New System.Drawing.Size(1157, 763)
        Me.LayoutControlStockTransfer.TabIndex = 1
        Me.LayoutControlStockTransfer.Text = "Stock Transfer"
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(596, 364)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(44, 36)
        Me.btnNext.StyleController = Me.LayoutControlStockTransfer
        Me.btnNext.TabIndex = 37
        Me.btnNext.Text = ">>"
        '
        'btnsearchto
        '
        Me.btnsearchto.Location = New System.Drawing.Point(1077, 33)
        Me.btnsearchto.Name = "btnsearchto"
        Me.btnsearchto.Size = New System.Drawing.Size(66, 22)
        Me.btnsearchto.StyleController = Me.LayoutControlStockTransfer
        Me.btnsearchto.TabIndex = 36
        Me.btnsearchto.Text = "Search"
        '
        'btnsearchfrm
        '
        Me.btnsearchfrm.Location = New System.Drawing.Point(513, 33)
        Me.btnsearchfrm.Name = "btnsearchfrm"
        Me.btnsearchfrm.Size = New System.Drawing.Size(72, 22)
        Me.btnsearchfrm.StyleController = Me.LayoutControlStockTransfer
        Me.btnsearchfrm.TabIndex = 35
        Me.btnsearchfrm.Text = "Search"
        '
        'GridControlto
        '
        Me.GridControlto.Location = New System.Drawing.Point(651, 59)
        Me.GridControlto.MainView = Me.GridView2
        Me.GridControlto.Name = "GridControlto"
        Me.GridControlto.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1})
        Me.GridControlto.Size = New System.Drawing.Size(492, 690)
        Me.GridControlto.TabIndex = 3
        Me.GridControlto.UseEmbeddedNavigator = True
        Me.GridControlto.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn31, Me.GridColumn32, Me.GridColumn33, Me.GridColumn34, Me.GridColumn35, Me.GridColumn36, Me.GridColumn37, Me.GridColumn38, Me.GridColumn39, Me.GridColumn40, Me.GridColumn41})
        Me.GridView2.GridControl = Me.GridControlto
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsView.ShowAutoFilterRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        '
        'GridColumn31
        '
        Me.GridColumn31.Caption = ":"
        Me.GridColumn31.FieldName = "chk"
        Me.GridColumn31.Name = "GridColumn31"
        '
        'GridColumn32
        '
        Me.GridColumn32.Caption = "Barcode"
        Me.GridColumn32.FieldName = "MBarcode"
        Me.GridColumn32.Name = "GridColumn32"
        Me.GridColumn32.Visible = True
        Me.GridColumn32.VisibleIndex = 0
        Me.GridColumn32.Width = 77
        '
        'GridColumn33
        '
        Me.GridColumn33.Caption = "Batch Code"
        Me.GridColumn33.FieldName = "BatchCode"
        Me.GridColumn33.Name = "GridColumn33"
        Me.GridColumn33.Visible = True
        Me.GridColumn33.VisibleIndex = 1
        Me.GridColumn33.Width = 77
        '
        'GridColumn34
        '
        Me.GridColumn34.Caption = "Product"
        Me.GridColumn34.FieldName = "MaterialName"
        Me.GridColumn34.Name = "GridColumn34"
        Me.GridColumn34.Visible = True
        Me.GridColumn34.VisibleIndex = 2
        Me.GridColumn34.Width = 77
        '
        'GridColumn35
        '
        Me.GridColumn35.Caption = "Brand"
        Me.GridColumn35.FieldName = "BrandName"
        Me.GridColumn35.Name = "GridColumn35"
        Me.GridColumn35.Visible = True
        Me.GridColumn35.VisibleIndex = 3
        Me.GridColumn35.Width = 77
        '
        'GridColumn36
        '
        Me.GridColumn36.Caption = "Category"
        Me.GridColumn36.FieldName = "MaterialCategory"
        Me.GridColumn36.Name = "GridColumn36"
        Me.GridColumn36.Visible = True
        Me.GridColumn36.VisibleIndex = 4
        Me.GridColumn36.Width = 77
        '
        'GridColumn37
        '
        Me.GridColumn37.Caption = "Size"
        Me.GridColumn37.FieldName = "MSize"
        Me.GridColumn37.Name = "GridColumn37"
        Me.GridColumn37.Width = 77
        '
        'GridColumn38
        '
        Me.GridColumn38.Caption = "Color"
        Me.GridColumn38.Name = "GridColumn38"
        '
        'GridColumn39
        '
        Me.GridColumn39.Caption = "Design"
        Me.GridColumn39.Name = "GridColumn39"
        '
        'GridColumn40
        '
        Me.GridColumn40.Caption = "Available Qty"
        Me.GridColumn40.FieldName = "S_Quantity"
        Me.GridColumn40.Name = "GridColumn40"
        Me.GridColumn40.Visible = True
        Me.GridColumn40.VisibleIndex = 5
        Me.GridColumn40.Width = 77
        '
        'GridColumn41
        '
        Me.GridColumn41.Caption = "Qty"
        Me.GridColumn41.Name = "GridColumn41"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Mask.EditMask = "n3"
        Me.RepositoryItemTextEdit1.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEdit1.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'GridControlfrom
        '
        Me.GridControlfrom.Location = New System.Drawing.Point(14, 59)
        Me.GridControlfrom.MainView = Me.GridView1
        Me.GridControlfrom.Name = "GridControlfrom"
        Me.GridControlfrom.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEditQtyF, Me.RepositoryItemCheckEditchek})
        Me.GridControlfrom.Size = New System.Drawing.Size(571, 690)
        Me.GridControlfrom.TabIndex = 2
        Me.GridControlfrom.UseEmbeddedNavigator = True
        Me.GridControlfrom.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnChk, Me.colMBarcode, Me.colBatchCode, Me.colMaterialName, Me.colBrandName, Me.colMaterialCategory, Me.colMSize, Me.BandedGridColumnColor, Me.BandedGridColumnDesing, Me.colQSize, Me.GridColumnQty, Me.GridColumnMRPRate, Me.GridColumnPurchaseRate, Me.GridColumnSalesRate, Me.GridColumnWholesaleRate, Me.GridColumnExpDate})
        Me.GridView1.GridControl = Me.GridControlfrom
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowFooter = True
        '
        'GridColumnChk
        '
        Me.GridColumnChk.Caption = ":"
        Me.GridColumnChk.ColumnEdit = Me.RepositoryItemCheckEditchek
        Me.GridColumnChk.FieldName = "chk"
        Me.GridColumnChk.Name = "GridColumnChk"
        Me.GridColumnChk.Visible = True
        Me.GridColumnChk.VisibleIndex = 0
        '
        'colMBarcode
        '
        Me.colMBarcode.Caption = "Barcode"
        Me.colMBarcode.FieldName = "MBarcode"
        Me.colMBarcode.Name = "colMBarcode"
        Me.colMBarcode.OptionsColumn.AllowEdit = False
        Me.colMBarcode.Visible = True
        Me.colMBarcode.VisibleIndex = 1
        Me.colMBarcode.Width = 77
        '
        'colBatchCode
        '
        Me.colBatchCode.Caption = "Batch Code"
        Me.colBatchCode.FieldName = "BatchCode"
        Me.colBatchCode.Name = "colBatchCode"
        Me.colBatchCode.OptionsColumn.AllowEdit = False
        Me.colBatchCode.Visible = True
        Me.colBatchCode.VisibleIndex = 2
        Me.colBatchCode.Width = 77
        '
        'colMaterialName
        '
        Me.colMaterialName.Caption = "Products"
        Me.colMaterialName.FieldName = "MaterialName"
        Me.colMaterialName.Name = "colMaterialName"
        Me.colMaterialName.OptionsColumn.AllowEdit = False
        Me.colMaterialName.Visible = True
        Me.colMaterialName.VisibleIndex = 3
        Me.colMaterialName.Width = 77
        '
        'colBrandName
        '
        Me.colBrandName.Caption = "Brand Name"
        Me.colBrandName.FieldName = "BrandName"
        Me.colBrandName.Name = "colBrandName"
        Me.colBrandName.OptionsColumn.AllowEdit = False
        Me.colBrandName.Width = 77
        '
        'colMaterialCategory
        '
        Me.colMaterialCategory.Caption = "Category"
        Me.colMaterialCategory.FieldName = "MaterialCategory"
        Me.colMaterialCategory.Name = "colMaterialCategory"
        Me.colMaterialCategory.OptionsColumn.AllowEdit = False
        Me.colMaterialCategory.Width = 77
        '
        'colMSize
        '
        Me.colMSize.Caption = "Size"
        Me.colMSize.FieldName = "MSize"
        Me.colMSize.Name = "colMSize"
        Me.colMSize.OptionsColumn.AllowEdit = False
        Me.colMSize.Width = 77
        '
        'BandedGridColumnColor
        '
        Me.BandedGridColumnColor.Caption = "Color"
        Me.BandedGridColumnColor.FieldName = "C_Colorname"
        Me.BandedGridColumnColor.Name = "BandedGridColumnColor"
        Me.BandedGridColumnColor.OptionsColumn.AllowEdit = False
        '
        'BandedGridColumnDesing
        '
        Me.BandedGridColumnDesing.Caption = "Design"
        Me.BandedGridColumnDesing.FieldName = "DesignName"
        Me.BandedGridColumnDesing.Name = "BandedGridColumnDesing"
        Me.BandedGridColumnDesing.OptionsColumn.AllowEdit = False
        '
        'colQSize
        '
        Me.colQSize.Caption = "Available Qty"
        Me.colQSize.FieldName = "S_Quantity"
        Me.colQSize.Name = "colQSize"
        Me.colQSize.OptionsColumn.AllowEdit = False
        Me.colQSize.Visible = True
        Me.colQSize.VisibleIndex = 7
        Me.colQSize.Width = 77
        '
        'GridColumnQty
        '
        Me.GridColumnQty.Caption = "Qty"
        Me.GridColumnQty.ColumnEdit = Me.RepositoryItemTextEditQtyF
        Me.GridColumnQty.FieldName = "Qty"
        Me.GridColumnQty.Name = "GridColumnQty"
        Me.GridColumnQty.Visible = True
        Me.GridColumnQty.VisibleIndex = 8
        '
        'GridColumnMRPRate
        '
        Me.GridColumnMRPRate.Caption = "MRP"
        Me.GridColumnMRPRate.FieldName = "MRPRate"
        Me.GridColumnMRPRate.Name = "GridColumnMRPRate"
        Me.GridColumnMRPRate.OptionsColumn.AllowEdit = False
        Me.GridColumnMRPRate.Visible = True
        Me.GridColumnMRPRate.VisibleIndex = 6
        '
        'GridColumnPurchaseRate
        '
        Me.GridColumnPurchaseRate.Caption = "PP"
        Me.GridColumnPurchaseRate.FieldName = "PurchaseRate"
        Me.GridColumnPurchaseRate.Name = "GridColumnPurchaseRate"
        Me.GridColumnPurchaseRate.OptionsColumn.AllowEdit = False
        Me.GridColumnPurchaseRate.Visible = True
        Me.GridColumnPurchaseRate.VisibleIndex = 4
        '
        'GridColumnSalesRate
        '
        Me.GridColumnSalesRate.Caption = "SP"
        Me.GridColumnSalesRate.FieldName = "SalesRate"
        Me.GridColumnSalesRate.Name = "GridColumnSalesRate"
        Me.GridColumnSalesRate.OptionsColumn.AllowEdit = False
        Me.GridColumnSalesRate.Visible = True
        Me.GridColumnSalesRate.VisibleIndex = 5
        '
        'GridColumnWholesaleRate
        '
        Me.GridColumnWholesaleRate.Caption = "Wholesale Rate"
        Me.GridColumnWholesaleRate.FieldName = "WholesaleRate"
        Me.GridColumnWholesaleRate.Name = "GridColumnWholesaleRate"
        Me.GridColumnWholesaleRate.OptionsColumn.AllowEdit = False
        '
        'GridColumnExpDate
        '
        Me.GridColumnExpDate.Caption = "ExpDate"
        Me.GridColumnExpDate.FieldName = "ExpDate"
        Me.GridColumnExpDate.Name = "GridColumnExpDate"
        Me.GridColumnExpDate.OptionsColumn.AllowEdit = False
        '
        'cmblocationto
        '
        Me.cmblocationto.EditValue = ""
        Me.cmblocationto.Location = New System.Drawing.Point(701, 33)
        Me.cmblocationto.Name = "cmblocationto"
        Me.cmblocationto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmblocationto.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LID", "LID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LocationName", "Location Name"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LocationType", "Type")})
        Me.cmblocationto.Properties.DisplayMember = "LocationName"
        Me.cmblocationto.Properties.NullText = ""
        Me.cmblocationto.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmblocationto.Properties.ValueMember = "LID"
        Me.cmblocationto.Size = New System.Drawing.Size(372, 20)
        Me.cmblocationto.StyleController = Me.LayoutControlStockTransfer
        Me.cmblocationto.TabIndex = 34
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayoutControlItem8})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1157, 763)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "From Location"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem1, Me.LayoutControlItem5})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(589, 753)
        Me.LayoutControlGroup2.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.LayoutControlGroup2.Text = "From Location"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridControlfrom
        Me.LayoutControlItem1.CustomizationFormText = "From Location"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(575, 694)
        Me.LayoutControlItem1.Text = "From Location"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnsearchfrm
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(499, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(76, 26)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(76, 26)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(76, 26)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "To Location"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem2, Me.LayoutControlItem6})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(637, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(510, 753)
        Me.LayoutControlGroup3.Spacing = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.LayoutControlGroup3.Text = "To Location"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.cmblocationto
        Me.LayoutControlItem4.CustomizationFormText = "Location :"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(426, 26)
        Me.LayoutControlItem4.Text = "Location :"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(47, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.GridControlto
        Me.LayoutControlItem2.CustomizationFormText = "To Location"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(496, 694)
        Me.LayoutControlItem2.Text = "To Location"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnsearchto
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(426, 0)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(70, 26)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(70, 26)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(70, 26)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(589, 397)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(48, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(48, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(48, 356)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(589, 0)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(48, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(48, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(48, 357)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.btnNext
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(589, 357)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(48, 0)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(48, 26)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(48, 40)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "LayoutControlItem8"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "Design Name"
        Me.GridColumn23.FieldName = "DesignName"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 5
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Brand Name"
        Me.GridColumn22.FieldName = "BrandName"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 4
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Category"
        Me.GridColumn21.FieldName = "MaterialCategory"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 3
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Material Name"
        Me.GridColumn20.FieldName = "MaterialName"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 2
        Me.GridColumn20.Width = 77
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Barcode"
        Me.GridColumn19.FieldName = "MBarcode"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 0
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Material Code"
        Me.GridColumn18.FieldName = "MaterialCode"
        Me.GridColumn18.Name = "GridColumn18"
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "M_ID"
        Me.GridColumn8.FieldName = "M_ID"
        Me.GridColumn8.Name = "GridColumn8"
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "M_TRID"
        Me.GridColumn7.FieldName = "M_TRID"
        Me.GridColumn7.Name = "GridColumn7"
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Color"
        Me.GridColumn24.FieldName = "C_Colorname"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 6
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Batch Code"
        Me.GridColumn17.FieldName = "BatchCode"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 1
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "Size"
        Me.GridColumn25.FieldName = "MSize"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 7
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btnsearchfrm
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(377, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(76, 26)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(76, 26)
        Me.LayoutControlItem7.Name = "LayoutControlItem5"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(76, 26)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "LayoutControlItem5"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Wholesale Rate"
        Me.GridColumn16.FieldName = "WholesaleRate"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 11
        Me.GridColumn16.Width = 84
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Sales Rate"
        Me.GridColumn15.FieldName = "SalesRate"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 10
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "MRP Rate"
        Me.GridColumn14.FieldName = "MRPRate"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 9
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Unit"
        Me.GridColumn13.FieldName = "UnitName"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 8
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Size"
        Me.GridColumn12.FieldName = "MSize"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 7
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Color"
        Me.GridColumn11.FieldName = "C_Colorname"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 6
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Design Name"
        Me.GridColumn10.FieldName = "DesignName"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 5
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Brand Name"
        Me.GridColumn9.FieldName = "BrandName"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 4
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Category"
        Me.GridColumn6.FieldName = "MaterialCategory"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 3
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Material Name"
        Me.GridColumn5.FieldName = "MaterialName"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 2
        Me.GridColumn5.Width = 77
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Barcode"
        Me.GridColumn4.FieldName = "MBarcode"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 0
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Material Code"
        Me.GridColumn3.FieldName = "MaterialCode"
        Me.GridColumn3.Name = "GridColumn3"
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "M_ID"
        Me.GridColumn2.FieldName = "M_ID"
        Me.GridColumn2.Name = "GridColumn2"
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "M_TRID"
        Me.GridColumn1.FieldName = "M_TRID"
        Me.GridColumn1.Name = "GridColumn1"
        '
        'GridColumn30
        '
        Me.GridColumn30.Caption = "Batch Code"
        Me.GridColumn30.FieldName = "BatchCode"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 1
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "Wholesale Rate"
        Me.GridColumn29.FieldName = "WholesaleRate"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 11
        Me.GridColumn29.Width = 84
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "Sales Rate"
        Me.GridColumn28.FieldName = "SalesRate"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 10
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "Unit"
        Me.GridColumn26.FieldName = "UnitName"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 8
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "MRP Rate"
        Me.GridColumn27.FieldName = "MRPRate"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 9
        '
        'frmStockTransfer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1157, 763)
        Me.Controls.Add(Me.LayoutControlStockTransfer)
        Me.Name = "frmStockTransfer"
        Me.Text = "StockTransfer"
        CType(Me.RepositoryItemCheckEditchek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditQtyF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLocationfrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlStockTransfer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControlStockTransfer.ResumeLayout(False)
        CType(Me.GridControlto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlfrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmblocationto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmbLocationfrom As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlStockTransfer As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents btnNext As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnsearchto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnsearchfrm As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControlto As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn31 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn32 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn33 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn34 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn35 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn36 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn37 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn38 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn39 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn40 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn41 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridControlfrom As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumnChk As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEditchek As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colMBarcode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBatchCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMaterialName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBrandName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMaterialCategory As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMSize As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BandedGridColumnColor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BandedGridColumnDesing As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQSize As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnQty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEditQtyF As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridColumnMRPRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnPurchaseRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSalesRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnWholesaleRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnExpDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmblocationto As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn24 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn25 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn30 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn29 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn28 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn26 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn27 As DevExpress.XtraGrid.Columns.GridColumn
End Class
