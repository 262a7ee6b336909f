Partial Class Sale
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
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
        'txtreturnsalescaption
        '
        Me.txtreturnsalescaption.Appearance.BackColor = System.Drawing.Color.Red
        Me.txtreturnsalescaption.Appearance.Font = New System.Drawing.Font("Tahoma", 20.0!, System.Drawing.FontStyle.Bold)
        Me.txtreturnsalescaption.Appearance.ForeColor = System.Drawing.Color.White
        Me.txtreturnsalescaption.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtreturnsalescaption.Location = New System.Drawing.Point(2, 407)
        Me.txtreturnsalescaption.Name = "txtreturnsalescaption"
        Me.txtreturnsalescaption.Size = New System.Drawing.Size(199, 33)
        Me.txtreturnsalescaption.StyleController = Me.LayoutControl3
        Me.txtreturnsalescaption.TabIndex = 7
        Me.txtreturnsalescaption.Text = "Sales Return"
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "LayoutControlGroup3"
        Me.LayoutControlGroup3.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.SimpleSeparator12, Me.SimpleSeparator13, Me.EmptySpaceItem1, Me.LayoutControlItem7, Me.LayoutControlItem20, Me.SimpleSeparator11, Me.SimpleSeparator15, Me.LayoutControlItem19, Me.SimpleSeparator7})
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
        Me.SimpleSeparator12.Location = New System.Drawing.Point(0, 442)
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
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 622)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(203, 47)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.AppearanceItemCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LayoutControlItem7.AppearanceItemCaption.Options.UseBackColor = True
        Me.LayoutControlItem7.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem7.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlItem7.Control = Me.txtreturnsalescaption
        Me.LayoutControlItem7.CustomizationFormText = "TYPE :"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 380)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(0, 62)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(176, 62)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(203, 62)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "TYPE :"
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(50, 20)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.lblsalesacct
        Me.LayoutControlItem20.CustomizationFormText = "LayoutControlItem20"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 444)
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
        Me.SimpleSeparator11.Location = New System.Drawing.Point(0, 481)
        Me.SimpleSeparator11.Name = "SimpleSeparator11"
        Me.SimpleSeparator11.Size = New System.Drawing.Size(203, 2)
        Me.SimpleSeparator11.Text = "SimpleSeparator11"
        '
        'SimpleSeparator15
        '
        Me.SimpleSeparator15.AllowHotTrack = False
        Me.SimpleSeparator15.CustomizationFormText = "SimpleSeparator15"
        Me.SimpleSeparator15.Location = New System.Drawing.Point(0, 483)
        Me.SimpleSeparator15.Name = "SimpleSeparator15"
        Me.SimpleSeparator15.Size = New System.Drawing.Size(203, 2)
        Me.SimpleSeparator15.Text = "SimpleSeparator15"
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.txtremarks
        Me.LayoutControlItem19.CustomizationFormText = "Remarks"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 485)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(203, 135)
        Me.LayoutControlItem19.Text = "Remarks"
        Me.LayoutControlItem19.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(41, 13)
        '
        'SimpleSeparator7
        '
        Me.SimpleSeparator7.AllowHotTrack = False
        Me.SimpleSeparator7.CustomizationFormText = "SimpleSeparator7"
        Me.SimpleSeparator7.Location = New System.Drawing.Point(0, 620)
        Me.SimpleSeparator7.Name = "SimpleSeparator7"
        Me.SimpleSeparator7.Size = New System.Drawing.Size(203, 2)
        Me.SimpleSeparator7.Text = "SimpleSeparator7"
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
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "BarButtonItem1"
        Me.BarButtonItem1.Id = 14
        Me.BarButtonItem1.Name = "BarButtonItem1"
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
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Delete Selected Bill"
        Me.BarButtonItem5.Id = 27
        Me.BarButtonItem5.Name = "BarButtonItem5"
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
        'BarSubItem8
        '
        Me.BarSubItem8.Caption = "Counter Status:"
        Me.BarSubItem8.Id = 60
        Me.BarSubItem8.Name = "BarSubItem8"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Sales Type"
        Me.BarButtonItem4.Id = 65
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItem15
        '
        Me.BarButtonItem15.Caption = "Customer"
        Me.BarButtonItem15.Id = 70
        Me.BarButtonItem15.Name = "BarButtonItem15"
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
        Me.txtbgivenamt.Location = New System.Drawing.Point(205, 29)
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
        Me.txtbgivenamt.Size = New System.Drawing.Size(180, 46)
        Me.txtbgivenamt.StyleController = Me.LayoutControl1
        Me.txtbgivenamt.TabIndex = 6
        '
        'txtbbalanceamt
        '
        Me.txtbbalanceamt.EditValue = "0.00"
        Me.txtbbalanceamt.Enabled = False
        Me.txtbbalanceamt.Location = New System.Drawing.Point(395, 31)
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
        Me.txtbbalanceamt.Size = New System.Drawing.Size(198, 46)
        Me.txtbbalanceamt.StyleController = Me.LayoutControl1
        Me.txtbbalanceamt.TabIndex = 5
        '
        'cmbMaterialSearch
        '
        Me.cmbMaterialSearch.Location = New System.Drawing.Point(178, 87)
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
        Me.cmbMaterialSearch.Size = New System.Drawing.Size(415, 44)
        Me.cmbMaterialSearch.StyleController = Me.LayoutControl1
        Me.cmbMaterialSearch.TabIndex = 1
        '
        'PopConSales
        '
        Me.PopConSales.Controls.Add(Me.LayoutControl2)
        Me.PopConSales.Location = New System.Drawing.Point(62, 161)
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
    End Sub

End Class
