<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPOSSettings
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
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.cmbBankName = New DevExpress.XtraEditors.LookUpEdit()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.cmbcounterName = New DevExpress.XtraEditors.LookUpEdit()
        Me.RdoHomeDelivery = New DevExpress.XtraEditors.RadioGroup()
        Me.barbtncustomerpolesettings = New DevExpress.XtraEditors.SimpleButton()
        Me.RdoBarcodeSplitStartEnd = New DevExpress.XtraEditors.RadioGroup()
        Me.ChkSplitBarcodeEnable = New DevExpress.XtraEditors.CheckEdit()
        Me.txtSplitCharacter = New DevExpress.XtraEditors.TextEdit()
        Me.RadioCustomerAutocode = New DevExpress.XtraEditors.RadioGroup()
        Me.RdioMultiBilling = New DevExpress.XtraEditors.RadioGroup()
        Me.btndenominationbill = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbprinterName = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.RdgPrinterDialog = New DevExpress.XtraEditors.RadioGroup()
        Me.RadioCustomerWindow = New DevExpress.XtraEditors.RadioGroup()
        Me.ImageComboBoxEdit1 = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.btnWeighing = New DevExpress.XtraEditors.SimpleButton()
        Me.RGGivenAmount = New DevExpress.XtraEditors.RadioGroup()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.LookUpEdit1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.cmbprintertype = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbcompany = New DevExpress.XtraEditors.LookUpEdit()
        Me.btnUpdate = New DevExpress.XtraEditors.SimpleButton()
        Me.RadioSalesman = New DevExpress.XtraEditors.RadioGroup()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBankName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.cmbcounterName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RdoHomeDelivery.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RdoBarcodeSplitStartEnd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkSplitBarcodeEnable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSplitCharacter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioCustomerAutocode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RdioMultiBilling.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbprinterName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RdgPrinterDialog.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioCustomerWindow.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RGGivenAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbprintertype.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbcompany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioSalesman.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.CustomizationFormText = "SplitterItem1"
        Me.SplitterItem1.Location = New System.Drawing.Point(488, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(12, 503)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.cmbBankName
        Me.LayoutControlItem2.CustomizationFormText = "Credit Card Bank Name"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 75)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(153, 40)
        Me.LayoutControlItem2.Text = "Credit Card Bank Name :"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(133, 13)
        '
        'cmbBankName
        '
        Me.cmbBankName.Location = New System.Drawing.Point(12, 103)
        Me.cmbBankName.Name = "cmbBankName"
        Me.cmbBankName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBankName.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Head_Name", "Bank"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("H_code", "H_code", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default])})
        Me.cmbBankName.Properties.NullText = ""
        Me.cmbBankName.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbBankName.Size = New System.Drawing.Size(149, 20)
        Me.cmbBankName.StyleController = Me.LayoutControl1
        Me.cmbBankName.TabIndex = 11
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.cmbcounterName)
        Me.LayoutControl1.Controls.Add(Me.RdoHomeDelivery)
        Me.LayoutControl1.Controls.Add(Me.barbtncustomerpolesettings)
        Me.LayoutControl1.Controls.Add(Me.RdoBarcodeSplitStartEnd)
        Me.LayoutControl1.Controls.Add(Me.ChkSplitBarcodeEnable)
        Me.LayoutControl1.Controls.Add(Me.txtSplitCharacter)
        Me.LayoutControl1.Controls.Add(Me.RadioCustomerAutocode)
        Me.LayoutControl1.Controls.Add(Me.RdioMultiBilling)
        Me.LayoutControl1.Controls.Add(Me.btndenominationbill)
        Me.LayoutControl1.Controls.Add(Me.cmbprinterName)
        Me.LayoutControl1.Controls.Add(Me.RdgPrinterDialog)
        Me.LayoutControl1.Controls.Add(Me.RadioCustomerWindow)
        Me.LayoutControl1.Controls.Add(Me.ImageComboBoxEdit1)
        Me.LayoutControl1.Controls.Add(Me.btnWeighing)
        Me.LayoutControl1.Controls.Add(Me.RGGivenAmount)
        Me.LayoutControl1.Controls.Add(Me.TextEdit1)
        Me.LayoutControl1.Controls.Add(Me.LookUpEdit1)
        Me.LayoutControl1.Controls.Add(Me.cmbprintertype)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl1.Controls.Add(Me.cmbcompany)
        Me.LayoutControl1.Controls.Add(Me.btnUpdate)
        Me.LayoutControl1.Controls.Add(Me.cmbBankName)
        Me.LayoutControl1.Controls.Add(Me.RadioSalesman)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3, Me.LayoutControlItem11})
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(484, 152, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(882, 550)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'cmbcounterName
        '
        Me.cmbcounterName.Location = New System.Drawing.Point(326, 28)
        Me.cmbcounterName.Name = "cmbcounterName"
        Me.cmbcounterName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbcounterName.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CounterID", "ID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CounterName", "Counter Name")})
        Me.cmbcounterName.Size = New System.Drawing.Size(170, 20)
        Me.cmbcounterName.StyleController = Me.LayoutControl1
        Me.cmbcounterName.TabIndex = 26
        '
        'RdoHomeDelivery
        '
        Me.RdoHomeDelivery.Location = New System.Drawing.Point(165, 395)
        Me.RdoHomeDelivery.Name = "RdoHomeDelivery"
        Me.RdoHomeDelivery.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "None"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Cash"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Credit")})
        Me.RdoHomeDelivery.Size = New System.Drawing.Size(157, 55)
        Me.RdoHomeDelivery.StyleController = Me.LayoutControl1
        Me.RdoHomeDelivery.TabIndex = 25
        '
        'barbtncustomerpolesettings
        '
        Me.barbtncustomerpolesettings.Location = New System.Drawing.Point(165, 353)
        Me.barbtncustomerpolesettings.Name = "barbtncustomerpolesettings"
        Me.barbtncustomerpolesettings.Size = New System.Drawing.Size(157, 22)
        Me.barbtncustomerpolesettings.StyleController = Me.LayoutControl1
        Me.barbtncustomerpolesettings.TabIndex = 24
        Me.barbtncustomerpolesettings.Text = "Customer Pole Settings"
        '
        'RdoBarcodeSplitStartEnd
        '
        Me.RdoBarcodeSplitStartEnd.Location = New System.Drawing.Point(177, 248)
        Me.RdoBarcodeSplitStartEnd.Name = "RdoBarcodeSplitStartEnd"
        Me.RdoBarcodeSplitStartEnd.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Start With"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "End With")})
        Me.RdoBarcodeSplitStartEnd.Size = New System.Drawing.Size(133, 49)
        Me.RdoBarcodeSplitStartEnd.StyleController = Me.LayoutControl1
        Me.RdoBarcodeSplitStartEnd.TabIndex = 22
        '
        'ChkSplitBarcodeEnable
        '
        Me.ChkSplitBarcodeEnable.EditValue = 0
        Me.ChkSplitBarcodeEnable.Location = New System.Drawing.Point(177, 225)
        Me.ChkSplitBarcodeEnable.Name = "ChkSplitBarcodeEnable"
        Me.ChkSplitBarcodeEnable.Properties.Caption = "Enable"
        Me.ChkSplitBarcodeEnable.Properties.ValueChecked = 1
        Me.ChkSplitBarcodeEnable.Properties.ValueUnchecked = 0
        Me.ChkSplitBarcodeEnable.Size = New System.Drawing.Size(133, 19)
        Me.ChkSplitBarcodeEnable.StyleController = Me.LayoutControl1
        Me.ChkSplitBarcodeEnable.TabIndex = 23
        '
        'txtSplitCharacter
        '
        Me.txtSplitCharacter.Location = New System.Drawing.Point(177, 317)
        Me.txtSplitCharacter.Name = "txtSplitCharacter"
        Me.txtSplitCharacter.Properties.Mask.BeepOnError = True
        Me.txtSplitCharacter.Properties.Mask.EditMask = "n0"
        Me.txtSplitCharacter.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtSplitCharacter.Size = New System.Drawing.Size(133, 20)
        Me.txtSplitCharacter.StyleController = Me.LayoutControl1
        Me.txtSplitCharacter.TabIndex = 22
        '
        'RadioCustomerAutocode
        '
        Me.RadioCustomerAutocode.Location = New System.Drawing.Point(165, 163)
        Me.RadioCustomerAutocode.Name = "RadioCustomerAutocode"
        Me.RadioCustomerAutocode.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "YES"), New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "NO")})
        Me.RadioCustomerAutocode.Size = New System.Drawing.Size(157, 27)
        Me.RadioCustomerAutocode.StyleController = Me.LayoutControl1
        Me.RadioCustomerAutocode.TabIndex = 21
        '
        'RdioMultiBilling
        '
        Me.RdioMultiBilling.Location = New System.Drawing.Point(165, 116)
        Me.RdioMultiBilling.Name = "RdioMultiBilling"
        Me.RdioMultiBilling.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "YES"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "NO")})
        Me.RdioMultiBilling.Size = New System.Drawing.Size(157, 27)
        Me.RdioMultiBilling.StyleController = Me.LayoutControl1
        Me.RdioMultiBilling.TabIndex = 20
        '
        'btndenominationbill
        '
        Me.btndenominationbill.Location = New System.Drawing.Point(20, 481)
        Me.btndenominationbill.Name = "btndenominationbill"
        Me.btndenominationbill.Size = New System.Drawing.Size(133, 22)
        Me.btndenominationbill.StyleController = Me.LayoutControl1
        Me.btndenominationbill.TabIndex = 14
        Me.btndenominationbill.Text = "Denomination Design"
        '
        'cmbprinterName
        '
        Me.cmbprinterName.Location = New System.Drawing.Point(165, 76)
        Me.cmbprinterName.Name = "cmbprinterName"
        Me.cmbprinterName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbprinterName.Size = New System.Drawing.Size(151, 20)
        Me.cmbprinterName.StyleController = Me.LayoutControl1
        Me.cmbprinterName.TabIndex = 20
        '
        'RdgPrinterDialog
        '
        Me.RdgPrinterDialog.Location = New System.Drawing.Point(165, 28)
        Me.RdgPrinterDialog.Name = "RdgPrinterDialog"
        Me.RdgPrinterDialog.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "YES"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "NO")})
        Me.RdgPrinterDialog.Size = New System.Drawing.Size(157, 28)
        Me.RdgPrinterDialog.StyleController = Me.LayoutControl1
        Me.RdgPrinterDialog.TabIndex = 19
        '
        'RadioCustomerWindow
        '
        Me.RadioCustomerWindow.Location = New System.Drawing.Point(20, 392)
        Me.RadioCustomerWindow.Name = "RadioCustomerWindow"
        Me.RadioCustomerWindow.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "YES"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "NO")})
        Me.RadioCustomerWindow.Size = New System.Drawing.Size(133, 25)
        Me.RadioCustomerWindow.StyleController = Me.LayoutControl1
        Me.RadioCustomerWindow.TabIndex = 18
        '
        'ImageComboBoxEdit1
        '
        Me.ImageComboBoxEdit1.Location = New System.Drawing.Point(24, 262)
        Me.ImageComboBoxEdit1.Name = "ImageComboBoxEdit1"
        Me.ImageComboBoxEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ImageComboBoxEdit1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Continous", "C"c, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Break", "B"c, -1)})
        Me.ImageComboBoxEdit1.Size = New System.Drawing.Size(141, 20)
        Me.ImageComboBoxEdit1.StyleController = Me.LayoutControl1
        Me.ImageComboBoxEdit1.TabIndex = 18
        '
        'btnWeighing
        '
        Me.btnWeighing.Location = New System.Drawing.Point(24, 245)
        Me.btnWeighing.Name = "btnWeighing"
        Me.btnWeighing.Size = New System.Drawing.Size(125, 22)
        Me.btnWeighing.StyleController = Me.LayoutControl1
        Me.btnWeighing.TabIndex = 14
        Me.btnWeighing.Text = "Weighing Scales"
        '
        'RGGivenAmount
        '
        Me.RGGivenAmount.Location = New System.Drawing.Point(12, 185)
        Me.RGGivenAmount.Name = "RGGivenAmount"
        Me.RGGivenAmount.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "YES"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "NO")})
        Me.RGGivenAmount.Size = New System.Drawing.Size(149, 25)
        Me.RGGivenAmount.StyleController = Me.LayoutControl1
        Me.RGGivenAmount.TabIndex = 17
        '
        'TextEdit1
        '
        Me.TextEdit1.Location = New System.Drawing.Point(20, 264)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Size = New System.Drawing.Size(149, 20)
        Me.TextEdit1.StyleController = Me.LayoutControl1
        Me.TextEdit1.TabIndex = 16
        '
        'LookUpEdit1
        '
        Me.LookUpEdit1.Location = New System.Drawing.Point(20, 224)
        Me.LookUpEdit1.Name = "LookUpEdit1"
        Me.LookUpEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit1.Size = New System.Drawing.Size(149, 20)
        Me.LookUpEdit1.StyleController = Me.LayoutControl1
        Me.LookUpEdit1.TabIndex = 15
        '
        'cmbprintertype
        '
        Me.cmbprintertype.Location = New System.Drawing.Point(20, 326)
        Me.cmbprintertype.Name = "cmbprintertype"
        Me.cmbprintertype.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbprintertype.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Dot Matrix", 0, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Thermal", 1, -1)})
        Me.cmbprintertype.Size = New System.Drawing.Size(133, 20)
        Me.cmbprintertype.StyleController = Me.LayoutControl1
        Me.cmbprintertype.TabIndex = 14
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(20, 350)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(133, 22)
        Me.SimpleButton1.StyleController = Me.LayoutControl1
        Me.SimpleButton1.TabIndex = 13
        Me.SimpleButton1.Text = "Bill Design"
        '
        'cmbcompany
        '
        Me.cmbcompany.Location = New System.Drawing.Point(12, 143)
        Me.cmbcompany.Name = "cmbcompany"
        Me.cmbcompany.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmbcompany.Properties.Appearance.Options.UseFont = True
        Me.cmbcompany.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.cmbcompany.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbcompany.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("COID", "COID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LID", "LID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SNo", "SNo"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CompanyName", "Company Name"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LocationName", "Location Name")})
        Me.cmbcompany.Properties.DisplayMember = "LocationName"
        Me.cmbcompany.Properties.NullText = ""
        Me.cmbcompany.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbcompany.Properties.ValueMember = "SNo"
        Me.cmbcompany.Size = New System.Drawing.Size(149, 22)
        Me.cmbcompany.StyleController = Me.LayoutControl1
        Me.cmbcompany.TabIndex = 6
        '
        'btnUpdate
        '
        Me.btnUpdate.Location = New System.Drawing.Point(791, 516)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(79, 22)
        Me.btnUpdate.StyleController = Me.LayoutControl1
        Me.btnUpdate.TabIndex = 12
        Me.btnUpdate.Text = "Update"
        '
        'RadioSalesman
        '
        Me.RadioSalesman.Location = New System.Drawing.Point(12, 28)
        Me.RadioSalesman.Name = "RadioSalesman"
        Me.RadioSalesman.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Save On Bill"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Select Each items"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "None")})
        Me.RadioSalesman.Size = New System.Drawing.Size(149, 55)
        Me.RadioSalesman.StyleController = Me.LayoutControl1
        Me.RadioSalesman.TabIndex = 4
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem8})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 169)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(169, 115)
        Me.LayoutControlGroup3.Text = "Bill Counter "
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.LookUpEdit1
        Me.LayoutControlItem7.CustomizationFormText = "Bill Point :"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(153, 40)
        Me.LayoutControlItem7.Text = "Bill Point :"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.TextEdit1
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(153, 40)
        Me.LayoutControlItem8.Text = "LayoutControlItem8"
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.ImageComboBoxEdit1
        Me.LayoutControlItem11.CustomizationFormText = "Weight Calculation"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(145, 40)
        Me.LayoutControlItem11.Text = "Weight Calculation"
        Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(118, 13)
        Me.LayoutControlItem11.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SplitterItem1, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.EmptySpaceItem3, Me.SimpleSeparator1, Me.LayoutControlItem4, Me.LayoutControlGroup2, Me.LayoutControlItem9, Me.LayoutControlGroup4, Me.LayoutControlItem13, Me.EmptySpaceItem4, Me.LayoutControlItem14, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlGroup5, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.EmptySpaceItem5, Me.LayoutControlItem24, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(882, 550)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.RadioSalesman
        Me.LayoutControlItem1.CustomizationFormText = "Sales Man Selection"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(153, 75)
        Me.LayoutControlItem1.Text = "Sales Man Selection :"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(133, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnUpdate
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(779, 504)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(83, 26)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(83, 26)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(83, 26)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 504)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(779, 26)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.CustomizationFormText = "SimpleSeparator1"
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 503)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(862, 1)
        Me.SimpleSeparator1.Text = "SimpleSeparator1"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.cmbcompany
        Me.LayoutControlItem4.CustomizationFormText = "Location :"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 115)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(153, 42)
        Me.LayoutControlItem4.Text = "Location :"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(133, 13)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "Bill Design"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem5, Me.LayoutControlItem12, Me.EmptySpaceItem1, Me.LayoutControlItem15})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 271)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(153, 232)
        Me.LayoutControlGroup2.Text = "Bill Design"
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.cmbprintertype
        Me.LayoutControlItem6.CustomizationFormText = "Printer Type :"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(137, 40)
        Me.LayoutControlItem6.Text = "Printer Type :"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(133, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.SimpleButton1
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(137, 26)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.RadioCustomerWindow
        Me.LayoutControlItem12.CustomizationFormText = "Customer Selection Window"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 66)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(137, 0)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(137, 45)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(137, 45)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = "Customer Selection Window"
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(133, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 111)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(137, 60)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.btndenominationbill
        Me.LayoutControlItem15.CustomizationFormText = "LayoutControlItem15"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 171)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(137, 26)
        Me.LayoutControlItem15.Text = "LayoutControlItem15"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextToControlDistance = 0
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.RGGivenAmount
        Me.LayoutControlItem9.CustomizationFormText = "Given Amount"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 157)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(153, 45)
        Me.LayoutControlItem9.Text = "Given Amount"
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(133, 13)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = "Weighing Scales Settings"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 202)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(153, 69)
        Me.LayoutControlGroup4.Text = "Weighing Scales Settings"
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.btnWeighing
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(129, 26)
        Me.LayoutControlItem10.Text = "LayoutControlItem10"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.RdgPrinterDialog
        Me.LayoutControlItem13.CustomizationFormText = "Print Dialog"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(153, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(161, 48)
        Me.LayoutControlItem13.Text = "Print Dialog :"
        Me.LayoutControlItem13.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(133, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(153, 442)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(161, 61)
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.cmbprinterName
        Me.LayoutControlItem14.CustomizationFormText = "Printer Name:"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(153, 48)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(155, 40)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(155, 40)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(161, 40)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.Text = "Printer Name:"
        Me.LayoutControlItem14.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(133, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.RdioMultiBilling
        Me.LayoutControlItem17.CustomizationFormText = "Multi Billing :"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(153, 88)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(161, 47)
        Me.LayoutControlItem17.Text = "Multi Billing :"
        Me.LayoutControlItem17.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(133, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.RadioCustomerAutocode
        Me.LayoutControlItem18.CustomizationFormText = "Auto Customer Code"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(153, 135)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(161, 47)
        Me.LayoutControlItem18.Text = "Auto Customer Code"
        Me.LayoutControlItem18.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(133, 13)
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CustomizationFormText = "Split Barcode"
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem19, Me.LayoutControlItem20, Me.LayoutControlItem21})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(153, 182)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(161, 159)
        Me.LayoutControlGroup5.Text = "Split Barcode"
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.txtSplitCharacter
        Me.LayoutControlItem19.CustomizationFormText = "Split Character"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 76)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(137, 40)
        Me.LayoutControlItem19.Text = "Split Character"
        Me.LayoutControlItem19.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(133, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.ChkSplitBarcodeEnable
        Me.LayoutControlItem20.CustomizationFormText = "LayoutControlItem20"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(137, 23)
        Me.LayoutControlItem20.Text = "LayoutControlItem20"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextToControlDistance = 0
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.RdoBarcodeSplitStartEnd
        Me.LayoutControlItem21.CustomizationFormText = "LayoutControlItem21"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItem21.MaxSize = New System.Drawing.Size(0, 53)
        Me.LayoutControlItem21.MinSize = New System.Drawing.Size(54, 53)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(137, 53)
        Me.LayoutControlItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem21.Text = "LayoutControlItem21"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextToControlDistance = 0
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.barbtncustomerpolesettings
        Me.LayoutControlItem22.CustomizationFormText = "LayoutControlItem22"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(153, 341)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(161, 26)
        Me.LayoutControlItem22.Text = "LayoutControlItem22"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextToControlDistance = 0
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.RdoHomeDelivery
        Me.LayoutControlItem23.CustomizationFormText = "HomeDelivery Paymode"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(153, 367)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(161, 75)
        Me.LayoutControlItem23.Text = "HomeDelivery Paymode"
        Me.LayoutControlItem23.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(133, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(500, 0)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(369, 503)
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.cmbcounterName
        Me.LayoutControlItem24.CustomizationFormText = "Counter Name :"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(314, 0)
        Me.LayoutControlItem24.MaxSize = New System.Drawing.Size(174, 40)
        Me.LayoutControlItem24.MinSize = New System.Drawing.Size(174, 40)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(174, 40)
        Me.LayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem24.Text = "Counter Name :"
        Me.LayoutControlItem24.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(133, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(314, 40)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(174, 463)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.cmbprinterName
        Me.LayoutControlItem16.CustomizationFormText = "Printer Name:"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(153, 47)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(155, 40)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(155, 40)
        Me.LayoutControlItem16.Name = "LayoutControlItem14"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(155, 40)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.Text = "Printer Name:"
        Me.LayoutControlItem16.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(133, 13)
        Me.LayoutControlItem16.TextToControlDistance = 5
        '
        'frmPOSSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(882, 550)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "frmPOSSettings"
        Me.Text = "frmPOSSettings"
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBankName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.cmbcounterName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RdoHomeDelivery.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RdoBarcodeSplitStartEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkSplitBarcodeEnable.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSplitCharacter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioCustomerAutocode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RdioMultiBilling.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbprinterName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RdgPrinterDialog.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioCustomerWindow.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RGGivenAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbprintertype.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbcompany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioSalesman.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem

    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmbBankName As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents cmbcounterName As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RdoHomeDelivery As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents barbtncustomerpolesettings As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RdoBarcodeSplitStartEnd As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ChkSplitBarcodeEnable As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtSplitCharacter As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RadioCustomerAutocode As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents RdioMultiBilling As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents btndenominationbill As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbprinterName As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents RdgPrinterDialog As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents RadioCustomerWindow As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ImageComboBoxEdit1 As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents btnWeighing As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RGGivenAmount As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LookUpEdit1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents cmbprintertype As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbcompany As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents btnUpdate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RadioSalesman As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup5 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
End Class
