<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLedgerEntry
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
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLedgerEntry))
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.GridViewRefAdj = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumnRefadj = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.GridColumnBillno = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditBillNo = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumnRefamt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditrefamt = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridControljournal = New DevExpress.XtraGrid.GridControl()
        Me.GridViewJournal = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.columparticulars = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumnNarration = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnamount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditAmount = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumnDebit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditDebit = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn1J_ID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnCurrntbalance = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BarManagerjournentry = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.barbtnpayment = New DevExpress.XtraBars.BarCheckItem()
        Me.barbtnreceipt = New DevExpress.XtraBars.BarCheckItem()
        Me.batbtnjournal = New DevExpress.XtraBars.BarCheckItem()
        Me.barbtnNew = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnopen = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnsave = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnmethodofadj = New DevExpress.XtraBars.BarButtonItem()
        Me.barbtnclose = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txttotalamt = New DevExpress.XtraEditors.TextEdit()
        Me.txtbalance = New DevExpress.XtraEditors.TextEdit()
        Me.CmbHeader = New DevExpress.XtraEditors.LookUpEdit()
        Me.dateEntrydate = New DevExpress.XtraEditors.DateEdit()
        Me.txtstatus = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator2 = New DevExpress.XtraLayout.SimpleSeparator()
        CType(Me.GridViewRefAdj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditBillNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditrefamt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControljournal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewJournal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditDebit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManagerjournentry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txttotalamt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbalance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbHeader.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateEntrydate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateEntrydate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridViewRefAdj
        '
        Me.GridViewRefAdj.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.GridViewRefAdj.Appearance.Row.Options.UseFont = True
        Me.GridViewRefAdj.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridViewRefAdj.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnRefadj, Me.GridColumnBillno, Me.GridColumnRefamt})
        Me.GridViewRefAdj.GridControl = Me.GridControljournal
        Me.GridViewRefAdj.Name = "GridViewRefAdj"
        Me.GridViewRefAdj.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridViewRefAdj.OptionsView.ColumnAutoWidth = False
        Me.GridViewRefAdj.OptionsView.ShowColumnHeaders = False
        Me.GridViewRefAdj.OptionsView.ShowGroupPanel = False
        Me.GridViewRefAdj.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewRefAdj.OptionsView.ShowIndicator = False
        Me.GridViewRefAdj.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[True]
        '
        'GridColumnRefadj
        '
        Me.GridColumnRefadj.Caption = "Reference"
        Me.GridColumnRefadj.ColumnEdit = Me.RepositoryItemImageComboBox1
        Me.GridColumnRefadj.FieldName = "AdjID"
        Me.GridColumnRefadj.Name = "GridColumnRefadj"
        Me.GridColumnRefadj.OptionsColumn.AllowEdit = False
        Me.GridColumnRefadj.Visible = True
        Me.GridColumnRefadj.VisibleIndex = 0
        Me.GridColumnRefadj.Width = 109
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Advance :", 0, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Agst Ref :", 1, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("New Ref :", 2, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("On Account :", 3, -1)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        '
        'GridColumnBillno
        '
        Me.GridColumnBillno.Caption = "BillNo"
        Me.GridColumnBillno.ColumnEdit = Me.RepositoryItemTextEditBillNo
        Me.GridColumnBillno.FieldName = "BillNo"
        Me.GridColumnBillno.Name = "GridColumnBillno"
        Me.GridColumnBillno.Visible = True
        Me.GridColumnBillno.VisibleIndex = 1
        Me.GridColumnBillno.Width = 98
        '
        'RepositoryItemTextEditBillNo
        '
        Me.RepositoryItemTextEditBillNo.AutoHeight = False
        Me.RepositoryItemTextEditBillNo.Name = "RepositoryItemTextEditBillNo"
        '
        'GridColumnRefamt
        '
        Me.GridColumnRefamt.Caption = "Amount"
        Me.GridColumnRefamt.ColumnEdit = Me.RepositoryItemTextEditrefamt
        Me.GridColumnRefamt.FieldName = "Amt"
        Me.GridColumnRefamt.Name = "GridColumnRefamt"
        Me.GridColumnRefamt.Visible = True
        Me.GridColumnRefamt.VisibleIndex = 2
        Me.GridColumnRefamt.Width = 115
        '
        'RepositoryItemTextEditrefamt
        '
        Me.RepositoryItemTextEditrefamt.AutoHeight = False
        Me.RepositoryItemTextEditrefamt.Mask.BeepOnError = True
        Me.RepositoryItemTextEditrefamt.Mask.EditMask = "n2"
        Me.RepositoryItemTextEditrefamt.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEditrefamt.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEditrefamt.Name = "RepositoryItemTextEditrefamt"
        '
        'GridControljournal
        '
        GridLevelNode1.LevelTemplate = Me.GridViewRefAdj
        GridLevelNode1.RelationName = "Level1"
        Me.GridControljournal.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.GridControljournal.Location = New System.Drawing.Point(3, 96)
        Me.GridControljournal.MainView = Me.GridViewJournal
        Me.GridControljournal.MenuManager = Me.BarManagerjournentry
        Me.GridControljournal.Name = "GridControljournal"
        Me.GridControljournal.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEditAmount, Me.RepositoryItemLookUpEdit1, Me.RepositoryItemTextEditDebit, Me.RepositoryItemImageComboBox1, Me.RepositoryItemTextEditrefamt, Me.RepositoryItemTextEditBillNo})
        Me.GridControljournal.Size = New System.Drawing.Size(951, 557)
        Me.GridControljournal.TabIndex = 11
        Me.GridControljournal.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewJournal, Me.GridViewRefAdj})
        '
        'GridViewJournal
        '
        Me.GridViewJournal.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.GridViewJournal.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridViewJournal.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.GridViewJournal.Appearance.Row.Options.UseFont = True
        Me.GridViewJournal.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.GridViewJournal.Appearance.SelectedRow.Options.UseFont = True
        Me.GridViewJournal.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.columparticulars, Me.GridColumnNarration, Me.GridColumnamount, Me.GridColumnDebit, Me.GridColumn1J_ID, Me.GridColumnCurrntbalance})
        Me.GridViewJournal.GridControl = Me.GridControljournal
        Me.GridViewJournal.Name = "GridViewJournal"
        Me.GridViewJournal.OptionsNavigation.AutoMoveRowFocus = False
        Me.GridViewJournal.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridViewJournal.OptionsView.ShowGroupPanel = False
        Me.GridViewJournal.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewJournal.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[True]
        '
        'columparticulars
        '
        Me.columparticulars.Caption = "Particular"
        Me.columparticulars.ColumnEdit = Me.RepositoryItemLookUpEdit1
        Me.columparticulars.FieldName = "Head_ID"
        Me.columparticulars.Name = "columparticulars"
        Me.columparticulars.Visible = True
        Me.columparticulars.VisibleIndex = 0
        Me.columparticulars.Width = 417
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 15.0!, System.Drawing.FontStyle.Bold)
        Me.RepositoryItemLookUpEdit1.AppearanceDropDown.Options.UseFont = True
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Head_Name", "Account"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Type", "Type")})
        Me.RepositoryItemLookUpEdit1.DisplayMember = "Head_Name"
        Me.RepositoryItemLookUpEdit1.DropDownItemHeight = 30
        Me.RepositoryItemLookUpEdit1.DropDownRows = 20
        Me.RepositoryItemLookUpEdit1.ImmediatePopup = True
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = ""
        Me.RepositoryItemLookUpEdit1.PopupResizeMode = DevExpress.XtraEditors.Controls.ResizeMode.LiveResize
        Me.RepositoryItemLookUpEdit1.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.RepositoryItemLookUpEdit1.ValueMember = "Head_ID"
        '
        'GridColumnNarration
        '
        Me.GridColumnNarration.Caption = "Narration"
        Me.GridColumnNarration.FieldName = "DESCRIP"
        Me.GridColumnNarration.Name = "GridColumnNarration"
        Me.GridColumnNarration.Visible = True
        Me.GridColumnNarration.VisibleIndex = 2
        Me.GridColumnNarration.Width = 294
        '
        'GridColumnamount
        '
        Me.GridColumnamount.Caption = "Amount"
        Me.GridColumnamount.ColumnEdit = Me.RepositoryItemTextEditAmount
        Me.GridColumnamount.FieldName = "Amt"
        Me.GridColumnamount.Name = "GridColumnamount"
        Me.GridColumnamount.Visible = True
        Me.GridColumnamount.VisibleIndex = 3
        Me.GridColumnamount.Width = 114
        '
        'RepositoryItemTextEditAmount
        '
        Me.RepositoryItemTextEditAmount.AutoHeight = False
        Me.RepositoryItemTextEditAmount.DisplayFormat.FormatString = "n2"
        Me.RepositoryItemTextEditAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEditAmount.EditFormat.FormatString = "n2"
        Me.RepositoryItemTextEditAmount.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEditAmount.Mask.BeepOnError = True
        Me.RepositoryItemTextEditAmount.Mask.EditMask = "n2"
        Me.RepositoryItemTextEditAmount.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEditAmount.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEditAmount.Name = "RepositoryItemTextEditAmount"
        '
        'GridColumnDebit
        '
        Me.GridColumnDebit.Caption = "Debit"
        Me.GridColumnDebit.ColumnEdit = Me.RepositoryItemTextEditDebit
        Me.GridColumnDebit.FieldName = "DR"
        Me.GridColumnDebit.Name = "GridColumnDebit"
        Me.GridColumnDebit.Width = 131
        '
        'RepositoryItemTextEditDebit
        '
        Me.RepositoryItemTextEditDebit.AutoHeight = False
        Me.RepositoryItemTextEditDebit.Mask.BeepOnError = True
        Me.RepositoryItemTextEditDebit.Mask.EditMask = "n2"
        Me.RepositoryItemTextEditDebit.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEditDebit.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEditDebit.Name = "RepositoryItemTextEditDebit"
        '
        'GridColumn1J_ID
        '
        Me.GridColumn1J_ID.Caption = "Ref ID"
        Me.GridColumn1J_ID.FieldName = "J_ID"
        Me.GridColumn1J_ID.Name = "GridColumn1J_ID"
        '
        'GridColumnCurrntbalance
        '
        Me.GridColumnCurrntbalance.Caption = "Current Balance"
        Me.GridColumnCurrntbalance.FieldName = "Cubalance"
        Me.GridColumnCurrntbalance.Name = "GridColumnCurrntbalance"
        Me.GridColumnCurrntbalance.OptionsColumn.AllowEdit = False
        Me.GridColumnCurrntbalance.Visible = True
        Me.GridColumnCurrntbalance.VisibleIndex = 1
        Me.GridColumnCurrntbalance.Width = 108
        '
        'BarManagerjournentry
        '
        Me.BarManagerjournentry.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2})
        Me.BarManagerjournentry.DockControls.Add(Me.barDockControlTop)
        Me.BarManagerjournentry.DockControls.Add(Me.barDockControlBottom)
        Me.BarManagerjournentry.DockControls.Add(Me.barDockControlLeft)
        Me.BarManagerjournentry.DockControls.Add(Me.barDockControlRight)
        Me.BarManagerjournentry.Form = Me
        Me.BarManagerjournentry.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.barbtnpayment, Me.barbtnreceipt, Me.batbtnjournal, Me.barbtnsave, Me.barbtnRefresh, Me.barbtnopen, Me.barbtnDelete, Me.barbtnNew, Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem4, Me.barbtnmethodofadj, Me.barbtnclose})
        Me.BarManagerjournentry.MainMenu = Me.Bar2
        Me.BarManagerjournentry.MaxItemId = 21
        '
        'Bar2
        '
        Me.Bar2.BarAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Bar2.BarAppearance.Hovered.Options.UseFont = True
        Me.Bar2.BarAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Bar2.BarAppearance.Normal.Options.UseFont = True
        Me.Bar2.BarName = "Custom 3"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.FloatLocation = New System.Drawing.Point(1029, 292)
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnpayment), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnreceipt, True), New DevExpress.XtraBars.LinkPersistInfo(Me.batbtnjournal, True), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Caption, Me.barbtnNew, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Caption, Me.barbtnopen, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Caption, Me.barbtnsave, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Caption, Me.barbtnDelete, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Caption, Me.barbtnRefresh, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnmethodofadj, True), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Caption, Me.barbtnclose, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.RotateWhenVertical = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Custom 3"
        '
        'barbtnpayment
        '
        Me.barbtnpayment.Caption = "Payment"
        Me.barbtnpayment.Id = 6
        Me.barbtnpayment.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P)
        Me.barbtnpayment.Name = "barbtnpayment"
        ToolTipTitleItem1.Text = "Payment Mode"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Ctrl+P"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.barbtnpayment.SuperTip = SuperToolTip1
        '
        'barbtnreceipt
        '
        Me.barbtnreceipt.Caption = "Receipt"
        Me.barbtnreceipt.Id = 7
        Me.barbtnreceipt.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R)
        Me.barbtnreceipt.Name = "barbtnreceipt"
        ToolTipTitleItem2.Text = "Receipt Mode"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Ctrl+R"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.barbtnreceipt.SuperTip = SuperToolTip2
        '
        'batbtnjournal
        '
        Me.batbtnjournal.Caption = "Journal"
        Me.batbtnjournal.Id = 8
        Me.batbtnjournal.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.J)
        Me.batbtnjournal.Name = "batbtnjournal"
        ToolTipTitleItem3.Text = "Journal Mode"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Ctrl+J"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.batbtnjournal.SuperTip = SuperToolTip3
        '
        'barbtnNew
        '
        Me.barbtnNew.Caption = "New"
        Me.barbtnNew.Glyph = CType(resources.GetObject("barbtnNew.Glyph"), System.Drawing.Image)
        Me.barbtnNew.Id = 13
        Me.barbtnNew.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N)
        Me.barbtnNew.LargeGlyph = CType(resources.GetObject("barbtnNew.LargeGlyph"), System.Drawing.Image)
        Me.barbtnNew.Name = "barbtnNew"
        ToolTipTitleItem4.Text = "New"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Ctrl+N"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.barbtnNew.SuperTip = SuperToolTip4
        '
        'barbtnopen
        '
        Me.barbtnopen.Caption = "Open"
        Me.barbtnopen.Glyph = CType(resources.GetObject("barbtnopen.Glyph"), System.Drawing.Image)
        Me.barbtnopen.Id = 11
        Me.barbtnopen.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O)
        Me.barbtnopen.LargeGlyph = CType(resources.GetObject("barbtnopen.LargeGlyph"), System.Drawing.Image)
        Me.barbtnopen.Name = "barbtnopen"
        ToolTipTitleItem5.Text = "Open Ctrl+O"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Open Existing Data"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.barbtnopen.SuperTip = SuperToolTip5
        '
        'barbtnsave
        '
        Me.barbtnsave.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.barbtnsave.Caption = "&Save "
        Me.barbtnsave.Glyph = CType(resources.GetObject("barbtnsave.Glyph"), System.Drawing.Image)
        Me.barbtnsave.Id = 9
        Me.barbtnsave.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S)
        Me.barbtnsave.LargeGlyph = CType(resources.GetObject("barbtnsave.LargeGlyph"), System.Drawing.Image)
        Me.barbtnsave.Name = "barbtnsave"
        ToolTipTitleItem6.Text = "Save Ctrl+S"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Save the Data"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.barbtnsave.SuperTip = SuperToolTip6
        '
        'barbtnDelete
        '
        Me.barbtnDelete.Caption = "Delete"
        Me.barbtnDelete.Glyph = CType(resources.GetObject("barbtnDelete.Glyph"), System.Drawing.Image)
        Me.barbtnDelete.Id = 12
        Me.barbtnDelete.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys))
        Me.barbtnDelete.LargeGlyph = CType(resources.GetObject("barbtnDelete.LargeGlyph"), System.Drawing.Image)
        Me.barbtnDelete.Name = "barbtnDelete"
        ToolTipTitleItem7.Text = "Ctrl + Delete"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Delete the Existing Data"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.barbtnDelete.SuperTip = SuperToolTip7
        '
        'barbtnRefresh
        '
        Me.barbtnRefresh.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.barbtnRefresh.Caption = "Refresh"
        Me.barbtnRefresh.Glyph = CType(resources.GetObject("barbtnRefresh.Glyph"), System.Drawing.Image)
        Me.barbtnRefresh.Id = 10
        Me.barbtnRefresh.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.barbtnRefresh.LargeGlyph = CType(resources.GetObject("barbtnRefresh.LargeGlyph"), System.Drawing.Image)
        Me.barbtnRefresh.Name = "barbtnRefresh"
        ToolTipTitleItem8.Text = "Refresh F5"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Refreshing the Data"
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.barbtnRefresh.SuperTip = SuperToolTip8
        '
        'barbtnmethodofadj
        '
        Me.barbtnmethodofadj.Caption = "Adjustment"
        Me.barbtnmethodofadj.Id = 19
        Me.barbtnmethodofadj.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M)
        Me.barbtnmethodofadj.Name = "barbtnmethodofadj"
        '
        'barbtnclose
        '
        Me.barbtnclose.Caption = "&Close"
        Me.barbtnclose.Glyph = CType(resources.GetObject("barbtnclose.Glyph"), System.Drawing.Image)
        Me.barbtnclose.Id = 20
        Me.barbtnclose.Name = "barbtnclose"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(1062, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 684)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1062, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 684)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(963, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(99, 684)
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Advance"
        Me.BarButtonItem1.Id = 15
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Agst Ref"
        Me.BarButtonItem2.Id = 16
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "New Ref"
        Me.BarButtonItem3.Id = 17
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "On Account"
        Me.BarButtonItem4.Id = 18
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 654)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(671, 28)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txttotalamt)
        Me.LayoutControl1.Controls.Add(Me.txtbalance)
        Me.LayoutControl1.Controls.Add(Me.CmbHeader)
        Me.LayoutControl1.Controls.Add(Me.GridControljournal)
        Me.LayoutControl1.Controls.Add(Me.dateEntrydate)
        Me.LayoutControl1.Controls.Add(Me.txtstatus)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(431, 201, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(963, 684)
        Me.LayoutControl1.TabIndex = 4
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txttotalamt
        '
        Me.txttotalamt.EditValue = "0.00"
        Me.txttotalamt.Location = New System.Drawing.Point(784, 657)
        Me.txttotalamt.MenuManager = Me.BarManagerjournentry
        Me.txttotalamt.Name = "txttotalamt"
        Me.txttotalamt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttotalamt.Properties.Appearance.Options.UseFont = True
        Me.txttotalamt.Properties.Mask.BeepOnError = True
        Me.txttotalamt.Properties.Mask.EditMask = "n2"
        Me.txttotalamt.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txttotalamt.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txttotalamt.Properties.ReadOnly = True
        Me.txttotalamt.Size = New System.Drawing.Size(170, 24)
        Me.txttotalamt.StyleController = Me.LayoutControl1
        Me.txttotalamt.TabIndex = 21
        Me.txttotalamt.TabStop = False
        '
        'txtbalance
        '
        Me.txtbalance.Location = New System.Drawing.Point(88, 68)
        Me.txtbalance.MenuManager = Me.BarManagerjournentry
        Me.txtbalance.Name = "txtbalance"
        Me.txtbalance.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbalance.Properties.Appearance.Options.UseFont = True
        Me.txtbalance.Properties.ReadOnly = True
        Me.txtbalance.Size = New System.Drawing.Size(350, 24)
        Me.txtbalance.StyleController = Me.LayoutControl1
        Me.txtbalance.TabIndex = 20
        Me.txtbalance.TabStop = False
        '
        'CmbHeader
        '
        Me.CmbHeader.EnterMoveNextControl = True
        Me.CmbHeader.Location = New System.Drawing.Point(88, 40)
        Me.CmbHeader.Name = "CmbHeader"
        Me.CmbHeader.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbHeader.Properties.Appearance.Options.UseFont = True
        Me.CmbHeader.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 15.0!, System.Drawing.FontStyle.Bold)
        Me.CmbHeader.Properties.AppearanceDropDown.Options.UseFont = True
        Me.CmbHeader.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.CmbHeader.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbHeader.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Head_Name", 75, "Header"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Head_ID", "Head_ID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Type", 25, "Type")})
        Me.CmbHeader.Properties.DisplayMember = "Head_Name"
        Me.CmbHeader.Properties.DropDownItemHeight = 30
        Me.CmbHeader.Properties.DropDownRows = 20
        Me.CmbHeader.Properties.NullText = "Enter The Header"
        Me.CmbHeader.Properties.PopupResizeMode = DevExpress.XtraEditors.Controls.ResizeMode.LiveResize
        Me.CmbHeader.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.CmbHeader.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CmbHeader.Properties.ValueMember = "Head_ID"
        Me.CmbHeader.Size = New System.Drawing.Size(350, 26)
        Me.CmbHeader.StyleController = Me.LayoutControl1
        Me.CmbHeader.TabIndex = 19
        '
        'dateEntrydate
        '
        Me.dateEntrydate.EditValue = Nothing
        Me.dateEntrydate.EnterMoveNextControl = True
        Me.dateEntrydate.Location = New System.Drawing.Point(848, 6)
        Me.dateEntrydate.Name = "dateEntrydate"
        Me.dateEntrydate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dateEntrydate.Properties.Appearance.Options.UseFont = True
        Me.dateEntrydate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dateEntrydate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dateEntrydate.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.dateEntrydate.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Default
        Me.dateEntrydate.Properties.DisplayFormat.FormatString = "dd-MM-yyyy"
        Me.dateEntrydate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dateEntrydate.Properties.EditFormat.FormatString = "dd-MM-yyyy"
        Me.dateEntrydate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dateEntrydate.Properties.Mask.BeepOnError = True
        Me.dateEntrydate.Properties.Mask.EditMask = "dd-MM-yyyy"
        Me.dateEntrydate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dateEntrydate.Size = New System.Drawing.Size(106, 24)
        Me.dateEntrydate.StyleController = Me.LayoutControl1
        Me.dateEntrydate.TabIndex = 10
        '
        'txtstatus
        '
        Me.txtstatus.Appearance.BackColor = System.Drawing.Color.Red
        Me.txtstatus.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtstatus.Appearance.ForeColor = System.Drawing.Color.White
        Me.txtstatus.Location = New System.Drawing.Point(3, 6)
        Me.txtstatus.Name = "txtstatus"
        Me.txtstatus.Size = New System.Drawing.Size(65, 18)
        Me.txtstatus.StyleController = Me.LayoutControl1
        Me.txtstatus.TabIndex = 4
        Me.txtstatus.Text = "Payment"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem1, Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.LayoutControlItem3, Me.SimpleSeparator1, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.EmptySpaceItem3, Me.SimpleSeparator2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(963, 684)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.Control = Me.dateEntrydate
        Me.LayoutControlItem2.CustomizationFormText = "Entery Date :"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(752, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(203, 31)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(203, 31)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(203, 31)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
        Me.LayoutControlItem2.Text = "Entery Date :"
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(88, 18)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtstatus
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(69, 31)
        Me.LayoutControlItem1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(439, 37)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(516, 56)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(69, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(683, 31)
        Me.EmptySpaceItem1.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 3, 0)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.GridControljournal
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 93)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(955, 561)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.CustomizationFormText = "SimpleSeparator1"
        Me.SimpleSeparator1.Location = New System.Drawing.Point(955, 0)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(6, 682)
        Me.SimpleSeparator1.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.SimpleSeparator1.Text = "SimpleSeparator1"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem4.Control = Me.CmbHeader
        Me.LayoutControlItem4.CustomizationFormText = "Account :"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 37)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(439, 28)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(439, 28)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(439, 28)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Account :"
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(80, 16)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem5.Control = Me.txtbalance
        Me.LayoutControlItem5.CustomizationFormText = "Current Bal :"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 65)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(439, 28)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(439, 28)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(439, 28)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "Current Bal :"
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(80, 16)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem6.Control = Me.txttotalamt
        Me.LayoutControlItem6.CustomizationFormText = "Total Amount :"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(671, 654)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(284, 28)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(284, 28)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(284, 28)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "Total Amount :"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(107, 18)
        '
        'SimpleSeparator2
        '
        Me.SimpleSeparator2.AllowHotTrack = False
        Me.SimpleSeparator2.CustomizationFormText = "SimpleSeparator2"
        Me.SimpleSeparator2.Location = New System.Drawing.Point(0, 31)
        Me.SimpleSeparator2.Name = "SimpleSeparator2"
        Me.SimpleSeparator2.Size = New System.Drawing.Size(955, 6)
        Me.SimpleSeparator2.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.SimpleSeparator2.Text = "SimpleSeparator2"
        '
        'frmLedgerEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1062, 684)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "frmLedgerEntry"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ledger Entry"
        CType(Me.GridViewRefAdj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditBillNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditrefamt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControljournal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewJournal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditDebit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManagerjournentry, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txttotalamt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbalance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbHeader.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateEntrydate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateEntrydate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents barbtnmethodofadj As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents txttotalamt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BarManagerjournentry As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents barbtnpayment As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents barbtnreceipt As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents batbtnjournal As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents barbtnNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnopen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnsave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents txtbalance As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmbHeader As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GridControljournal As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewRefAdj As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumnRefadj As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridColumnBillno As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEditBillNo As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridColumnRefamt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEditrefamt As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridViewJournal As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents columparticulars As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridColumnNarration As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnamount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEditAmount As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridColumnDebit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEditDebit As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridColumn1J_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnCurrntbalance As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dateEntrydate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtstatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleSeparator2 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents barbtnclose As DevExpress.XtraBars.BarButtonItem
End Class
