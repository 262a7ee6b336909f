<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmQuantity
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
        Me.LayoutControlItemQuantity = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtQuantity = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlQuantity = New DevExpress.XtraLayout.LayoutControl()
        Me.btnLogin = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExit = New DevExpress.XtraEditors.SimpleButton()
        Me.txtNoItems = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemNoItems = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        CType(Me.LayoutControlItemQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuantity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControlQuantity.SuspendLayout()
        CType(Me.txtNoItems.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNoItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControlItemQuantity
        '
        Me.LayoutControlItemQuantity.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 16.0!)
        Me.LayoutControlItemQuantity.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItemQuantity.Control = Me.txtQuantity
        Me.LayoutControlItemQuantity.CustomizationFormText = "Quantity"
        Me.LayoutControlItemQuantity.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemQuantity.Name = "LayoutControlItemQuantity"
        Me.LayoutControlItemQuantity.Size = New System.Drawing.Size(264, 36)
        Me.LayoutControlItemQuantity.Text = "Quantity :"
        Me.LayoutControlItemQuantity.TextSize = New System.Drawing.Size(112, 25)
        '
        'txtQuantity
        '
        Me.txtQuantity.EditValue = "0.000"
        Me.txtQuantity.Location = New System.Drawing.Point(127, 12)
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuantity.Properties.Appearance.Options.UseFont = True
        Me.txtQuantity.Properties.Mask.EditMask = "n3"
        Me.txtQuantity.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtQuantity.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtQuantity.Size = New System.Drawing.Size(145, 32)
        Me.txtQuantity.StyleController = Me.LayoutControlQuantity
        Me.txtQuantity.TabIndex = 4
        '
        'LayoutControlQuantity
        '
        Me.LayoutControlQuantity.Controls.Add(Me.btnLogin)
        Me.LayoutControlQuantity.Controls.Add(Me.btnExit)
        Me.LayoutControlQuantity.Controls.Add(Me.txtNoItems)
        Me.LayoutControlQuantity.Controls.Add(Me.txtQuantity)
        Me.LayoutControlQuantity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControlQuantity.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlQuantity.Name = "LayoutControlQuantity"
        Me.LayoutControlQuantity.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(466, 205, 250, 350)
        Me.LayoutControlQuantity.Root = Me.LayoutControlGroup1
        Me.LayoutControlQuantity.Size = New System.Drawing.Size(284, 130)
        Me.LayoutControlQuantity.TabIndex = 1
        Me.LayoutControlQuantity.Text = "LayoutControl1"
        '
        'btnLogin
        '
        Me.btnLogin.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnLogin.Appearance.Options.UseFont = True
        Me.btnLogin.Location = New System.Drawing.Point(131, 92)
        Me.btnLogin.Name = "btnLogin"
        Me.btnLogin.Size = New System.Drawing.Size(67, 22)
        Me.btnLogin.StyleController = Me.LayoutControlQuantity
        Me.btnLogin.TabIndex = 9
        Me.btnLogin.Text = "Ok"
        '
        'btnExit
        '
        Me.btnExit.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnExit.Appearance.Options.UseFont = True
        Me.btnExit.Location = New System.Drawing.Point(202, 92)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(70, 22)
        Me.btnExit.StyleController = Me.LayoutControlQuantity
        Me.btnExit.TabIndex = 8
        Me.btnExit.Text = "Cancel"
        '
        'txtNoItems
        '
        Me.txtNoItems.EditValue = "1.00"
        Me.txtNoItems.Location = New System.Drawing.Point(127, 48)
        Me.txtNoItems.Name = "txtNoItems"
        Me.txtNoItems.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNoItems.Properties.Appearance.Options.UseFont = True
        Me.txtNoItems.Properties.Mask.BeepOnError = True
        Me.txtNoItems.Properties.Mask.EditMask = "n2"
        Me.txtNoItems.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtNoItems.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtNoItems.Size = New System.Drawing.Size(145, 32)
        Me.txtNoItems.StyleController = Me.LayoutControlQuantity
        Me.txtNoItems.TabIndex = 5
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemQuantity, Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.LayoutControlItem2, Me.LayoutControlItemNoItems, Me.SimpleSeparator1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(284, 130)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnExit
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(190, 80)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(74, 30)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 80)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(119, 30)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnLogin
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(119, 80)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(71, 30)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItemNoItems
        '
        Me.LayoutControlItemNoItems.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 16.0!)
        Me.LayoutControlItemNoItems.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItemNoItems.Control = Me.txtNoItems
        Me.LayoutControlItemNoItems.CustomizationFormText = "No of item"
        Me.LayoutControlItemNoItems.Location = New System.Drawing.Point(0, 36)
        Me.LayoutControlItemNoItems.Name = "LayoutControlItemNoItems"
        Me.LayoutControlItemNoItems.Size = New System.Drawing.Size(264, 36)
        Me.LayoutControlItemNoItems.Text = "No of item :"
        Me.LayoutControlItemNoItems.TextSize = New System.Drawing.Size(112, 25)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.CustomizationFormText = "SimpleSeparator1"
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 72)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(264, 8)
        Me.SimpleSeparator1.Spacing = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.SimpleSeparator1.Text = "SimpleSeparator1"
        '
        'frmQuantity
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 130)
        Me.Controls.Add(Me.LayoutControlQuantity)
        Me.Name = "frmQuantity"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmQuantity"
        CType(Me.LayoutControlItemQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuantity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControlQuantity.ResumeLayout(False)
        CType(Me.txtNoItems.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNoItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControlItemQuantity As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtQuantity As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlQuantity As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents btnLogin As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtNoItems As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItemNoItems As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
End Class
