<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LoginScreen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LoginScreen))
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtUserID = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnLogin = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExit = New DevExpress.XtraEditors.SimpleButton()
        Me.txtPassword = New DevExpress.XtraEditors.TextEdit()
        Me.cmbcompany = New DevExpress.XtraEditors.LookUpEdit()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItemCompany = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator2 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator3 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator4 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator5 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator6 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator7 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator8 = New DevExpress.XtraLayout.SimpleSeparator()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUserID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbcompany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCompany, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem2, Me.LayoutControlItemCompany, Me.EmptySpaceItem1, Me.LayoutControlItem5, Me.SimpleSeparator1, Me.SimpleSeparator2, Me.SimpleSeparator3, Me.SimpleSeparator4, Me.SimpleSeparator5, Me.SimpleSeparator6, Me.SimpleSeparator7, Me.SimpleSeparator8})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(440, 158)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.Control = Me.txtUserID
        Me.LayoutControlItem2.CustomizationFormText = "User ID :"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(137, 2)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(281, 26)
        Me.LayoutControlItem2.Text = "User ID "
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(59, 16)
        '
        'txtUserID
        '
        Me.txtUserID.EnterMoveNextControl = True
        Me.txtUserID.Location = New System.Drawing.Point(211, 14)
        Me.txtUserID.Name = "txtUserID"
        Me.txtUserID.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtUserID.Properties.Appearance.Options.UseFont = True
        Me.txtUserID.Size = New System.Drawing.Size(215, 22)
        Me.txtUserID.StyleController = Me.LayoutControl1
        Me.txtUserID.TabIndex = 0
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.btnLogin)
        Me.LayoutControl1.Controls.Add(Me.btnExit)
        Me.LayoutControl1.Controls.Add(Me.txtUserID)
        Me.LayoutControl1.Controls.Add(Me.txtPassword)
        Me.LayoutControl1.Controls.Add(Me.cmbcompany)
        Me.LayoutControl1.Controls.Add(Me.PictureEdit1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(758, 40, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(440, 158)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btnLogin
        '
        Me.btnLogin.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnLogin.Appearance.Options.UseFont = True
        Me.btnLogin.Image = CType(resources.GetObject("btnLogin.Image"), System.Drawing.Image)
        Me.btnLogin.Location = New System.Drawing.Point(234, 122)
        Me.btnLogin.Name = "btnLogin"
        Me.btnLogin.Size = New System.Drawing.Size(87, 22)
        Me.btnLogin.StyleController = Me.LayoutControl1
        Me.btnLogin.TabIndex = 3
        Me.btnLogin.Text = "Login"
        '
        'btnExit
        '
        Me.btnExit.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnExit.Appearance.Options.UseFont = True
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.Location = New System.Drawing.Point(327, 122)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(99, 22)
        Me.btnExit.StyleController = Me.LayoutControl1
        Me.btnExit.TabIndex = 4
        Me.btnExit.Text = "Exit"
        '
        'txtPassword
        '
        Me.txtPassword.EnterMoveNextControl = True
        Me.txtPassword.Location = New System.Drawing.Point(211, 40)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtPassword.Properties.Appearance.Options.UseFont = True
        Me.txtPassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(215, 22)
        Me.txtPassword.StyleController = Me.LayoutControl1
        Me.txtPassword.TabIndex = 1
        '
        'cmbcompany
        '
        Me.cmbcompany.EditValue = "1"
        Me.cmbcompany.EnterMoveNextControl = True
        Me.cmbcompany.Location = New System.Drawing.Point(211, 66)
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
        Me.cmbcompany.Size = New System.Drawing.Size(215, 22)
        Me.cmbcompany.StyleController = Me.LayoutControl1
        Me.cmbcompany.TabIndex = 2
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = My.Resources.Resources.mypos
        Me.PictureEdit1.Location = New System.Drawing.Point(14, 14)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.StretchVertical
        Me.PictureEdit1.Size = New System.Drawing.Size(129, 130)
        Me.PictureEdit1.StyleController = Me.LayoutControl1
        Me.PictureEdit1.TabIndex = 8
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.txtPassword
        Me.LayoutControlItem1.CustomizationFormText = "Password :"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(137, 28)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(281, 26)
        Me.LayoutControlItem1.Text = "Password "
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(59, 16)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnExit
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(315, 110)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(103, 26)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btnLogin
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(222, 110)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(91, 26)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(137, 110)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(83, 26)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemCompany
        '
        Me.LayoutControlItemCompany.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LayoutControlItemCompany.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItemCompany.Control = Me.cmbcompany
        Me.LayoutControlItemCompany.CustomizationFormText = "Company "
        Me.LayoutControlItemCompany.Location = New System.Drawing.Point(137, 54)
        Me.LayoutControlItemCompany.Name = "LayoutControlItemCompany"
        Me.LayoutControlItemCompany.Size = New System.Drawing.Size(281, 26)
        Me.LayoutControlItemCompany.Text = "Company "
        Me.LayoutControlItemCompany.TextSize = New System.Drawing.Size(59, 16)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(137, 82)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(281, 28)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.PictureEdit1
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(2, 2)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(133, 134)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.CustomizationFormText = "SimpleSeparator1"
        Me.SimpleSeparator1.Location = New System.Drawing.Point(135, 2)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(2, 134)
        Me.SimpleSeparator1.Text = "SimpleSeparator1"
        '
        'SimpleSeparator2
        '
        Me.SimpleSeparator2.AllowHotTrack = False
        Me.SimpleSeparator2.CustomizationFormText = "SimpleSeparator2"
        Me.SimpleSeparator2.Location = New System.Drawing.Point(137, 80)
        Me.SimpleSeparator2.Name = "SimpleSeparator2"
        Me.SimpleSeparator2.Size = New System.Drawing.Size(281, 2)
        Me.SimpleSeparator2.Text = "SimpleSeparator2"
        '
        'SimpleSeparator3
        '
        Me.SimpleSeparator3.AllowHotTrack = False
        Me.SimpleSeparator3.CustomizationFormText = "SimpleSeparator3"
        Me.SimpleSeparator3.Location = New System.Drawing.Point(0, 0)
        Me.SimpleSeparator3.Name = "SimpleSeparator3"
        Me.SimpleSeparator3.Size = New System.Drawing.Size(418, 2)
        Me.SimpleSeparator3.Text = "SimpleSeparator3"
        '
        'SimpleSeparator4
        '
        Me.SimpleSeparator4.AllowHotTrack = False
        Me.SimpleSeparator4.CustomizationFormText = "SimpleSeparator4"
        Me.SimpleSeparator4.Location = New System.Drawing.Point(0, 2)
        Me.SimpleSeparator4.Name = "SimpleSeparator4"
        Me.SimpleSeparator4.Size = New System.Drawing.Size(2, 136)
        Me.SimpleSeparator4.Text = "SimpleSeparator4"
        '
        'SimpleSeparator5
        '
        Me.SimpleSeparator5.AllowHotTrack = False
        Me.SimpleSeparator5.CustomizationFormText = "SimpleSeparator5"
        Me.SimpleSeparator5.Location = New System.Drawing.Point(2, 136)
        Me.SimpleSeparator5.Name = "SimpleSeparator5"
        Me.SimpleSeparator5.Size = New System.Drawing.Size(416, 2)
        Me.SimpleSeparator5.Text = "SimpleSeparator5"
        '
        'SimpleSeparator6
        '
        Me.SimpleSeparator6.AllowHotTrack = False
        Me.SimpleSeparator6.CustomizationFormText = "SimpleSeparator6"
        Me.SimpleSeparator6.Location = New System.Drawing.Point(418, 0)
        Me.SimpleSeparator6.Name = "SimpleSeparator6"
        Me.SimpleSeparator6.Size = New System.Drawing.Size(2, 138)
        Me.SimpleSeparator6.Text = "SimpleSeparator6"
        '
        'SimpleSeparator7
        '
        Me.SimpleSeparator7.AllowHotTrack = False
        Me.SimpleSeparator7.CustomizationFormText = "SimpleSeparator7"
        Me.SimpleSeparator7.Location = New System.Drawing.Point(313, 110)
        Me.SimpleSeparator7.Name = "SimpleSeparator7"
        Me.SimpleSeparator7.Size = New System.Drawing.Size(2, 26)
        Me.SimpleSeparator7.Text = "SimpleSeparator7"
        '
        'SimpleSeparator8
        '
        Me.SimpleSeparator8.AllowHotTrack = False
        Me.SimpleSeparator8.CustomizationFormText = "SimpleSeparator8"
        Me.SimpleSeparator8.Location = New System.Drawing.Point(220, 110)
        Me.SimpleSeparator8.Name = "SimpleSeparator8"
        Me.SimpleSeparator8.Size = New System.Drawing.Size(2, 26)
        Me.SimpleSeparator8.Text = "SimpleSeparator8"
        '
        'LoginScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(440, 158)
        Me.Controls.Add(Me.LayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "LoginScreen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LoginScreen"
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUserID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbcompany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCompany, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtUserID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents btnLogin As Global.DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExit As Global.DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtPassword As Global.DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbcompany As Global.DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PictureEdit1 As Global.DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LayoutControlItem1 As Global.DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As Global.DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As Global.DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Global.DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItemCompany As Global.DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Global.DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem5 As Global.DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleSeparator1 As Global.DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator2 As Global.DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator3 As Global.DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator4 As Global.DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator5 As Global.DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator6 As Global.DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator7 As Global.DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator8 As Global.DevExpress.XtraLayout.SimpleSeparator
End Class
