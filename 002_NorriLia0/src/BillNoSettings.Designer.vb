<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BillNoSettings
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
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtGRNNumber = New DevExpress.XtraEditors.TextEdit()
        Me.BillNoSettingsConvertedLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtMPadLeft = New DevExpress.XtraEditors.TextEdit()
        Me.txtMsampleTxt = New DevExpress.XtraEditors.TextEdit()
        Me.TxtMNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtMAlpha = New DevExpress.XtraEditors.TextEdit()
        Me.btnsalesupdate = New DevExpress.XtraEditors.SimpleButton()
        Me.txtsalesalpha = New DevExpress.XtraEditors.TextEdit()
        Me.txtsalesyear = New DevExpress.XtraEditors.TextEdit()
        Me.txtsalesNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtponumber = New DevExpress.XtraEditors.SpinEdit()
        Me.txtPoAlpha = New DevExpress.XtraEditors.TextEdit()
        Me.txtpoyear = New DevExpress.XtraEditors.TextEdit()
        Me.btnPOupdate = New DevExpress.XtraEditors.SimpleButton()
        Me.txtGRNsampletext = New DevExpress.XtraEditors.TextEdit()
        Me.btnGRNupdate = New DevExpress.XtraEditors.SimpleButton()
        Me.txtGRNalpha = New DevExpress.XtraEditors.TextEdit()
        Me.txtGRNYear = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup8 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup9 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutConverter1 = New DevExpress.XtraLayout.Converter.LayoutConverter(Me.components)
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGRNNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BillNoSettingsConvertedLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BillNoSettingsConvertedLayout.SuspendLayout()
        CType(Me.txtMPadLeft.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMsampleTxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMAlpha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsalesalpha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsalesyear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsalesNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtponumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPoAlpha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtpoyear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGRNsampletext.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGRNalpha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGRNYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.txtGRNNumber
        Me.LayoutControlItem16.CustomizationFormText = "Alphabetic :"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem16.Name = "SpinEdit3item"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(225, 24)
        Me.LayoutControlItem16.Text = "Number :"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(66, 13)
        Me.LayoutControlItem16.TextToControlDistance = 5
        '
        'txtGRNNumber
        '
        Me.txtGRNNumber.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGRNNumber.Location = New System.Drawing.Point(100, 120)
        Me.txtGRNNumber.Name = "txtGRNNumber"
        Me.txtGRNNumber.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtGRNNumber.Properties.Appearance.Options.UseFont = True
        Me.txtGRNNumber.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.txtGRNNumber.Properties.Mask.BeepOnError = True
        Me.txtGRNNumber.Properties.Mask.EditMask = "f0"
        Me.txtGRNNumber.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtGRNNumber.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtGRNNumber.Size = New System.Drawing.Size(152, 20)
        Me.txtGRNNumber.StyleController = Me.BillNoSettingsConvertedLayout
        Me.txtGRNNumber.TabIndex = 6
        '
        'BillNoSettingsConvertedLayout
        '
        Me.BillNoSettingsConvertedLayout.Controls.Add(Me.SimpleButton1)
        Me.BillNoSettingsConvertedLayout.Controls.Add(Me.txtMPadLeft)
        Me.BillNoSettingsConvertedLayout.Controls.Add(Me.txtMsampleTxt)
        Me.BillNoSettingsConvertedLayout.Controls.Add(Me.TxtMNo)
        Me.BillNoSettingsConvertedLayout.Controls.Add(Me.txtMAlpha)
        Me.BillNoSettingsConvertedLayout.Controls.Add(Me.btnsalesupdate)
        Me.BillNoSettingsConvertedLayout.Controls.Add(Me.txtsalesalpha)
        Me.BillNoSettingsConvertedLayout.Controls.Add(Me.txtsalesyear)
        Me.BillNoSettingsConvertedLayout.Controls.Add(Me.txtsalesNo)
        Me.BillNoSettingsConvertedLayout.Controls.Add(Me.txtponumber)
        Me.BillNoSettingsConvertedLayout.Controls.Add(Me.txtPoAlpha)
        Me.BillNoSettingsConvertedLayout.Controls.Add(Me.txtpoyear)
        Me.BillNoSettingsConvertedLayout.Controls.Add(Me.btnPOupdate)
        Me.BillNoSettingsConvertedLayout.Controls.Add(Me.txtGRNsampletext)
        Me.BillNoSettingsConvertedLayout.Controls.Add(Me.btnGRNupdate)
        Me.BillNoSettingsConvertedLayout.Controls.Add(Me.txtGRNalpha)
        Me.BillNoSettingsConvertedLayout.Controls.Add(Me.txtGRNYear)
        Me.BillNoSettingsConvertedLayout.Controls.Add(Me.txtGRNNumber)
        Me.BillNoSettingsConvertedLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BillNoSettingsConvertedLayout.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.BillNoSettingsConvertedLayout.Location = New System.Drawing.Point(0, 0)
        Me.BillNoSettingsConvertedLayout.Name = "BillNoSettingsConvertedLayout"
        Me.BillNoSettingsConvertedLayout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(675, 206, 250, 350)
        Me.BillNoSettingsConvertedLayout.Root = Me.LayoutControlGroup1
        Me.BillNoSettingsConvertedLayout.Size = New System.Drawing.Size(283, 366)
        Me.BillNoSettingsConvertedLayout.TabIndex = 2
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.Location = New System.Drawing.Point(194, 325)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(70, 22)
        Me.SimpleButton1.StyleController = Me.BillNoSettingsConvertedLayout
        Me.SimpleButton1.TabIndex = 4
        Me.SimpleButton1.Text = "Update"
        '
        'txtMPadLeft
        '
        Me.txtMPadLeft.Location = New System.Drawing.Point(100, 96)
        Me.txtMPadLeft.Name = "txtMPadLeft"
        Me.txtMPadLeft.Size = New System.Drawing.Size(152, 20)
        Me.txtMPadLeft.StyleController = Me.BillNoSettingsConvertedLayout
        Me.txtMPadLeft.TabIndex = 11
        '
        'txtMsampleTxt
        '
        Me.txtMsampleTxt.Location = New System.Drawing.Point(100, 144)
        Me.txtMsampleTxt.Name = "txtMsampleTxt"
        Me.txtMsampleTxt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtMsampleTxt.Properties.Appearance.Options.UseFont = True
        Me.txtMsampleTxt.Size = New System.Drawing.Size(152, 20)
        Me.txtMsampleTxt.StyleController = Me.BillNoSettingsConvertedLayout
        Me.txtMsampleTxt.TabIndex = 9
        '
        'TxtMNo
        '
        Me.TxtMNo.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TxtMNo.Location = New System.Drawing.Point(100, 120)
        Me.TxtMNo.Name = "TxtMNo"
        Me.TxtMNo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TxtMNo.Properties.Appearance.Options.UseFont = True
        Me.TxtMNo.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.TxtMNo.Properties.Mask.BeepOnError = True
        Me.TxtMNo.Properties.Mask.EditMask = "f0"
        Me.TxtMNo.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtMNo.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TxtMNo.Size = New System.Drawing.Size(152, 20)
        Me.TxtMNo.StyleController = Me.BillNoSettingsConvertedLayout
        Me.TxtMNo.TabIndex = 10
        '
        'txtMAlpha
        '
        Me.txtMAlpha.Location = New System.Drawing.Point(100, 72)
        Me.txtMAlpha.Name = "txtMAlpha"
        Me.txtMAlpha.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtMAlpha.Properties.Appearance.Options.UseFont = True
        Me.txtMAlpha.Size = New System.Drawing.Size(152, 20)
        Me.txtMAlpha.StyleController = Me.BillNoSettingsConvertedLayout
        Me.txtMAlpha.TabIndex = 8
        '
        'btnsalesupdate
        '
        Me.btnsalesupdate.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnsalesupdate.Appearance.Options.UseFont = True
        Me.btnsalesupdate.Location = New System.Drawing.Point(165, 324)
        Me.btnsalesupdate.Name = "btnsalesupdate"
        Me.btnsalesupdate.Size = New System.Drawing.Size(99, 23)
        Me.btnsalesupdate.StyleController = Me.BillNoSettingsConvertedLayout
        Me.btnsalesupdate.TabIndex = 1
        Me.btnsalesupdate.Text = "Update"
        '
        'txtsalesalpha
        '
        Me.txtsalesalpha.Location = New System.Drawing.Point(100, 72)
        Me.txtsalesalpha.Name = "txtsalesalpha"
        Me.txtsalesalpha.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtsalesalpha.Properties.Appearance.Options.UseFont = True
        Me.txtsalesalpha.Size = New System.Drawing.Size(152, 20)
        Me.txtsalesalpha.StyleController = Me.BillNoSettingsConvertedLayout
        Me.txtsalesalpha.TabIndex = 1
        '
        'txtsalesyear
        '
        Me.txtsalesyear.Location = New System.Drawing.Point(100, 96)
        Me.txtsalesyear.Name = "txtsalesyear"
        Me.txtsalesyear.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtsalesyear.Properties.Appearance.Options.UseFont = True
        Me.txtsalesyear.Size = New System.Drawing.Size(152, 20)
        Me.txtsalesyear.StyleController = Me.BillNoSettingsConvertedLayout
        Me.txtsalesyear.TabIndex = 0
        '
        'txtsalesNo
        '
        Me.txtsalesNo.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtsalesNo.Location = New System.Drawing.Point(100, 120)
        Me.txtsalesNo.Name = "txtsalesNo"
        Me.txtsalesNo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtsalesNo.Properties.Appearance.Options.UseFont = True
        Me.txtsalesNo.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.txtsalesNo.Properties.Mask.BeepOnError = True
        Me.txtsalesNo.Properties.Mask.EditMask = "n0"
        Me.txtsalesNo.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtsalesNo.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtsalesNo.Size = New System.Drawing.Size(152, 20)
        Me.txtsalesNo.StyleController = Me.BillNoSettingsConvertedLayout
        Me.txtsalesNo.TabIndex = 6
        '
        'txtponumber
        '
        Me.txtponumber.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtponumber.Location = New System.Drawing.Point(100, 120)
        Me.txtponumber.Name = "txtponumber"
        Me.txtponumber.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtponumber.Properties.Appearance.Options.UseFont = True
        Me.txtponumber.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtponumber.Size = New System.Drawing.Size(152, 20)
        Me.txtponumber.StyleController = Me.BillNoSettingsConvertedLayout
        Me.txtponumber.TabIndex = 6
        '
        'txtPoAlpha
        '
        Me.txtPoAlpha.Location = New System.Drawing.Point(100, 72)
        Me.txtPoAlpha.Name = "txtPoAlpha"
        Me.txtPoAlpha.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtPoAlpha.Properties.Appearance.Options.UseFont = True
        Me.txtPoAlpha.Size = New System.Drawing.Size(152, 20)
        Me.txtPoAlpha.StyleController = Me.BillNoSettingsConvertedLayout
        Me.txtPoAlpha.TabIndex = 1
        '
        'txtpoyear
        '
        Me.txtpoyear.Location = New System.Drawing.Point(100, 96)
        Me.txtpoyear.Name = "txtpoyear"
        Me.txtpoyear.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtpoyear.Properties.Appearance.Options.UseFont = True
        Me.txtpoyear.Size = New System.Drawing.Size(152, 20)
        Me.txtpoyear.StyleController = Me.BillNoSettingsConvertedLayout
        Me.txtpoyear.TabIndex = 0
        '
        'btnPOupdate
        '
        Me.btnPOupdate.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnPOupdate.Appearance.Options.UseFont = True
        Me.btnPOupdate.Location = New System.Drawing.Point(165, 325)
        Me.btnPOupdate.Name = "btnPOupdate"
        Me.btnPOupdate.Size = New System.Drawing.Size(99, 22)
        Me.btnPOupdate.StyleController = Me.BillNoSettingsConvertedLayout
        Me.btnPOupdate.TabIndex = 3
        Me.btnPOupdate.Text = "Update"
        '
        'txtGRNsampletext
        '
        Me.txtGRNsampletext.Location = New System.Drawing.Point(100, 144)
        Me.txtGRNsampletext.Name = "txtGRNsampletext"
        Me.txtGRNsampletext.Size = New System.Drawing.Size(152, 20)
        Me.txtGRNsampletext.StyleController = Me.BillNoSettingsConvertedLayout
        Me.txtGRNsampletext.TabIndex = 7
        '
        'btnGRNupdate
        '
        Me.btnGRNupdate.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnGRNupdate.Appearance.Options.UseFont = True
        Me.btnGRNupdate.Location = New System.Drawing.Point(165, 325)
        Me.btnGRNupdate.Name = "btnGRNupdate"
        Me.btnGRNupdate.Size = New System.Drawing.Size(99, 22)
        Me.btnGRNupdate.StyleController = Me.BillNoSettingsConvertedLayout
        Me.btnGRNupdate.TabIndex = 3
        Me.btnGRNupdate.Text = "Update"
        '
        'txtGRNalpha
        '
        Me.txtGRNalpha.Location = New System.Drawing.Point(100, 72)
        Me.txtGRNalpha.Name = "txtGRNalpha"
        Me.txtGRNalpha.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtGRNalpha.Properties.Appearance.Options.UseFont = True
        Me.txtGRNalpha.Size = New System.Drawing.Size(152, 20)
        Me.txtGRNalpha.StyleController = Me.BillNoSettingsConvertedLayout
        Me.txtGRNalpha.TabIndex = 1
        '
        'txtGRNYear
        '
        Me.txtGRNYear.Location = New System.Drawing.Point(100, 96)
        Me.txtGRNYear.Name = "txtGRNYear"
        Me.txtGRNYear.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtGRNYear.Properties.Appearance.Options.UseFont = True
        Me.txtGRNYear.Size = New System.Drawing.Size(152, 20)
        Me.txtGRNYear.StyleController = Me.BillNoSettingsConvertedLayout
        Me.txtGRNYear.TabIndex = 0
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "Sales BillNo"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlGroup3, Me.EmptySpaceItem3})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(275, 353)
        Me.LayoutControlGroup2.Text = "Sales BillNo"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.btnsalesupdate
        Me.LayoutControlItem1.CustomizationFormText = "SimpleButton1item"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(146, 283)
        Me.LayoutControlItem1.Name = "SimpleButton1item"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(103, 27)
        Me.LayoutControlItem1.Text = "SimpleButton1item"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "Properties"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem4, Me.EmptySpaceItem6, Me.LayoutControlItem3})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "GroupControl1item"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(249, 283)
        Me.LayoutControlGroup3.Text = "Properties"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtsalesNo
        Me.LayoutControlItem2.CustomizationFormText = "Alphabetic :"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem2.Name = "SpinEdit1item"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(223, 24)
        Me.LayoutControlItem2.Text = "Number :"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(57, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtsalesyear
        Me.LayoutControlItem4.CustomizationFormText = "Year :"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem4.Name = "TextEdit1item"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(223, 24)
        Me.LayoutControlItem4.Text = "Year :"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(57, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(223, 168)
        Me.EmptySpaceItem6.Text = "EmptySpaceItem6"
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtsalesalpha
        Me.LayoutControlItem3.CustomizationFormText = "Alphabetic :"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "TextEdit2item"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(223, 24)
        Me.LayoutControlItem3.Text = "Alphabetic :"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(57, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 283)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(146, 27)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(283, 366)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.CustomizationFormText = "XtraTabControl1item"
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "XtraTabControl1item"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup8
        Me.TabbedControlGroup1.SelectedTabPageIndex = 2
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(273, 356)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup4, Me.LayoutControlGroup6, Me.LayoutControlGroup8})
        Me.TabbedControlGroup1.Text = "XtraTabControl1item"
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.CustomizationFormText = "Material No"
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem22, Me.EmptySpaceItem8, Me.LayoutControlGroup9})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(249, 310)
        Me.LayoutControlGroup8.Text = "Material No"
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.SimpleButton1
        Me.LayoutControlItem22.CustomizationFormText = "LayoutControlItem22"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(175, 284)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(74, 26)
        Me.LayoutControlItem22.Text = "LayoutControlItem22"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextToControlDistance = 0
        Me.LayoutControlItem22.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 284)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(175, 26)
        Me.EmptySpaceItem8.Text = "EmptySpaceItem8"
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup9
        '
        Me.LayoutControlGroup9.CustomizationFormText = "Properties"
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem7, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.LayoutControlItem19, Me.LayoutControlItem18})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(249, 284)
        Me.LayoutControlGroup9.Text = "Properties"
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 96)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(225, 145)
        Me.EmptySpaceItem7.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.txtMAlpha
        Me.LayoutControlItem20.CustomizationFormText = "Alphabetic :"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(225, 24)
        Me.LayoutControlItem20.Text = "Alphabetic :"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(66, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.txtMPadLeft
        Me.LayoutControlItem21.CustomizationFormText = "Pad Left :"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(225, 24)
        Me.LayoutControlItem21.Text = "Pad Left :"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(66, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.TxtMNo
        Me.LayoutControlItem19.CustomizationFormText = "Number :"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(225, 24)
        Me.LayoutControlItem19.Text = "Number :"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(66, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.txtMsampleTxt
        Me.LayoutControlItem18.CustomizationFormText = "Sample Text :"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(225, 24)
        Me.LayoutControlItem18.Text = "Sample Text :"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(66, 13)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = "PO BillNo"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlGroup5, Me.EmptySpaceItem2, Me.SimpleSeparator1})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(249, 310)
        Me.LayoutControlGroup4.Text = "PO BillNo"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnPOupdate
        Me.LayoutControlItem5.CustomizationFormText = "SimpleButton2item"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(146, 284)
        Me.LayoutControlItem5.Name = "SimpleButton2item"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(103, 26)
        Me.LayoutControlItem5.Text = "SimpleButton2item"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CustomizationFormText = "Properties"
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem8, Me.EmptySpaceItem5, Me.LayoutControlItem7})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "GroupControl2item"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(249, 282)
        Me.LayoutControlGroup5.Text = "Properties"
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtponumber
        Me.LayoutControlItem6.CustomizationFormText = "Alphabetic :"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem6.Name = "SpinEdit2item"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(225, 24)
        Me.LayoutControlItem6.Text = "Number :"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(66, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txtpoyear
        Me.LayoutControlItem8.CustomizationFormText = "Year :"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem8.Name = "TextEdit4item"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(225, 24)
        Me.LayoutControlItem8.Text = "Year :"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(66, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(225, 167)
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtPoAlpha
        Me.LayoutControlItem7.CustomizationFormText = "Alphabetic :"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "TextEdit3item"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(225, 24)
        Me.LayoutControlItem7.Text = "Alphabetic :"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(66, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 284)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(146, 26)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.CustomizationFormText = "SimpleSeparator1"
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 282)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(249, 2)
        Me.SimpleSeparator1.Text = "SimpleSeparator1"
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.CustomizationFormText = "Purchase BillNo"
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9, Me.LayoutControlGroup7, Me.EmptySpaceItem4})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(249, 310)
        Me.LayoutControlGroup6.Text = "GRN BillNo"
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.btnGRNupdate
        Me.LayoutControlItem9.CustomizationFormText = "SimpleButton3item"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(146, 284)
        Me.LayoutControlItem9.Name = "SimpleButton3item"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(103, 26)
        Me.LayoutControlItem9.Text = "SimpleButton3item"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.CustomizationFormText = "Properties"
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10, Me.LayoutControlItem12, Me.EmptySpaceItem1, Me.LayoutControlItem11, Me.LayoutControlItem13})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "GroupControl3item"
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(249, 284)
        Me.LayoutControlGroup7.Text = "Properties"
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.txtGRNNumber
        Me.LayoutControlItem10.CustomizationFormText = "Alphabetic :"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem10.Name = "SpinEdit3item"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(225, 24)
        Me.LayoutControlItem10.Text = "Number :"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(66, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.txtGRNYear
        Me.LayoutControlItem12.CustomizationFormText = "Year :"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem12.Name = "TextEdit6item"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(225, 24)
        Me.LayoutControlItem12.Text = "Year :"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(66, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 96)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(225, 145)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.txtGRNalpha
        Me.LayoutControlItem11.CustomizationFormText = "Alphabetic :"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.Name = "TextEdit5item"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(225, 24)
        Me.LayoutControlItem11.Text = "Alphabetic :"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(66, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.txtGRNsampletext
        Me.LayoutControlItem13.CustomizationFormText = "Sample Text :"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(225, 24)
        Me.LayoutControlItem13.Text = "Sample Text :"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(66, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 284)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(146, 26)
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.txtGRNalpha
        Me.LayoutControlItem14.CustomizationFormText = "Alphabetic :"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem14.Name = "TextEdit5item"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(225, 24)
        Me.LayoutControlItem14.Text = "Alphabetic :"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(66, 13)
        Me.LayoutControlItem14.TextToControlDistance = 5
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.txtGRNYear
        Me.LayoutControlItem15.CustomizationFormText = "Year :"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem15.Name = "TextEdit6item"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(225, 24)
        Me.LayoutControlItem15.Text = "Year :"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(66, 13)
        Me.LayoutControlItem15.TextToControlDistance = 5
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.txtGRNsampletext
        Me.LayoutControlItem17.CustomizationFormText = "Sample Text :"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem17.Name = "LayoutControlItem13"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(225, 24)
        Me.LayoutControlItem17.Text = "Sample Text :"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(66, 13)
        Me.LayoutControlItem17.TextToControlDistance = 5
        '
        'BillNoSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(283, 366)
        Me.Controls.Add(Me.BillNoSettingsConvertedLayout)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "BillNoSettings"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BillNoSettings"
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGRNNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BillNoSettingsConvertedLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BillNoSettingsConvertedLayout.ResumeLayout(False)
        CType(Me.txtMPadLeft.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMsampleTxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMAlpha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsalesalpha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsalesyear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsalesNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtponumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPoAlpha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtpoyear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGRNsampletext.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGRNalpha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGRNYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtGRNNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BillNoSettingsConvertedLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtMPadLeft As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMsampleTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtMNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMAlpha As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnsalesupdate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtsalesalpha As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtsalesyear As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtsalesNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtponumber As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtPoAlpha As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtpoyear As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnPOupdate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtGRNsampletext As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnGRNupdate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtGRNalpha As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtGRNYear As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup8 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlGroup9 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup5 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup7 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutConverter1 As DevExpress.XtraLayout.Converter.LayoutConverter
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
End Class
