<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStockadm_rpt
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStockadm_rpt))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.PivotGridControl_Stock = New DevExpress.XtraPivotGrid.PivotGridControl()
        Me.PivotGridField_MBarcode = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField_BatchCode = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField_MaterialName = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField_MatCategory = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField_DesignName = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField_ColorName = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField_Brand = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField_MRPRate = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField_SalesRate = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField_Quantity = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField1 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField2 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField3 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridField4 = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BarManager1Stock = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BareditBarcode = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemButtonEditBarcode = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.bareditSearch = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnclearfilter = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnFetching = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.PivotGridControl_Stock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1Stock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEditBarcode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.PivotGridControl_Stock)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1231, 698)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'PivotGridControl_Stock
        '
        Me.PivotGridControl_Stock.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {Me.PivotGridField_MBarcode, Me.PivotGridField_BatchCode, Me.PivotGridField_MaterialName, Me.PivotGridField_MatCategory, Me.PivotGridField_DesignName, Me.PivotGridField_ColorName, Me.PivotGridField_Brand, Me.PivotGridField_MRPRate, Me.PivotGridField_SalesRate, Me.PivotGridField_Quantity, Me.PivotGridField1, Me.PivotGridField2, Me.PivotGridField3, Me.PivotGridField4})
        Me.PivotGridControl_Stock.Location = New System.Drawing.Point(12, 12)
        Me.PivotGridControl_Stock.Name = "PivotGridControl_Stock"
        Me.PivotGridControl_Stock.OptionsBehavior.CopyToClipboardWithFieldValues = True
        Me.PivotGridControl_Stock.Size = New System.Drawing.Size(1207, 674)
        Me.PivotGridControl_Stock.TabIndex = 5
        '
        'PivotGridField_MBarcode
        '
        Me.PivotGridField_MBarcode.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.PivotGridField_MBarcode.AreaIndex = 0
        Me.PivotGridField_MBarcode.Caption = "Barcode"
        Me.PivotGridField_MBarcode.FieldName = "MBarcode"
        Me.PivotGridField_MBarcode.Name = "PivotGridField_MBarcode"
        '
        'PivotGridField_BatchCode
        '
        Me.PivotGridField_BatchCode.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.PivotGridField_BatchCode.AreaIndex = 1
        Me.PivotGridField_BatchCode.Caption = "Batch Code"
        Me.PivotGridField_BatchCode.FieldName = "BatchCode"
        Me.PivotGridField_BatchCode.Name = "PivotGridField_BatchCode"
        Me.PivotGridField_BatchCode.Width = 149
        '
        'PivotGridField_MaterialName
        '
        Me.PivotGridField_MaterialName.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.PivotGridField_MaterialName.AreaIndex = 2
        Me.PivotGridField_MaterialName.Caption = "Material Name"
        Me.PivotGridField_MaterialName.FieldName = "MaterialName"
        Me.PivotGridField_MaterialName.Name = "PivotGridField_MaterialName"
        '
        'PivotGridField_MatCategory
        '
        Me.PivotGridField_MatCategory.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.PivotGridField_MatCategory.AreaIndex = 3
        Me.PivotGridField_MatCategory.Caption = "Material Category"
        Me.PivotGridField_MatCategory.FieldName = "MaterialCategory"
        Me.PivotGridField_MatCategory.Name = "PivotGridField_MatCategory"
        '
        'PivotGridField_DesignName
        '
        Me.PivotGridField_DesignName.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.PivotGridField_DesignName.AreaIndex = 4
        Me.PivotGridField_DesignName.Caption = "Department"
        Me.PivotGridField_DesignName.FieldName = "DesignName"
        Me.PivotGridField_DesignName.Name = "PivotGridField_DesignName"
        '
        'PivotGridField_ColorName
        '
        Me.PivotGridField_ColorName.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.PivotGridField_ColorName.AreaIndex = 5
        Me.PivotGridField_ColorName.Caption = "Manufacturer"
        Me.PivotGridField_ColorName.FieldName = "C_Colorname"
        Me.PivotGridField_ColorName.Name = "PivotGridField_ColorName"
        '
        'PivotGridField_Brand
        '
        Me.PivotGridField_Brand.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.PivotGridField_Brand.AreaIndex = 6
        Me.PivotGridField_Brand.Caption = "Brand"
        Me.PivotGridField_Brand.FieldName = "BrandName"
        Me.PivotGridField_Brand.Name = "PivotGridField_Brand"
        '
        'PivotGridField_MRPRate
        '
        Me.PivotGridField_MRPRate.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.PivotGridField_MRPRate.AreaIndex = 7
        Me.PivotGridField_MRPRate.Caption = "MRP"
        Me.PivotGridField_MRPRate.CellFormat.FormatString = "n2"
        Me.PivotGridField_MRPRate.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PivotGridField_MRPRate.FieldName = "MRPRate"
        Me.PivotGridField_MRPRate.Name = "PivotGridField_MRPRate"
        '
        'PivotGridField_SalesRate
        '
        Me.PivotGridField_SalesRate.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.PivotGridField_SalesRate.AreaIndex = 8
        Me.PivotGridField_SalesRate.Caption = "Sales Rate"
        Me.PivotGridField_SalesRate.CellFormat.FormatString = "n2"
        Me.PivotGridField_SalesRate.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PivotGridField_SalesRate.FieldName = "SalesRate"
        Me.PivotGridField_SalesRate.Name = "PivotGridField_SalesRate"
        '
        'PivotGridField_Quantity
        '
        Me.PivotGridField_Quantity.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.PivotGridField_Quantity.AreaIndex = 0
        Me.PivotGridField_Quantity.Caption = "Quantity"
        Me.PivotGridField_Quantity.CellFormat.FormatString = "n3"
        Me.PivotGridField_Quantity.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PivotGridField_Quantity.FieldName = "S_Quantity"
        Me.PivotGridField_Quantity.Name = "PivotGridField_Quantity"
        '
        'PivotGridField1
        '
        Me.PivotGridField1.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.PivotGridField1.AreaIndex = 0
        Me.PivotGridField1.Caption = "Location Name"
        Me.PivotGridField1.FieldName = "LocationName"
        Me.PivotGridField1.Name = "PivotGridField1"
        '
        'PivotGridField2
        '
        Me.PivotGridField2.AreaIndex = 0
        Me.PivotGridField2.Caption = "Total Sales"
        Me.PivotGridField2.FieldName = "TotalAmount"
        Me.PivotGridField2.Name = "PivotGridField2"
        '
        'PivotGridField3
        '
        Me.PivotGridField3.AreaIndex = 1
        Me.PivotGridField3.Caption = "Total Cost"
        Me.PivotGridField3.FieldName = "CostTotal"
        Me.PivotGridField3.Name = "PivotGridField3"
        '
        'PivotGridField4
        '
        Me.PivotGridField4.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.PivotGridField4.AreaIndex = 9
        Me.PivotGridField4.Caption = "Cost Price"
        Me.PivotGridField4.FieldName = "CostPrice"
        Me.PivotGridField4.Name = "PivotGridField4"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1231, 698)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.PivotGridControl_Stock
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(1211, 678)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'BarManager1Stock
        '
        Me.BarManager1Stock.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1Stock.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1Stock.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1Stock.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1Stock.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1Stock.Form = Me
        Me.BarManager1Stock.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BareditBarcode, Me.bareditSearch, Me.barbtnclearfilter, Me.barbtnFetching})
        Me.BarManager1Stock.MaxItemId = 6
        Me.BarManager1Stock.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEdit1, Me.RepositoryItemTextEdit1, Me.RepositoryItemButtonEditBarcode})
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BareditBarcode, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.bareditSearch, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barbtnclearfilter, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barbtnFetching, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.Text = "Tools"
        '
        'BareditBarcode
        '
        Me.BareditBarcode.Caption = "Barcode :"
        Me.BareditBarcode.Edit = Me.RepositoryItemButtonEditBarcode
        Me.BareditBarcode.Id = 2
        Me.BareditBarcode.Name = "BareditBarcode"
        Me.BareditBarcode.Width = 179
        '
        'RepositoryItemButtonEditBarcode
        '
        Me.RepositoryItemButtonEditBarcode.AutoHeight = False
        Me.RepositoryItemButtonEditBarcode.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemButtonEditBarcode.Name = "RepositoryItemButtonEditBarcode"
        '
        'bareditSearch
        '
        Me.bareditSearch.Caption = "Fillter"
        Me.bareditSearch.Glyph = CType(resources.GetObject("bareditSearch.Glyph"), System.Drawing.Image)
        Me.bareditSearch.Id = 3
        Me.bareditSearch.LargeGlyph = CType(resources.GetObject("bareditSearch.LargeGlyph"), System.Drawing.Image)
        Me.bareditSearch.Name = "bareditSearch"
        '
        'barbtnclearfilter
        '
        Me.barbtnclearfilter.Caption = "Clear Fillter"
        Me.barbtnclearfilter.Glyph = CType(resources.GetObject("barbtnclearfilter.Glyph"), System.Drawing.Image)
        Me.barbtnclearfilter.Id = 4
        Me.barbtnclearfilter.LargeGlyph = CType(resources.GetObject("barbtnclearfilter.LargeGlyph"), System.Drawing.Image)
        Me.barbtnclearfilter.Name = "barbtnclearfilter"
        '
        'barbtnFetching
        '
        Me.barbtnFetching.Caption = "Fetch"
        Me.barbtnFetching.Glyph = CType(resources.GetObject("barbtnFetching.Glyph"), System.Drawing.Image)
        Me.barbtnFetching.Id = 5
        Me.barbtnFetching.LargeGlyph = CType(resources.GetObject("barbtnFetching.LargeGlyph"), System.Drawing.Image)
        Me.barbtnFetching.Name = "barbtnFetching"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(1231, 31)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 729)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1231, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 31)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 698)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1231, 31)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 698)
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'frmStockadm_rpt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1231, 729)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "frmStockadm_rpt"
        Me.Text = "frmStockadm_rpt"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.PivotGridControl_Stock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1Stock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEditBarcode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents BarManager1Stock As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents PivotGridControl_Stock As DevExpress.XtraPivotGrid.PivotGridControl
    Friend WithEvents PivotGridField_MBarcode As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridField_BatchCode As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridField_MaterialName As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridField_MatCategory As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridField_DesignName As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridField_ColorName As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridField_Brand As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridField_MRPRate As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridField_SalesRate As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridField_Quantity As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridField1 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridField2 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridField3 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridField4 As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BarEditItem1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents BareditBarcode As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemButtonEditBarcode As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents bareditSearch As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnclearfilter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnFetching As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
End Class
