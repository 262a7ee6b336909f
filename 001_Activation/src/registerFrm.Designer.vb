<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class registerFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(registerFrm))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.WizardControl1 = New DevExpress.XtraWizard.WizardControl()
        Me.WelcomeWizardPage1 = New DevExpress.XtraWizard.WelcomeWizardPage()
        Me.WizardPage1 = New DevExpress.XtraWizard.WizardPage()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtclientno = New DevExpress.XtraEditors.TextEdit()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txttabno = New DevExpress.XtraEditors.TextEdit()
        Me.txtserverno = New DevExpress.XtraEditors.TextEdit()
        Me.btnUpdate = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGetInfo = New DevExpress.XtraEditors.SimpleButton()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtcontactno = New DevExpress.XtraEditors.TextEdit()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtanydesk = New DevExpress.XtraEditors.TextEdit()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtemail = New DevExpress.XtraEditors.TextEdit()
        Me.txtcompanyname = New DevExpress.XtraEditors.TextEdit()
        Me.txtcompanyid = New DevExpress.XtraEditors.TextEdit()
        Me.txtbranchname = New DevExpress.XtraEditors.TextEdit()
        Me.txtbranchid = New DevExpress.XtraEditors.TextEdit()
        Me.txtaddress = New DevExpress.XtraEditors.MemoEdit()
        Me.CompletionWizardPage1 = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.WizardPage2 = New DevExpress.XtraWizard.WizardPage()
        Me.btngetkey = New DevExpress.XtraEditors.SimpleButton()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtactive = New DevExpress.XtraEditors.TextEdit()
        Me.btnGenerateKey = New DevExpress.XtraEditors.SimpleButton()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtactiveID = New DevExpress.XtraEditors.TextEdit()
        Me.btnupload = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.coldba_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldba_bid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldba_orderno = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldba_systemtype = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldba_systemname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldba_countername = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldba_licentype = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldba_registerdate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldba_hddid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldba_active = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.btnGetInfos = New DevExpress.XtraEditors.SimpleButton()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtacountername = New DevExpress.XtraEditors.TextEdit()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtasystemname = New DevExpress.XtraEditors.TextEdit()
        Me.txtaorderno = New DevExpress.XtraEditors.TextEdit()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtabranchname = New DevExpress.XtraEditors.TextEdit()
        Me.txtabranchid = New DevExpress.XtraEditors.TextEdit()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtahddid = New DevExpress.XtraEditors.TextEdit()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbasystemtype = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtkey = New DevExpress.XtraEditors.MemoEdit()
        Me.cmbaregisterdate = New DevExpress.XtraEditors.TextEdit()
        Me.cmalicencetype = New DevExpress.XtraEditors.TextEdit()
        Me.btnActivate = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardControl1.SuspendLayout()
        Me.WizardPage1.SuspendLayout()
        CType(Me.txtclientno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttabno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtserverno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcontactno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtanydesk.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtemail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcompanyname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcompanyid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbranchname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbranchid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtaddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardPage2.SuspendLayout()
        CType(Me.txtactive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtactiveID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtacountername.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtasystemname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtaorderno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtabranchname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtabranchid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtahddid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbasystemtype.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtkey.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbaregisterdate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmalicencetype.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.PictureEdit1)
        Me.PanelControl1.Controls.Add(Me.Label13)
        Me.PanelControl1.Controls.Add(Me.Label12)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(801, 101)
        Me.PanelControl1.TabIndex = 0
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = CType(resources.GetObject("PictureEdit1.EditValue"), Object)
        Me.PictureEdit1.Location = New System.Drawing.Point(697, 12)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Size = New System.Drawing.Size(92, 83)
        Me.PictureEdit1.TabIndex = 2
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(14, 52)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(130, 13)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Product Activation Details"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(12, 28)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(135, 24)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "SELNEZO Solutions"
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.Label21)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 566)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(801, 42)
        Me.PanelControl2.TabIndex = 1
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(14, 17)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(11, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "."
        '
        'WizardControl1
        '
        Me.WizardControl1.Controls.Add(Me.WelcomeWizardPage1)
        Me.WizardControl1.Controls.Add(Me.WizardPage1)
        Me.WizardControl1.Controls.Add(Me.CompletionWizardPage1)
        Me.WizardControl1.Controls.Add(Me.WizardPage2)
        Me.WizardControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardControl1.Location = New System.Drawing.Point(0, 101)
        Me.WizardControl1.Name = "WizardControl1"
        Me.WizardControl1.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.WelcomeWizardPage1, Me.WizardPage1, Me.WizardPage2, Me.CompletionWizardPage1})
        Me.WizardControl1.Size = New System.Drawing.Size(801, 465)
        Me.WizardControl1.Text = "Back"
        '
        'WelcomeWizardPage1
        '
        Me.WelcomeWizardPage1.IntroductionText = "Activation Process.."
        Me.WelcomeWizardPage1.Name = "WelcomeWizardPage1"
        Me.WelcomeWizardPage1.Size = New System.Drawing.Size(584, 332)
        Me.WelcomeWizardPage1.Text = "Welcome to the configuration"
        '
        'WizardPage1
        '
        Me.WizardPage1.Controls.Add(Me.Label8)
        Me.WizardPage1.Controls.Add(Me.txtclientno)
        Me.WizardPage1.Controls.Add(Me.Label7)
        Me.WizardPage1.Controls.Add(Me.Label6)
        Me.WizardPage1.Controls.Add(Me.txttabno)
        Me.WizardPage1.Controls.Add(Me.txtserverno)
        Me.WizardPage1.Controls.Add(Me.btnUpdate)
        Me.WizardPage1.Controls.Add(Me.btnGetInfo)
        Me.WizardPage1.Controls.Add(Me.Label14)
        Me.WizardPage1.Controls.Add(Me.txtcontactno)
        Me.WizardPage1.Controls.Add(Me.Label11)
        Me.WizardPage1.Controls.Add(Me.txtanydesk)
        Me.WizardPage1.Controls.Add(Me.Label4)
        Me.WizardPage1.Controls.Add(Me.Label3)
        Me.WizardPage1.Controls.Add(Me.Label2)
        Me.WizardPage1.Controls.Add(Me.Label1)
        Me.WizardPage1.Controls.Add(Me.txtemail)
        Me.WizardPage1.Controls.Add(Me.txtcompanyname)
        Me.WizardPage1.Controls.Add(Me.txtcompanyid)
        Me.WizardPage1.Controls.Add(Me.txtbranchname)
        Me.WizardPage1.Controls.Add(Me.txtbranchid)
        Me.WizardPage1.Controls.Add(Me.txtaddress)
        Me.WizardPage1.DescriptionText = "Provide Software Details and Company Details"
        Me.WizardPage1.Name = "WizardPage1"
        Me.WizardPage1.Size = New System.Drawing.Size(769, 320)
        Me.WizardPage1.Text = "Register Product Information"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(410, 110)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 13)
        Me.Label8.TabIndex = 71
        Me.Label8.Text = "No - Client :"
        '
        'txtclientno
        '
        Me.txtclientno.Location = New System.Drawing.Point(488, 107)
        Me.txtclientno.Name = "txtclientno"
        Me.txtclientno.Size = New System.Drawing.Size(91, 20)
        Me.txtclientno.TabIndex = 70
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(419, 138)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 13)
        Me.Label7.TabIndex = 69
        Me.Label7.Text = "No - Tab :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(405, 84)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 13)
        Me.Label6.TabIndex = 68
        Me.Label6.Text = "No - Server :"
        '
        'txttabno
        '
        Me.txttabno.Location = New System.Drawing.Point(488, 135)
        Me.txttabno.Name = "txttabno"
        Me.txttabno.Size = New System.Drawing.Size(91, 20)
        Me.txttabno.TabIndex = 67
        '
        'txtserverno
        '
        Me.txtserverno.Location = New System.Drawing.Point(488, 81)
        Me.txtserverno.Name = "txtserverno"
        Me.txtserverno.Size = New System.Drawing.Size(91, 20)
        Me.txtserverno.TabIndex = 66
        '
        'btnUpdate
        '
        Me.btnUpdate.Location = New System.Drawing.Point(100, 284)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(91, 33)
        Me.btnUpdate.TabIndex = 64
        Me.btnUpdate.Text = "Update"
        '
        'btnGetInfo
        '
        Me.btnGetInfo.Location = New System.Drawing.Point(3, 284)
        Me.btnGetInfo.Name = "btnGetInfo"
        Me.btnGetInfo.Size = New System.Drawing.Size(91, 33)
        Me.btnGetInfo.TabIndex = 63
        Me.btnGetInfo.Text = "Get Info"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(61, 207)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 13)
        Me.Label14.TabIndex = 62
        Me.Label14.Text = "Contact  :"
        '
        'txtcontactno
        '
        Me.txtcontactno.Location = New System.Drawing.Point(128, 204)
        Me.txtcontactno.Name = "txtcontactno"
        Me.txtcontactno.Size = New System.Drawing.Size(148, 20)
        Me.txtcontactno.TabIndex = 61
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(421, 58)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(59, 13)
        Me.Label11.TabIndex = 60
        Me.Label11.Text = "Any Desk :"
        '
        'txtanydesk
        '
        Me.txtanydesk.Location = New System.Drawing.Point(488, 55)
        Me.txtanydesk.Name = "txtanydesk"
        Me.txtanydesk.Size = New System.Drawing.Size(250, 20)
        Me.txtanydesk.TabIndex = 59
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(65, 181)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 48
        Me.Label4.Text = "Email Id :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(27, 122)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 13)
        Me.Label3.TabIndex = 47
        Me.Label3.Text = "Branch Address :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 13)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "Comapny Id / Name :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 13)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "Branch Id / Name :"
        '
        'txtemail
        '
        Me.txtemail.Location = New System.Drawing.Point(128, 178)
        Me.txtemail.Name = "txtemail"
        Me.txtemail.Size = New System.Drawing.Size(250, 20)
        Me.txtemail.TabIndex = 41
        '
        'txtcompanyname
        '
        Me.txtcompanyname.Location = New System.Drawing.Point(194, 81)
        Me.txtcompanyname.Name = "txtcompanyname"
        Me.txtcompanyname.Size = New System.Drawing.Size(184, 20)
        Me.txtcompanyname.TabIndex = 39
        '
        'txtcompanyid
        '
        Me.txtcompanyid.Location = New System.Drawing.Point(128, 81)
        Me.txtcompanyid.Name = "txtcompanyid"
        Me.txtcompanyid.Size = New System.Drawing.Size(60, 20)
        Me.txtcompanyid.TabIndex = 38
        '
        'txtbranchname
        '
        Me.txtbranchname.Location = New System.Drawing.Point(194, 55)
        Me.txtbranchname.Name = "txtbranchname"
        Me.txtbranchname.Size = New System.Drawing.Size(184, 20)
        Me.txtbranchname.TabIndex = 37
        '
        'txtbranchid
        '
        Me.txtbranchid.Location = New System.Drawing.Point(128, 55)
        Me.txtbranchid.Name = "txtbranchid"
        Me.txtbranchid.Size = New System.Drawing.Size(60, 20)
        Me.txtbranchid.TabIndex = 36
        '
        'txtaddress
        '
        Me.txtaddress.Location = New System.Drawing.Point(128, 107)
        Me.txtaddress.Name = "txtaddress"
        Me.txtaddress.Size = New System.Drawing.Size(250, 65)
        Me.txtaddress.TabIndex = 40
        '
        'CompletionWizardPage1
        '
        Me.CompletionWizardPage1.Name = "CompletionWizardPage1"
        Me.CompletionWizardPage1.Size = New System.Drawing.Size(584, 332)
        '
        'WizardPage2
        '
        Me.WizardPage2.Controls.Add(Me.btnActivate)
        Me.WizardPage2.Controls.Add(Me.btngetkey)
        Me.WizardPage2.Controls.Add(Me.Label23)
        Me.WizardPage2.Controls.Add(Me.txtactive)
        Me.WizardPage2.Controls.Add(Me.btnGenerateKey)
        Me.WizardPage2.Controls.Add(Me.Label22)
        Me.WizardPage2.Controls.Add(Me.txtactiveID)
        Me.WizardPage2.Controls.Add(Me.btnupload)
        Me.WizardPage2.Controls.Add(Me.GridControl1)
        Me.WizardPage2.Controls.Add(Me.btnAdd)
        Me.WizardPage2.Controls.Add(Me.btnGetInfos)
        Me.WizardPage2.Controls.Add(Me.Label20)
        Me.WizardPage2.Controls.Add(Me.txtacountername)
        Me.WizardPage2.Controls.Add(Me.Label19)
        Me.WizardPage2.Controls.Add(Me.Label18)
        Me.WizardPage2.Controls.Add(Me.Label17)
        Me.WizardPage2.Controls.Add(Me.Label16)
        Me.WizardPage2.Controls.Add(Me.txtasystemname)
        Me.WizardPage2.Controls.Add(Me.txtaorderno)
        Me.WizardPage2.Controls.Add(Me.Label15)
        Me.WizardPage2.Controls.Add(Me.txtabranchname)
        Me.WizardPage2.Controls.Add(Me.txtabranchid)
        Me.WizardPage2.Controls.Add(Me.Label10)
        Me.WizardPage2.Controls.Add(Me.txtahddid)
        Me.WizardPage2.Controls.Add(Me.Label9)
        Me.WizardPage2.Controls.Add(Me.Label5)
        Me.WizardPage2.Controls.Add(Me.cmbasystemtype)
        Me.WizardPage2.Controls.Add(Me.txtkey)
        Me.WizardPage2.Controls.Add(Me.cmbaregisterdate)
        Me.WizardPage2.Controls.Add(Me.cmalicencetype)
        Me.WizardPage2.Name = "WizardPage2"
        Me.WizardPage2.Size = New System.Drawing.Size(769, 320)
        Me.WizardPage2.Text = "Order Information"
        '
        'btngetkey
        '
        Me.btngetkey.Location = New System.Drawing.Point(383, 208)
        Me.btngetkey.Name = "btngetkey"
        Me.btngetkey.Size = New System.Drawing.Size(75, 23)
        Me.btngetkey.TabIndex = 92
        Me.btngetkey.Text = "Get Key"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(190, 189)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(34, 13)
        Me.Label23.TabIndex = 91
        Me.Label23.Text = "ACT :"
        '
        'txtactive
        '
        Me.txtactive.Location = New System.Drawing.Point(236, 186)
        Me.txtactive.Name = "txtactive"
        Me.txtactive.Size = New System.Drawing.Size(60, 20)
        Me.txtactive.TabIndex = 90
        '
        'btnGenerateKey
        '
        Me.btnGenerateKey.Location = New System.Drawing.Point(302, 208)
        Me.btnGenerateKey.Name = "btnGenerateKey"
        Me.btnGenerateKey.Size = New System.Drawing.Size(75, 23)
        Me.btnGenerateKey.TabIndex = 88
        Me.btnGenerateKey.Text = "Generate File"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(190, 33)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(35, 13)
        Me.Label22.TabIndex = 87
        Me.Label22.Text = "A ID :"
        '
        'txtactiveID
        '
        Me.txtactiveID.Location = New System.Drawing.Point(236, 30)
        Me.txtactiveID.Name = "txtactiveID"
        Me.txtactiveID.Size = New System.Drawing.Size(60, 20)
        Me.txtactiveID.TabIndex = 86
        '
        'btnupload
        '
        Me.btnupload.Location = New System.Drawing.Point(193, 294)
        Me.btnupload.Name = "btnupload"
        Me.btnupload.Size = New System.Drawing.Size(103, 23)
        Me.btnupload.TabIndex = 85
        Me.btnupload.Text = "Upload Info"
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(302, 5)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(464, 197)
        Me.GridControl1.TabIndex = 84
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.coldba_id, Me.coldba_bid, Me.coldba_orderno, Me.coldba_systemtype, Me.coldba_systemname, Me.coldba_countername, Me.coldba_licentype, Me.coldba_registerdate, Me.coldba_hddid, Me.coldba_active})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsBehavior.ReadOnly = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'coldba_id
        '
        Me.coldba_id.Caption = "ActiveID"
        Me.coldba_id.FieldName = "dba_id"
        Me.coldba_id.Name = "coldba_id"
        Me.coldba_id.Visible = True
        Me.coldba_id.VisibleIndex = 0
        Me.coldba_id.Width = 70
        '
        'coldba_bid
        '
        Me.coldba_bid.Caption = "BID"
        Me.coldba_bid.FieldName = "dba_bid"
        Me.coldba_bid.Name = "coldba_bid"
        Me.coldba_bid.Visible = True
        Me.coldba_bid.VisibleIndex = 1
        Me.coldba_bid.Width = 46
        '
        'coldba_orderno
        '
        Me.coldba_orderno.Caption = "OrderNo"
        Me.coldba_orderno.FieldName = "dba_orderno"
        Me.coldba_orderno.Name = "coldba_orderno"
        Me.coldba_orderno.Visible = True
        Me.coldba_orderno.VisibleIndex = 2
        Me.coldba_orderno.Width = 52
        '
        'coldba_systemtype
        '
        Me.coldba_systemtype.Caption = "SysType"
        Me.coldba_systemtype.FieldName = "dba_systemtype"
        Me.coldba_systemtype.Name = "coldba_systemtype"
        Me.coldba_systemtype.Visible = True
        Me.coldba_systemtype.VisibleIndex = 3
        Me.coldba_systemtype.Width = 50
        '
        'coldba_systemname
        '
        Me.coldba_systemname.Caption = "SysName"
        Me.coldba_systemname.FieldName = "dba_systemname"
        Me.coldba_systemname.Name = "coldba_systemname"
        Me.coldba_systemname.Visible = True
        Me.coldba_systemname.VisibleIndex = 4
        Me.coldba_systemname.Width = 53
        '
        'coldba_countername
        '
        Me.coldba_countername.Caption = "CounterName"
        Me.coldba_countername.FieldName = "dba_countername"
        Me.coldba_countername.Name = "coldba_countername"
        Me.coldba_countername.Visible = True
        Me.coldba_countername.VisibleIndex = 5
        '
        'coldba_licentype
        '
        Me.coldba_licentype.Caption = "LicType"
        Me.coldba_licentype.FieldName = "dba_licentype"
        Me.coldba_licentype.Name = "coldba_licentype"
        Me.coldba_licentype.Visible = True
        Me.coldba_licentype.VisibleIndex = 6
        Me.coldba_licentype.Width = 38
        '
        'coldba_registerdate
        '
        Me.coldba_registerdate.Caption = "RegDate"
        Me.coldba_registerdate.FieldName = "dba_registerdate"
        Me.coldba_registerdate.Name = "coldba_registerdate"
        Me.coldba_registerdate.Visible = True
        Me.coldba_registerdate.VisibleIndex = 7
        Me.coldba_registerdate.Width = 35
        '
        'coldba_hddid
        '
        Me.coldba_hddid.Caption = "HddID"
        Me.coldba_hddid.FieldName = "dba_hddid"
        Me.coldba_hddid.Name = "coldba_hddid"
        Me.coldba_hddid.Visible = True
        Me.coldba_hddid.VisibleIndex = 8
        Me.coldba_hddid.Width = 58
        '
        'coldba_active
        '
        Me.coldba_active.Caption = "Active"
        Me.coldba_active.FieldName = "dba_active"
        Me.coldba_active.Name = "coldba_active"
        Me.coldba_active.Visible = True
        Me.coldba_active.VisibleIndex = 9
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(112, 294)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnAdd.TabIndex = 83
        Me.btnAdd.Text = "Add"
        '
        'btnGetInfos
        '
        Me.btnGetInfos.Location = New System.Drawing.Point(3, 294)
        Me.btnGetInfos.Name = "btnGetInfos"
        Me.btnGetInfos.Size = New System.Drawing.Size(75, 23)
        Me.btnGetInfos.TabIndex = 82
        Me.btnGetInfos.Text = "Get Info"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(20, 59)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(80, 13)
        Me.Label20.TabIndex = 81
        Me.Label20.Text = "Branch  Name :"
        '
        'txtacountername
        '
        Me.txtacountername.Location = New System.Drawing.Point(112, 160)
        Me.txtacountername.Name = "txtacountername"
        Me.txtacountername.Size = New System.Drawing.Size(184, 20)
        Me.txtacountername.TabIndex = 80
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(17, 163)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(83, 13)
        Me.Label19.TabIndex = 79
        Me.Label19.Text = "Counter Name :"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(24, 189)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(76, 13)
        Me.Label18.TabIndex = 78
        Me.Label18.Text = "Licence Type :"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(24, 111)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(76, 13)
        Me.Label17.TabIndex = 76
        Me.Label17.Text = "System Type :"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(42, 85)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(58, 13)
        Me.Label16.TabIndex = 75
        Me.Label16.Text = "Order No :"
        '
        'txtasystemname
        '
        Me.txtasystemname.Location = New System.Drawing.Point(112, 134)
        Me.txtasystemname.Name = "txtasystemname"
        Me.txtasystemname.Size = New System.Drawing.Size(184, 20)
        Me.txtasystemname.TabIndex = 74
        '
        'txtaorderno
        '
        Me.txtaorderno.Location = New System.Drawing.Point(112, 82)
        Me.txtaorderno.Name = "txtaorderno"
        Me.txtaorderno.Size = New System.Drawing.Size(184, 20)
        Me.txtaorderno.TabIndex = 73
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(3, 34)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(97, 13)
        Me.Label15.TabIndex = 72
        Me.Label15.Text = "Branch Id / Name :"
        '
        'txtabranchname
        '
        Me.txtabranchname.Location = New System.Drawing.Point(112, 56)
        Me.txtabranchname.Name = "txtabranchname"
        Me.txtabranchname.Size = New System.Drawing.Size(184, 20)
        Me.txtabranchname.TabIndex = 71
        '
        'txtabranchid
        '
        Me.txtabranchid.Location = New System.Drawing.Point(112, 31)
        Me.txtabranchid.Name = "txtabranchid"
        Me.txtabranchid.Size = New System.Drawing.Size(60, 20)
        Me.txtabranchid.TabIndex = 70
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(54, 241)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(46, 13)
        Me.Label10.TabIndex = 69
        Me.Label10.Text = "Hdd Id :"
        '
        'txtahddid
        '
        Me.txtahddid.Location = New System.Drawing.Point(112, 240)
        Me.txtahddid.Name = "txtahddid"
        Me.txtahddid.Size = New System.Drawing.Size(184, 20)
        Me.txtahddid.TabIndex = 68
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(21, 137)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(79, 13)
        Me.Label9.TabIndex = 67
        Me.Label9.Text = "System Name :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 215)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(92, 13)
        Me.Label5.TabIndex = 61
        Me.Label5.Text = "Registered Date :"
        '
        'cmbasystemtype
        '
        Me.cmbasystemtype.Location = New System.Drawing.Point(112, 108)
        Me.cmbasystemtype.Name = "cmbasystemtype"
        Me.cmbasystemtype.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbasystemtype.Properties.Items.AddRange(New Object() {"SERVER", "CLIENT", "TAB"})
        Me.cmbasystemtype.Size = New System.Drawing.Size(184, 20)
        Me.cmbasystemtype.TabIndex = 66
        '
        'txtkey
        '
        Me.txtkey.Location = New System.Drawing.Point(302, 240)
        Me.txtkey.Name = "txtkey"
        Me.txtkey.Size = New System.Drawing.Size(464, 77)
        Me.txtkey.TabIndex = 89
        '
        'cmbaregisterdate
        '
        Me.cmbaregisterdate.Location = New System.Drawing.Point(112, 214)
        Me.cmbaregisterdate.Name = "cmbaregisterdate"
        Me.cmbaregisterdate.Size = New System.Drawing.Size(184, 20)
        Me.cmbaregisterdate.TabIndex = 58
        '
        'cmalicencetype
        '
        Me.cmalicencetype.Location = New System.Drawing.Point(112, 188)
        Me.cmalicencetype.Name = "cmalicencetype"
        Me.cmalicencetype.Size = New System.Drawing.Size(60, 20)
        Me.cmalicencetype.TabIndex = 77
        '
        'btnActivate
        '
        Me.btnActivate.Location = New System.Drawing.Point(464, 208)
        Me.btnActivate.Name = "btnActivate"
        Me.btnActivate.Size = New System.Drawing.Size(75, 23)
        Me.btnActivate.TabIndex = 93
        Me.btnActivate.Text = "Activate Key"
        '
        'registerFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(801, 608)
        Me.Controls.Add(Me.WizardControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "registerFrm"
        Me.Text = "registerFrm"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardControl1.ResumeLayout(False)
        Me.WizardPage1.ResumeLayout(False)
        Me.WizardPage1.PerformLayout()
        CType(Me.txtclientno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttabno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtserverno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcontactno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtanydesk.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtemail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcompanyname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcompanyid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbranchname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbranchid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtaddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardPage2.ResumeLayout(False)
        Me.WizardPage2.PerformLayout()
        CType(Me.txtactive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtactiveID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtacountername.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtasystemname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtaorderno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtabranchname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtabranchid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtahddid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbasystemtype.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtkey.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbaregisterdate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmalicencetype.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents WizardControl1 As DevExpress.XtraWizard.WizardControl
    Friend WithEvents WelcomeWizardPage1 As DevExpress.XtraWizard.WelcomeWizardPage
    Friend WithEvents WizardPage1 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents CompletionWizardPage1 As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtemail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtcompanyname As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtcompanyid As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtbranchname As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtbranchid As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtaddress As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtanydesk As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtcontactno As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnUpdate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGetInfo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents WizardPage2 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtahddid As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtclientno As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txttabno As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtserverno As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGetInfos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtacountername As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtasystemname As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtaorderno As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtabranchname As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtabranchid As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbasystemtype As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents coldba_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldba_bid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldba_orderno As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldba_systemtype As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldba_systemname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldba_countername As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldba_licentype As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldba_registerdate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldba_hddid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents btnupload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtactiveID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnGenerateKey As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtkey As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents cmbaregisterdate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmalicencetype As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtactive As DevExpress.XtraEditors.TextEdit
    Friend WithEvents coldba_active As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btngetkey As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnActivate As DevExpress.XtraEditors.SimpleButton
End Class
