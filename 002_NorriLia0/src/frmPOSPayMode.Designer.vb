<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPOSPayMode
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPOSPayMode))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.RepositoryItemTextEditAmount = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumnMobileNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnok = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnReset = New DevExpress.XtraEditors.SimpleButton()
        Me.txtOk = New DevExpress.XtraEditors.TextEdit()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbaccountname = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtPointAmt = New DevExpress.XtraEditors.TextEdit()
        Me.txtbalanceamt = New DevExpress.XtraEditors.TextEdit()
        Me.txttotalamount = New DevExpress.XtraEditors.TextEdit()
        Me.txtBillAmount = New DevExpress.XtraEditors.TextEdit()
        Me.cmbBankName = New DevExpress.XtraEditors.LookUpEdit()
        Me.GridControlPaymode = New DevExpress.XtraGrid.GridControl()
        Me.GridViewPOSPaymode = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColPaymodeType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPMO_ID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColPtype = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtCardNo = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RepositoryItemImageComboBoxType = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.ImageCollectionPaymode = New DevExpress.Utils.ImageCollection(Me.components)
        Me.GridColumnH_Code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnHEAD_NAME = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSt_Gender = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.RepositoryItemTextEditAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.txtOk.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbaccountname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPointAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbalanceamt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttotalamount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBillAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBankName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlPaymode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewPOSPaymode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCardNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBoxType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollectionPaymode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RepositoryItemTextEditAmount
        '
        Me.RepositoryItemTextEditAmount.AutoHeight = False
        Me.RepositoryItemTextEditAmount.Mask.BeepOnError = True
        Me.RepositoryItemTextEditAmount.Mask.EditMask = "n2"
        Me.RepositoryItemTextEditAmount.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEditAmount.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEditAmount.Name = "RepositoryItemTextEditAmount"
        Me.RepositoryItemTextEditAmount.NullText = "0.00"
        '
        'GridColumnMobileNo
        '
        Me.GridColumnMobileNo.Caption = "Mobile No"
        Me.GridColumnMobileNo.FieldName = "MobileNo"
        Me.GridColumnMobileNo.Name = "GridColumnMobileNo"
        Me.GridColumnMobileNo.Visible = True
        Me.GridColumnMobileNo.VisibleIndex = 2
        '
        'btnok
        '
        Me.btnok.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnok.Appearance.Options.UseFont = True
        Me.btnok.Image = CType(resources.GetObject("btnok.Image"), System.Drawing.Image)
        Me.btnok.Location = New System.Drawing.Point(609, 5)
        Me.btnok.Name = "btnok"
        Me.btnok.Size = New System.Drawing.Size(124, 43)
        ToolTipItem1.Text = "F10"
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnok.SuperTip = SuperToolTip1
        Me.btnok.TabIndex = 7
        Me.btnok.Text = "Ok"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.Panel1)
        Me.LayoutControl1.Controls.Add(Me.cmbaccountname)
        Me.LayoutControl1.Controls.Add(Me.txtPointAmt)
        Me.LayoutControl1.Controls.Add(Me.txtbalanceamt)
        Me.LayoutControl1.Controls.Add(Me.txttotalamount)
        Me.LayoutControl1.Controls.Add(Me.txtBillAmount)
        Me.LayoutControl1.Controls.Add(Me.cmbBankName)
        Me.LayoutControl1.Controls.Add(Me.GridControlPaymode)
        Me.LayoutControl1.Controls.Add(Me.txtCardNo)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5})
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(857, 138, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(758, 656)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnReset)
        Me.Panel1.Controls.Add(Me.txtOk)
        Me.Panel1.Controls.Add(Me.btnok)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Location = New System.Drawing.Point(9, 591)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(740, 56)
        Me.Panel1.TabIndex = 32
        '
        'btnReset
        '
        Me.btnReset.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnReset.Appearance.Options.UseFont = True
        Me.btnReset.Image = CType(resources.GetObject("btnReset.Image"), System.Drawing.Image)
        Me.btnReset.Location = New System.Drawing.Point(373, 6)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(107, 43)
        Me.btnReset.TabIndex = 9
        Me.btnReset.Text = "Reset"
        '
        'txtOk
        '
        Me.txtOk.Location = New System.Drawing.Point(3, 3)
        Me.txtOk.Name = "txtOk"
        Me.txtOk.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 25.0!)
        Me.txtOk.Properties.Appearance.Options.UseFont = True
        Me.txtOk.Size = New System.Drawing.Size(364, 46)
        Me.txtOk.TabIndex = 8
        '
        'btnCancel
        '
        Me.btnCancel.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnCancel.Appearance.Options.UseFont = True
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(486, 5)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(117, 43)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        '
        'cmbaccountname
        '
        Me.cmbaccountname.EnterMoveNextControl = True
        Me.cmbaccountname.Location = New System.Drawing.Point(98, 69)
        Me.cmbaccountname.Name = "cmbaccountname"
        Me.cmbaccountname.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbaccountname.Properties.Appearance.Options.UseFont = True
        Me.cmbaccountname.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmbaccountname.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cmbaccountname.Properties.AutoSearchColumnIndex = 1
        Me.cmbaccountname.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.cmbaccountname.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbaccountname.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", 10, "Code"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", 50, "Name"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MobileNo", "MobileNo", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default)})
        Me.cmbaccountname.Properties.DisplayMember = "Name"
        Me.cmbaccountname.Properties.DropDownRows = 20
        Me.cmbaccountname.Properties.ImmediatePopup = True
        Me.cmbaccountname.Properties.NullText = ""
        Me.cmbaccountname.Properties.PopupResizeMode = DevExpress.XtraEditors.Controls.ResizeMode.LiveResize
        Me.cmbaccountname.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbaccountname.Properties.ValidateOnEnterKey = True
        Me.cmbaccountname.Properties.ValueMember = "Code"
        Me.cmbaccountname.Size = New System.Drawing.Size(518, 38)
        Me.cmbaccountname.StyleController = Me.LayoutControl1
        Me.cmbaccountname.TabIndex = 31
        Me.cmbaccountname.TabStop = False
        '
        'txtPointAmt
        '
        Me.txtPointAmt.Location = New System.Drawing.Point(620, 69)
        Me.txtPointAmt.Name = "txtPointAmt"
        Me.txtPointAmt.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPointAmt.Properties.Appearance.Options.UseFont = True
        Me.txtPointAmt.Size = New System.Drawing.Size(119, 38)
        Me.txtPointAmt.StyleController = Me.LayoutControl1
        Me.txtPointAmt.TabIndex = 30
        Me.txtPointAmt.TabStop = False
        '
        'txtbalanceamt
        '
        Me.txtbalanceamt.EditValue = "0.0"
        Me.txtbalanceamt.Location = New System.Drawing.Point(114, 555)
        Me.txtbalanceamt.Name = "txtbalanceamt"
        Me.txtbalanceamt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbalanceamt.Properties.Appearance.Options.UseFont = True
        Me.txtbalanceamt.Properties.Appearance.Options.UseTextOptions = True
        Me.txtbalanceamt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtbalanceamt.Properties.Mask.BeepOnError = True
        Me.txtbalanceamt.Properties.Mask.EditMask = "n2"
        Me.txtbalanceamt.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtbalanceamt.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtbalanceamt.Size = New System.Drawing.Size(291, 30)
        Me.txtbalanceamt.StyleController = Me.LayoutControl1
        Me.txtbalanceamt.TabIndex = 13
        Me.txtbalanceamt.TabStop = False
        '
        'txttotalamount
        '
        Me.txttotalamount.EditValue = "0.0"
        Me.txttotalamount.Location = New System.Drawing.Point(500, 555)
        Me.txttotalamount.Name = "txttotalamount"
        Me.txttotalamount.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttotalamount.Properties.Appearance.Options.UseFont = True
        Me.txttotalamount.Properties.Appearance.Options.UseTextOptions = True
        Me.txttotalamount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txttotalamount.Properties.Mask.BeepOnError = True
        Me.txttotalamount.Properties.Mask.EditMask = "n2"
        Me.txttotalamount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txttotalamount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txttotalamount.Properties.ReadOnly = True
        Me.txttotalamount.Size = New System.Drawing.Size(249, 30)
        Me.txttotalamount.StyleController = Me.LayoutControl1
        Me.txttotalamount.TabIndex = 12
        Me.txttotalamount.TabStop = False
        '
        'txtBillAmount
        '
        Me.txtBillAmount.EditValue = "250"
        Me.txtBillAmount.Location = New System.Drawing.Point(87, 9)
        Me.txtBillAmount.Name = "txtBillAmount"
        Me.txtBillAmount.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 25.0!, System.Drawing.FontStyle.Bold)
        Me.txtBillAmount.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtBillAmount.Properties.Appearance.Options.UseFont = True
        Me.txtBillAmount.Properties.Appearance.Options.UseForeColor = True
        Me.txtBillAmount.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBillAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtBillAmount.Properties.Mask.BeepOnError = True
        Me.txtBillAmount.Properties.Mask.EditMask = "n2"
        Me.txtBillAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtBillAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtBillAmount.Properties.ReadOnly = True
        Me.txtBillAmount.Size = New System.Drawing.Size(662, 46)
        Me.txtBillAmount.StyleController = Me.LayoutControl1
        Me.txtBillAmount.TabIndex = 11
        Me.txtBillAmount.TabStop = False
        '
        'cmbBankName
        '
        Me.cmbBankName.EnterMoveNextControl = True
        Me.cmbBankName.Location = New System.Drawing.Point(98, 111)
        Me.cmbBankName.Name = "cmbBankName"
        Me.cmbBankName.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBankName.Properties.Appearance.Options.UseFont = True
        Me.cmbBankName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBankName.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Head_Name", "Bank"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("H_code", "H_code", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default)})
        Me.cmbBankName.Properties.ImmediatePopup = True
        Me.cmbBankName.Properties.NullText = ""
        Me.cmbBankName.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.cmbBankName.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbBankName.Size = New System.Drawing.Size(641, 38)
        Me.cmbBankName.StyleController = Me.LayoutControl1
        Me.cmbBankName.TabIndex = 10
        '
        'GridControlPaymode
        '
        Me.GridControlPaymode.Location = New System.Drawing.Point(9, 163)
        Me.GridControlPaymode.MainView = Me.GridViewPOSPaymode
        Me.GridControlPaymode.Name = "GridControlPaymode"
        Me.GridControlPaymode.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEditAmount})
        Me.GridControlPaymode.Size = New System.Drawing.Size(740, 378)
        Me.GridControlPaymode.TabIndex = 4
        Me.GridControlPaymode.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewPOSPaymode})
        '
        'GridViewPOSPaymode
        '
        Me.GridViewPOSPaymode.Appearance.FocusedRow.BackColor = System.Drawing.Color.RoyalBlue
        Me.GridViewPOSPaymode.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.GridViewPOSPaymode.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridViewPOSPaymode.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridViewPOSPaymode.Appearance.FocusedRow.Options.UseFont = True
        Me.GridViewPOSPaymode.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridViewPOSPaymode.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GridViewPOSPaymode.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridViewPOSPaymode.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewPOSPaymode.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridViewPOSPaymode.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.GridViewPOSPaymode.Appearance.Row.Options.UseFont = True
        Me.GridViewPOSPaymode.Appearance.Row.Options.UseTextOptions = True
        Me.GridViewPOSPaymode.Appearance.Row.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridViewPOSPaymode.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColAmt, Me.ColPaymodeType, Me.GridColumnPMO_ID, Me.ColPtype})
        Me.GridViewPOSPaymode.GridControl = Me.GridControlPaymode
        Me.GridViewPOSPaymode.Name = "GridViewPOSPaymode"
        Me.GridViewPOSPaymode.OptionsCustomization.AllowColumnMoving = False
        Me.GridViewPOSPaymode.OptionsCustomization.AllowColumnResizing = False
        Me.GridViewPOSPaymode.OptionsCustomization.AllowFilter = False
        Me.GridViewPOSPaymode.OptionsCustomization.AllowGroup = False
        Me.GridViewPOSPaymode.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridViewPOSPaymode.OptionsCustomization.AllowRowSizing = True
        Me.GridViewPOSPaymode.OptionsCustomization.AllowSort = False
        Me.GridViewPOSPaymode.OptionsFilter.AllowFilterEditor = False
        Me.GridViewPOSPaymode.OptionsView.ShowGroupPanel = False
        Me.GridViewPOSPaymode.RowHeight = 40
        '
        'ColAmt
        '
        Me.ColAmt.Caption = "Amount"
        Me.ColAmt.ColumnEdit = Me.RepositoryItemTextEditAmount
        Me.ColAmt.DisplayFormat.FormatString = "n2"
        Me.ColAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColAmt.FieldName = "Amt"
        Me.ColAmt.GroupFormat.FormatString = "n2"
        Me.ColAmt.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColAmt.Name = "ColAmt"
        Me.ColAmt.OptionsColumn.AllowEdit = False
        Me.ColAmt.OptionsColumn.AllowFocus = False
        Me.ColAmt.Visible = True
        Me.ColAmt.VisibleIndex = 1
        Me.ColAmt.Width = 136
        '
        'ColPaymodeType
        '
        Me.ColPaymodeType.AppearanceCell.Options.UseTextOptions = True
        Me.ColPaymodeType.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.ColPaymodeType.Caption = "Pay Mode"
        Me.ColPaymodeType.FieldName = "PaymodeType"
        Me.ColPaymodeType.Name = "ColPaymodeType"
        Me.ColPaymodeType.OptionsColumn.AllowEdit = False
        Me.ColPaymodeType.Visible = True
        Me.ColPaymodeType.VisibleIndex = 0
        Me.ColPaymodeType.Width = 300
        '
        'GridColumnPMO_ID
        '
        Me.GridColumnPMO_ID.Caption = "PMO_ID"
        Me.GridColumnPMO_ID.FieldName = "PMO_ID"
        Me.GridColumnPMO_ID.Name = "GridColumnPMO_ID"
        '
        'ColPtype
        '
        Me.ColPtype.Caption = "Ptype"
        Me.ColPtype.FieldName = "Ptype"
        Me.ColPtype.Name = "ColPtype"
        '
        'txtCardNo
        '
        Me.txtCardNo.Location = New System.Drawing.Point(114, 300)
        Me.txtCardNo.Name = "txtCardNo"
        Me.txtCardNo.Properties.Mask.EditMask = "\d\d\d\d-\d\d\d\d-\d\d\d\d-\d\d\d\d"
        Me.txtCardNo.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtCardNo.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtCardNo.Size = New System.Drawing.Size(376, 20)
        Me.txtCardNo.StyleController = Me.LayoutControl1
        Me.txtCardNo.TabIndex = 9
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem5.Control = Me.txtCardNo
        Me.LayoutControlItem5.CustomizationFormText = "Card No :"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(475, 24)
        Me.LayoutControlItem5.Text = "Card No :"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(91, 16)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.AppearanceGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LayoutControlGroup1.AppearanceGroup.BackColor2 = System.Drawing.Color.Green
        Me.LayoutControlGroup1.AppearanceGroup.Options.UseBackColor = True
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SimpleSeparator1, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.EmptySpaceItem1, Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 7, 7, 7)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(758, 656)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridControlPaymode
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 154)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(744, 382)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.CustomizationFormText = "SimpleSeparator1"
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 580)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(744, 2)
        Me.SimpleSeparator1.Text = "SimpleSeparator1"
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.AppearanceItemCaption.BackColor = System.Drawing.Color.White
        Me.LayoutControlItem7.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LayoutControlItem7.AppearanceItemCaption.Options.UseBackColor = True
        Me.LayoutControlItem7.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem7.Control = Me.txtBillAmount
        Me.LayoutControlItem7.CustomizationFormText = "Bill Amount :"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(744, 50)
        Me.LayoutControlItem7.Text = "Bill Amount :"
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(73, 16)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LayoutControlItem8.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem8.Control = Me.txttotalamount
        Me.LayoutControlItem8.CustomizationFormText = "Total Amount :"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(400, 546)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(344, 34)
        Me.LayoutControlItem8.Text = "Total Amount :"
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(86, 16)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LayoutControlItem9.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem9.Control = Me.txtbalanceamt
        Me.LayoutControlItem9.CustomizationFormText = "Balance Amount :"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 546)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(400, 34)
        Me.LayoutControlItem9.Text = "Balance Amount :"
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(100, 16)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.Panel1
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 582)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(744, 60)
        Me.LayoutControlItem10.Text = "LayoutControlItem10"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 536)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(744, 10)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem2, Me.LayoutControlItem11})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 7, 7, 7)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(744, 104)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem6.Control = Me.cmbBankName
        Me.LayoutControlItem6.CustomizationFormText = "Bank Name :"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 42)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(724, 42)
        Me.LayoutControlItem6.Text = "Bank Name :"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(76, 16)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtPointAmt
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(601, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(123, 42)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.cmbaccountname
        Me.LayoutControlItem11.CustomizationFormText = "Account Name :"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(601, 42)
        Me.LayoutControlItem11.Text = "Account Name :"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(76, 13)
        '
        'RepositoryItemImageComboBoxType
        '
        Me.RepositoryItemImageComboBoxType.AutoHeight = False
        Me.RepositoryItemImageComboBoxType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBoxType.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Customer", "CU", 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Staff", "ST", 2), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Supplier", "SU", 0)})
        Me.RepositoryItemImageComboBoxType.Name = "RepositoryItemImageComboBoxType"
        Me.RepositoryItemImageComboBoxType.SmallImages = Me.ImageCollectionPaymode
        '
        'ImageCollectionPaymode
        '
        Me.ImageCollectionPaymode.ImageStream = CType(resources.GetObject("ImageCollectionPaymode.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'GridColumnH_Code
        '
        Me.GridColumnH_Code.Caption = "Code"
        Me.GridColumnH_Code.FieldName = "Code"
        Me.GridColumnH_Code.Name = "GridColumnH_Code"
        Me.GridColumnH_Code.Visible = True
        Me.GridColumnH_Code.VisibleIndex = 0
        '
        'GridColumnHEAD_NAME
        '
        Me.GridColumnHEAD_NAME.Caption = "NAME"
        Me.GridColumnHEAD_NAME.FieldName = "Name"
        Me.GridColumnHEAD_NAME.Name = "GridColumnHEAD_NAME"
        Me.GridColumnHEAD_NAME.Visible = True
        Me.GridColumnHEAD_NAME.VisibleIndex = 1
        '
        'GridColumnSt_Gender
        '
        Me.GridColumnSt_Gender.Caption = "Type"
        Me.GridColumnSt_Gender.ColumnEdit = Me.RepositoryItemImageComboBoxType
        Me.GridColumnSt_Gender.FieldName = "Type"
        Me.GridColumnSt_Gender.Name = "GridColumnSt_Gender"
        Me.GridColumnSt_Gender.Visible = True
        Me.GridColumnSt_Gender.VisibleIndex = 3
        '
        'frmPOSPayMode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(758, 656)
        Me.ControlBox = False
        Me.Controls.Add(Me.LayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmPOSPayMode"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "POSPayMode"
        CType(Me.RepositoryItemTextEditAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.txtOk.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbaccountname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPointAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbalanceamt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttotalamount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBillAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBankName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlPaymode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewPOSPaymode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCardNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBoxType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollectionPaymode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridColumnMobileNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnok As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents txtPointAmt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtbalanceamt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txttotalamount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBillAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbBankName As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControlPaymode As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewPOSPaymode As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColAmt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEditAmount As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents ColPaymodeType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnPMO_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtCardNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RepositoryItemImageComboBoxType As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents ImageCollectionPaymode As DevExpress.Utils.ImageCollection
    Friend WithEvents GridColumnH_Code As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnHEAD_NAME As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSt_Gender As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmbaccountname As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents txtOk As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ColPtype As DevExpress.XtraGrid.Columns.GridColumn
End Class
