<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCompanyprofile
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCompanyprofile))
        Me.RepositoryItemMemoEditA = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.ImageCollectionCompanyProfile = New DevExpress.Utils.ImageCollection(Me.components)
        Me.CodeNumber = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtCodenumber = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.ButtonSave = New DevExpress.XtraEditors.SimpleButton()
        Me.ButtonDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.ButtonClear = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbStatus = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.txtAddress = New DevExpress.XtraEditors.MemoEdit()
        Me.txtLocationName = New DevExpress.XtraEditors.TextEdit()
        Me.GridControlLocation = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumnLID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnLocationCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnLocationName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnAddress = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.RepositoryItemMemoEditA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollectionCompanyProfile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodenumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.cmbStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLocationName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RepositoryItemMemoEditA
        '
        Me.RepositoryItemMemoEditA.Appearance.Options.UseTextOptions = True
        Me.RepositoryItemMemoEditA.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.RepositoryItemMemoEditA.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.RepositoryItemMemoEditA.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.RepositoryItemMemoEditA.AppearanceDisabled.Options.UseTextOptions = True
        Me.RepositoryItemMemoEditA.AppearanceDisabled.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.RepositoryItemMemoEditA.AppearanceFocused.Options.UseTextOptions = True
        Me.RepositoryItemMemoEditA.AppearanceFocused.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.RepositoryItemMemoEditA.AppearanceReadOnly.Options.UseTextOptions = True
        Me.RepositoryItemMemoEditA.AppearanceReadOnly.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.RepositoryItemMemoEditA.Name = "RepositoryItemMemoEditA"
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Inactive", "I", 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Active", "A", 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Shop", "SH", 3), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Store", "ST", 2)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        Me.RepositoryItemImageComboBox1.SmallImages = Me.ImageCollectionCompanyProfile
        '
        'ImageCollectionCompanyProfile
        '
        Me.ImageCollectionCompanyProfile.ImageStream = CType(resources.GetObject("ImageCollectionCompanyProfile.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollectionCompanyProfile.Images.SetKeyName(0, "accept.png")
        Me.ImageCollectionCompanyProfile.Images.SetKeyName(1, "block.png")
        Me.ImageCollectionCompanyProfile.Images.SetKeyName(2, "database16.png")
        Me.ImageCollectionCompanyProfile.Images.SetKeyName(3, "shopping_cart16.png")
        '
        'CodeNumber
        '
        Me.CodeNumber.Control = Me.txtCodenumber
        Me.CodeNumber.CustomizationFormText = "Code Number :"
        Me.CodeNumber.Location = New System.Drawing.Point(0, 24)
        Me.CodeNumber.Name = "CodeNumber"
        Me.CodeNumber.Size = New System.Drawing.Size(326, 24)
        Me.CodeNumber.Text = "Code Number :"
        Me.CodeNumber.TextSize = New System.Drawing.Size(82, 13)
        '
        'txtCodenumber
        '
        Me.txtCodenumber.Location = New System.Drawing.Point(89, 28)
        Me.txtCodenumber.Name = "txtCodenumber"
        Me.txtCodenumber.Size = New System.Drawing.Size(237, 20)
        Me.txtCodenumber.StyleController = Me.LayoutControl1
        Me.txtCodenumber.TabIndex = 6
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.ButtonSave)
        Me.LayoutControl1.Controls.Add(Me.ButtonDelete)
        Me.LayoutControl1.Controls.Add(Me.ButtonClear)
        Me.LayoutControl1.Controls.Add(Me.txtCodenumber)
        Me.LayoutControl1.Controls.Add(Me.cmbStatus)
        Me.LayoutControl1.Controls.Add(Me.txtAddress)
        Me.LayoutControl1.Controls.Add(Me.txtLocationName)
        Me.LayoutControl1.Controls.Add(Me.GridControlLocation)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(832, 142, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(656, 459)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'ButtonSave
        '
        Me.ButtonSave.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ButtonSave.Appearance.Options.UseFont = True
        Me.ButtonSave.Location = New System.Drawing.Point(459, 432)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(60, 23)
        Me.ButtonSave.StyleController = Me.LayoutControl1
        Me.ButtonSave.TabIndex = 25
        Me.ButtonSave.Text = "Save"
        '
        'ButtonDelete
        '
        Me.ButtonDelete.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ButtonDelete.Appearance.Options.UseFont = True
        Me.ButtonDelete.Location = New System.Drawing.Point(523, 432)
        Me.ButtonDelete.Name = "ButtonDelete"
        Me.ButtonDelete.Size = New System.Drawing.Size(62, 23)
        Me.ButtonDelete.StyleController = Me.LayoutControl1
        Me.ButtonDelete.TabIndex = 24
        Me.ButtonDelete.Text = "Delete"
        '
        'ButtonClear
        '
        Me.ButtonClear.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.ButtonClear.Appearance.Options.UseFont = True
        Me.ButtonClear.Location = New System.Drawing.Point(589, 432)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Size = New System.Drawing.Size(63, 23)
        Me.ButtonClear.StyleController = Me.LayoutControl1
        Me.ButtonClear.TabIndex = 23
        Me.ButtonClear.Text = "Clear"
        '
        'cmbStatus
        '
        Me.cmbStatus.Location = New System.Drawing.Point(415, 28)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbStatus.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Active", "A", 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Inactive", "I", 1)})
        Me.cmbStatus.Properties.SmallImages = Me.ImageCollectionCompanyProfile
        Me.cmbStatus.Size = New System.Drawing.Size(237, 20)
        Me.cmbStatus.StyleController = Me.LayoutControl1
        Me.cmbStatus.TabIndex = 22
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(89, 52)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(563, 64)
        Me.txtAddress.StyleController = Me.LayoutControl1
        Me.txtAddress.TabIndex = 7
        '
        'txtLocationName
        '
        Me.txtLocationName.Location = New System.Drawing.Point(89, 4)
        Me.txtLocationName.Name = "txtLocationName"
        Me.txtLocationName.Size = New System.Drawing.Size(563, 20)
        Me.txtLocationName.StyleController = Me.LayoutControl1
        Me.txtLocationName.TabIndex = 5
        '
        'GridControlLocation
        '
        Me.GridControlLocation.Location = New System.Drawing.Point(4, 120)
        Me.GridControlLocation.MainView = Me.GridView1
        Me.GridControlLocation.Name = "GridControlLocation"
        Me.GridControlLocation.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMemoEditA, Me.RepositoryItemImageComboBox1})
        Me.GridControlLocation.Size = New System.Drawing.Size(648, 286)
        Me.GridControlLocation.TabIndex = 4
        Me.GridControlLocation.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnLID, Me.ColumnLocationCode, Me.ColumnLocationName, Me.ColumnAddress, Me.ColumnStatus})
        Me.GridView1.GridControl = Me.GridControlLocation
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.RowAutoHeight = True
        '
        'GridColumnLID
        '
        Me.GridColumnLID.Caption = "LID"
        Me.GridColumnLID.FieldName = "COID"
        Me.GridColumnLID.Name = "GridColumnLID"
        Me.GridColumnLID.Visible = True
        Me.GridColumnLID.VisibleIndex = 0
        '
        'ColumnLocationCode
        '
        Me.ColumnLocationCode.Caption = "Location Code"
        Me.ColumnLocationCode.FieldName = "CompanyCode"
        Me.ColumnLocationCode.Name = "ColumnLocationCode"
        Me.ColumnLocationCode.Visible = True
        Me.ColumnLocationCode.VisibleIndex = 1
        '
        'ColumnLocationName
        '
        Me.ColumnLocationName.Caption = "Location Name"
        Me.ColumnLocationName.FieldName = "CompanyName"
        Me.ColumnLocationName.Name = "ColumnLocationName"
        Me.ColumnLocationName.Visible = True
        Me.ColumnLocationName.VisibleIndex = 2
        '
        'ColumnAddress
        '
        Me.ColumnAddress.Caption = "Address"
        Me.ColumnAddress.ColumnEdit = Me.RepositoryItemMemoEditA
        Me.ColumnAddress.FieldName = "CompanyAddress"
        Me.ColumnAddress.Name = "ColumnAddress"
        Me.ColumnAddress.Visible = True
        Me.ColumnAddress.VisibleIndex = 3
        '
        'ColumnStatus
        '
        Me.ColumnStatus.Caption = "Status"
        Me.ColumnStatus.ColumnEdit = Me.RepositoryItemImageComboBox1
        Me.ColumnStatus.FieldName = "CompanyStatus"
        Me.ColumnStatus.Name = "ColumnStatus"
        Me.ColumnStatus.Visible = True
        Me.ColumnStatus.VisibleIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem5, Me.LayoutControlItem4, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.EmptySpaceItem1, Me.LayoutControlItem8, Me.LayoutControlItem1, Me.SimpleSeparator1, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.CodeNumber})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(656, 459)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtLocationName
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(652, 24)
        Me.LayoutControlItem2.Text = "Company Name :"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(82, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.cmbStatus
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(326, 24)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(326, 24)
        Me.LayoutControlItem5.Text = "Status :"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(82, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtAddress
        Me.LayoutControlItem4.CustomizationFormText = "Address :"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(0, 68)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(100, 68)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(652, 68)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Address :"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(82, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.ButtonClear
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(585, 428)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(67, 27)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(67, 27)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(67, 27)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.ButtonDelete
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(519, 428)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(66, 27)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(66, 27)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(66, 27)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 428)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(455, 27)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.ButtonSave
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(455, 428)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(64, 27)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(64, 27)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(64, 27)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "LayoutControlItem8"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridControlLocation
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(652, 290)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.CustomizationFormText = "SimpleSeparator1"
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 416)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(652, 2)
        Me.SimpleSeparator1.Text = "SimpleSeparator1"
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 406)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(652, 10)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 418)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(652, 10)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'frmCompanyprofile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(656, 459)
        Me.Controls.Add(Me.LayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmCompanyprofile"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmCompanyprofile"
        CType(Me.RepositoryItemMemoEditA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollectionCompanyProfile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodenumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.cmbStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLocationName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CodeNumber As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtCodenumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents ButtonSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ButtonDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ButtonClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbStatus As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents ImageCollectionCompanyProfile As DevExpress.Utils.ImageCollection
    Friend WithEvents txtAddress As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtLocationName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GridControlLocation As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumnLID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnLocationCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnLocationName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnAddress As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemMemoEditA As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents ColumnStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
End Class
