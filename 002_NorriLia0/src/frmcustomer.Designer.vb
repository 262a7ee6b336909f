<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmcustomer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmcustomer))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.item0 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.ImageCollectionPaymode = New DevExpress.Utils.ImageCollection(Me.components)
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtaddress = New DevExpress.XtraEditors.MemoEdit()
        Me.LayoutControlSelectCustomer = New DevExpress.XtraLayout.LayoutControl()
        Me.cmbaccountname = New DevExpress.XtraEditors.LookUpEdit()
        Me.chkcustomer = New DevExpress.XtraEditors.CheckEdit()
        Me.txtCustomerCode = New DevExpress.XtraEditors.TextEdit()
        Me.txtPhoneNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtCustomerName = New DevExpress.XtraEditors.TextEdit()
        Me.btnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.btnLogin = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExit = New DevExpress.XtraEditors.SimpleButton()
        Me.item1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItemCustomerName = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemMobileNo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemCustomerCode = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.item0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollectionPaymode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtaddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlSelectCustomer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControlSelectCustomer.SuspendLayout()
        CType(Me.cmbaccountname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkcustomer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustomerCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhoneNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustomerName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.item1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCustomerName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMobileNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCustomerCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'item0
        '
        Me.item0.CustomizationFormText = "LayoutControlItem4"
        Me.item0.Location = New System.Drawing.Point(186, 96)
        Me.item0.Name = "item0"
        Me.item0.Size = New System.Drawing.Size(104, 27)
        Me.item0.Text = "item0"
        Me.item0.TextSize = New System.Drawing.Size(0, 0)
        Me.item0.TextToControlDistance = 0
        Me.item0.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.CustomizationFormText = "SimpleSeparator1"
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 202)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(573, 2)
        Me.SimpleSeparator1.Text = "SimpleSeparator1"
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Code"
        Me.GridColumn5.FieldName = "Code"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 0
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "NAME"
        Me.GridColumn6.FieldName = "Name"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 1
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Mobile No"
        Me.GridColumn7.FieldName = "MobileNo"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 2
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Type"
        Me.GridColumn8.ColumnEdit = Me.RepositoryItemImageComboBox1
        Me.GridColumn8.FieldName = "Type"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 3
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Customer", "CU", 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Supplier", "SU", 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Staff", "ST", 2)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        Me.RepositoryItemImageComboBox1.SmallImages = Me.ImageCollectionPaymode
        '
        'ImageCollectionPaymode
        '
        Me.ImageCollectionPaymode.ImageStream = CType(resources.GetObject("ImageCollectionPaymode.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.CustomizationFormText = "Customer Name :"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(406, 26)
        Me.LayoutControlItem12.Text = "Customer Name :"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(101, 16)
        Me.LayoutControlItem12.TextToControlDistance = 5
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.CustomizationFormText = "Mobile No :"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(423, 26)
        Me.LayoutControlItem13.Text = "Mobile No :"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(101, 16)
        Me.LayoutControlItem13.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.CustomizationFormText = "Customer Name :"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(406, 26)
        Me.LayoutControlItem8.Text = "Customer Name :"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(101, 16)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.CustomizationFormText = "Mobile No :"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(423, 26)
        Me.LayoutControlItem11.Text = "Mobile No :"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(101, 16)
        Me.LayoutControlItem11.TextToControlDistance = 5
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.CustomizationFormText = "Mobile No :"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(423, 26)
        Me.LayoutControlItem9.Text = "Mobile No :"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(101, 16)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.CustomizationFormText = "Customer Name :"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(406, 26)
        Me.LayoutControlItem5.Text = "Customer Name :"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(101, 16)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.CustomizationFormText = "Mobile No :"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(423, 26)
        Me.LayoutControlItem6.Text = "Mobile No :"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(101, 16)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(186, 96)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(104, 27)
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtaddress
        Me.LayoutControlItem4.CustomizationFormText = "Address :"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 108)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(573, 94)
        Me.LayoutControlItem4.Text = "Address :"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(85, 13)
        '
        'txtaddress
        '
        Me.txtaddress.EnterMoveNextControl = True
        Me.txtaddress.Location = New System.Drawing.Point(100, 120)
        Me.txtaddress.Name = "txtaddress"
        Me.txtaddress.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtaddress.Properties.Appearance.Options.UseFont = True
        Me.txtaddress.Size = New System.Drawing.Size(481, 90)
        Me.txtaddress.StyleController = Me.LayoutControlSelectCustomer
        Me.txtaddress.TabIndex = 32
        '
        'LayoutControlSelectCustomer
        '
        Me.LayoutControlSelectCustomer.Controls.Add(Me.cmbaccountname)
        Me.LayoutControlSelectCustomer.Controls.Add(Me.txtaddress)
        Me.LayoutControlSelectCustomer.Controls.Add(Me.chkcustomer)
        Me.LayoutControlSelectCustomer.Controls.Add(Me.txtCustomerCode)
        Me.LayoutControlSelectCustomer.Controls.Add(Me.txtPhoneNo)
        Me.LayoutControlSelectCustomer.Controls.Add(Me.txtCustomerName)
        Me.LayoutControlSelectCustomer.Controls.Add(Me.btnNew)
        Me.LayoutControlSelectCustomer.Controls.Add(Me.btnLogin)
        Me.LayoutControlSelectCustomer.Controls.Add(Me.btnExit)
        Me.LayoutControlSelectCustomer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControlSelectCustomer.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.item1})
        Me.LayoutControlSelectCustomer.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlSelectCustomer.Name = "LayoutControlSelectCustomer"
        Me.LayoutControlSelectCustomer.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(554, 125, 250, 350)
        Me.LayoutControlSelectCustomer.Root = Me.LayoutControlGroup1
        Me.LayoutControlSelectCustomer.Size = New System.Drawing.Size(593, 250)
        Me.LayoutControlSelectCustomer.TabIndex = 1
        Me.LayoutControlSelectCustomer.Text = "LayoutControl1"
        '
        'cmbaccountname
        '
        Me.cmbaccountname.Location = New System.Drawing.Point(102, 12)
        Me.cmbaccountname.Name = "cmbaccountname"
        Me.cmbaccountname.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbaccountname.Properties.DisplayMember = "Name"
        Me.cmbaccountname.Properties.NullText = ""
        Me.cmbaccountname.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbaccountname.Properties.ValueMember = "Code"
        Me.cmbaccountname.Size = New System.Drawing.Size(479, 20)
        Me.cmbaccountname.StyleController = Me.LayoutControlSelectCustomer
        Me.cmbaccountname.TabIndex = 34
        '
        'chkcustomer
        '
        Me.chkcustomer.Location = New System.Drawing.Point(548, 36)
        Me.chkcustomer.Name = "chkcustomer"
        Me.chkcustomer.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkcustomer.Properties.Appearance.Options.UseFont = True
        Me.chkcustomer.Properties.Caption = ""
        Me.chkcustomer.Size = New System.Drawing.Size(33, 19)
        Me.chkcustomer.StyleController = Me.LayoutControlSelectCustomer
        Me.chkcustomer.TabIndex = 31
        Me.chkcustomer.TabStop = False
        '
        'txtCustomerCode
        '
        Me.txtCustomerCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCustomerCode.EnterMoveNextControl = True
        Me.txtCustomerCode.Location = New System.Drawing.Point(100, 36)
        Me.txtCustomerCode.Name = "txtCustomerCode"
        Me.txtCustomerCode.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomerCode.Properties.Appearance.Options.UseFont = True
        Me.txtCustomerCode.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCustomerCode.Size = New System.Drawing.Size(444, 24)
        Me.txtCustomerCode.StyleController = Me.LayoutControlSelectCustomer
        ToolTipItem1.Text = "Alt+A for Auto Customer Code"
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.txtCustomerCode.SuperTip = SuperToolTip1
        Me.txtCustomerCode.TabIndex = 12
        '
        'txtPhoneNo
        '
        Me.txtPhoneNo.EnterMoveNextControl = True
        Me.txtPhoneNo.Location = New System.Drawing.Point(100, 92)
        Me.txtPhoneNo.Name = "txtPhoneNo"
        Me.txtPhoneNo.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhoneNo.Properties.Appearance.Options.UseFont = True
        Me.txtPhoneNo.Properties.Mask.BeepOnError = True
        Me.txtPhoneNo.Size = New System.Drawing.Size(481, 24)
        Me.txtPhoneNo.StyleController = Me.LayoutControlSelectCustomer
        Me.txtPhoneNo.TabIndex = 8
        '
        'txtCustomerName
        '
        Me.txtCustomerName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCustomerName.EnterMoveNextControl = True
        Me.txtCustomerName.Location = New System.Drawing.Point(100, 64)
        Me.txtCustomerName.Name = "txtCustomerName"
        Me.txtCustomerName.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomerName.Properties.Appearance.Options.UseFont = True
        Me.txtCustomerName.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCustomerName.Size = New System.Drawing.Size(481, 24)
        Me.txtCustomerName.StyleController = Me.LayoutControlSelectCustomer
        Me.txtCustomerName.TabIndex = 11
        '
        'btnNew
        '
        Me.btnNew.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnNew.Appearance.Options.UseFont = True
        Me.btnNew.Location = New System.Drawing.Point(269, 216)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(102, 22)
        Me.btnNew.StyleController = Me.LayoutControlSelectCustomer
        Me.btnNew.TabIndex = 14
        Me.btnNew.Text = "New"
        Me.btnNew.ToolTip = "Ctrl+Enter"
        '
        'btnLogin
        '
        Me.btnLogin.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnLogin.Appearance.Options.UseFont = True
        Me.btnLogin.Location = New System.Drawing.Point(386, 216)
        Me.btnLogin.Name = "btnLogin"
        Me.btnLogin.Size = New System.Drawing.Size(93, 22)
        Me.btnLogin.StyleController = Me.LayoutControlSelectCustomer
        Me.btnLogin.TabIndex = 13
        Me.btnLogin.Text = "Ok"
        Me.btnLogin.ToolTip = "Ctrl+Enter"
        '
        'btnExit
        '
        Me.btnExit.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnExit.Appearance.Options.UseFont = True
        Me.btnExit.Location = New System.Drawing.Point(483, 216)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(98, 22)
        Me.btnExit.StyleController = Me.LayoutControlSelectCustomer
        Me.btnExit.TabIndex = 12
        Me.btnExit.Text = "Cancel"
        Me.btnExit.ToolTip = "Escape" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'item1
        '
        Me.item1.Control = Me.btnNew
        Me.item1.CustomizationFormText = "LayoutControlItem4"
        Me.item1.Location = New System.Drawing.Point(0, 86)
        Me.item1.Name = "item1"
        Me.item1.Size = New System.Drawing.Size(471, 27)
        Me.item1.Text = "item1"
        Me.item1.TextSize = New System.Drawing.Size(0, 0)
        Me.item1.TextToControlDistance = 0
        Me.item1.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.LayoutControlItemCustomerName, Me.LayoutControlItemMobileNo, Me.LayoutControlItemCustomerCode, Me.LayoutControlItem1, Me.LayoutControlItem4, Me.SimpleSeparator1, Me.LayoutControlItem16, Me.SimpleLabelItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(593, 250)
        Me.LayoutControlGroup1.Text = "Root"
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnExit
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(471, 204)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(102, 26)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnLogin
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(374, 204)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(97, 26)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 204)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(374, 26)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemCustomerName
        '
        Me.LayoutControlItemCustomerName.Control = Me.txtCustomerName
        Me.LayoutControlItemCustomerName.CustomizationFormText = "Customer Name :"
        Me.LayoutControlItemCustomerName.Location = New System.Drawing.Point(0, 52)
        Me.LayoutControlItemCustomerName.Name = "LayoutControlItemCustomerName"
        Me.LayoutControlItemCustomerName.Size = New System.Drawing.Size(573, 28)
        Me.LayoutControlItemCustomerName.Text = "Customer Name :"
        Me.LayoutControlItemCustomerName.TextSize = New System.Drawing.Size(85, 13)
        '
        'LayoutControlItemMobileNo
        '
        Me.LayoutControlItemMobileNo.Control = Me.txtPhoneNo
        Me.LayoutControlItemMobileNo.CustomizationFormText = "Mobile No :"
        Me.LayoutControlItemMobileNo.Location = New System.Drawing.Point(0, 80)
        Me.LayoutControlItemMobileNo.Name = "LayoutControlItemMobileNo"
        Me.LayoutControlItemMobileNo.Size = New System.Drawing.Size(573, 28)
        Me.LayoutControlItemMobileNo.Text = "Mobile No :"
        Me.LayoutControlItemMobileNo.TextSize = New System.Drawing.Size(85, 13)
        '
        'LayoutControlItemCustomerCode
        '
        Me.LayoutControlItemCustomerCode.Control = Me.txtCustomerCode
        Me.LayoutControlItemCustomerCode.CustomizationFormText = "Customer Code :"
        Me.LayoutControlItemCustomerCode.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemCustomerCode.Name = "LayoutControlItemCustomerCode"
        Me.LayoutControlItemCustomerCode.Size = New System.Drawing.Size(536, 28)
        Me.LayoutControlItemCustomerCode.Text = "Customer Code :"
        Me.LayoutControlItemCustomerCode.TextSize = New System.Drawing.Size(85, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.chkcustomer
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(536, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(37, 28)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.cmbaccountname
        Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(90, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(483, 24)
        Me.LayoutControlItem16.Text = "LayoutControlItem16"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextToControlDistance = 0
        Me.LayoutControlItem16.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.CustomizationFormText = "Select Customer :"
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(90, 24)
        Me.SimpleLabelItem1.Text = "Select Customer :"
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(85, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LayoutControlItem10.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem10.CustomizationFormText = "Account Name :"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(390, 34)
        Me.LayoutControlItem10.Text = "Account Name :"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(91, 16)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'frmcustomer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(593, 250)
        Me.Controls.Add(Me.LayoutControlSelectCustomer)
        Me.Name = "frmcustomer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmcustomer"
        CType(Me.item0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollectionPaymode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtaddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlSelectCustomer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControlSelectCustomer.ResumeLayout(False)
        CType(Me.cmbaccountname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkcustomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustomerCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhoneNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustomerName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.item1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCustomerName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMobileNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCustomerCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents item0 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents ImageCollectionPaymode As DevExpress.Utils.ImageCollection
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtaddress As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlSelectCustomer As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents chkcustomer As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtCustomerCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPhoneNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCustomerName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnLogin As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents item1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItemCustomerName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItemMobileNo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItemCustomerCode As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmbaccountname As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
End Class
