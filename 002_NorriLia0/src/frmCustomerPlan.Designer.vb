<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomerPlan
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCustomerPlan))
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.cmbStatus = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtPointamt = New DevExpress.XtraEditors.TextEdit()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.txtvalue = New DevExpress.XtraEditors.TextEdit()
        Me.cmbAwards = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.Taggroup = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Awards = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Savebutton = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItempointamt = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtPointamt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtvalue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAwards.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Taggroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Awards, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Savebutton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItempointamt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.cmbStatus
        Me.LayoutControlItem2.CustomizationFormText = "Status :"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(201, 24)
        Me.LayoutControlItem2.Text = "Status :"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(71, 13)
        '
        'cmbStatus
        '
        Me.cmbStatus.Location = New System.Drawing.Point(93, 113)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbStatus.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Active", "A", 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Inactive", "I", 1)})
        Me.cmbStatus.Properties.LargeImages = Me.ImageCollection1
        Me.cmbStatus.Size = New System.Drawing.Size(123, 20)
        Me.cmbStatus.StyleController = Me.LayoutControl1
        Me.cmbStatus.TabIndex = 10
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "accept.png")
        Me.ImageCollection1.Images.SetKeyName(1, "block.png")
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.cmbStatus)
        Me.LayoutControl1.Controls.Add(Me.txtPointamt)
        Me.LayoutControl1.Controls.Add(Me.btnSave)
        Me.LayoutControl1.Controls.Add(Me.txtvalue)
        Me.LayoutControl1.Controls.Add(Me.cmbAwards)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(459, 98, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(235, 284)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtPointamt
        '
        Me.txtPointamt.Location = New System.Drawing.Point(93, 89)
        Me.txtPointamt.Name = "txtPointamt"
        Me.txtPointamt.Properties.Mask.BeepOnError = True
        Me.txtPointamt.Properties.Mask.EditMask = "n2"
        Me.txtPointamt.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtPointamt.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtPointamt.Size = New System.Drawing.Size(123, 20)
        Me.txtPointamt.StyleController = Me.LayoutControl1
        Me.txtPointamt.TabIndex = 7
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(155, 243)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(61, 22)
        Me.btnSave.StyleController = Me.LayoutControl1
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "Save"
        '
        'txtvalue
        '
        Me.txtvalue.EditValue = "0.00"
        Me.txtvalue.Location = New System.Drawing.Point(93, 65)
        Me.txtvalue.Name = "txtvalue"
        Me.txtvalue.Properties.Mask.BeepOnError = True
        Me.txtvalue.Properties.Mask.EditMask = "n2"
        Me.txtvalue.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtvalue.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtvalue.Size = New System.Drawing.Size(123, 20)
        Me.txtvalue.StyleController = Me.LayoutControl1
        Me.txtvalue.TabIndex = 5
        '
        'cmbAwards
        '
        Me.cmbAwards.Location = New System.Drawing.Point(93, 41)
        Me.cmbAwards.Name = "cmbAwards"
        Me.cmbAwards.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbAwards.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Point", "PP", -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Percentage %", "PE", -1)})
        Me.cmbAwards.Size = New System.Drawing.Size(123, 20)
        Me.cmbAwards.StyleController = Me.LayoutControl1
        Me.cmbAwards.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.Taggroup})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(235, 284)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'Taggroup
        '
        Me.Taggroup.CustomizationFormText = "Taggroup"
        Me.Taggroup.Location = New System.Drawing.Point(0, 0)
        Me.Taggroup.Name = "Taggroup"
        Me.Taggroup.SelectedTabPage = Me.LayoutControlGroup2
        Me.Taggroup.SelectedTabPageIndex = 0
        Me.Taggroup.Size = New System.Drawing.Size(225, 274)
        Me.Taggroup.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.Taggroup.Text = "Taggroup"
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "Properties"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutControlItem1, Me.Awards, Me.Savebutton, Me.EmptySpaceItem2, Me.SimpleSeparator1, Me.LayoutControlItempointamt, Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(201, 228)
        Me.LayoutControlGroup2.Text = "Properties"
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 96)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(201, 104)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtvalue
        Me.LayoutControlItem1.CustomizationFormText = "Values :"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(201, 24)
        Me.LayoutControlItem1.Text = "Values :"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(71, 13)
        '
        'Awards
        '
        Me.Awards.Control = Me.cmbAwards
        Me.Awards.CustomizationFormText = "Awards :"
        Me.Awards.Location = New System.Drawing.Point(0, 0)
        Me.Awards.Name = "Awards"
        Me.Awards.Size = New System.Drawing.Size(201, 24)
        Me.Awards.Text = "Awards :"
        Me.Awards.TextSize = New System.Drawing.Size(71, 13)
        '
        'Savebutton
        '
        Me.Savebutton.Control = Me.btnSave
        Me.Savebutton.CustomizationFormText = "Savebutton"
        Me.Savebutton.Location = New System.Drawing.Point(136, 202)
        Me.Savebutton.MaxSize = New System.Drawing.Size(65, 26)
        Me.Savebutton.MinSize = New System.Drawing.Size(65, 26)
        Me.Savebutton.Name = "Savebutton"
        Me.Savebutton.Size = New System.Drawing.Size(65, 26)
        Me.Savebutton.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.Savebutton.Text = "Savebutton"
        Me.Savebutton.TextSize = New System.Drawing.Size(0, 0)
        Me.Savebutton.TextToControlDistance = 0
        Me.Savebutton.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 202)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(136, 26)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.CustomizationFormText = "SimpleSeparator1"
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 200)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(201, 2)
        Me.SimpleSeparator1.Text = "SimpleSeparator1"
        '
        'LayoutControlItempointamt
        '
        Me.LayoutControlItempointamt.Control = Me.txtPointamt
        Me.LayoutControlItempointamt.CustomizationFormText = "Point Amount :"
        Me.LayoutControlItempointamt.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItempointamt.Name = "LayoutControlItempointamt"
        Me.LayoutControlItempointamt.Size = New System.Drawing.Size(201, 24)
        Me.LayoutControlItempointamt.Text = "Point Amount :"
        Me.LayoutControlItempointamt.TextSize = New System.Drawing.Size(71, 13)
        '
        'frmCustomerPlan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(235, 284)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "frmCustomerPlan"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmCustomerPlan"
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtPointamt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtvalue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAwards.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Taggroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Awards, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Savebutton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItempointamt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmbStatus As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents txtPointamt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtvalue As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbAwards As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents Taggroup As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Awards As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Savebutton As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents LayoutControlItempointamt As DevExpress.XtraLayout.LayoutControlItem
End Class
