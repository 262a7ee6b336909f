Partial Class SalesOrder
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SalesOrder))
        Dim StyleFormatCondition9 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(37, 13)
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 448)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(205, 10)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 588)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(205, 40)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.Control = Me.btnflashcardgo
        Me.LayoutControlItem17.CustomizationFormText = "LayoutControlItem17"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 458)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(205, 26)
        Me.LayoutControlItem17.Text = "LayoutControlItem17"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextToControlDistance = 0
        Me.LayoutControlItem17.TextVisible = False
        Me.SimpleSeparator16.AllowHotTrack = False
        Me.SimpleSeparator16.CustomizationFormText = "SimpleSeparator16"
        Me.SimpleSeparator16.Location = New System.Drawing.Point(0, 484)
        Me.SimpleSeparator16.Name = "SimpleSeparator16"
        Me.SimpleSeparator16.Size = New System.Drawing.Size(205, 2)
        Me.SimpleSeparator16.Text = "SimpleSeparator16"
        Me.SimpleSeparator14.AllowHotTrack = False
        Me.SimpleSeparator14.CustomizationFormText = "SimpleSeparator14"
        Me.SimpleSeparator14.Location = New System.Drawing.Point(205, 0)
        Me.SimpleSeparator14.Name = "SimpleSeparator14"
        Me.SimpleSeparator14.Size = New System.Drawing.Size(2, 661)
        Me.SimpleSeparator14.Text = "SimpleSeparator14"
        '
        'btnPaymode
        '
        Me.btnPaymode.Caption = "PayMore F3"
        Me.btnPaymode.Glyph = CType(resources.GetObject("btnPaymode.Glyph"), System.Drawing.Image)
        Me.btnPaymode.Id = 3
        Me.btnPaymode.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.btnPaymode.LargeGlyph = CType(resources.GetObject("btnPaymode.LargeGlyph"), System.Drawing.Image)
        Me.btnPaymode.Name = "btnPaymode"
        '
        'barbtnBillCancel
        '
        Me.barbtnBillCancel.Caption = "Bill Cancel F7"
        Me.barbtnBillCancel.Glyph = CType(resources.GetObject("barbtnBillCancel.Glyph"), System.Drawing.Image)
        Me.barbtnBillCancel.Id = 4
        Me.barbtnBillCancel.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.barbtnBillCancel.LargeGlyph = CType(resources.GetObject("barbtnBillCancel.LargeGlyph"), System.Drawing.Image)
        Me.barbtnBillCancel.Name = "barbtnBillCancel"
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "Whole Sale"
        Me.BarButtonItem7.Id = 6
        Me.BarButtonItem7.Name = "BarButtonItem7"
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Caption = "BarButtonItem9"
        Me.BarButtonItem9.Id = 8
        Me.BarButtonItem9.Name = "BarButtonItem9"
        '
        'barbtnMoreOption
        '
        Me.barbtnMoreOption.Caption = "More Option"
        Me.barbtnMoreOption.Glyph = CType(resources.GetObject("barbtnMoreOption.Glyph"), System.Drawing.Image)
        Me.barbtnMoreOption.Id = 9
        Me.barbtnMoreOption.LargeGlyph = CType(resources.GetObject("barbtnMoreOption.LargeGlyph"), System.Drawing.Image)
        Me.barbtnMoreOption.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.barchkaccounttype, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem9)})
        Me.barbtnMoreOption.Name = "barbtnMoreOption"
        '
        'BarSubItem2
        '
        Me.BarSubItem2.Caption = "Manual"
        Me.BarSubItem2.Id = 10
        Me.BarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnCheckManualRate), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnManualQuantity)})
        Me.BarSubItem2.Name = "BarSubItem2"
        '
        'btnCheckManualRate
        '
        Me.btnCheckManualRate.Caption = "Manual Rate"
        Me.btnCheckManualRate.Id = 11
        Me.btnCheckManualRate.Name = "btnCheckManualRate"
        '
        'barbtnManualQuantity
        '
        Me.barbtnManualQuantity.Caption = "Manual Qty"
        Me.barbtnManualQuantity.Id = 12
        Me.barbtnManualQuantity.Name = "barbtnManualQuantity"
        '
        'barchkaccounttype
        '
        Me.barchkaccounttype.Caption = "Sales Type "
        Me.barchkaccounttype.Id = 66
        Me.barchkaccounttype.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.F3), System.Windows.Forms.Keys))
        Me.barchkaccounttype.Name = "barchkaccounttype"
        '
        'BarSubItem9
        '
        Me.BarSubItem9.Caption = "Admin Menu"
        Me.BarSubItem9.Id = 68
        Me.BarSubItem9.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnledgercreate, True), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnproductcreate), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCustomer), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnsupplier), New DevExpress.XtraBars.LinkPersistInfo(Me.barbtnPurchase, True)})
        Me.BarSubItem9.Name = "BarSubItem9"
        '
        'barbtnledgercreate
        '
        Me.barbtnledgercreate.Caption = "Accounts Ledger"
        Me.barbtnledgercreate.Id = 72
        Me.barbtnledgercreate.Name = "barbtnledgercreate"
        '
        'barbtnproductcreate
        '
        Me.barbtnproductcreate.Caption = "Product Create"
        Me.barbtnproductcreate.Id = 71
        Me.barbtnproductcreate.Name = "barbtnproductcreate"
        '
        'btnCustomer
        '
        Me.btnCustomer.Caption = "Customer"
        Me.btnCustomer.Id = 76
        Me.btnCustomer.Name = "btnCustomer"
        '
        'barbtnsupplier
        '
        Me.barbtnsupplier.Caption = "Supplier"
        Me.barbtnsupplier.Id = 69
        Me.barbtnsupplier.Name = "barbtnsupplier"
        '
        'barbtnPurchase
        '
        Me.barbtnPurchase.Caption = "Price Stock Update"
        Me.barbtnPurchase.Id = 73
        Me.barbtnPurchase.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.barbtnPurchase.Name = "barbtnPurchase"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "BarButtonItem1"
        Me.BarButtonItem1.Id = 14
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'btnsalesman
        '
        Me.btnsalesman.Caption = "Sales Man"
        Me.btnsalesman.Id = 15
        Me.btnsalesman.Name = "btnsalesman"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Recent Bill"
        Me.BarButtonItem3.Id = 16
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "BarButtonItem2"
        Me.BarButtonItem2.Id = 21
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "BarButtonItem8"
        Me.BarButtonItem8.Id = 29
        Me.BarButtonItem8.Name = "BarButtonItem8"
        '
        'BarButtonItem10
        '
        Me.BarButtonItem10.Caption = "BarButtonItem10"
        Me.BarButtonItem10.Id = 30
        Me.BarButtonItem10.Name = "BarButtonItem10"
        '
        'BarButtonItem11
        '
        Me.BarButtonItem11.Caption = "Weighing Scale"
        Me.BarButtonItem11.Id = 31
        Me.BarButtonItem11.Name = "BarButtonItem11"
        '
        'BarButtonItem12
        '
        Me.BarButtonItem12.Caption = "Counter"
        Me.BarButtonItem12.Id = 32
        Me.BarButtonItem12.Name = "BarButtonItem12"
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
        'barchkRoundOff2
        '
        Me.barchkRoundOff2.Caption = "Round Off"
        Me.barchkRoundOff2.Id = 38
        Me.barchkRoundOff2.Name = "barchkRoundOff2"
        '
        'BarChkWeighing1
        '
        Me.BarChkWeighing1.Caption = "Weighing"
        Me.BarChkWeighing1.Id = 43
        Me.BarChkWeighing1.Name = "BarChkWeighing1"
        '
        'BarButtonItem13
        '
        Me.BarButtonItem13.Caption = "BarButtonItem13"
        Me.BarButtonItem13.Id = 45
        Me.BarButtonItem13.Name = "BarButtonItem13"
        '
        'barchkcustomerpole
        '
        Me.barchkcustomerpole.Caption = "Customer Pole"
        Me.barchkcustomerpole.Id = 47
        Me.barchkcustomerpole.Name = "barchkcustomerpole"
        '
        'barreturnsales
        '
        Me.barreturnsales.Caption = "Return Sales"
        Me.barreturnsales.Id = 50
        Me.barreturnsales.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys))
        Me.barreturnsales.Name = "barreturnsales"
        '
        'barbtnCounterClose
        '
        Me.barbtnCounterClose.Caption = "Counter Close"
        Me.barbtnCounterClose.Id = 53
        Me.barbtnCounterClose.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys))
        Me.barbtnCounterClose.Name = "barbtnCounterClose"
        '
        'BarSubItem8
        '
        Me.BarSubItem8.Caption = "Counter Status:"
        Me.BarSubItem8.Id = 60
        Me.BarSubItem8.Name = "BarSubItem8"
        '
        'batbtnReceipt
        '
        Me.batbtnReceipt.Caption = "Receipts"
        Me.batbtnReceipt.Id = 63
        Me.batbtnReceipt.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys))
        Me.batbtnReceipt.Name = "batbtnReceipt"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Sales Type"
        Me.BarButtonItem4.Id = 65
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'barbtnPayment
        '
        Me.barbtnPayment.Caption = "Payment"
        Me.barbtnPayment.Id = 67
        Me.barbtnPayment.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys))
        Me.barbtnPayment.Name = "barbtnPayment"
        '
        'BarButtonItem15
        '
        Me.BarButtonItem15.Caption = "Customer"
        Me.BarButtonItem15.Id = 70
        Me.BarButtonItem15.Name = "BarButtonItem15"
        '
        'barLedgerReport
        '
        Me.barLedgerReport.Caption = "Ledger Report"
        Me.barLedgerReport.Id = 74
        Me.barLedgerReport.Name = "barLedgerReport"
        '
        'barbtnCashDrawer
        '
        Me.barbtnCashDrawer.Caption = "Cash Drawer"
        Me.barbtnCashDrawer.Id = 75
        Me.barbtnCashDrawer.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F10)
        Me.barbtnCashDrawer.Name = "barbtnCashDrawer"
        '
        'btnPoledisplaysetting
        '
        Me.btnPoledisplaysetting.Caption = "Customer Pole Settings"
        Me.btnPoledisplaysetting.Id = 77
        Me.btnPoledisplaysetting.Name = "btnPoledisplaysetting"
        '
        'BarButtonItem16
        '
        Me.BarButtonItem16.Caption = "BarButtonItem16"
        Me.BarButtonItem16.Id = 79
        Me.BarButtonItem16.Name = "BarButtonItem16"
        '
        'txtNetAmount
        '
        Me.txtNetAmount.EditValue = "0.00"
        Me.txtNetAmount.Location = New System.Drawing.Point(609, 49)
        Me.txtNetAmount.MenuManager = Me.BarManagerPOSfrm
        Me.txtNetAmount.Name = "txtNetAmount"
        Me.txtNetAmount.Properties.Appearance.BackColor = System.Drawing.Color.Navy
        Me.txtNetAmount.Properties.Appearance.BackColor2 = System.Drawing.Color.Black
        Me.txtNetAmount.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 40.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNetAmount.Properties.Appearance.ForeColor = System.Drawing.Color.White
        Me.txtNetAmount.Properties.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.txtNetAmount.Properties.Appearance.Options.UseBackColor = True
        Me.txtNetAmount.Properties.Appearance.Options.UseFont = True
        Me.txtNetAmount.Properties.Appearance.Options.UseForeColor = True
        Me.txtNetAmount.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNetAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtNetAmount.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtNetAmount.Properties.DisplayFormat.FormatString = "n2"
        Me.txtNetAmount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtNetAmount.Properties.ReadOnly = True
        Me.txtNetAmount.Size = New System.Drawing.Size(225, 70)
        Me.txtNetAmount.StyleController = Me.LayoutControl1
        Me.txtNetAmount.TabIndex = 9
        '
        'txtbgivenamt
        '
        Me.txtbgivenamt.EditValue = "0.00"
        Me.txtbgivenamt.Enabled = False
        Me.txtbgivenamt.Location = New System.Drawing.Point(218, 29)
        Me.txtbgivenamt.MenuManager = Me.BarManagerPOSfrm
        Me.txtbgivenamt.Name = "txtbgivenamt"
        Me.txtbgivenamt.Properties.Appearance.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.txtbgivenamt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 25.0!, System.Drawing.FontStyle.Bold)
        Me.txtbgivenamt.Properties.Appearance.ForeColor = System.Drawing.Color.White
        Me.txtbgivenamt.Properties.Appearance.Options.UseBackColor = True
        Me.txtbgivenamt.Properties.Appearance.Options.UseFont = True
        Me.txtbgivenamt.Properties.Appearance.Options.UseForeColor = True
        Me.txtbgivenamt.Properties.Appearance.Options.UseTextOptions = True
        Me.txtbgivenamt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtbgivenamt.Properties.DisplayFormat.FormatString = "n2"
        Me.txtbgivenamt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtbgivenamt.Size = New System.Drawing.Size(189, 46)
        Me.txtbgivenamt.StyleController = Me.LayoutControl1
        Me.txtbgivenamt.TabIndex = 6
        '
        'txtbbalanceamt
        '
        Me.txtbbalanceamt.EditValue = "0.00"
        Me.txtbbalanceamt.Enabled = False
        Me.txtbbalanceamt.Location = New System.Drawing.Point(417, 31)
        Me.txtbbalanceamt.MenuManager = Me.BarManagerPOSfrm
        Me.txtbbalanceamt.Name = "txtbbalanceamt"
        Me.txtbbalanceamt.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtbbalanceamt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 25.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.txtbbalanceamt.Properties.Appearance.ForeColor = System.Drawing.Color.White
        Me.txtbbalanceamt.Properties.Appearance.Options.UseBackColor = True
        Me.txtbbalanceamt.Properties.Appearance.Options.UseFont = True
        Me.txtbbalanceamt.Properties.Appearance.Options.UseForeColor = True
        Me.txtbbalanceamt.Properties.Appearance.Options.UseTextOptions = True
        Me.txtbbalanceamt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtbbalanceamt.Properties.DisplayFormat.FormatString = "n2"
        Me.txtbbalanceamt.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtbbalanceamt.Size = New System.Drawing.Size(176, 46)
        Me.txtbbalanceamt.StyleController = Me.LayoutControl1
        Me.txtbbalanceamt.TabIndex = 5
        '
        'cmbMaterialSearch
        '
        Me.cmbMaterialSearch.Location = New System.Drawing.Point(211, 87)
        Me.cmbMaterialSearch.MenuManager = Me.BarManagerPOSfrm
        Me.cmbMaterialSearch.Name = "cmbMaterialSearch"
        Me.cmbMaterialSearch.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbMaterialSearch.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 23.0!)
        Me.cmbMaterialSearch.Properties.Appearance.Options.UseBackColor = True
        Me.cmbMaterialSearch.Properties.Appearance.Options.UseFont = True
        Me.cmbMaterialSearch.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbMaterialSearch.Properties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None)
        Me.cmbMaterialSearch.Properties.PopupControl = Me.PopConSales
        Me.cmbMaterialSearch.Properties.PopupFormSize = New System.Drawing.Size(1000, 800)
        Me.cmbMaterialSearch.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbMaterialSearch.Size = New System.Drawing.Size(382, 44)
        Me.cmbMaterialSearch.StyleController = Me.LayoutControl1
        Me.cmbMaterialSearch.TabIndex = 1
        '
        'PopConSales
        '
        Me.PopConSales.Controls.Add(Me.LayoutControl2)
        Me.PopConSales.Location = New System.Drawing.Point(17, 143)
        Me.PopConSales.Name = "PopConSales"
        Me.PopConSales.Size = New System.Drawing.Size(775, 470)
        Me.PopConSales.TabIndex = 0
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.txtMqty)
        Me.LayoutControl2.Controls.Add(Me.GridControl2)
        Me.LayoutControl2.Controls.Add(Me.txtsearch2)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.Root = Me.LayoutControlGroup2
        Me.LayoutControl2.Size = New System.Drawing.Size(775, 470)
        Me.LayoutControl2.TabIndex = 0
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'txtMqty
        '
        Me.txtMqty.EditValue = "1.000"
        Me.txtMqty.Location = New System.Drawing.Point(30, 2)
        Me.txtMqty.MenuManager = Me.BarManagerPOSfrm
        Me.txtMqty.Name = "txtMqty"
        Me.txtMqty.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!, System.Drawing.FontStyle.Bold)
        Me.txtMqty.Properties.Appearance.Options.UseFont = True
        Me.txtMqty.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMqty.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtMqty.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtMqty.Properties.ReadOnly = True
        Me.txtMqty.Size = New System.Drawing.Size(77, 30)
        Me.txtMqty.StyleController = Me.LayoutControl2
        Me.txtMqty.TabIndex = 6
        '
        'GridControl2
        '
        Me.GridControl2.Location = New System.Drawing.Point(2, 36)
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.MenuManager = Me.BarManagerPOSfrm
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.Size = New System.Drawing.Size(771, 432)
        Me.GridControl2.TabIndex = 5
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 13.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView2.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView2.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView2.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView2.Appearance.Row.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.Row.Options.UseFont = True
        Me.GridView2.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridView2.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnBarcodeSearch, Me.GridColumnProduct, Me.GridColumnMRPSearch, Me.GridColumnSalesPriceSearch, Me.GridColumnWholesaleRate, Me.GridColumnProductCode, Me.GridColumn7ShortName, Me.GridColumn2, Me.GridColumn4})
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.EnableAppearanceOddRow = True
        Me.GridView2.OptionsView.ShowAutoFilterRow = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.RowHeight = 25
        '
        'GridColumnBarcodeSearch
        '
        Me.GridColumnBarcodeSearch.Caption = "Barcode"
        Me.GridColumnBarcodeSearch.FieldName = "MBarcode"
        Me.GridColumnBarcodeSearch.Name = "GridColumnBarcodeSearch"
        Me.GridColumnBarcodeSearch.Visible = True
        Me.GridColumnBarcodeSearch.VisibleIndex = 1
        Me.GridColumnBarcodeSearch.Width = 132
        '
        'GridColumnProduct
        '
        Me.GridColumnProduct.Caption = "Product Name"
        Me.GridColumnProduct.FieldName = "MaterialName"
        Me.GridColumnProduct.Name = "GridColumnProduct"
        Me.GridColumnProduct.Visible = True
        Me.GridColumnProduct.VisibleIndex = 2
        Me.GridColumnProduct.Width = 225
        '
        'GridColumnMRPSearch
        '
        Me.GridColumnMRPSearch.Caption = "MRP"
        Me.GridColumnMRPSearch.FieldName = "MRPRate"
        Me.GridColumnMRPSearch.Name = "GridColumnMRPSearch"
        Me.GridColumnMRPSearch.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.GridColumnMRPSearch.Width = 91
        '
        'GridColumnSalesPriceSearch
        '
        Me.GridColumnSalesPriceSearch.Caption = "Sales Price"
        Me.GridColumnSalesPriceSearch.FieldName = "SalesRate"
        Me.GridColumnSalesPriceSearch.Name = "GridColumnSalesPriceSearch"
        Me.GridColumnSalesPriceSearch.Visible = True
        Me.GridColumnSalesPriceSearch.VisibleIndex = 3
        Me.GridColumnSalesPriceSearch.Width = 73
        '
        'GridColumnWholesaleRate
        '
        Me.GridColumnWholesaleRate.Caption = "Wholesale"
        Me.GridColumnWholesaleRate.FieldName = "WholesaleRate"
        Me.GridColumnWholesaleRate.Name = "GridColumnWholesaleRate"
        Me.GridColumnWholesaleRate.Visible = True
        Me.GridColumnWholesaleRate.VisibleIndex = 4
        Me.GridColumnWholesaleRate.Width = 71
        '
        'GridColumnProductCode
        '
        Me.GridColumnProductCode.Caption = "Product Code"
        Me.GridColumnProductCode.FieldName = "MN_ID"
        Me.GridColumnProductCode.Name = "GridColumnProductCode"
        Me.GridColumnProductCode.Visible = True
        Me.GridColumnProductCode.VisibleIndex = 0
        Me.GridColumnProductCode.Width = 47
        '
        'GridColumn7ShortName
        '
        Me.GridColumn7ShortName.Caption = "Print Name"
        Me.GridColumn7ShortName.FieldName = "ShortName"
        Me.GridColumn7ShortName.Name = "GridColumn7ShortName"
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Stock"
        Me.GridColumn2.FieldName = "S_Quantity"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 5
        Me.GridColumn2.Width = 55
        '
        'GridColumn4
        '
        Me.GridColumn4.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic)
        Me.GridColumn4.AppearanceCell.ForeColor = System.Drawing.Color.Blue
        Me.GridColumn4.AppearanceCell.Options.UseFont = True
        Me.GridColumn4.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn4.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn4.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn4.Caption = "Cost"
        Me.GridColumn4.FieldName = "Cost"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 6
        '
        'txtsearch2
        '
        Me.txtsearch2.Location = New System.Drawing.Point(111, 2)
        Me.txtsearch2.MenuManager = Me.BarManagerPOSfrm
        Me.txtsearch2.Name = "txtsearch2"
        Me.txtsearch2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.txtsearch2.Properties.Appearance.Options.UseFont = True
        Me.txtsearch2.Size = New System.Drawing.Size(662, 30)
        Me.txtsearch2.StyleController = Me.LayoutControl2
        Me.txtsearch2.TabIndex = 4
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseBackColor = True
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem18})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(775, 470)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtsearch2
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(109, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(666, 34)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.GridControl2
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(775, 436)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.AppearanceItemCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LayoutControlItem18.AppearanceItemCaption.Options.UseBackColor = True
        Me.LayoutControlItem18.Control = Me.txtMqty
        Me.LayoutControlItem18.CustomizationFormText = "Qty :"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(109, 34)
        Me.LayoutControlItem18.Text = "Qty :"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(25, 13)
        '
        'txtsearch
        '
        Me.txtsearch.Location = New System.Drawing.Point(116, 56)
        Me.txtsearch.MenuManager = Me.BarManagerPOSfrm
        Me.txtsearch.Name = "txtsearch"
        Me.txtsearch.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtsearch.Properties.Appearance.Options.UseFont = True
        Me.txtsearch.Size = New System.Drawing.Size(839, 26)
        Me.txtsearch.StyleController = Me.LayoutControl1
        Me.txtsearch.TabIndex = 5
        '
        'GridControlBilling
        '
        Me.GridControlBilling.Location = New System.Drawing.Point(13, 147)
        Me.GridControlBilling.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.GridControlBilling.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GridControlBilling.MainView = Me.GridViewPOS
        Me.GridControlBilling.MenuManager = Me.BarManagerPOSfrm
        Me.GridControlBilling.Name = "GridControlBilling"
        Me.GridControlBilling.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEditQty, Me.RepositoryItemTextEditSalesRate, Me.RepositoryItemTextEditDis})
        Me.GridControlBilling.Size = New System.Drawing.Size(821, 524)
        Me.GridControlBilling.TabIndex = 4
        Me.GridControlBilling.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewPOS})
        '
        'GridViewPOS
        '
        Me.GridViewPOS.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridViewPOS.Appearance.EvenRow.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.GridViewPOS.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridViewPOS.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial Narrow", 9.0!)
        Me.GridViewPOS.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridViewPOS.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewPOS.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridViewPOS.Appearance.OddRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridViewPOS.Appearance.OddRow.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.GridViewPOS.Appearance.OddRow.Options.UseBackColor = True
        Me.GridViewPOS.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.GridViewPOS.Appearance.Row.Options.UseFont = True
        Me.GridViewPOS.Appearance.SelectedRow.BackColor = System.Drawing.Color.Blue
        Me.GridViewPOS.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridViewPOS.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GridViewPOS.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumnMaterial, Me.GridColumn3, Me.GridColumnBatch, Me.GridColumnQty, Me.GridColumnDiscount, Me.GridColumnTax, Me.GridColumnTotal, Me.GridColumnSalesPrice, Me.GridColumnMRP, Me.GridColumnSalesManID, Me.GridColumnOrder, Me.GridColumnStockQty, Me.GridColumnAID, Me.GridColumnProductCodeSales, Me.GridColumn7Rate, Me.GridColumn7Discper, Me.GridColumnShortName, Me.GridColumn7, Me.GridColumnFixedPrice, Me.GridColumnTaxType, Me.GridColumnDisType, Me.GridColumn8TotalTaxValue, Me.GridColumn8TotalDisValue})
        StyleFormatCondition9.Column = Me.GridColumnQty
        Me.GridViewPOS.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition9})
        Me.GridViewPOS.GridControl = Me.GridControlBilling
        Me.GridViewPOS.Name = "GridViewPOS"
        Me.GridViewPOS.OptionsCustomization.AllowFilter = False
        Me.GridViewPOS.OptionsCustomization.AllowGroup = False
        Me.GridViewPOS.OptionsCustomization.AllowSort = False
        Me.GridViewPOS.OptionsLayout.StoreAppearance = True
        Me.GridViewPOS.OptionsView.ShowGroupPanel = False
        Me.GridViewPOS.RowHeight = 30
        Me.GridViewPOS.ViewCaptionHeight = 30
        '
        'GridColumn1
        '
        Me.GridColumn1.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn1.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn1.Caption = "S.No"
        Me.GridColumn1.FieldName = "SNo"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.OptionsColumn.AllowFocus = False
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
        Me.GridColumnMaterial.OptionsColumn.AllowFocus = False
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
        Me.GridColumn3.OptionsColumn.AllowFocus = False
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
        Me.GridColumnBatch.OptionsColumn.AllowFocus = False
        Me.GridColumnBatch.Visible = True
        Me.GridColumnBatch.VisibleIndex = 2
        Me.GridColumnBatch.Width = 73
        '
        'GridColumnDiscount
        '
        Me.GridColumnDiscount.Caption = "DiscAmt"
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
        Me.GridColumnTax.FieldName = "STaxID"
        Me.GridColumnTax.Name = "GridColumnTax"
        Me.GridColumnTax.OptionsColumn.AllowEdit = False
        Me.GridColumnTax.OptionsColumn.AllowFocus = False
        Me.GridColumnTax.Visible = True
        Me.GridColumnTax.VisibleIndex = 8
        Me.GridColumnTax.Width = 123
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
        Me.GridColumnTotal.OptionsColumn.AllowFocus = False
        Me.GridColumnTotal.Visible = True
        Me.GridColumnTotal.VisibleIndex = 9
        Me.GridColumnTotal.Width = 109
        '
        'GridColumnSalesPrice
        '
        Me.GridColumnSalesPrice.Caption = "SalesRate"
        Me.GridColumnSalesPrice.ColumnEdit = Me.RepositoryItemTextEditSalesRate
        Me.GridColumnSalesPrice.DisplayFormat.FormatString = "n2"
        Me.GridColumnSalesPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnSalesPrice.FieldName = "SalesRate"
        Me.GridColumnSalesPrice.GroupFormat.FormatString = "n2"
        Me.GridColumnSalesPrice.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnSalesPrice.Name = "GridColumnSalesPrice"
        Me.GridColumnSalesPrice.OptionsColumn.AllowEdit = False
        Me.GridColumnSalesPrice.OptionsColumn.AllowFocus = False
        Me.GridColumnSalesPrice.Visible = True
        Me.GridColumnSalesPrice.VisibleIndex = 5
        Me.GridColumnSalesPrice.Width = 97
        '
        'RepositoryItemTextEditSalesRate
        '
        Me.RepositoryItemTextEditSalesRate.AutoHeight = False
    End Sub

End Class
