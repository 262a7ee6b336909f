<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MSearch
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
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Column2M_ID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnOk = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtsizevalue = New DevExpress.XtraEditors.LabelControl()
        Me.txtColorvalue = New DevExpress.XtraEditors.LabelControl()
        Me.txtDesignvalue = New DevExpress.XtraEditors.LabelControl()
        Me.txtbrandvalue = New DevExpress.XtraEditors.LabelControl()
        Me.txtCatergoryvalue = New DevExpress.XtraEditors.LabelControl()
        Me.txtMaterialValue = New DevExpress.XtraEditors.LabelControl()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.lblSize = New DevExpress.XtraEditors.LabelControl()
        Me.lblColor = New DevExpress.XtraEditors.LabelControl()
        Me.lblDesign = New DevExpress.XtraEditors.LabelControl()
        Me.lblBrand = New DevExpress.XtraEditors.LabelControl()
        Me.lblCategory = New DevExpress.XtraEditors.LabelControl()
        Me.GridControlMSearch = New DevExpress.XtraGrid.GridControl()
        Me.GridViewMSearch = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColumnBarcode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnBatchCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnSellingPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnMRPRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnWholeSales = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Column1M_ID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnM_ID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnExpDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnQty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblMaterialName = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.GridControlMSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewMSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Brand"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 2
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Color"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 4
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Size"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 5
        '
        'Column2M_ID
        '
        Me.Column2M_ID.Caption = "M_ID"
        Me.Column2M_ID.FieldName = "M_ID"
        Me.Column2M_ID.Name = "Column2M_ID"
        Me.Column2M_ID.Visible = True
        Me.Column2M_ID.VisibleIndex = 6
        '
        'btnOk
        '
        Me.btnOk.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnOk.Appearance.Options.UseFont = True
        Me.btnOk.Location = New System.Drawing.Point(785, 480)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(67, 22)
        Me.btnOk.StyleController = Me.LayoutControl1
        Me.btnOk.TabIndex = 5
        Me.btnOk.Text = "Ok"
        Me.btnOk.ToolTip = "Ctrl+Enter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ShortCut Key for Select Material"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txtsizevalue)
        Me.LayoutControl1.Controls.Add(Me.txtColorvalue)
        Me.LayoutControl1.Controls.Add(Me.txtDesignvalue)
        Me.LayoutControl1.Controls.Add(Me.txtbrandvalue)
        Me.LayoutControl1.Controls.Add(Me.txtCatergoryvalue)
        Me.LayoutControl1.Controls.Add(Me.txtMaterialValue)
        Me.LayoutControl1.Controls.Add(Me.btnCancel)
        Me.LayoutControl1.Controls.Add(Me.lblSize)
        Me.LayoutControl1.Controls.Add(Me.lblColor)
        Me.LayoutControl1.Controls.Add(Me.lblDesign)
        Me.LayoutControl1.Controls.Add(Me.lblBrand)
        Me.LayoutControl1.Controls.Add(Me.lblCategory)
        Me.LayoutControl1.Controls.Add(Me.GridControlMSearch)
        Me.LayoutControl1.Controls.Add(Me.btnOk)
        Me.LayoutControl1.Controls.Add(Me.lblMaterialName)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(895, 229, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(935, 514)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtsizevalue
        '
        Me.txtsizevalue.Location = New System.Drawing.Point(234, 405)
        Me.txtsizevalue.Name = "txtsizevalue"
        Me.txtsizevalue.Size = New System.Drawing.Size(66, 13)
        Me.txtsizevalue.StyleController = Me.LayoutControl1
        Me.txtsizevalue.TabIndex = 18
        Me.txtsizevalue.Text = "LabelControl2"
        '
        'txtColorvalue
        '
        Me.txtColorvalue.Location = New System.Drawing.Point(120, 406)
        Me.txtColorvalue.Name = "txtColorvalue"
        Me.txtColorvalue.Size = New System.Drawing.Size(66, 13)
        Me.txtColorvalue.StyleController = Me.LayoutControl1
        Me.txtColorvalue.TabIndex = 17
        Me.txtColorvalue.Text = "LabelControl2"
        '
        'txtDesignvalue
        '
        Me.txtDesignvalue.Location = New System.Drawing.Point(236, 382)
        Me.txtDesignvalue.Name = "txtDesignvalue"
        Me.txtDesignvalue.Size = New System.Drawing.Size(66, 13)
        Me.txtDesignvalue.StyleController = Me.LayoutControl1
        Me.txtDesignvalue.TabIndex = 16
        Me.txtDesignvalue.Text = "LabelControl2"
        '
        'txtbrandvalue
        '
        Me.txtbrandvalue.Location = New System.Drawing.Point(76, 383)
        Me.txtbrandvalue.Name = "txtbrandvalue"
        Me.txtbrandvalue.Size = New System.Drawing.Size(66, 13)
        Me.txtbrandvalue.StyleController = Me.LayoutControl1
        Me.txtbrandvalue.TabIndex = 15
        Me.txtbrandvalue.Text = "LabelControl2"
        '
        'txtCatergoryvalue
        '
        Me.txtCatergoryvalue.Location = New System.Drawing.Point(272, 360)
        Me.txtCatergoryvalue.Name = "txtCatergoryvalue"
        Me.txtCatergoryvalue.Size = New System.Drawing.Size(66, 13)
        Me.txtCatergoryvalue.StyleController = Me.LayoutControl1
        Me.txtCatergoryvalue.TabIndex = 14
        Me.txtCatergoryvalue.Text = "LabelControl2"
        '
        'txtMaterialValue
        '
        Me.txtMaterialValue.Location = New System.Drawing.Point(124, 359)
        Me.txtMaterialValue.Name = "txtMaterialValue"
        Me.txtMaterialValue.Size = New System.Drawing.Size(66, 13)
        Me.txtMaterialValue.StyleController = Me.LayoutControl1
        Me.txtMaterialValue.TabIndex = 13
        Me.txtMaterialValue.Text = "LabelControl1"
        '
        'btnCancel
        '
        Me.btnCancel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnCancel.Appearance.Options.UseFont = True
        Me.btnCancel.Location = New System.Drawing.Point(856, 480)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(67, 22)
        Me.btnCancel.StyleController = Me.LayoutControl1
        Me.btnCancel.TabIndex = 12
        Me.btnCancel.Text = "Cancel"
        '
        'lblSize
        '
        Me.lblSize.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblSize.Location = New System.Drawing.Point(196, 406)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.Size = New System.Drawing.Size(29, 13)
        Me.lblSize.StyleController = Me.LayoutControl1
        Me.lblSize.TabIndex = 11
        Me.lblSize.Text = "Size :"
        '
        'lblColor
        '
        Me.lblColor.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblColor.Location = New System.Drawing.Point(27, 406)
        Me.lblColor.Name = "lblColor"
        Me.lblColor.Size = New System.Drawing.Size(83, 13)
        Me.lblColor.StyleController = Me.LayoutControl1
        Me.lblColor.TabIndex = 10
        Me.lblColor.Text = "Manufacturer :"
        '
        'lblDesign
        '
        Me.lblDesign.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblDesign.Location = New System.Drawing.Point(152, 383)
        Me.lblDesign.Name = "lblDesign"
        Me.lblDesign.Size = New System.Drawing.Size(75, 13)
        Me.lblDesign.StyleController = Me.LayoutControl1
        Me.lblDesign.TabIndex = 9
        Me.lblDesign.Text = "Department :"
        '
        'lblBrand
        '
        Me.lblBrand.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblBrand.Location = New System.Drawing.Point(27, 383)
        Me.lblBrand.Name = "lblBrand"
        Me.lblBrand.Size = New System.Drawing.Size(39, 13)
        Me.lblBrand.StyleController = Me.LayoutControl1
        Me.lblBrand.TabIndex = 8
        Me.lblBrand.Text = "Brand :"
        '
        'lblCategory
        '
        Me.lblCategory.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCategory.Location = New System.Drawing.Point(199, 360)
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.Size = New System.Drawing.Size(63, 13)
        Me.lblCategory.StyleController = Me.LayoutControl1
        Me.lblCategory.TabIndex = 7
        Me.lblCategory.Text = "Catergory :"
        '
        'GridControlMSearch
        '
        Me.GridControlMSearch.Location = New System.Drawing.Point(12, 12)
        Me.GridControlMSearch.MainView = Me.GridViewMSearch
        Me.GridControlMSearch.Name = "GridControlMSearch"
        Me.GridControlMSearch.Size = New System.Drawing.Size(911, 310)
        Me.GridControlMSearch.TabIndex = 4
        Me.GridControlMSearch.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewMSearch, Me.GridView2})
        '
        'GridViewMSearch
        '
        Me.GridViewMSearch.Appearance.Preview.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridViewMSearch.Appearance.Preview.Options.UseFont = True
        Me.GridViewMSearch.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridViewMSearch.Appearance.Row.Options.UseFont = True
        Me.GridViewMSearch.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColumnBarcode, Me.ColumnBatchCode, Me.ColumnSellingPrice, Me.ColumnMRPRate, Me.ColumnWholeSales, Me.Column1M_ID, Me.ColumnM_ID, Me.GridColumnName, Me.GridColumnExpDate, Me.GridColumnQty})
        Me.GridViewMSearch.GridControl = Me.GridControlMSearch
        Me.GridViewMSearch.Name = "GridViewMSearch"
        Me.GridViewMSearch.OptionsBehavior.Editable = False
        Me.GridViewMSearch.OptionsFind.AlwaysVisible = True
        Me.GridViewMSearch.OptionsFind.ShowClearButton = False
        Me.GridViewMSearch.OptionsFind.ShowCloseButton = False
        Me.GridViewMSearch.OptionsFind.ShowFindButton = False
        Me.GridViewMSearch.OptionsView.ShowFooter = True
        Me.GridViewMSearch.OptionsView.ShowGroupPanel = False
        '
        'ColumnBarcode
        '
        Me.ColumnBarcode.Caption = "Barcode"
        Me.ColumnBarcode.FieldName = "MBarcode"
        Me.ColumnBarcode.Name = "ColumnBarcode"
        Me.ColumnBarcode.Visible = True
        Me.ColumnBarcode.VisibleIndex = 1
        Me.ColumnBarcode.Width = 139
        '
        'ColumnBatchCode
        '
        Me.ColumnBatchCode.Caption = "Batch Code"
        Me.ColumnBatchCode.FieldName = "BatchCode"
        Me.ColumnBatchCode.Name = "ColumnBatchCode"
        Me.ColumnBatchCode.Visible = True
        Me.ColumnBatchCode.VisibleIndex = 2
        Me.ColumnBatchCode.Width = 126
        '
        'ColumnSellingPrice
        '
        Me.ColumnSellingPrice.Caption = "Selling Price"
        Me.ColumnSellingPrice.FieldName = "SalesRate"
        Me.ColumnSellingPrice.Name = "ColumnSellingPrice"
        Me.ColumnSellingPrice.Visible = True
        Me.ColumnSellingPrice.VisibleIndex = 4
        Me.ColumnSellingPrice.Width = 116
        '
        'ColumnMRPRate
        '
        Me.ColumnMRPRate.Caption = "MRP Rate"
        Me.ColumnMRPRate.FieldName = "MRPRate"
        Me.ColumnMRPRate.Name = "ColumnMRPRate"
        Me.ColumnMRPRate.Visible = True
        Me.ColumnMRPRate.VisibleIndex = 3
        Me.ColumnMRPRate.Width = 106
        '
        'ColumnWholeSales
        '
        Me.ColumnWholeSales.Caption = "Whole Sales Price"
        Me.ColumnWholeSales.FieldName = "WholesaleRate"
        Me.ColumnWholeSales.Name = "ColumnWholeSales"
        Me.ColumnWholeSales.Visible = True
        Me.ColumnWholeSales.VisibleIndex = 5
        Me.ColumnWholeSales.Width = 127
        '
        'Column1M_ID
        '
        Me.Column1M_ID.Caption = "M_ID"
        Me.Column1M_ID.FieldName = "M_TRID"
        Me.Column1M_ID.Name = "Column1M_ID"
        '
        'ColumnM_ID
        '
        Me.ColumnM_ID.Caption = "M_ID"
        Me.ColumnM_ID.FieldName = "M_ID"
        Me.ColumnM_ID.Name = "ColumnM_ID"
        '
        'GridColumnName
        '
        Me.GridColumnName.Caption = "Material Name"
        Me.GridColumnName.FieldName = "MaterialName"
        Me.GridColumnName.Name = "GridColumnName"
        Me.GridColumnName.Visible = True
        Me.GridColumnName.VisibleIndex = 0
        Me.GridColumnName.Width = 235
        '
        'GridColumnExpDate
        '
        Me.GridColumnExpDate.Caption = "Exp Date"
        Me.GridColumnExpDate.DisplayFormat.FormatString = "dd-MM-yyyy"
        Me.GridColumnExpDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumnExpDate.FieldName = "ExpDate"
        Me.GridColumnExpDate.GroupFormat.FormatString = "dd-MM-yyyy"
        Me.GridColumnExpDate.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumnExpDate.Name = "GridColumnExpDate"
        Me.GridColumnExpDate.Visible = True
        Me.GridColumnExpDate.VisibleIndex = 6
        '
        'GridColumnQty
        '
        Me.GridColumnQty.Caption = "Qty"
        Me.GridColumnQty.FieldName = "S_Quantity"
        Me.GridColumnQty.Name = "GridColumnQty"
        Me.GridColumnQty.Visible = True
        Me.GridColumnQty.VisibleIndex = 7
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn11, Me.GridColumn10, Me.Column2M_ID})
        Me.GridView2.GridControl = Me.GridControlMSearch
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Material Name"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 0
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Category"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 1
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Design"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 3
        '
        'lblMaterialName
        '
        Me.lblMaterialName.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblMaterialName.Location = New System.Drawing.Point(27, 360)
        Me.lblMaterialName.Name = "lblMaterialName"
        Me.lblMaterialName.Size = New System.Drawing.Size(88, 13)
        Me.lblMaterialName.StyleController = Me.LayoutControl1
        Me.lblMaterialName.TabIndex = 6
        Me.lblMaterialName.Text = "Material Name :"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.LayoutControlGroup2, Me.SimpleSeparator1, Me.LayoutControlItem9, Me.EmptySpaceItem2, Me.EmptySpaceItem3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(935, 514)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridControlMSearch
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(915, 314)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnOk
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(773, 468)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(71, 26)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(71, 26)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(71, 26)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 468)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(773, 26)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "Material Description"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem5, Me.LayoutControlItem7, Me.LayoutControlItem10, Me.LayoutControlItem12, Me.LayoutControlItem14, Me.LayoutControlItem11, Me.LayoutControlItem4, Me.LayoutControlItem6, Me.LayoutControlItem13, Me.LayoutControlItem8, Me.LayoutControlItem15})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 314)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(915, 112)
        Me.LayoutControlGroup2.Text = "Material Description"
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.lblMaterialName
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(98, 23)
        Me.LayoutControlItem3.Spacing = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.lblBrand
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(49, 23)
        Me.LayoutControlItem5.Spacing = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.lblColor
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 46)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(93, 23)
        Me.LayoutControlItem7.Spacing = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.txtMaterialValue
        Me.LayoutControlItem10.CustomizationFormText = "txtMaterialNamevalue"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(98, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(74, 23)
        Me.LayoutControlItem10.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem10.Text = "txtMaterialNamevalue"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.txtbrandvalue
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(49, 23)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(76, 23)
        Me.LayoutControlItem12.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem12.Text = "LayoutControlItem12"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextToControlDistance = 0
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.txtColorvalue
        Me.LayoutControlItem14.CustomizationFormText = "LayoutControlItem14"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(93, 46)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.LayoutControlItem14.Size = New System.Drawing.Size(76, 23)
        Me.LayoutControlItem14.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem14.Text = "LayoutControlItem14"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextToControlDistance = 0
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.txtCatergoryvalue
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(245, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(646, 23)
        Me.LayoutControlItem11.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem11.Text = "LayoutControlItem11"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextToControlDistance = 0
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.lblCategory
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(172, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(73, 23)
        Me.LayoutControlItem4.Spacing = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.lblDesign
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(125, 23)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(85, 23)
        Me.LayoutControlItem6.Spacing = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.txtDesignvalue
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem13"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(210, 23)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(681, 23)
        Me.LayoutControlItem13.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem13.Text = "LayoutControlItem13"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextToControlDistance = 0
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.lblSize
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(169, 46)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(39, 23)
        Me.LayoutControlItem8.Spacing = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.LayoutControlItem8.Text = "LayoutControlItem8"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.txtsizevalue
        Me.LayoutControlItem15.CustomizationFormText = "LayoutControlItem15"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(208, 46)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(683, 23)
        Me.LayoutControlItem15.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem15.Text = "LayoutControlItem15"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextToControlDistance = 0
        Me.LayoutControlItem15.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.CustomizationFormText = "SimpleSeparator1"
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 440)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(915, 1)
        Me.SimpleSeparator1.Text = "SimpleSeparator1"
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.btnCancel
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(844, 468)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(71, 26)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(71, 26)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(71, 26)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "LayoutControlItem9"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 426)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(915, 14)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 441)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(915, 27)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'MSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(935, 514)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "MSearch"
        Me.Text = "MSearch"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.GridControlMSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewMSearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Column2M_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnOk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents txtsizevalue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtColorvalue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDesignvalue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtbrandvalue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCatergoryvalue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMaterialValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblSize As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblColor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDesign As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBrand As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCategory As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridControlMSearch As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewMSearch As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColumnBarcode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnBatchCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnSellingPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnMRPRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnWholeSales As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Column1M_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnM_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnExpDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnQty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblMaterialName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
End Class
