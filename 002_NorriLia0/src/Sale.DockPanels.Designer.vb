Partial Class Sale
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Sale))
        '
        'BarSubItem3
        '
        Me.BarSubItem3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem4, True), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnBillHold, True), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnonbillhold), New DevExpress.XtraBars.LinkPersistInfo(Me.btnloadbill), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem6), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnDeleteselectedHoldbill)})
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
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Delete All"
        Me.BarButtonItem6.Id = 28
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'barbtnDeleteselectedHoldbill
        '
        Me.barbtnDeleteselectedHoldbill.Caption = "Delete Seleted Bill"
        Me.barbtnDeleteselectedHoldbill.Id = 81
        Me.barbtnDeleteselectedHoldbill.Name = "barbtnDeleteselectedHoldbill"
        '
        'BarSubItem5
        '
        Me.BarSubItem5.Caption = "Weighing Scale"
        Me.BarSubItem5.Id = 33
        Me.BarSubItem5.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarChkWeighing), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnbreakoutweight)})
        Me.BarSubItem5.Name = "BarSubItem5"
        '
        'BarChkWeighing
        '
        Me.BarChkWeighing.Caption = "Weighing"
        Me.BarChkWeighing.Id = 46
        Me.BarChkWeighing.Name = "BarChkWeighing"
        '
        'barbtnbreakoutweight
        '
        Me.barbtnbreakoutweight.Caption = "Breakout Weight"
        Me.barbtnbreakoutweight.Id = 44
        Me.barbtnbreakoutweight.Name = "barbtnbreakoutweight"
        '
        'barbtnOtherDetails
        '
        Me.barbtnOtherDetails.Caption = "Tools"
        Me.barbtnOtherDetails.Id = 35
        Me.barbtnOtherDetails.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnClearSort), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem7), New DevExpress.XtraBars.LinkPersistInfo(Me.barchkRoundOff)})
        Me.barbtnOtherDetails.Name = "barbtnOtherDetails"
        '
        'barbtnClearSort
        '
        Me.barbtnClearSort.Caption = "Clear Sort"
        Me.barbtnClearSort.Id = 36
        Me.barbtnClearSort.Name = "barbtnClearSort"
        '
        'BarSubItem7
        '
        Me.BarSubItem7.Caption = "Find Mode"
        Me.BarSubItem7.Id = 37
        Me.BarSubItem7.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barchkstartwith), New DevExpress.XtraBars.LinkPersistInfo(Me.barchkcontain), New DevExpress.XtraBars.LinkPersistInfo(Me.barchkendwith), New DevExpress.XtraBars.LinkPersistInfo(Me.barchkShowDoubleMRP, True), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnProductvsName)})
        Me.BarSubItem7.Name = "BarSubItem7"
        '
        'barchkstartwith
        '
        Me.barchkstartwith.Caption = "Start With"
        Me.barchkstartwith.Id = 39
        Me.barchkstartwith.Name = "barchkstartwith"
        '
        'barchkcontain
        '
        Me.barchkcontain.Caption = "Contain With"
        Me.barchkcontain.Id = 40
        Me.barchkcontain.Name = "barchkcontain"
        '
        'barchkendwith
        '
        Me.barchkendwith.Caption = "End With"
        Me.barchkendwith.Id = 41
        Me.barchkendwith.Name = "barchkendwith"
        '
        'barchkShowDoubleMRP
        '
        Me.barchkShowDoubleMRP.Caption = "Show Double Price"
        Me.barchkShowDoubleMRP.Id = 51
        Me.barchkShowDoubleMRP.Name = "barchkShowDoubleMRP"
        '
        'barbtnProductvsName
        '
        Me.barbtnProductvsName.Caption = "Productcode Vs Name"
        Me.barbtnProductvsName.Id = 52
        Me.barbtnProductvsName.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys))
        Me.barbtnProductvsName.Name = "barbtnProductvsName"
        '
        'barchkRoundOff
        '
        Me.barchkRoundOff.Caption = "Round Off"
        Me.barchkRoundOff.Id = 42
        Me.barchkRoundOff.Name = "barchkRoundOff"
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
        Me.barbtnExit.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys))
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
        Me.DockManager1.AutoHiddenPanelCaptionShowMode = DevExpress.XtraBars.Docking.AutoHiddenPanelCaptionShowMode.Never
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
        'DockPanel2
        '
        Me.DockPanel2.Controls.Add(Me.DockPanel2_Container)
        Me.DockPanel2.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.DockPanel2.FloatSize = New System.Drawing.Size(284, 261)
        Me.DockPanel2.ID = New System.Guid("0b6189bb-7325-4a00-9b8f-812f792bee41")
        Me.DockPanel2.Location = New System.Drawing.Point(4, 23)
        Me.DockPanel2.Name = "DockPanel2"
        Me.DockPanel2.OriginalSize = New System.Drawing.Size(221, 630)
        Me.DockPanel2.Size = New System.Drawing.Size(221, 630)
        Me.DockPanel2.Text = "Hold Bill"
        '
        'DockPanel2_Container
        '
        Me.DockPanel2_Container.Controls.Add(Me.LayoutControl4)
        Me.DockPanel2_Container.Location = New System.Drawing.Point(0, 0)
        Me.DockPanel2_Container.Name = "DockPanel2_Container"
        Me.DockPanel2_Container.Size = New System.Drawing.Size(221, 630)
        Me.DockPanel2_Container.TabIndex = 0
        '
        'LayoutControl4
        '
        Me.LayoutControl4.Controls.Add(Me.cmbcustomerCode)
        Me.LayoutControl4.Controls.Add(Me.txtcustomerName)
        Me.LayoutControl4.Controls.Add(Me.txtmobileno)
        Me.LayoutControl4.Controls.Add(Me.txtbalance)
        Me.LayoutControl4.Controls.Add(Me.btnflashcardgo)
        Me.LayoutControl4.Controls.Add(Me.GridControlHold)
        Me.LayoutControl4.Location = New System.Drawing.Point(3, 3)
        Me.LayoutControl4.Name = "LayoutControl4"
        Me.LayoutControl4.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1443, 233, 250, 350)
        Me.LayoutControl4.Root = Me.LayoutControlGroup4
        Me.LayoutControl4.Size = New System.Drawing.Size(207, 661)
        Me.LayoutControl4.TabIndex = 0
        Me.LayoutControl4.Text = "LayoutControl4"
        '
        'cmbcustomerCode
        '
        Me.cmbcustomerCode.Location = New System.Drawing.Point(42, 490)
        Me.cmbcustomerCode.MenuManager = Me.BarManagerPOSfrm
        Me.cmbcustomerCode.Name = "cmbcustomerCode"
        Me.cmbcustomerCode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmbcustomerCode.Properties.Appearance.Options.UseFont = True
        Me.cmbcustomerCode.Properties.AutoSearchColumnIndex = 1
        Me.cmbcustomerCode.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.cmbcustomerCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbcustomerCode.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", 10, "Code"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", 30, "Name"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MobileNo", "MobileNo")})
        Me.cmbcustomerCode.Properties.DisplayMember = "Name"
        Me.cmbcustomerCode.Properties.DropDownRows = 10
        Me.cmbcustomerCode.Properties.ImmediatePopup = True
        Me.cmbcustomerCode.Properties.NullText = ""
        Me.cmbcustomerCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbcustomerCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbcustomerCode.Properties.ValueMember = "Code"
        Me.cmbcustomerCode.Size = New System.Drawing.Size(163, 26)
        Me.cmbcustomerCode.StyleController = Me.LayoutControl4
        Me.cmbcustomerCode.TabIndex = 10
        '
        'txtcustomerName
        '
        Me.txtcustomerName.Location = New System.Drawing.Point(42, 520)
        Me.txtcustomerName.MenuManager = Me.BarManagerPOSfrm
        Me.txtcustomerName.Name = "txtcustomerName"
        Me.txtcustomerName.Size = New System.Drawing.Size(163, 20)
        Me.txtcustomerName.StyleController = Me.LayoutControl4
        Me.txtcustomerName.TabIndex = 11
        '
        'txtmobileno
        '
        Me.txtmobileno.Location = New System.Drawing.Point(42, 544)
        Me.txtmobileno.MenuManager = Me.BarManagerPOSfrm
        Me.txtmobileno.Name = "txtmobileno"
        Me.txtmobileno.Size = New System.Drawing.Size(163, 20)
        Me.txtmobileno.StyleController = Me.LayoutControl4
        Me.txtmobileno.TabIndex = 12
        '
        'txtbalance
        '
        Me.txtbalance.Location = New System.Drawing.Point(42, 568)
        Me.txtbalance.MenuManager = Me.BarManagerPOSfrm
        Me.txtbalance.Name = "txtbalance"
        Me.txtbalance.Size = New System.Drawing.Size(163, 20)
        Me.txtbalance.StyleController = Me.LayoutControl4
        Me.txtbalance.TabIndex = 13
        '
        'btnflashcardgo
        '
        Me.btnflashcardgo.Location = New System.Drawing.Point(2, 450)
        Me.btnflashcardgo.Name = "btnflashcardgo"
        Me.btnflashcardgo.Size = New System.Drawing.Size(203, 22)
        Me.btnflashcardgo.StyleController = Me.LayoutControl4
        Me.btnflashcardgo.TabIndex = 9
        Me.btnflashcardgo.Text = "Go Back"
        '
        'GridControlHold
        '
        Me.GridControlHold.Location = New System.Drawing.Point(2, 20)
        Me.GridControlHold.MainView = Me.GridViewhold
        Me.GridControlHold.MenuManager = Me.BarManagerPOSfrm
        Me.GridControlHold.Name = "GridControlHold"
        Me.GridControlHold.Size = New System.Drawing.Size(203, 426)
        Me.GridControlHold.TabIndex = 5
        Me.GridControlHold.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewhold})
        '
        'GridViewhold
        '
        Me.GridViewhold.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GridViewhold.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridViewhold.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.GridViewhold.Appearance.Row.Options.UseFont = True
        Me.GridViewhold.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.BillNo, Me.GridColumn5})
        Me.GridViewhold.GridControl = Me.GridControlHold
        Me.GridViewhold.Name = "GridViewhold"
        Me.GridViewhold.OptionsBehavior.Editable = False
        Me.GridViewhold.OptionsView.ShowGroupPanel = False
        Me.GridViewhold.RowHeight = 25
        '
        'BillNo
        '
        Me.BillNo.AppearanceCell.Options.UseTextOptions = True
        Me.BillNo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BillNo.FieldName = "ID"
        Me.BillNo.Name = "BillNo"
        Me.BillNo.Visible = True
        Me.BillNo.VisibleIndex = 0
        Me.BillNo.Width = 51
        '
        'GridColumn5
        '
        Me.GridColumn5.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn5.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn5.Caption = "Bill Amount"
        Me.GridColumn5.DisplayFormat.FormatString = "n2"
        Me.GridColumn5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn5.FieldName = "NetAmount"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 1
        Me.GridColumn5.Width = 134
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = "LayoutControlGroup4"
        Me.LayoutControlGroup4.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup4.GroupBordersVisible = False
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleSeparator8, Me.SimpleSeparator9, Me.EmptySpaceItem6, Me.LayoutControlItem10, Me.LayoutControlItem9, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.LayoutControlItem17, Me.SimpleSeparator16, Me.SimpleSeparator14})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "Root"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(207, 661)
        Me.LayoutControlGroup4.Text = "Root"
        Me.LayoutControlGroup4.TextVisible = False
        '
        'SimpleSeparator8
        '
        Me.SimpleSeparator8.AllowHotTrack = False
        Me.SimpleSeparator8.CustomizationFormText = "SimpleSeparator8"
        Me.SimpleSeparator8.Location = New System.Drawing.Point(0, 0)
        Me.SimpleSeparator8.Name = "SimpleSeparator8"
        Me.SimpleSeparator8.Size = New System.Drawing.Size(207, 2)
        Me.SimpleSeparator8.Text = "SimpleSeparator8"
        '
        'SimpleSeparator9
        '
        Me.SimpleSeparator9.AllowHotTrack = False
        Me.SimpleSeparator9.CustomizationFormText = "SimpleSeparator9"
        Me.SimpleSeparator9.Location = New System.Drawing.Point(0, 659)
        Me.SimpleSeparator9.Name = "SimpleSeparator9"
        Me.SimpleSeparator9.Size = New System.Drawing.Size(207, 2)
        Me.SimpleSeparator9.Text = "SimpleSeparator9"
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 629)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(207, 30)
        Me.EmptySpaceItem6.Text = "EmptySpaceItem6"
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.GridControlHold
        Me.LayoutControlItem10.CustomizationFormText = "Bill Hold"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 2)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(207, 446)
        Me.LayoutControlItem10.Text = "Bill Hold"
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(37, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.txtbalance
        Me.LayoutControlItem9.CustomizationFormText = "Mobile :"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 566)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(207, 24)
        Me.LayoutControlItem9.Text = "Mobile :"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(37, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.txtmobileno
        Me.LayoutControlItem14.CustomizationFormText = "Mobile :"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 542)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(207, 24)
        Me.LayoutControlItem14.Text = "Mobile :"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(37, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.txtcustomerName
        Me.LayoutControlItem15.CustomizationFormText = "Name :"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 518)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(207, 24)
        Me.LayoutControlItem15.Text = "Name :"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(37, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.cmbcustomerCode
        Me.LayoutControlItem16.CustomizationFormText = "Code :"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 488)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(207, 30)
        Me.LayoutControlItem16.Text = "Code :"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(37, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 476)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(207, 10)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 590)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(207, 39)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.btnflashcardgo
        Me.LayoutControlItem17.CustomizationFormText = "LayoutControlItem17"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 448)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(207, 26)
        Me.LayoutControlItem17.Text = "LayoutControlItem17"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextToControlDistance = 0
        Me.LayoutControlItem17.TextVisible = False
        '
        'SimpleSeparator16
        '
        Me.SimpleSeparator16.AllowHotTrack = False
        Me.SimpleSeparator16.CustomizationFormText = "SimpleSeparator16"
        Me.SimpleSeparator16.Location = New System.Drawing.Point(0, 486)
        Me.SimpleSeparator16.Name = "SimpleSeparator16"
        Me.SimpleSeparator16.Size = New System.Drawing.Size(207, 2)
        Me.SimpleSeparator16.Text = "SimpleSeparator16"
        '
        'SimpleSeparator14
        '
        Me.SimpleSeparator14.AllowHotTrack = False
        Me.SimpleSeparator14.CustomizationFormText = "SimpleSeparator14"
        Me.SimpleSeparator14.Location = New System.Drawing.Point(0, 474)
        Me.SimpleSeparator14.Name = "SimpleSeparator14"
        Me.SimpleSeparator14.Size = New System.Drawing.Size(207, 2)
        Me.SimpleSeparator14.Text = "SimpleSeparator14"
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
        Me.Properities.OriginalSize = New System.Drawing.Size(221, 630)
        Me.Properities.Size = New System.Drawing.Size(221, 630)
        Me.Properities.Text = "Properities"
        '
        'DockPanel1_Container
        '
        Me.DockPanel1_Container.Controls.Add(Me.LayoutControl3)
        Me.DockPanel1_Container.Location = New System.Drawing.Point(0, 0)
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        Me.DockPanel1_Container.Size = New System.Drawing.Size(221, 630)
        Me.DockPanel1_Container.TabIndex = 0
        '
        'LayoutControl3
        '
        Me.LayoutControl3.Controls.Add(Me.txtremarks)
        Me.LayoutControl3.Controls.Add(Me.lblsalesacct)
        Me.LayoutControl3.Controls.Add(Me.VGridControl1)
        Me.LayoutControl3.Controls.Add(Me.txtreturnsalescaption)
        Me.LayoutControl3.Location = New System.Drawing.Point(3, 3)
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.LayoutControl3.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1431, 203, 250, 350)
        Me.LayoutControl3.Root = Me.LayoutControlGroup3
        Me.LayoutControl3.Size = New System.Drawing.Size(203, 669)
        Me.LayoutControl3.TabIndex = 0
        Me.LayoutControl3.Text = "LayoutControl3"
        '
        'txtremarks
        '
        Me.txtremarks.EditValue = "Remarks"
        Me.txtremarks.Location = New System.Drawing.Point(2, 503)
        Me.txtremarks.MenuManager = Me.BarManagerPOSfrm
        Me.txtremarks.Name = "txtremarks"
        Me.txtremarks.Size = New System.Drawing.Size(199, 115)
        Me.txtremarks.StyleController = Me.LayoutControl3
        Me.txtremarks.TabIndex = 10
        '
        'lblsalesacct
        '
        Me.lblsalesacct.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblsalesacct.Appearance.Font = New System.Drawing.Font("Tahoma", 20.0!, System.Drawing.FontStyle.Bold)
        Me.lblsalesacct.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblsalesacct.Location = New System.Drawing.Point(2, 446)
        Me.lblsalesacct.Name = "lblsalesacct"
        Me.lblsalesacct.Size = New System.Drawing.Size(199, 33)
        Me.lblsalesacct.StyleController = Me.LayoutControl3
        Me.lblsalesacct.TabIndex = 9
        Me.lblsalesacct.Text = "Sales @ 2"
        '
        'VGridControl1
        '
        Me.VGridControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.VGridControl1.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Bold)
        Me.VGridControl1.Location = New System.Drawing.Point(2, 2)
        Me.VGridControl1.Name = "VGridControl1"
        Me.VGridControl1.Padding = New System.Windows.Forms.Padding(2)
        Me.VGridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.txtdicountperc, Me.txtdiscountamt})
        Me.VGridControl1.RowHeaderWidth = 96
        Me.VGridControl1.Rows.AddRange(New DevExpress.XtraVerticalGrid.Rows.BaseRow() {Me.FlashCard, Me.editorRowInvoiceDate, Me.editorRowInvoiceNumber, Me.editorRowGrossAmt, Me.editorRowItemDiscAmt, Me.editorRowTotalSalesA, Me.editorRowTotalTaxIn, Me.editorRowTotalTaxEx, Me.editorRowTotalBillAmt, Me.editorRowCashDiscP, Me.editorRowCashDiscAmt, Me.editorRowAfterDiscFinalAmt, Me.editorRowRoundOff, Me.editorRowTotalNetAmt, Me.editorRowTotalQty, Me.editorRowTotalItem})
        Me.VGridControl1.Size = New System.Drawing.Size(199, 374)
        Me.VGridControl1.TabIndex = 4
        '
        'txtdicountperc
        '
        Me.txtdicountperc.AutoHeight = False
        Me.txtdicountperc.EditFormat.FormatString = "n2"
        Me.txtdicountperc.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtdicountperc.Name = "txtdicountperc"
        '
        'txtdiscountamt
        '
        Me.txtdiscountamt.AutoHeight = False
        Me.txtdiscountamt.EditFormat.FormatString = "n2"
        Me.txtdiscountamt.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtdiscountamt.Name = "txtdiscountamt"
        '
        'FlashCard
        '
        Me.FlashCard.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FlashCard.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.FlashCard.Appearance.Options.UseBackColor = True
        Me.FlashCard.Appearance.Options.UseFont = True
        Me.FlashCard.Appearance.Options.UseTextOptions = True
        Me.FlashCard.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.FlashCard.Height = 30
        Me.FlashCard.Name = "FlashCard"
        Me.FlashCard.Properties.Caption = "Flash Card"
        '
        'editorRowInvoiceDate
        '
        Me.editorRowInvoiceDate.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.editorRowInvoiceDate.Appearance.Options.UseFont = True
        Me.editorRowInvoiceDate.Appearance.Options.UseTextOptions = True
        Me.editorRowInvoiceDate.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.editorRowInvoiceDate.Height = 30
        Me.editorRowInvoiceDate.Name = "editorRowInvoiceDate"
        Me.editorRowInvoiceDate.Properties.Caption = "InvoiceDate :"
        '
        'editorRowInvoiceNumber
        '
        Me.editorRowInvoiceNumber.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.editorRowInvoiceNumber.Appearance.Options.UseFont = True
        Me.editorRowInvoiceNumber.Appearance.Options.UseTextOptions = True
        Me.editorRowInvoiceNumber.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.editorRowInvoiceNumber.Height = 30
        Me.editorRowInvoiceNumber.Name = "editorRowInvoiceNumber"
        Me.editorRowInvoiceNumber.Properties.Caption = "InoviceNumer"
        '
        'editorRowGrossAmt
        '
        Me.editorRowGrossAmt.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.editorRowGrossAmt.Appearance.Options.UseFont = True
        Me.editorRowGrossAmt.Appearance.Options.UseTextOptions = True
        Me.editorRowGrossAmt.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.editorRowGrossAmt.Height = 30
        Me.editorRowGrossAmt.Name = "editorRowGrossAmt"
        Me.editorRowGrossAmt.Properties.Caption = "GrossAmt"
        Me.editorRowGrossAmt.Properties.Format.FormatString = "n2"
        Me.editorRowGrossAmt.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.editorRowGrossAmt.Visible = False
        '
        'editorRowItemDiscAmt
        '
        Me.editorRowItemDiscAmt.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.editorRowItemDiscAmt.Appearance.Options.UseFont = True
        Me.editorRowItemDiscAmt.Appearance.Options.UseTextOptions = True
        Me.editorRowItemDiscAmt.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.editorRowItemDiscAmt.Height = 30
        Me.editorRowItemDiscAmt.Name = "editorRowItemDiscAmt"
        Me.editorRowItemDiscAmt.Properties.Caption = "ItemDiscAmt"
        Me.editorRowItemDiscAmt.Properties.Format.FormatString = "n2"
        Me.editorRowItemDiscAmt.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'editorRowTotalSalesA
        '
        Me.editorRowTotalSalesA.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.editorRowTotalSalesA.Appearance.Options.UseFont = True
        Me.editorRowTotalSalesA.Appearance.Options.UseTextOptions = True
        Me.editorRowTotalSalesA.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.editorRowTotalSalesA.Height = 30
        Me.editorRowTotalSalesA.Name = "editorRowTotalSalesA"
        Me.editorRowTotalSalesA.Properties.Caption = "TotalSalesAmt"
        Me.editorRowTotalSalesA.Properties.Format.FormatString = "n2"
        Me.editorRowTotalSalesA.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.editorRowTotalSalesA.Visible = False
    End Sub

End Class
