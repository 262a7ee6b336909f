<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmmanualRate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmmanualRate))
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.btnLogin = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlManualRate = New DevExpress.XtraLayout.LayoutControl()
        Me.btnExit = New DevExpress.XtraEditors.SimpleButton()
        Me.txtSalesRate = New DevExpress.XtraEditors.TextEdit()
        Me.txtMRPRate = New DevExpress.XtraEditors.TextEdit()
        Me.TxtNoofPices = New DevExpress.XtraEditors.TextEdit()
        Me.txtQuantity = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItemPices = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlManualRate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControlManualRate.SuspendLayout()
        CType(Me.txtSalesRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMRPRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNoofPices.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuantity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btnLogin
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(158, 42)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'btnLogin
        '
        Me.btnLogin.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnLogin.Appearance.Options.UseFont = True
        Me.btnLogin.Image = CType(resources.GetObject("btnLogin.Image"), System.Drawing.Image)
        Me.btnLogin.Location = New System.Drawing.Point(7, 97)
        Me.btnLogin.Name = "btnLogin"
        Me.btnLogin.Size = New System.Drawing.Size(154, 38)
        Me.btnLogin.StyleController = Me.LayoutControlManualRate
        Me.btnLogin.TabIndex = 3
        Me.btnLogin.Text = "Ok"
        '
        'LayoutControlManualRate
        '
        Me.LayoutControlManualRate.Controls.Add(Me.btnLogin)
        Me.LayoutControlManualRate.Controls.Add(Me.btnExit)
        Me.LayoutControlManualRate.Controls.Add(Me.txtSalesRate)
        Me.LayoutControlManualRate.Controls.Add(Me.txtMRPRate)
        Me.LayoutControlManualRate.Controls.Add(Me.TxtNoofPices)
        Me.LayoutControlManualRate.Controls.Add(Me.txtQuantity)
        Me.LayoutControlManualRate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControlManualRate.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPices})
        Me.LayoutControlManualRate.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlManualRate.Name = "LayoutControlManualRate"
        Me.LayoutControlManualRate.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(661, 210, 250, 350)
        Me.LayoutControlManualRate.Root = Me.LayoutControlGroup1
        Me.LayoutControlManualRate.Size = New System.Drawing.Size(325, 142)
        Me.LayoutControlManualRate.TabIndex = 1
        Me.LayoutControlManualRate.Text = "Manual Rate"
        '
        'btnExit
        '
        Me.btnExit.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnExit.Appearance.Options.UseFont = True
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.Location = New System.Drawing.Point(165, 97)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(153, 38)
        Me.btnExit.StyleController = Me.LayoutControlManualRate
        Me.btnExit.TabIndex = 4
        Me.btnExit.Text = "Cancel"
        '
        'txtSalesRate
        '
        Me.txtSalesRate.EditValue = "0.00"
        Me.txtSalesRate.Location = New System.Drawing.Point(80, 37)
        Me.txtSalesRate.Name = "txtSalesRate"
        Me.txtSalesRate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txtSalesRate.Properties.Appearance.Options.UseFont = True
        Me.txtSalesRate.Properties.Appearance.Options.UseTextOptions = True
        Me.txtSalesRate.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSalesRate.Properties.Mask.BeepOnError = True
        Me.txtSalesRate.Properties.Mask.EditMask = "n2"
        Me.txtSalesRate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtSalesRate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtSalesRate.Size = New System.Drawing.Size(238, 26)
        Me.txtSalesRate.StyleController = Me.LayoutControlManualRate
        Me.txtSalesRate.TabIndex = 1
        '
        'txtMRPRate
        '
        Me.txtMRPRate.EditValue = "0.00"
        Me.txtMRPRate.Enabled = False
        Me.txtMRPRate.Location = New System.Drawing.Point(80, 7)
        Me.txtMRPRate.Name = "txtMRPRate"
        Me.txtMRPRate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txtMRPRate.Properties.Appearance.Options.UseFont = True
        Me.txtMRPRate.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMRPRate.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMRPRate.Properties.Mask.BeepOnError = True
        Me.txtMRPRate.Properties.Mask.EditMask = "n2"
        Me.txtMRPRate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtMRPRate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtMRPRate.Properties.ReadOnly = True
        Me.txtMRPRate.Size = New System.Drawing.Size(238, 26)
        Me.txtMRPRate.StyleController = Me.LayoutControlManualRate
        Me.txtMRPRate.TabIndex = 0
        '
        'TxtNoofPices
        '
        Me.TxtNoofPices.EditValue = "1.00"
        Me.TxtNoofPices.Location = New System.Drawing.Point(258, 55)
        Me.TxtNoofPices.Name = "TxtNoofPices"
        Me.TxtNoofPices.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TxtNoofPices.Properties.Appearance.Options.UseFont = True
        Me.TxtNoofPices.Properties.Mask.EditMask = "n2"
        Me.TxtNoofPices.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TxtNoofPices.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TxtNoofPices.Size = New System.Drawing.Size(97, 26)
        Me.TxtNoofPices.StyleController = Me.LayoutControlManualRate
        Me.TxtNoofPices.TabIndex = 6
        '
        'txtQuantity
        '
        Me.txtQuantity.EditValue = "1.00"
        Me.txtQuantity.Location = New System.Drawing.Point(80, 67)
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txtQuantity.Properties.Appearance.Options.UseFont = True
        Me.txtQuantity.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQuantity.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtQuantity.Properties.Mask.EditMask = "n2"
        Me.txtQuantity.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtQuantity.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtQuantity.Size = New System.Drawing.Size(238, 26)
        Me.txtQuantity.StyleController = Me.LayoutControlManualRate
        Me.txtQuantity.TabIndex = 2
        '
        'LayoutControlItemPices
        '
        Me.LayoutControlItemPices.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LayoutControlItemPices.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItemPices.Control = Me.TxtNoofPices
        Me.LayoutControlItemPices.CustomizationFormText = "No of Pices :"
        Me.LayoutControlItemPices.Location = New System.Drawing.Point(176, 48)
        Me.LayoutControlItemPices.Name = "LayoutControlItemPices"
        Me.LayoutControlItemPices.Size = New System.Drawing.Size(176, 30)
        Me.LayoutControlItemPices.Text = "No of Pices :"
        Me.LayoutControlItemPices.TextSize = New System.Drawing.Size(72, 16)
        Me.LayoutControlItemPices.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem5, Me.LayoutControlItem4, Me.LayoutControlItem3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(325, 142)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.txtQuantity
        Me.LayoutControlItem1.CustomizationFormText = "Quantity :"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(315, 30)
        Me.LayoutControlItem1.Text = "Quantity :"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(70, 16)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.Control = Me.txtMRPRate
        Me.LayoutControlItem2.CustomizationFormText = "MRP Rate :"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(315, 30)
        Me.LayoutControlItem2.Text = "Cost Price :"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(70, 16)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnExit
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(158, 90)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(157, 42)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem3.Control = Me.txtSalesRate
        Me.LayoutControlItem3.CustomizationFormText = "Sales Rate :"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(315, 30)
        Me.LayoutControlItem3.Text = "Sales Rate :"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(70, 16)
        '
        'frmmanualRate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(325, 142)
        Me.Controls.Add(Me.LayoutControlManualRate)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmmanualRate"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Manual Rate"
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlManualRate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControlManualRate.ResumeLayout(False)
        CType(Me.txtSalesRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMRPRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNoofPices.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuantity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnLogin As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlManualRate As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents btnExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtSalesRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMRPRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtNoofPices As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtQuantity As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItemPices As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
End Class
