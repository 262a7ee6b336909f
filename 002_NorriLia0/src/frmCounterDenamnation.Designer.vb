<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCounterDenamnation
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
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.btnskip = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnHide = New DevExpress.XtraEditors.SimpleButton()
        Me.txtcashonhand = New DevExpress.XtraEditors.TextEdit()
        Me.txttotalbillcount = New DevExpress.XtraEditors.TextEdit()
        Me.txttotalbillamt = New DevExpress.XtraEditors.TextEdit()
        Me.btnprint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnsave = New DevExpress.XtraEditors.SimpleButton()
        Me.CloseDate = New DevExpress.XtraEditors.DateEdit()
        Me.OpenDate = New DevExpress.XtraEditors.DateEdit()
        Me.txtclosingbalance = New DevExpress.XtraEditors.TextEdit()
        Me.txtopeningbalance = New DevExpress.XtraEditors.TextEdit()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBandOpening = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridColumn1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.txtR_openCount = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.BandedGridColumn5 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.gridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridColumn3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn4 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.txtR_CloseCount = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.BandedGridColumn6 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroupOpening = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroupClose = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtcashonhand.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txttotalbillcount.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txttotalbillamt.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.CloseDate.Properties.CalendarTimeProperties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.CloseDate.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.OpenDate.Properties.CalendarTimeProperties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.OpenDate.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtclosingbalance.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtopeningbalance.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.GridControl1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.BandedGridView1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtR_openCount,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtR_CloseCount,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupOpening, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.btnskip
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(441, 480)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(0, 26)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(34, 26)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(34, 26)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "LayoutControlItem9"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = false
        '
        'btnskip
        '
        Me.btnskip.Enabled = false
        Me.btnskip.Location = New System.Drawing.Point(447, 486)
        Me.btnskip.Name = "btnskip"
        Me.btnskip.Size = New System.Drawing.Size(30, 22)
        Me.btnskip.StyleController = Me.LayoutControl1
        Me.btnskip.TabIndex = 20
        Me.btnskip.Text = "Skip"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.btnHide)
        Me.LayoutControl1.Controls.Add(Me.txtcashonhand)
        Me.LayoutControl1.Controls.Add(Me.txttotalbillcount)
        Me.LayoutControl1.Controls.Add(Me.txttotalbillamt)
        Me.LayoutControl1.Controls.Add(Me.btnskip)
        Me.LayoutControl1.Controls.Add(Me.btnprint)
        Me.LayoutControl1.Controls.Add(Me.btnsave)
        Me.LayoutControl1.Controls.Add(Me.CloseDate)
        Me.LayoutControl1.Controls.Add(Me.OpenDate)
        Me.LayoutControl1.Controls.Add(Me.txtclosingbalance)
        Me.LayoutControl1.Controls.Add(Me.txtopeningbalance)
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Margin = New System.Windows.Forms.Padding(1)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(564, 514)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "Counter Denamination"
        '
        'btnHide
        '
        Me.btnHide.Location = New System.Drawing.Point(281, 486)
        Me.btnHide.Name = "btnHide"
        Me.btnHide.Size = New System.Drawing.Size(79, 22)
        Me.btnHide.StyleController = Me.LayoutControl1
        Me.btnHide.TabIndex = 23
        Me.btnHide.Text = "Hide"
        '
        'txtcashonhand
        '
        Me.txtcashonhand.EditValue = "0.00"
        Me.txtcashonhand.Location = New System.Drawing.Point(334, 450)
        Me.txtcashonhand.Name = "txtcashonhand"
        Me.txtcashonhand.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12!, System.Drawing.FontStyle.Bold)
        Me.txtcashonhand.Properties.Appearance.Options.UseFont = true
        Me.txtcashonhand.Properties.Mask.BeepOnError = true
        Me.txtcashonhand.Properties.Mask.EditMask = "n2"
        Me.txtcashonhand.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtcashonhand.Properties.Mask.UseMaskAsDisplayFormat = true
        Me.txtcashonhand.Properties.ReadOnly = true
        Me.txtcashonhand.Size = New System.Drawing.Size(77, 26)
        Me.txtcashonhand.StyleController = Me.LayoutControl1
        Me.txtcashonhand.TabIndex = 22
        '
        'txttotalbillcount
        '
        Me.txttotalbillcount.EditValue = "0.00"
        Me.txttotalbillcount.Location = New System.Drawing.Point(498, 450)
        Me.txttotalbillcount.Name = "txttotalbillcount"
        Me.txttotalbillcount.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12!, System.Drawing.FontStyle.Bold)
        Me.txttotalbillcount.Properties.Appearance.Options.UseFont = true
        Me.txttotalbillcount.Properties.Mask.BeepOnError = true
        Me.txttotalbillcount.Properties.Mask.EditMask = "n2"
        Me.txttotalbillcount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txttotalbillcount.Properties.Mask.UseMaskAsDisplayFormat = true
        Me.txttotalbillcount.Properties.ReadOnly = true
        Me.txttotalbillcount.Size = New System.Drawing.Size(54, 26)
        Me.txttotalbillcount.StyleController = Me.LayoutControl1
        Me.txttotalbillcount.TabIndex = 7
        '
        'txttotalbillamt
        '
        Me.txttotalbillamt.EditValue = "0.00"
        Me.txttotalbillamt.Location = New System.Drawing.Point(347, 420)
        Me.txttotalbillamt.Name = "txttotalbillamt"
        Me.txttotalbillamt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12!, System.Drawing.FontStyle.Bold)
        Me.txttotalbillamt.Properties.Appearance.Options.UseFont = true
        Me.txttotalbillamt.Properties.Mask.BeepOnError = true
        Me.txttotalbillamt.Properties.Mask.EditMask = "n2"
        Me.txttotalbillamt.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txttotalbillamt.Properties.Mask.UseMaskAsDisplayFormat = true
        Me.txttotalbillamt.Properties.ReadOnly = true
        Me.txttotalbillamt.Size = New System.Drawing.Size(205, 26)
        Me.txttotalbillamt.StyleController = Me.LayoutControl1
        Me.txttotalbillamt.TabIndex = 21
        '
        'btnprint
        '
        Me.btnprint.Location = New System.Drawing.Point(481, 486)
        Me.btnprint.Name = "btnprint"
        Me.btnprint.Size = New System.Drawing.Size(77, 22)
        Me.btnprint.StyleController = Me.LayoutControl1
        Me.btnprint.TabIndex = 19
        Me.btnprint.Text = "Print"
        '
        'btnsave
        '
        Me.btnsave.Location = New System.Drawing.Point(364, 486)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(79, 22)
        Me.btnsave.StyleController = Me.LayoutControl1
        Me.btnsave.TabIndex = 18
        Me.btnsave.Text = "Open"
        '
        'CloseDate
        '
        Me.CloseDate.EditValue = Nothing
        Me.CloseDate.Location = New System.Drawing.Point(151, 450)
        Me.CloseDate.Name = "CloseDate"
        Me.CloseDate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12!, System.Drawing.FontStyle.Bold)
        Me.CloseDate.Properties.Appearance.Options.UseFont = true
        Me.CloseDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CloseDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CloseDate.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.CloseDate.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Default
        Me.CloseDate.Properties.DisplayFormat.FormatString = "dd-MM-yyyy"
        Me.CloseDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.CloseDate.Properties.EditFormat.FormatString = "dd-MM-yyyy"
        Me.CloseDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.CloseDate.Properties.Mask.BeepOnError = true
        Me.CloseDate.Properties.Mask.EditMask = "F"
        Me.CloseDate.Properties.Mask.UseMaskAsDisplayFormat = true
        Me.CloseDate.Properties.ReadOnly = true
        Me.CloseDate.Size = New System.Drawing.Size(101, 26)
        Me.CloseDate.StyleController = Me.LayoutControl1
        Me.CloseDate.TabIndex = 17
        '
        'OpenDate
        '
        Me.OpenDate.EditValue = Nothing
        Me.OpenDate.Location = New System.Drawing.Point(151, 363)
        Me.OpenDate.Name = "OpenDate"
        Me.OpenDate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10!, System.Drawing.FontStyle.Bold)
        Me.OpenDate.Properties.Appearance.Options.UseFont = true
        Me.OpenDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.OpenDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.OpenDate.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.OpenDate.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Default
        Me.OpenDate.Properties.DisplayFormat.FormatString = "dd-MM-yyyy"
        Me.OpenDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.OpenDate.Properties.EditFormat.FormatString = "dd-MM-yyyy"
        Me.OpenDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.OpenDate.Properties.Mask.BeepOnError = true
        Me.OpenDate.Properties.Mask.EditMask = "F"
        Me.OpenDate.Properties.Mask.UseMaskAsDisplayFormat = true
        Me.OpenDate.Properties.ReadOnly = true
        Me.OpenDate.Size = New System.Drawing.Size(401, 22)
        Me.OpenDate.StyleController = Me.LayoutControl1
        Me.OpenDate.TabIndex = 16
        '
        'txtclosingbalance
        '
        Me.txtclosingbalance.EditValue = "0.00"
        Me.txtclosingbalance.Location = New System.Drawing.Point(151, 420)
        Me.txtclosingbalance.Name = "txtclosingbalance"
        Me.txtclosingbalance.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12!, System.Drawing.FontStyle.Bold)
        Me.txtclosingbalance.Properties.Appearance.Options.UseFont = true
        Me.txtclosingbalance.Properties.Mask.BeepOnError = true
        Me.txtclosingbalance.Properties.Mask.EditMask = "n2"
        Me.txtclosingbalance.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtclosingbalance.Properties.Mask.UseMaskAsDisplayFormat = true
        Me.txtclosingbalance.Size = New System.Drawing.Size(101, 26)
        Me.txtclosingbalance.StyleController = Me.LayoutControl1
        Me.txtclosingbalance.TabIndex = 6
        '
        'txtopeningbalance
        '
        Me.txtopeningbalance.EditValue = "0.00"
        Me.txtopeningbalance.Location = New System.Drawing.Point(151, 333)
        Me.txtopeningbalance.Name = "txtopeningbalance"
        Me.txtopeningbalance.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12!, System.Drawing.FontStyle.Bold)
        Me.txtopeningbalance.Properties.Appearance.Options.UseFont = true
        Me.txtopeningbalance.Properties.Mask.BeepOnError = true
        Me.txtopeningbalance.Properties.Mask.EditMask = "n2"
        Me.txtopeningbalance.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtopeningbalance.Properties.Mask.UseMaskAsDisplayFormat = true
        Me.txtopeningbalance.Size = New System.Drawing.Size(401, 26)
        Me.txtopeningbalance.StyleController = Me.LayoutControl1
        Me.txtopeningbalance.TabIndex = 5
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(6, 22)
        Me.GridControl1.MainView = Me.BandedGridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.txtR_openCount, Me.txtR_CloseCount})
        Me.GridControl1.Size = New System.Drawing.Size(552, 282)
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView1})
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 13!)
        Me.BandedGridView1.Appearance.Row.Options.UseFont = true
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBandOpening, Me.gridBand1})
        Me.BandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.BandedGridColumn1, Me.BandedGridColumn2, Me.BandedGridColumn5, Me.BandedGridColumn3, Me.BandedGridColumn4, Me.BandedGridColumn6})
        Me.BandedGridView1.GridControl = Me.GridControl1
        Me.BandedGridView1.Name = "BandedGridView1"
        Me.BandedGridView1.OptionsView.ShowFooter = true
        Me.BandedGridView1.OptionsView.ShowGroupPanel = false
        '
        'GridBandOpening
        '
        Me.GridBandOpening.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridBandOpening.AppearanceHeader.Options.UseFont = true
        Me.GridBandOpening.AppearanceHeader.Options.UseTextOptions = true
        Me.GridBandOpening.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBandOpening.Caption = "Opening Balance"
        Me.GridBandOpening.Columns.Add(Me.BandedGridColumn1)
        Me.GridBandOpening.Columns.Add(Me.BandedGridColumn2)
        Me.GridBandOpening.Columns.Add(Me.BandedGridColumn5)
        Me.GridBandOpening.Name = "GridBandOpening"
        Me.GridBandOpening.VisibleIndex = 0
        Me.GridBandOpening.Width = 289
        '
        'BandedGridColumn1
        '
        Me.BandedGridColumn1.Caption = "Ringgit"
        Me.BandedGridColumn1.FieldName = "OpeningRupees"
        Me.BandedGridColumn1.Name = "BandedGridColumn1"
        Me.BandedGridColumn1.OptionsColumn.AllowEdit = false
        Me.BandedGridColumn1.Visible = true
        Me.BandedGridColumn1.Width = 94
        '
        'BandedGridColumn2
        '
        Me.BandedGridColumn2.Caption = "Count"
        Me.BandedGridColumn2.ColumnEdit = Me.txtR_openCount
        Me.BandedGridColumn2.FieldName = "OpeningRCount"
        Me.BandedGridColumn2.Name = "BandedGridColumn2"
        Me.BandedGridColumn2.Visible = true
        Me.BandedGridColumn2.Width = 110
        '
        'txtR_openCount
        '
        Me.txtR_openCount.AutoHeight = false
        Me.txtR_openCount.Name = "txtR_openCount"
        '
        'BandedGridColumn5
        '
        Me.BandedGridColumn5.Caption = "Total"
        Me.BandedGridColumn5.DisplayFormat.FormatString = "n2"
        Me.BandedGridColumn5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BandedGridColumn5.FieldName = "OTotal"
        Me.BandedGridColumn5.GroupFormat.FormatString = "n2"
        Me.BandedGridColumn5.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BandedGridColumn5.Name = "BandedGridColumn5"
        Me.BandedGridColumn5.OptionsColumn.AllowEdit = false
        Me.BandedGridColumn5.Visible = true
        Me.BandedGridColumn5.Width = 85
        '
        'gridBand1
        '
        Me.gridBand1.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridBand1.AppearanceHeader.Options.UseFont = true
        Me.gridBand1.AppearanceHeader.Options.UseTextOptions = true
        Me.gridBand1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridBand1.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.gridBand1.Caption = "Closing Balance"
        Me.gridBand1.Columns.Add(Me.BandedGridColumn3)
        Me.gridBand1.Columns.Add(Me.BandedGridColumn4)
        Me.gridBand1.Columns.Add(Me.BandedGridColumn6)
        Me.gridBand1.Name = "gridBand1"
        Me.gridBand1.VisibleIndex = 1
        Me.gridBand1.Width = 312
        '
        'BandedGridColumn3
        '
        Me.BandedGridColumn3.Caption = "Ringgit"
        Me.BandedGridColumn3.FieldName = "ClosingRupees"
        Me.BandedGridColumn3.Name = "BandedGridColumn3"
        Me.BandedGridColumn3.OptionsColumn.AllowEdit = false
        Me.BandedGridColumn3.Visible = true
        Me.BandedGridColumn3.Width = 109
        '
        'BandedGridColumn4
        '
        Me.BandedGridColumn4.Caption = "Count"
        Me.BandedGridColumn4.ColumnEdit = Me.txtR_CloseCount
        Me.BandedGridColumn4.FieldName = "ClosingCount"
        Me.BandedGridColumn4.Name = "BandedGridColumn4"
        Me.BandedGridColumn4.Visible = true
        Me.BandedGridColumn4.Width = 128
        '
        'txtR_CloseCount
        '
        Me.txtR_CloseCount.AutoHeight = false
        Me.txtR_CloseCount.Name = "txtR_CloseCount"
        '
        'BandedGridColumn6
        '
        Me.BandedGridColumn6.Caption = "Total"
        Me.BandedGridColumn6.DisplayFormat.FormatString = "n2"
        Me.BandedGridColumn6.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BandedGridColumn6.FieldName = "CTotal"
        Me.BandedGridColumn6.GroupFormat.FormatString = "n2"
        Me.BandedGridColumn6.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BandedGridColumn6.Name = "BandedGridColumn6"
        Me.BandedGridColumn6.OptionsColumn.AllowEdit = false
        Me.BandedGridColumn6.Visible = true
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = false
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlGroupOpening, Me.LayoutControlGroupClose, Me.LayoutControlItem6, Me.EmptySpaceItem1, Me.LayoutControlItem7, Me.LayoutControlItem9, Me.LayoutControlItem13})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(564, 514)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = false
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridControl1
        Me.LayoutControlItem1.CustomizationFormText = "Billing Counter Denomination"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(556, 302)
        Me.LayoutControlItem1.Text = "Billing Counter Denomination"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(136, 13)
        '
        'LayoutControlGroupOpening
        '
        Me.LayoutControlGroupOpening.CustomizationFormText = "Opening Balance"
        Me.LayoutControlGroupOpening.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem4})
        Me.LayoutControlGroupOpening.Location = New System.Drawing.Point(0, 302)
        Me.LayoutControlGroupOpening.Name = "LayoutControlGroupOpening"
        Me.LayoutControlGroupOpening.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.LayoutControlGroupOpening.Size = New System.Drawing.Size(556, 87)
        Me.LayoutControlGroupOpening.Text = "Opening Balance"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtopeningbalance
        Me.LayoutControlItem2.CustomizationFormText = "Opening Balance :"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(544, 30)
        Me.LayoutControlItem2.Text = "Opening Balance :"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(136, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.OpenDate
        Me.LayoutControlItem4.CustomizationFormText = "Opening Date :"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(544, 26)
        Me.LayoutControlItem4.Text = "Opening Date :"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(136, 13)
        '
        'LayoutControlGroupClose
        '
        Me.LayoutControlGroupClose.CustomizationFormText = "Closing Balance"
        Me.LayoutControlGroupClose.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem5, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12})
        Me.LayoutControlGroupClose.Location = New System.Drawing.Point(0, 389)
        Me.LayoutControlGroupClose.Name = "LayoutControlGroupClose"
        Me.LayoutControlGroupClose.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.LayoutControlGroupClose.Size = New System.Drawing.Size(556, 91)
        Me.LayoutControlGroupClose.Text = "Closing Balance"
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtclosingbalance
        Me.LayoutControlItem3.CustomizationFormText = "Closing Balance :"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(244, 30)
        Me.LayoutControlItem3.Text = "Closing Balance :"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(136, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.CloseDate
        Me.LayoutControlItem5.CustomizationFormText = "Closing Date :"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(244, 30)
        Me.LayoutControlItem5.Text = "Closing Date :"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(136, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.txttotalbillamt
        Me.LayoutControlItem10.CustomizationFormText = "Total Bill Amount :"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(244, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(300, 30)
        Me.LayoutControlItem10.Text = "Total Bill Amount :"
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(86, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.txttotalbillcount
        Me.LayoutControlItem11.CustomizationFormText = "Total Bill Count :"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(403, 30)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(141, 30)
        Me.LayoutControlItem11.Text = "Total Bill Count :"
        Me.LayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(78, 13)
        Me.LayoutControlItem11.TextToControlDistance = 5
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.txtcashonhand
        Me.LayoutControlItem12.CustomizationFormText = "Cash On Hand:"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(244, 30)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(159, 30)
        Me.LayoutControlItem12.Text = "Cash On Hand:"
        Me.LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(73, 13)
        Me.LayoutControlItem12.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnsave
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(358, 480)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(83, 26)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(83, 26)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(83, 26)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = false
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = false
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 480)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(275, 26)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btnprint
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(475, 480)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(81, 26)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(81, 26)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(81, 26)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = false
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.btnHide
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem13"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(275, 480)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(83, 26)
        Me.LayoutControlItem13.Text = "LayoutControlItem13"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextToControlDistance = 0
        Me.LayoutControlItem13.TextVisible = false
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.btnsave
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(471, 461)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(83, 26)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(83, 26)
        Me.LayoutControlItem8.Name = "LayoutControlItem6"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(83, 26)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "LayoutControlItem6"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = false
        '
        'frmCounterDenamnation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(564, 514)
        Me.ControlBox = false
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "frmCounterDenamnation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmCounterDenamnation"
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(false)
        CType(Me.txtcashonhand.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txttotalbillcount.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txttotalbillamt.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.CloseDate.Properties.CalendarTimeProperties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.CloseDate.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.OpenDate.Properties.CalendarTimeProperties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.OpenDate.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtclosingbalance.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtopeningbalance.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.GridControl1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.BandedGridView1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtR_openCount,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtR_CloseCount,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupOpening, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnskip As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents txtcashonhand As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txttotalbillcount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txttotalbillamt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnprint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnsave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CloseDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents OpenDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtclosingbalance As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtopeningbalance As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents BandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBandOpening As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridColumn1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents txtR_openCount As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BandedGridColumn5 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents gridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridColumn3 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn4 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents txtR_CloseCount As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BandedGridColumn6 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroupOpening As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroupClose As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnHide As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem

End Class
