Partial Class SalesOrder
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'Properities
        '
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
        Me.txtremarks.Location = New System.Drawing.Point(2, 441)
        Me.txtremarks.MenuManager = Me.BarManagerPOSfrm
        Me.txtremarks.Name = "txtremarks"
        Me.txtremarks.Size = New System.Drawing.Size(199, 160)
        Me.txtremarks.StyleController = Me.LayoutControl3
        Me.txtremarks.TabIndex = 10
        '
        'lblsalesacct
        '
        Me.lblsalesacct.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblsalesacct.Appearance.Font = New System.Drawing.Font("Tahoma", 20.0!, System.Drawing.FontStyle.Bold)
        Me.lblsalesacct.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblsalesacct.Location = New System.Drawing.Point(2, 384)
        Me.lblsalesacct.Name = "lblsalesacct"
        Me.lblsalesacct.Size = New System.Drawing.Size(199, 33)
        Me.lblsalesacct.StyleController = Me.LayoutControl3
        Me.lblsalesacct.TabIndex = 9
        Me.lblsalesacct.Text = "Sales Quote"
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
        '
        'editorRowTotalTaxIn
        '
        Me.editorRowTotalTaxIn.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.editorRowTotalTaxIn.Appearance.Options.UseFont = True
        Me.editorRowTotalTaxIn.Appearance.Options.UseTextOptions = True
        Me.editorRowTotalTaxIn.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.editorRowTotalTaxIn.Height = 30
        Me.editorRowTotalTaxIn.Name = "editorRowTotalTaxIn"
        Me.editorRowTotalTaxIn.Properties.Caption = "TotalTaxIn"
        Me.editorRowTotalTaxIn.Properties.Format.FormatString = "n2"
        Me.editorRowTotalTaxIn.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'editorRowTotalTaxEx
        '
        Me.editorRowTotalTaxEx.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.editorRowTotalTaxEx.Appearance.Options.UseFont = True
        Me.editorRowTotalTaxEx.Appearance.Options.UseTextOptions = True
        Me.editorRowTotalTaxEx.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.editorRowTotalTaxEx.Height = 30
        Me.editorRowTotalTaxEx.Name = "editorRowTotalTaxEx"
        Me.editorRowTotalTaxEx.Properties.Caption = "TotalTaxEx"
        '
        'editorRowTotalBillAmt
        '
        Me.editorRowTotalBillAmt.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.editorRowTotalBillAmt.Appearance.Options.UseFont = True
        Me.editorRowTotalBillAmt.Appearance.Options.UseTextOptions = True
        Me.editorRowTotalBillAmt.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.editorRowTotalBillAmt.Height = 30
        Me.editorRowTotalBillAmt.Name = "editorRowTotalBillAmt"
        Me.editorRowTotalBillAmt.Properties.Caption = "TotalBillAmt"
        Me.editorRowTotalBillAmt.Properties.Format.FormatString = "n2"
        Me.editorRowTotalBillAmt.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'editorRowCashDiscP
        '
        Me.editorRowCashDiscP.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.editorRowCashDiscP.Appearance.Options.UseFont = True
        Me.editorRowCashDiscP.Appearance.Options.UseTextOptions = True
        Me.editorRowCashDiscP.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.editorRowCashDiscP.Height = 30
        Me.editorRowCashDiscP.Name = "editorRowCashDiscP"
        Me.editorRowCashDiscP.Properties.Caption = "CashDiscPer%"
        Me.editorRowCashDiscP.Properties.Format.FormatString = "n"
        Me.editorRowCashDiscP.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.editorRowCashDiscP.Properties.RowEdit = Me.txtdicountperc
        '
        'editorRowCashDiscAmt
        '
        Me.editorRowCashDiscAmt.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.editorRowCashDiscAmt.Appearance.Options.UseFont = True
        Me.editorRowCashDiscAmt.Appearance.Options.UseTextOptions = True
        Me.editorRowCashDiscAmt.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.editorRowCashDiscAmt.Height = 30
        Me.editorRowCashDiscAmt.Name = "editorRowCashDiscAmt"
        Me.editorRowCashDiscAmt.Properties.Caption = "CashDiscAmt"
        Me.editorRowCashDiscAmt.Properties.Format.FormatString = "n2"
        Me.editorRowCashDiscAmt.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.editorRowCashDiscAmt.Properties.RowEdit = Me.txtdiscountamt
        '
        'editorRowAfterDiscFinalAmt
        '
        Me.editorRowAfterDiscFinalAmt.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.editorRowAfterDiscFinalAmt.Appearance.Options.UseFont = True
        Me.editorRowAfterDiscFinalAmt.Appearance.Options.UseTextOptions = True
        Me.editorRowAfterDiscFinalAmt.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.editorRowAfterDiscFinalAmt.Height = 30
        Me.editorRowAfterDiscFinalAmt.Name = "editorRowAfterDiscFinalAmt"
        Me.editorRowAfterDiscFinalAmt.Properties.Caption = "TotalNetAmt"
        Me.editorRowAfterDiscFinalAmt.Properties.Format.FormatString = "n2"
        Me.editorRowAfterDiscFinalAmt.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'editorRowRoundOff
        '
        Me.editorRowRoundOff.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.editorRowRoundOff.Appearance.Options.UseFont = True
        Me.editorRowRoundOff.Appearance.Options.UseTextOptions = True
        Me.editorRowRoundOff.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.editorRowRoundOff.Height = 30
        Me.editorRowRoundOff.Name = "editorRowRoundOff"
        Me.editorRowRoundOff.Properties.Caption = "RoundOff"
        Me.editorRowRoundOff.Properties.Format.FormatString = "n2"
        Me.editorRowRoundOff.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.editorRowRoundOff.Visible = False
        '
        'editorRowTotalNetAmt
        '
        Me.editorRowTotalNetAmt.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.editorRowTotalNetAmt.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.editorRowTotalNetAmt.Appearance.Options.UseBackColor = True
        Me.editorRowTotalNetAmt.Appearance.Options.UseFont = True
        Me.editorRowTotalNetAmt.Appearance.Options.UseTextOptions = True
        Me.editorRowTotalNetAmt.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.editorRowTotalNetAmt.Height = 30
        Me.editorRowTotalNetAmt.Name = "editorRowTotalNetAmt"
        Me.editorRowTotalNetAmt.Properties.Caption = "FinalNetAmt"
        Me.editorRowTotalNetAmt.Properties.Format.FormatString = "n2"
        Me.editorRowTotalNetAmt.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.editorRowTotalNetAmt.Visible = False
        '
        'editorRowTotalQty
        '
        Me.editorRowTotalQty.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.editorRowTotalQty.Appearance.Options.UseFont = True
        Me.editorRowTotalQty.Appearance.Options.UseTextOptions = True
        Me.editorRowTotalQty.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.editorRowTotalQty.Height = 30
        Me.editorRowTotalQty.Name = "editorRowTotalQty"
        Me.editorRowTotalQty.Properties.Caption = "TotalQty"
        Me.editorRowTotalQty.Properties.Format.FormatString = "n3"
        Me.editorRowTotalQty.Properties.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'editorRowTotalItem
        '
        Me.editorRowTotalItem.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.editorRowTotalItem.Appearance.Options.UseFont = True
        Me.editorRowTotalItem.Appearance.Options.UseTextOptions = True
        Me.editorRowTotalItem.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.editorRowTotalItem.Height = 30
        Me.editorRowTotalItem.Name = "editorRowTotalItem"
        Me.editorRowTotalItem.Properties.Caption = "TotalItem"
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "LayoutControlGroup3"
        Me.LayoutControlGroup3.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.SimpleSeparator12, Me.SimpleSeparator13, Me.EmptySpaceItem1, Me.LayoutControlItem20, Me.SimpleSeparator11, Me.SimpleSeparator15, Me.LayoutControlItem19, Me.SimpleSeparator7})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "Root"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(203, 669)
        Me.LayoutControlGroup3.Text = "Root"
        Me.LayoutControlGroup3.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.VGridControl1
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(203, 378)
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'SimpleSeparator12
        '
        Me.SimpleSeparator12.AllowHotTrack = False
        Me.SimpleSeparator12.CustomizationFormText = "SimpleSeparator12"
        Me.SimpleSeparator12.Location = New System.Drawing.Point(0, 380)
        Me.SimpleSeparator12.Name = "SimpleSeparator12"
        Me.SimpleSeparator12.Size = New System.Drawing.Size(203, 2)
        Me.SimpleSeparator12.Text = "SimpleSeparator12"
        '
        'SimpleSeparator13
        '
        Me.SimpleSeparator13.AllowHotTrack = False
        Me.SimpleSeparator13.CustomizationFormText = "SimpleSeparator13"
        Me.SimpleSeparator13.Location = New System.Drawing.Point(0, 378)
        Me.SimpleSeparator13.Name = "SimpleSeparator13"
        Me.SimpleSeparator13.Size = New System.Drawing.Size(203, 2)
        Me.SimpleSeparator13.Text = "SimpleSeparator13"
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 605)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(203, 64)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.lblsalesacct
        Me.LayoutControlItem20.CustomizationFormText = "LayoutControlItem20"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 382)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(0, 37)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(133, 37)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(203, 37)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.Text = "LayoutControlItem20"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextToControlDistance = 0
        Me.LayoutControlItem20.TextVisible = False
        '
        'SimpleSeparator11
        '
        Me.SimpleSeparator11.AllowHotTrack = False
        Me.SimpleSeparator11.CustomizationFormText = "SimpleSeparator11"
        Me.SimpleSeparator11.Location = New System.Drawing.Point(0, 419)
        Me.SimpleSeparator11.Name = "SimpleSeparator11"
        Me.SimpleSeparator11.Size = New System.Drawing.Size(203, 2)
        Me.SimpleSeparator11.Text = "SimpleSeparator11"
        '
        'SimpleSeparator15
        '
        Me.SimpleSeparator15.AllowHotTrack = False
        Me.SimpleSeparator15.CustomizationFormText = "SimpleSeparator15"
        Me.SimpleSeparator15.Location = New System.Drawing.Point(0, 421)
        Me.SimpleSeparator15.Name = "SimpleSeparator15"
        Me.SimpleSeparator15.Size = New System.Drawing.Size(203, 2)
        Me.SimpleSeparator15.Text = "SimpleSeparator15"
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.txtremarks
        Me.LayoutControlItem19.CustomizationFormText = "Remarks"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 423)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(203, 180)
        Me.LayoutControlItem19.Text = "Remarks"
        Me.LayoutControlItem19.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(41, 13)
        '
        'SimpleSeparator7
        '
        Me.SimpleSeparator7.AllowHotTrack = False
        Me.SimpleSeparator7.CustomizationFormText = "SimpleSeparator7"
        Me.SimpleSeparator7.Location = New System.Drawing.Point(0, 603)
        Me.SimpleSeparator7.Name = "SimpleSeparator7"
        Me.SimpleSeparator7.Size = New System.Drawing.Size(203, 2)
        Me.SimpleSeparator7.Text = "SimpleSeparator7"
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
        Me.cmbcustomerCode.Location = New System.Drawing.Point(42, 488)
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
        Me.cmbcustomerCode.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.cmbcustomerCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbcustomerCode.Properties.ValueMember = "Code"
        Me.cmbcustomerCode.Size = New System.Drawing.Size(161, 26)
        Me.cmbcustomerCode.StyleController = Me.LayoutControl4
        Me.cmbcustomerCode.TabIndex = 10
        '
        'txtcustomerName
        '
        Me.txtcustomerName.Location = New System.Drawing.Point(42, 518)
        Me.txtcustomerName.MenuManager = Me.BarManagerPOSfrm
        Me.txtcustomerName.Name = "txtcustomerName"
        Me.txtcustomerName.Size = New System.Drawing.Size(161, 20)
        Me.txtcustomerName.StyleController = Me.LayoutControl4
        Me.txtcustomerName.TabIndex = 11
        '
        'txtmobileno
        '
        Me.txtmobileno.Location = New System.Drawing.Point(42, 542)
        Me.txtmobileno.MenuManager = Me.BarManagerPOSfrm
        Me.txtmobileno.Name = "txtmobileno"
        Me.txtmobileno.Size = New System.Drawing.Size(161, 20)
        Me.txtmobileno.StyleController = Me.LayoutControl4
        Me.txtmobileno.TabIndex = 12
        '
        'txtbalance
        '
        Me.txtbalance.Location = New System.Drawing.Point(42, 566)
        Me.txtbalance.MenuManager = Me.BarManagerPOSfrm
        Me.txtbalance.Name = "txtbalance"
        Me.txtbalance.Size = New System.Drawing.Size(161, 20)
        Me.txtbalance.StyleController = Me.LayoutControl4
        Me.txtbalance.TabIndex = 13
        '
        'btnflashcardgo
        '
        Me.btnflashcardgo.Location = New System.Drawing.Point(2, 460)
        Me.btnflashcardgo.Name = "btnflashcardgo"
        Me.btnflashcardgo.Size = New System.Drawing.Size(201, 22)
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
        Me.GridControlHold.Size = New System.Drawing.Size(201, 426)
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
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleSeparator8, Me.SimpleSeparator9, Me.SimpleSeparator10, Me.EmptySpaceItem6, Me.LayoutControlItem10, Me.LayoutControlItem9, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.LayoutControlItem17, Me.SimpleSeparator16, Me.SimpleSeparator14})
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
        Me.SimpleSeparator8.Size = New System.Drawing.Size(205, 2)
        Me.SimpleSeparator8.Text = "SimpleSeparator8"
        '
        'SimpleSeparator9
        '
        Me.SimpleSeparator9.AllowHotTrack = False
        Me.SimpleSeparator9.CustomizationFormText = "SimpleSeparator9"
        Me.SimpleSeparator9.Location = New System.Drawing.Point(0, 657)
        Me.SimpleSeparator9.Name = "SimpleSeparator9"
        Me.SimpleSeparator9.Size = New System.Drawing.Size(205, 2)
        Me.SimpleSeparator9.Text = "SimpleSeparator9"
        '
        'SimpleSeparator10
        '
        Me.SimpleSeparator10.AllowHotTrack = False
        Me.SimpleSeparator10.CustomizationFormText = "SimpleSeparator10"
        Me.SimpleSeparator10.Location = New System.Drawing.Point(0, 659)
        Me.SimpleSeparator10.Name = "SimpleSeparator10"
        Me.SimpleSeparator10.Size = New System.Drawing.Size(205, 2)
        Me.SimpleSeparator10.Text = "SimpleSeparator10"
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 628)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(205, 29)
        Me.EmptySpaceItem6.Text = "EmptySpaceItem6"
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.GridControlHold
        Me.LayoutControlItem10.CustomizationFormText = "Bill Hold"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 2)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(205, 446)
        Me.LayoutControlItem10.Text = "Bill Hold"
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(37, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.txtbalance
        Me.LayoutControlItem9.CustomizationFormText = "Mobile :"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 564)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(205, 24)
        Me.LayoutControlItem9.Text = "Bal:"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(37, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.txtmobileno
        Me.LayoutControlItem14.CustomizationFormText = "Mobile :"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 540)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(205, 24)
        Me.LayoutControlItem14.Text = "Mobile :"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(37, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.txtcustomerName
        Me.LayoutControlItem15.CustomizationFormText = "Name :"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 516)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(205, 24)
        Me.LayoutControlItem15.Text = "Name :"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(37, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.cmbcustomerCode
        Me.LayoutControlItem16.CustomizationFormText = "Code :"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 486)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(205, 30)
        Me.LayoutControlItem16.Text = "Code :"
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 2)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(204, 37)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 448)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(205, 14)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.btnflashcardgo
        Me.LayoutControlItem17.CustomizationFormText = "LayoutControlItem17"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 445)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(205, 27)
        Me.LayoutControlItem17.Text = "LayoutControlItem17"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextToControlDistance = 0
        Me.LayoutControlItem17.TextVisible = False
        '
        'SimpleSeparator16
        '
        Me.SimpleSeparator16.AllowHotTrack = False
        Me.SimpleSeparator16.CustomizationFormText = "SimpleSeparator16"
        Me.SimpleSeparator16.Location = New System.Drawing.Point(0, 472)
        Me.SimpleSeparator16.Name = "SimpleSeparator16"
        Me.SimpleSeparator16.Size = New System.Drawing.Size(205, 2)
        Me.SimpleSeparator16.Text = "SimpleSeparator16"
        '
        'SimpleSeparator14
        '
        Me.SimpleSeparator14.AllowHotTrack = False
        Me.SimpleSeparator14.CustomizationFormText = "SimpleSeparator14"
        Me.SimpleSeparator14.Location = New System.Drawing.Point(0, 607)
        Me.SimpleSeparator14.Name = "SimpleSeparator14"
        Me.SimpleSeparator14.Size = New System.Drawing.Size(205, 2)
        Me.SimpleSeparator14.Text = "SimpleSeparator14"
        '
        'SalesOrder
        '
        Me.ClientSize = New System.Drawing.Size(1201, 749)
        Me.KeyPreview = True
        Me.Name = "SalesOrder"
#If False Then ' EndInit list left from an older layout of this form; InitializeComponentPart4 ends the initialisation
        CType(Me.DMGDataset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSourceInvoiceDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rangecontrolDataset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEditUOM_Code, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEditItemCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManagerPOSfrm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FTPSalesOrderDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SalesInvoiceHeaderBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FTPAccountsDataset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbcustomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSourceBarList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MobileAccountsDataset1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SalesQuotationDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AlertControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryItemListTableAdapter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Itemlist_BatchBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarcodeListBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet3BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPriceTaxIn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbitemcode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbUOM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbbarcodes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtitemname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtqty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtallocqty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtgrossamt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmargin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdiscperc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdiscamt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttaxperc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtexpence.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VGridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdicountperc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdiscountamt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FlashCard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.editorRowInvoiceDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.editorRowInvoiceNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.editorRowGrossAmt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.editorRowItemDiscAmt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.editorRowTotalSalesA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.editorRowTotalTaxIn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.editorRowTotalTaxEx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.editorRowTotalBillAmt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.editorRowCashDiscP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.editorRowCashDiscAmt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.editorRowAfterDiscFinalAmt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.editorRowRoundOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.editorRowTotalNetAmt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.editorRowTotalQty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.editorRowTotalItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DockPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbcustomerCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcustomerName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmobileno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbalance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlHold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewhold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
#End If

    End Sub

End Class
