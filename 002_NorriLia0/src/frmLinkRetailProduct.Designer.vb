<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLinkRetailProduct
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLinkRetailProduct))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtlinkqty = New DevExpress.XtraEditors.TextEdit()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.btnUpdate = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.txtlinkwholesale = New DevExpress.XtraEditors.TextEdit()
        Me.txtlinksales = New DevExpress.XtraEditors.TextEdit()
        Me.txtlinkcost = New DevExpress.XtraEditors.TextEdit()
        Me.txtlinkproduct = New DevExpress.XtraEditors.TextEdit()
        Me.cmbMaterialSearch2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtlinkcode = New DevExpress.XtraEditors.TextEdit()
        Me.cmbMaterialSearch1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtmainitemcode = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblproductname = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleSeparator2 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator3 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator4 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator5 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator6 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator7 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator8 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator9 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator10 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator11 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator12 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator13 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator14 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator15 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator16 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator17 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator18 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator19 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator20 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator21 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtlinkmaterialId = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator22 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator23 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator24 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator25 = New DevExpress.XtraLayout.SimpleSeparator()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtlinkqty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.txtlinkwholesale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtlinksales.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtlinkcost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtlinkproduct.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMaterialSearch2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtlinkcode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMaterialSearch1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmainitemcode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblproductname, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtlinkmaterialId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator25, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txtlinkmaterialId)
        Me.LayoutControl1.Controls.Add(Me.txtlinkqty)
        Me.LayoutControl1.Controls.Add(Me.FlowLayoutPanel1)
        Me.LayoutControl1.Controls.Add(Me.txtlinkwholesale)
        Me.LayoutControl1.Controls.Add(Me.txtlinksales)
        Me.LayoutControl1.Controls.Add(Me.txtlinkcost)
        Me.LayoutControl1.Controls.Add(Me.txtlinkproduct)
        Me.LayoutControl1.Controls.Add(Me.cmbMaterialSearch2)
        Me.LayoutControl1.Controls.Add(Me.txtlinkcode)
        Me.LayoutControl1.Controls.Add(Me.cmbMaterialSearch1)
        Me.LayoutControl1.Controls.Add(Me.txtmainitemcode)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1249, 468, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(963, 555)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtlinkqty
        '
        Me.txtlinkqty.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.txtlinkqty.Location = New System.Drawing.Point(539, 425)
        Me.txtlinkqty.Name = "txtlinkqty"
        Me.txtlinkqty.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 20.0!)
        Me.txtlinkqty.Properties.Appearance.Options.UseFont = True
        Me.txtlinkqty.Properties.Appearance.Options.UseTextOptions = True
        Me.txtlinkqty.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtlinkqty.Properties.DisplayFormat.FormatString = "n2"
        Me.txtlinkqty.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtlinkqty.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtlinkqty.Properties.Mask.EditMask = "n3"
        Me.txtlinkqty.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtlinkqty.Size = New System.Drawing.Size(222, 40)
        Me.txtlinkqty.StyleController = Me.LayoutControl1
        Me.txtlinkqty.TabIndex = 14
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.btnClose)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnUpdate)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnNew)
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(14, 483)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(935, 60)
        Me.FlowLayoutPanel1.TabIndex = 13
        '
        'btnClose
        '
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.Location = New System.Drawing.Point(748, 3)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(184, 49)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Close"
        '
        'btnUpdate
        '
        Me.btnUpdate.Image = CType(resources.GetObject("btnUpdate.Image"), System.Drawing.Image)
        Me.btnUpdate.Location = New System.Drawing.Point(558, 3)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(184, 49)
        Me.btnUpdate.TabIndex = 1
        Me.btnUpdate.Text = "Save"
        '
        'btnNew
        '
        Me.btnNew.Image = CType(resources.GetObject("btnNew.Image"), System.Drawing.Image)
        Me.btnNew.Location = New System.Drawing.Point(368, 3)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(184, 49)
        Me.btnNew.TabIndex = 2
        Me.btnNew.Text = "New"
        '
        'txtlinkwholesale
        '
        Me.txtlinkwholesale.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.txtlinkwholesale.Location = New System.Drawing.Point(250, 425)
        Me.txtlinkwholesale.Name = "txtlinkwholesale"
        Me.txtlinkwholesale.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 20.0!)
        Me.txtlinkwholesale.Properties.Appearance.Options.UseFont = True
        Me.txtlinkwholesale.Properties.Appearance.Options.UseTextOptions = True
        Me.txtlinkwholesale.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtlinkwholesale.Properties.DisplayFormat.FormatString = "n2"
        Me.txtlinkwholesale.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtlinkwholesale.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtlinkwholesale.Properties.Mask.EditMask = "n3"
        Me.txtlinkwholesale.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtlinkwholesale.Size = New System.Drawing.Size(228, 40)
        Me.txtlinkwholesale.StyleController = Me.LayoutControl1
        Me.txtlinkwholesale.TabIndex = 12
        '
        'txtlinksales
        '
        Me.txtlinksales.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.txtlinksales.Location = New System.Drawing.Point(250, 379)
        Me.txtlinksales.Name = "txtlinksales"
        Me.txtlinksales.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 20.0!)
        Me.txtlinksales.Properties.Appearance.Options.UseFont = True
        Me.txtlinksales.Properties.Appearance.Options.UseTextOptions = True
        Me.txtlinksales.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtlinksales.Properties.DisplayFormat.FormatString = "n2"
        Me.txtlinksales.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtlinksales.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtlinksales.Properties.Mask.EditMask = "n3"
        Me.txtlinksales.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtlinksales.Size = New System.Drawing.Size(228, 40)
        Me.txtlinksales.StyleController = Me.LayoutControl1
        Me.txtlinksales.TabIndex = 11
        '
        'txtlinkcost
        '
        Me.txtlinkcost.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.txtlinkcost.Location = New System.Drawing.Point(250, 333)
        Me.txtlinkcost.Name = "txtlinkcost"
        Me.txtlinkcost.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 20.0!)
        Me.txtlinkcost.Properties.Appearance.Options.UseFont = True
        Me.txtlinkcost.Properties.Appearance.Options.UseTextOptions = True
        Me.txtlinkcost.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtlinkcost.Properties.DisplayFormat.FormatString = "n2"
        Me.txtlinkcost.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtlinkcost.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtlinkcost.Properties.Mask.EditMask = "n3"
        Me.txtlinkcost.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtlinkcost.Size = New System.Drawing.Size(228, 40)
        Me.txtlinkcost.StyleController = Me.LayoutControl1
        Me.txtlinkcost.TabIndex = 10
        '
        'txtlinkproduct
        '
        Me.txtlinkproduct.Location = New System.Drawing.Point(250, 287)
        Me.txtlinkproduct.Name = "txtlinkproduct"
        Me.txtlinkproduct.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 20.0!)
        Me.txtlinkproduct.Properties.Appearance.Options.UseFont = True
        Me.txtlinkproduct.Size = New System.Drawing.Size(699, 40)
        Me.txtlinkproduct.StyleController = Me.LayoutControl1
        Me.txtlinkproduct.TabIndex = 9
        '
        'cmbMaterialSearch2
        '
        Me.cmbMaterialSearch2.Location = New System.Drawing.Point(250, 241)
        Me.cmbMaterialSearch2.Name = "cmbMaterialSearch2"
        Me.cmbMaterialSearch2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 20.0!)
        Me.cmbMaterialSearch2.Properties.Appearance.Options.UseFont = True
        Me.cmbMaterialSearch2.Size = New System.Drawing.Size(699, 40)
        Me.cmbMaterialSearch2.StyleController = Me.LayoutControl1
        Me.cmbMaterialSearch2.TabIndex = 8
        '
        'txtlinkcode
        '
        Me.txtlinkcode.Location = New System.Drawing.Point(250, 195)
        Me.txtlinkcode.Name = "txtlinkcode"
        Me.txtlinkcode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 20.0!)
        Me.txtlinkcode.Properties.Appearance.Options.UseFont = True
        Me.txtlinkcode.Size = New System.Drawing.Size(232, 40)
        Me.txtlinkcode.StyleController = Me.LayoutControl1
        Me.txtlinkcode.TabIndex = 7
        '
        'cmbMaterialSearch1
        '
        Me.cmbMaterialSearch1.Location = New System.Drawing.Point(250, 90)
        Me.cmbMaterialSearch1.Name = "cmbMaterialSearch1"
        Me.cmbMaterialSearch1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 20.0!)
        Me.cmbMaterialSearch1.Properties.Appearance.Options.UseFont = True
        Me.cmbMaterialSearch1.Size = New System.Drawing.Size(699, 40)
        Me.cmbMaterialSearch1.StyleController = Me.LayoutControl1
        Me.cmbMaterialSearch1.TabIndex = 6
        '
        'txtmainitemcode
        '
        Me.txtmainitemcode.Location = New System.Drawing.Point(250, 44)
        Me.txtmainitemcode.Name = "txtmainitemcode"
        Me.txtmainitemcode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 20.0!)
        Me.txtmainitemcode.Properties.Appearance.Options.UseFont = True
        Me.txtmainitemcode.Size = New System.Drawing.Size(470, 40)
        Me.txtmainitemcode.StyleController = Me.LayoutControl1
        Me.txtmainitemcode.TabIndex = 5
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.LayoutControlItem1, Me.SimpleSeparator1, Me.SimpleLabelItem1, Me.SimpleLabelItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.lblproductname, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.SimpleSeparator2, Me.SimpleSeparator3, Me.SimpleSeparator4, Me.SimpleSeparator5, Me.SimpleSeparator6, Me.SimpleSeparator7, Me.SimpleSeparator8, Me.SimpleSeparator9, Me.SimpleSeparator10, Me.SimpleSeparator11, Me.SimpleSeparator12, Me.SimpleSeparator13, Me.SimpleSeparator14, Me.SimpleSeparator15, Me.SimpleSeparator16, Me.SimpleSeparator17, Me.SimpleSeparator18, Me.SimpleSeparator19, Me.SimpleSeparator20, Me.SimpleSeparator21, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.SimpleSeparator22, Me.SimpleSeparator23, Me.SimpleSeparator24, Me.SimpleSeparator25})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(963, 555)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 15.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.Control = Me.txtmainitemcode
        Me.LayoutControlItem2.CustomizationFormText = "Main Item Code :"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(2, 32)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(710, 44)
        Me.LayoutControlItem2.Text = "Main Item Code :"
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(231, 24)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(2, 459)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(939, 12)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 15.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.cmbMaterialSearch1
        Me.LayoutControlItem1.CustomizationFormText = "Main Barcode :"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(2, 78)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(939, 44)
        Me.LayoutControlItem1.Text = "Main Barcode :"
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(231, 24)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.CustomizationFormText = "SimpleSeparator1"
        Me.SimpleSeparator1.Location = New System.Drawing.Point(2, 124)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(939, 2)
        Me.SimpleSeparator1.Text = "SimpleSeparator1"
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 15.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.CustomizationFormText = "Material Mapping For Whole Sale Product"
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(2, 2)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(939, 28)
        Me.SimpleLabelItem1.Text = "Material Mapping For Whole Sale Product"
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(420, 24)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 15.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.CustomizationFormText = "Main Product Name :"
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(2, 126)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(939, 28)
        Me.SimpleLabelItem2.Text = "Main Product Name :"
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(211, 24)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 15.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem3.Control = Me.txtlinkcode
        Me.LayoutControlItem3.CustomizationFormText = "Link Item Code :"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(2, 183)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(472, 44)
        Me.LayoutControlItem3.Text = "Link Item Code :"
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(231, 24)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 15.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem4.Control = Me.cmbMaterialSearch2
        Me.LayoutControlItem4.CustomizationFormText = "Link Barcode :"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(2, 229)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(939, 44)
        Me.LayoutControlItem4.Text = "Link Barcode :"
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(231, 24)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 15.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem5.Control = Me.txtlinkproduct
        Me.LayoutControlItem5.CustomizationFormText = "Link Product Name :"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(2, 275)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(939, 44)
        Me.LayoutControlItem5.Text = "Link Product Name :"
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(231, 24)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 15.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem6.Control = Me.txtlinkcost
        Me.LayoutControlItem6.CustomizationFormText = "Link Cost Price :"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(2, 321)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(468, 44)
        Me.LayoutControlItem6.Text = "Link Cost Price :"
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(231, 24)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 15.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem7.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem7.Control = Me.txtlinksales
        Me.LayoutControlItem7.CustomizationFormText = "Link Sales Price :"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(2, 367)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(468, 44)
        Me.LayoutControlItem7.Text = "Link Sales Price :"
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(231, 24)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 15.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem8.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem8.Control = Me.txtlinkwholesale
        Me.LayoutControlItem8.CustomizationFormText = "Link Whole Sale Price :"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(2, 413)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(468, 44)
        Me.LayoutControlItem8.Text = "Link Whole Sale Price :"
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(231, 24)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'lblproductname
        '
        Me.lblproductname.AllowHotTrack = False
        Me.lblproductname.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblproductname.AppearanceItemCaption.Options.UseFont = True
        Me.lblproductname.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lblproductname.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblproductname.CustomizationFormText = "Pname"
        Me.lblproductname.Location = New System.Drawing.Point(2, 156)
        Me.lblproductname.Name = "lblproductname"
        Me.lblproductname.Size = New System.Drawing.Size(939, 23)
        Me.lblproductname.Text = "Pname"
        Me.lblproductname.TextSize = New System.Drawing.Size(58, 19)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(857, 183)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(84, 44)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(714, 32)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(227, 44)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(472, 321)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(469, 44)
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(474, 367)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(467, 44)
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(755, 413)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(186, 44)
        Me.EmptySpaceItem6.Text = "EmptySpaceItem6"
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator2
        '
        Me.SimpleSeparator2.AllowHotTrack = False
        Me.SimpleSeparator2.CustomizationFormText = "SimpleSeparator2"
        Me.SimpleSeparator2.Location = New System.Drawing.Point(2, 457)
        Me.SimpleSeparator2.Name = "SimpleSeparator2"
        Me.SimpleSeparator2.Size = New System.Drawing.Size(939, 2)
        Me.SimpleSeparator2.Text = "SimpleSeparator2"
        '
        'SimpleSeparator3
        '
        Me.SimpleSeparator3.AllowHotTrack = False
        Me.SimpleSeparator3.CustomizationFormText = "SimpleSeparator3"
        Me.SimpleSeparator3.Location = New System.Drawing.Point(2, 411)
        Me.SimpleSeparator3.Name = "SimpleSeparator3"
        Me.SimpleSeparator3.Size = New System.Drawing.Size(939, 2)
        Me.SimpleSeparator3.Text = "SimpleSeparator3"
        '
        'SimpleSeparator4
        '
        Me.SimpleSeparator4.AllowHotTrack = False
        Me.SimpleSeparator4.CustomizationFormText = "SimpleSeparator4"
        Me.SimpleSeparator4.Location = New System.Drawing.Point(2, 365)
        Me.SimpleSeparator4.Name = "SimpleSeparator4"
        Me.SimpleSeparator4.Size = New System.Drawing.Size(939, 2)
        Me.SimpleSeparator4.Text = "SimpleSeparator4"
        '
        'SimpleSeparator5
        '
        Me.SimpleSeparator5.AllowHotTrack = False
        Me.SimpleSeparator5.CustomizationFormText = "SimpleSeparator5"
        Me.SimpleSeparator5.Location = New System.Drawing.Point(2, 319)
        Me.SimpleSeparator5.Name = "SimpleSeparator5"
        Me.SimpleSeparator5.Size = New System.Drawing.Size(939, 2)
        Me.SimpleSeparator5.Text = "SimpleSeparator5"
        '
        'SimpleSeparator6
        '
        Me.SimpleSeparator6.AllowHotTrack = False
        Me.SimpleSeparator6.CustomizationFormText = "SimpleSeparator6"
        Me.SimpleSeparator6.Location = New System.Drawing.Point(2, 273)
        Me.SimpleSeparator6.Name = "SimpleSeparator6"
        Me.SimpleSeparator6.Size = New System.Drawing.Size(939, 2)
        Me.SimpleSeparator6.Text = "SimpleSeparator6"
        '
        'SimpleSeparator7
        '
        Me.SimpleSeparator7.AllowHotTrack = False
        Me.SimpleSeparator7.CustomizationFormText = "SimpleSeparator7"
        Me.SimpleSeparator7.Location = New System.Drawing.Point(2, 227)
        Me.SimpleSeparator7.Name = "SimpleSeparator7"
        Me.SimpleSeparator7.Size = New System.Drawing.Size(939, 2)
        Me.SimpleSeparator7.Text = "SimpleSeparator7"
        '
        'SimpleSeparator8
        '
        Me.SimpleSeparator8.AllowHotTrack = False
        Me.SimpleSeparator8.CustomizationFormText = "SimpleSeparator8"
        Me.SimpleSeparator8.Location = New System.Drawing.Point(2, 181)
        Me.SimpleSeparator8.Name = "SimpleSeparator8"
        Me.SimpleSeparator8.Size = New System.Drawing.Size(939, 2)
        Me.SimpleSeparator8.Text = "SimpleSeparator8"
        '
        'SimpleSeparator9
        '
        Me.SimpleSeparator9.AllowHotTrack = False
        Me.SimpleSeparator9.CustomizationFormText = "SimpleSeparator9"
        Me.SimpleSeparator9.Location = New System.Drawing.Point(2, 179)
        Me.SimpleSeparator9.Name = "SimpleSeparator9"
        Me.SimpleSeparator9.Size = New System.Drawing.Size(939, 2)
        Me.SimpleSeparator9.Text = "SimpleSeparator9"
        '
        'SimpleSeparator10
        '
        Me.SimpleSeparator10.AllowHotTrack = False
        Me.SimpleSeparator10.CustomizationFormText = "SimpleSeparator10"
        Me.SimpleSeparator10.Location = New System.Drawing.Point(2, 154)
        Me.SimpleSeparator10.Name = "SimpleSeparator10"
        Me.SimpleSeparator10.Size = New System.Drawing.Size(939, 2)
        Me.SimpleSeparator10.Text = "SimpleSeparator10"
        '
        'SimpleSeparator11
        '
        Me.SimpleSeparator11.AllowHotTrack = False
        Me.SimpleSeparator11.CustomizationFormText = "SimpleSeparator11"
        Me.SimpleSeparator11.Location = New System.Drawing.Point(2, 122)
        Me.SimpleSeparator11.Name = "SimpleSeparator11"
        Me.SimpleSeparator11.Size = New System.Drawing.Size(939, 2)
        Me.SimpleSeparator11.Text = "SimpleSeparator11"
        '
        'SimpleSeparator12
        '
        Me.SimpleSeparator12.AllowHotTrack = False
        Me.SimpleSeparator12.CustomizationFormText = "SimpleSeparator12"
        Me.SimpleSeparator12.Location = New System.Drawing.Point(2, 76)
        Me.SimpleSeparator12.Name = "SimpleSeparator12"
        Me.SimpleSeparator12.Size = New System.Drawing.Size(939, 2)
        Me.SimpleSeparator12.Text = "SimpleSeparator12"
        '
        'SimpleSeparator13
        '
        Me.SimpleSeparator13.AllowHotTrack = False
        Me.SimpleSeparator13.CustomizationFormText = "SimpleSeparator13"
        Me.SimpleSeparator13.Location = New System.Drawing.Point(2, 30)
        Me.SimpleSeparator13.Name = "SimpleSeparator13"
        Me.SimpleSeparator13.Size = New System.Drawing.Size(939, 2)
        Me.SimpleSeparator13.Text = "SimpleSeparator13"
        '
        'SimpleSeparator14
        '
        Me.SimpleSeparator14.AllowHotTrack = False
        Me.SimpleSeparator14.CustomizationFormText = "SimpleSeparator14"
        Me.SimpleSeparator14.Location = New System.Drawing.Point(2, 0)
        Me.SimpleSeparator14.Name = "SimpleSeparator14"
        Me.SimpleSeparator14.Size = New System.Drawing.Size(939, 2)
        Me.SimpleSeparator14.Text = "SimpleSeparator14"
        '
        'SimpleSeparator15
        '
        Me.SimpleSeparator15.AllowHotTrack = False
        Me.SimpleSeparator15.CustomizationFormText = "SimpleSeparator15"
        Me.SimpleSeparator15.Location = New System.Drawing.Point(941, 0)
        Me.SimpleSeparator15.Name = "SimpleSeparator15"
        Me.SimpleSeparator15.Size = New System.Drawing.Size(2, 535)
        Me.SimpleSeparator15.Text = "SimpleSeparator15"
        '
        'SimpleSeparator16
        '
        Me.SimpleSeparator16.AllowHotTrack = False
        Me.SimpleSeparator16.CustomizationFormText = "SimpleSeparator16"
        Me.SimpleSeparator16.Location = New System.Drawing.Point(0, 0)
        Me.SimpleSeparator16.Name = "SimpleSeparator16"
        Me.SimpleSeparator16.Size = New System.Drawing.Size(2, 535)
        Me.SimpleSeparator16.Text = "SimpleSeparator16"
        '
        'SimpleSeparator17
        '
        Me.SimpleSeparator17.AllowHotTrack = False
        Me.SimpleSeparator17.CustomizationFormText = "SimpleSeparator17"
        Me.SimpleSeparator17.Location = New System.Drawing.Point(470, 413)
        Me.SimpleSeparator17.Name = "SimpleSeparator17"
        Me.SimpleSeparator17.Size = New System.Drawing.Size(2, 44)
        Me.SimpleSeparator17.Text = "SimpleSeparator17"
        '
        'SimpleSeparator18
        '
        Me.SimpleSeparator18.AllowHotTrack = False
        Me.SimpleSeparator18.CustomizationFormText = "SimpleSeparator18"
        Me.SimpleSeparator18.Location = New System.Drawing.Point(470, 367)
        Me.SimpleSeparator18.Name = "SimpleSeparator18"
        Me.SimpleSeparator18.Size = New System.Drawing.Size(2, 44)
        Me.SimpleSeparator18.Text = "SimpleSeparator18"
        '
        'SimpleSeparator19
        '
        Me.SimpleSeparator19.AllowHotTrack = False
        Me.SimpleSeparator19.CustomizationFormText = "SimpleSeparator19"
        Me.SimpleSeparator19.Location = New System.Drawing.Point(470, 321)
        Me.SimpleSeparator19.Name = "SimpleSeparator19"
        Me.SimpleSeparator19.Size = New System.Drawing.Size(2, 44)
        Me.SimpleSeparator19.Text = "SimpleSeparator19"
        '
        'SimpleSeparator20
        '
        Me.SimpleSeparator20.AllowHotTrack = False
        Me.SimpleSeparator20.CustomizationFormText = "SimpleSeparator20"
        Me.SimpleSeparator20.Location = New System.Drawing.Point(474, 183)
        Me.SimpleSeparator20.Name = "SimpleSeparator20"
        Me.SimpleSeparator20.Size = New System.Drawing.Size(2, 44)
        Me.SimpleSeparator20.Text = "SimpleSeparator20"
        '
        'SimpleSeparator21
        '
        Me.SimpleSeparator21.AllowHotTrack = False
        Me.SimpleSeparator21.CustomizationFormText = "SimpleSeparator21"
        Me.SimpleSeparator21.Location = New System.Drawing.Point(712, 32)
        Me.SimpleSeparator21.Name = "SimpleSeparator21"
        Me.SimpleSeparator21.Size = New System.Drawing.Size(2, 44)
        Me.SimpleSeparator21.Text = "SimpleSeparator21"
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.FlowLayoutPanel1
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(2, 471)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(939, 64)
        Me.LayoutControlItem9.Text = "LayoutControlItem9"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 15.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem10.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem10.Control = Me.txtlinkqty
        Me.LayoutControlItem10.CustomizationFormText = "Qty :"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(474, 413)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(279, 44)
        Me.LayoutControlItem10.Text = "Qty :"
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(48, 24)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'txtlinkmaterialId
        '
        Me.txtlinkmaterialId.Enabled = False
        Me.txtlinkmaterialId.Location = New System.Drawing.Point(623, 195)
        Me.txtlinkmaterialId.Name = "txtlinkmaterialId"
        Me.txtlinkmaterialId.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 20.0!)
        Me.txtlinkmaterialId.Properties.Appearance.Options.UseFont = True
        Me.txtlinkmaterialId.Size = New System.Drawing.Size(240, 40)
        Me.txtlinkmaterialId.StyleController = Me.LayoutControl1
        Me.txtlinkmaterialId.TabIndex = 15
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 20.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem11.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem11.Control = Me.txtlinkmaterialId
        Me.LayoutControlItem11.CustomizationFormText = "Mat Id :"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(476, 183)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(379, 44)
        Me.LayoutControlItem11.Text = "Mat Id :"
        Me.LayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(130, 20)
        Me.LayoutControlItem11.TextToControlDistance = 5
        '
        'SimpleSeparator22
        '
        Me.SimpleSeparator22.AllowHotTrack = False
        Me.SimpleSeparator22.CustomizationFormText = "SimpleSeparator22"
        Me.SimpleSeparator22.Location = New System.Drawing.Point(472, 413)
        Me.SimpleSeparator22.Name = "SimpleSeparator22"
        Me.SimpleSeparator22.Size = New System.Drawing.Size(2, 44)
        Me.SimpleSeparator22.Text = "SimpleSeparator22"
        '
        'SimpleSeparator23
        '
        Me.SimpleSeparator23.AllowHotTrack = False
        Me.SimpleSeparator23.CustomizationFormText = "SimpleSeparator23"
        Me.SimpleSeparator23.Location = New System.Drawing.Point(472, 367)
        Me.SimpleSeparator23.Name = "SimpleSeparator23"
        Me.SimpleSeparator23.Size = New System.Drawing.Size(2, 44)
        Me.SimpleSeparator23.Text = "SimpleSeparator23"
        '
        'SimpleSeparator24
        '
        Me.SimpleSeparator24.AllowHotTrack = False
        Me.SimpleSeparator24.CustomizationFormText = "SimpleSeparator24"
        Me.SimpleSeparator24.Location = New System.Drawing.Point(753, 413)
        Me.SimpleSeparator24.Name = "SimpleSeparator24"
        Me.SimpleSeparator24.Size = New System.Drawing.Size(2, 44)
        Me.SimpleSeparator24.Text = "SimpleSeparator24"
        '
        'SimpleSeparator25
        '
        Me.SimpleSeparator25.AllowHotTrack = False
        Me.SimpleSeparator25.CustomizationFormText = "SimpleSeparator25"
        Me.SimpleSeparator25.Location = New System.Drawing.Point(855, 183)
        Me.SimpleSeparator25.Name = "SimpleSeparator25"
        Me.SimpleSeparator25.Size = New System.Drawing.Size(2, 44)
        Me.SimpleSeparator25.Text = "SimpleSeparator25"
        '
        'frmLinkRetailProduct
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(963, 555)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "frmLinkRetailProduct"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmLinkRetailProduct"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtlinkqty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        CType(Me.txtlinkwholesale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtlinksales.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtlinkcost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtlinkproduct.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMaterialSearch2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtlinkcode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMaterialSearch1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmainitemcode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblproductname, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtlinkmaterialId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator25, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnUpdate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtlinkwholesale As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtlinksales As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtlinkcost As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtlinkproduct As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbMaterialSearch2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtlinkcode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbMaterialSearch1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtmainitemcode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblproductname As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleSeparator2 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator3 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator4 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator5 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator6 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator7 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator8 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator9 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator10 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator11 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator12 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator13 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator14 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator15 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator16 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator17 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator18 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator19 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator20 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator21 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtlinkqty As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtlinkmaterialId As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleSeparator22 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator23 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator24 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator25 As DevExpress.XtraLayout.SimpleSeparator
End Class
