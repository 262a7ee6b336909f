<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmpaymode_rpt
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmpaymode_rpt))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.barfromdate = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.bartodate = New DevExpress.XtraBars.BarEditItem()
        Me.barbtnsearch = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.PivotGridControl1 = New DevExpress.XtraPivotGrid.PivotGridControl()
        Me.PivotGridFieldSal_BillNo = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridFieldSal_Date = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridFieldSa_NoItem = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridFieldSal_Qty = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridFieldSal_TotAmt = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridFieldSal_DisPer = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridFieldSal_NetAmt = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridFieldSal_SYS = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridFieldSal_ModifiedDate = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridFieldHEAD_NAME = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridFieldPayModeType = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridFieldAmount = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.PivotGridFieldStaff = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ImageCollectionSalesMaster = New DevExpress.Utils.ImageCollection(Me.components)
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.PivotGridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollectionSalesMaster, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.barfromdate, Me.bartodate, Me.barbtnsearch})
        Me.BarManager1.MaxItemId = 3
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemDateEdit1})
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barfromdate, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.bartodate, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.barbtnsearch, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.Text = "Tools"
        '
        'barfromdate
        '
        Me.barfromdate.Caption = "From Date :"
        Me.barfromdate.Edit = Me.RepositoryItemDateEdit1
        Me.barfromdate.Id = 0
        Me.barfromdate.Name = "barfromdate"
        Me.barfromdate.Width = 139
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Default
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'bartodate
        '
        Me.bartodate.Caption = "To Date :"
        Me.bartodate.Edit = Me.RepositoryItemDateEdit1
        Me.bartodate.Id = 1
        Me.bartodate.Name = "bartodate"
        Me.bartodate.Width = 129
        '
        'barbtnsearch
        '
        Me.barbtnsearch.Caption = "Search"
        Me.barbtnsearch.Glyph = CType(resources.GetObject("barbtnsearch.Glyph"), System.Drawing.Image)
        Me.barbtnsearch.Id = 2
        Me.barbtnsearch.LargeGlyph = CType(resources.GetObject("barbtnsearch.LargeGlyph"), System.Drawing.Image)
        Me.barbtnsearch.Name = "barbtnsearch"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(1174, 31)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 742)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1174, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 31)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 711)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1174, 31)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 711)
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.PivotGridControl1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1174, 711)
        Me.LayoutControl1.TabIndex = 9
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'PivotGridControl1
        '
        Me.PivotGridControl1.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {Me.PivotGridFieldSal_BillNo, Me.PivotGridFieldSal_Date, Me.PivotGridFieldSa_NoItem, Me.PivotGridFieldSal_Qty, Me.PivotGridFieldSal_TotAmt, Me.PivotGridFieldSal_DisPer, Me.PivotGridFieldSal_NetAmt, Me.PivotGridFieldSal_SYS, Me.PivotGridFieldSal_ModifiedDate, Me.PivotGridFieldHEAD_NAME, Me.PivotGridFieldPayModeType, Me.PivotGridFieldAmount, Me.PivotGridFieldStaff})
        Me.PivotGridControl1.Location = New System.Drawing.Point(12, 12)
        Me.PivotGridControl1.Name = "PivotGridControl1"
        Me.PivotGridControl1.Size = New System.Drawing.Size(1150, 687)
        Me.PivotGridControl1.TabIndex = 4
        '
        'PivotGridFieldSal_BillNo
        '
        Me.PivotGridFieldSal_BillNo.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.PivotGridFieldSal_BillNo.AreaIndex = 1
        Me.PivotGridFieldSal_BillNo.FieldName = "Sal_BillNo"
        Me.PivotGridFieldSal_BillNo.Name = "PivotGridFieldSal_BillNo"
        Me.PivotGridFieldSal_BillNo.Width = 187
        '
        'PivotGridFieldSal_Date
        '
        Me.PivotGridFieldSal_Date.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.PivotGridFieldSal_Date.AreaIndex = 0
        Me.PivotGridFieldSal_Date.CellFormat.FormatString = "dd-MM-yyyy"
        Me.PivotGridFieldSal_Date.CellFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.PivotGridFieldSal_Date.FieldName = "Sal_Date"
        Me.PivotGridFieldSal_Date.Name = "PivotGridFieldSal_Date"
        Me.PivotGridFieldSal_Date.ValueFormat.FormatString = "dd-MM-yyyy"
        Me.PivotGridFieldSal_Date.ValueFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        '
        'PivotGridFieldSa_NoItem
        '
        Me.PivotGridFieldSa_NoItem.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.PivotGridFieldSa_NoItem.AreaIndex = 3
        Me.PivotGridFieldSa_NoItem.ExpandedInFieldsGroup = False
        Me.PivotGridFieldSa_NoItem.FieldName = "Sa_NoItem"
        Me.PivotGridFieldSa_NoItem.Name = "PivotGridFieldSa_NoItem"
        '
        'PivotGridFieldSal_Qty
        '
        Me.PivotGridFieldSal_Qty.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.PivotGridFieldSal_Qty.AreaIndex = 4
        Me.PivotGridFieldSal_Qty.ExpandedInFieldsGroup = False
        Me.PivotGridFieldSal_Qty.FieldName = "Sal_Qty"
        Me.PivotGridFieldSal_Qty.Name = "PivotGridFieldSal_Qty"
        '
        'PivotGridFieldSal_TotAmt
        '
        Me.PivotGridFieldSal_TotAmt.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.PivotGridFieldSal_TotAmt.AreaIndex = 5
        Me.PivotGridFieldSal_TotAmt.CellFormat.FormatString = "n2"
        Me.PivotGridFieldSal_TotAmt.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PivotGridFieldSal_TotAmt.ExpandedInFieldsGroup = False
        Me.PivotGridFieldSal_TotAmt.FieldName = "Sal_TotAmt"
        Me.PivotGridFieldSal_TotAmt.Name = "PivotGridFieldSal_TotAmt"
        Me.PivotGridFieldSal_TotAmt.ValueFormat.FormatString = "n2"
        Me.PivotGridFieldSal_TotAmt.ValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'PivotGridFieldSal_DisPer
        '
        Me.PivotGridFieldSal_DisPer.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.PivotGridFieldSal_DisPer.AreaIndex = 6
        Me.PivotGridFieldSal_DisPer.CellFormat.FormatString = "p2"
        Me.PivotGridFieldSal_DisPer.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PivotGridFieldSal_DisPer.FieldName = "Sal_DisPer"
        Me.PivotGridFieldSal_DisPer.Name = "PivotGridFieldSal_DisPer"
        Me.PivotGridFieldSal_DisPer.ValueFormat.FormatString = "p2"
        Me.PivotGridFieldSal_DisPer.ValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'PivotGridFieldSal_NetAmt
        '
        Me.PivotGridFieldSal_NetAmt.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.PivotGridFieldSal_NetAmt.AreaIndex = 7
        Me.PivotGridFieldSal_NetAmt.CellFormat.FormatString = "n2"
        Me.PivotGridFieldSal_NetAmt.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PivotGridFieldSal_NetAmt.FieldName = "Sal_NetAmt"
        Me.PivotGridFieldSal_NetAmt.Name = "PivotGridFieldSal_NetAmt"
        Me.PivotGridFieldSal_NetAmt.SortOrder = DevExpress.XtraPivotGrid.PivotSortOrder.Descending
        Me.PivotGridFieldSal_NetAmt.ValueFormat.FormatString = "n2"
        Me.PivotGridFieldSal_NetAmt.ValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'PivotGridFieldSal_SYS
        '
        Me.PivotGridFieldSal_SYS.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.PivotGridFieldSal_SYS.AreaIndex = 2
        Me.PivotGridFieldSal_SYS.ExpandedInFieldsGroup = False
        Me.PivotGridFieldSal_SYS.FieldName = "Sal_SYS"
        Me.PivotGridFieldSal_SYS.Name = "PivotGridFieldSal_SYS"
        '
        'PivotGridFieldSal_ModifiedDate
        '
        Me.PivotGridFieldSal_ModifiedDate.AreaIndex = 0
        Me.PivotGridFieldSal_ModifiedDate.CellFormat.FormatString = "dd-MM-yyyy hh:mm:ss tt"
        Me.PivotGridFieldSal_ModifiedDate.CellFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.PivotGridFieldSal_ModifiedDate.FieldName = "Sal_ModifiedDate"
        Me.PivotGridFieldSal_ModifiedDate.Name = "PivotGridFieldSal_ModifiedDate"
        Me.PivotGridFieldSal_ModifiedDate.ValueFormat.FormatString = "dd-MM-yyyy hh:mm:ss tt"
        Me.PivotGridFieldSal_ModifiedDate.ValueFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        '
        'PivotGridFieldHEAD_NAME
        '
        Me.PivotGridFieldHEAD_NAME.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.PivotGridFieldHEAD_NAME.AreaIndex = 8
        Me.PivotGridFieldHEAD_NAME.ExpandedInFieldsGroup = False
        Me.PivotGridFieldHEAD_NAME.FieldName = "HEAD_NAME"
        Me.PivotGridFieldHEAD_NAME.Name = "PivotGridFieldHEAD_NAME"
        '
        'PivotGridFieldPayModeType
        '
        Me.PivotGridFieldPayModeType.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.PivotGridFieldPayModeType.AreaIndex = 0
        Me.PivotGridFieldPayModeType.FieldName = "PayModeType"
        Me.PivotGridFieldPayModeType.Name = "PivotGridFieldPayModeType"
        '
        'PivotGridFieldAmount
        '
        Me.PivotGridFieldAmount.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.PivotGridFieldAmount.AreaIndex = 0
        Me.PivotGridFieldAmount.CellFormat.FormatString = "n2"
        Me.PivotGridFieldAmount.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PivotGridFieldAmount.FieldName = "Amount"
        Me.PivotGridFieldAmount.GrandTotalCellFormat.FormatString = "n2"
        Me.PivotGridFieldAmount.GrandTotalCellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PivotGridFieldAmount.Name = "PivotGridFieldAmount"
        Me.PivotGridFieldAmount.TotalCellFormat.FormatString = "n2"
        Me.PivotGridFieldAmount.TotalCellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PivotGridFieldAmount.TotalValueFormat.FormatString = "n2"
        Me.PivotGridFieldAmount.TotalValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PivotGridFieldAmount.ValueFormat.FormatString = "n2"
        Me.PivotGridFieldAmount.ValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'PivotGridFieldStaff
        '
        Me.PivotGridFieldStaff.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.PivotGridFieldStaff.AreaIndex = 9
        Me.PivotGridFieldStaff.FieldName = "St_StaffName"
        Me.PivotGridFieldStaff.Name = "PivotGridFieldStaff"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1174, 711)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.PivotGridControl1
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(1154, 691)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'ImageCollectionSalesMaster
        '
        Me.ImageCollectionSalesMaster.ImageStream = CType(resources.GetObject("ImageCollectionSalesMaster.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollectionSalesMaster.Images.SetKeyName(0, "stop_green.png")
        Me.ImageCollectionSalesMaster.Images.SetKeyName(1, "stop_red.png")
        Me.ImageCollectionSalesMaster.Images.SetKeyName(2, "refresh.png")
        Me.ImageCollectionSalesMaster.Images.SetKeyName(3, "stop_blue.png")
        Me.ImageCollectionSalesMaster.Images.SetKeyName(4, "CustomerRevenue_16x16.png")
        Me.ImageCollectionSalesMaster.Images.SetKeyName(5, "Employee_16x16.png")
        Me.ImageCollectionSalesMaster.Images.SetKeyName(6, "TopCustomers_16x16.png")
        Me.ImageCollectionSalesMaster.Images.SetKeyName(7, "cancel-16x16.png")
        '
        'frmpaymode_rpt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1174, 742)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "frmpaymode_rpt"
        Me.Text = "Paymodewise Report"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.PivotGridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollectionSalesMaster, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barfromdate As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents bartodate As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents barbtnsearch As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents PivotGridControl1 As DevExpress.XtraPivotGrid.PivotGridControl
    Friend WithEvents PivotGridFieldSal_BillNo As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridFieldSal_Date As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridFieldSa_NoItem As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridFieldSal_Qty As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridFieldSal_TotAmt As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridFieldSal_DisPer As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridFieldSal_NetAmt As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridFieldSal_SYS As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridFieldSal_ModifiedDate As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridFieldHEAD_NAME As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridFieldPayModeType As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridFieldAmount As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents PivotGridFieldStaff As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ImageCollectionSalesMaster As DevExpress.Utils.ImageCollection

End Class
