Partial Class frmcollectionpayment
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmcollectionpayment))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnPrintBill = New DevExpress.XtraEditors.SimpleButton()
        Me.btnclose = New DevExpress.XtraEditors.SimpleButton()
        Me.btnprint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnclear = New DevExpress.XtraEditors.SimpleButton()
        Me.btnsave = New DevExpress.XtraEditors.SimpleButton()
        Me.txtbillnetamount = New DevExpress.XtraEditors.TextEdit()
        Me.btnAutoAdjust = New DevExpress.XtraEditors.SimpleButton()
        Me.txtoutstanding = New DevExpress.XtraEditors.TextEdit()
        Me.txtcustomername = New DevExpress.XtraEditors.TextEdit()
        Me.ExpDateCheque = New DevExpress.XtraEditors.DateEdit()
        Me.txtbillno = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtchequeno = New DevExpress.XtraEditors.TextEdit()
        Me.cmbBankName = New DevExpress.XtraEditors.LookUpEdit()
        Me.MemoEdit1 = New DevExpress.XtraEditors.MemoEdit()
        Me.txtHeaderName = New DevExpress.XtraEditors.TextEdit()
        Me.dateEntrydate = New DevExpress.XtraEditors.DateEdit()
        Me.txtopeningbalance = New DevExpress.XtraEditors.TextEdit()
        Me.cmbpaymenttype = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.GridControlRecieptPay = New DevExpress.XtraGrid.GridControl()
        Me.GridViewRecieptPay = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Bill_ID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.ImageCollectionPaymode = New DevExpress.Utils.ImageCollection(Me.components)
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridAdjAmt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnfind = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbcustomerCode = New DevExpress.XtraEditors.LookUpEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator5 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator6 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator13 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator3 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator4 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator8 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator15 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator11 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator10 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator9 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator19 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator16 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator2 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator14 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBoxType = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ImageCollectionHeaderStatus = New DevExpress.Utils.ImageCollection(Me.components)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtbillnetamount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtoutstanding.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcustomername.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExpDateCheque.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExpDateCheque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbillno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtchequeno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBankName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHeaderName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateEntrydate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateEntrydate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtopeningbalance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbpaymenttype.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlRecieptPay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewRecieptPay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollectionPaymode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbcustomerCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBoxType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollectionHeaderStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.btnPrintBill)
        Me.LayoutControl1.Controls.Add(Me.btnclose)
        Me.LayoutControl1.Controls.Add(Me.btnprint)
        Me.LayoutControl1.Controls.Add(Me.btnclear)
        Me.LayoutControl1.Controls.Add(Me.btnsave)
        Me.LayoutControl1.Controls.Add(Me.txtbillnetamount)
        Me.LayoutControl1.Controls.Add(Me.btnAutoAdjust)
        Me.LayoutControl1.Controls.Add(Me.txtoutstanding)
        Me.LayoutControl1.Controls.Add(Me.txtcustomername)
        Me.LayoutControl1.Controls.Add(Me.ExpDateCheque)
        Me.LayoutControl1.Controls.Add(Me.txtbillno)
        Me.LayoutControl1.Controls.Add(Me.txtchequeno)
        Me.LayoutControl1.Controls.Add(Me.cmbBankName)
        Me.LayoutControl1.Controls.Add(Me.MemoEdit1)
        Me.LayoutControl1.Controls.Add(Me.txtHeaderName)
        Me.LayoutControl1.Controls.Add(Me.dateEntrydate)
        Me.LayoutControl1.Controls.Add(Me.txtopeningbalance)
        Me.LayoutControl1.Controls.Add(Me.cmbpaymenttype)
        Me.LayoutControl1.Controls.Add(Me.RichTextBox1)
        Me.LayoutControl1.Controls.Add(Me.GridControlRecieptPay)
        Me.LayoutControl1.Controls.Add(Me.btnfind)
        Me.LayoutControl1.Controls.Add(Me.cmbcustomerCode)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(799, 347, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1121, 756)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btnPrintBill
        '
        Me.btnPrintBill.Image = CType(resources.GetObject("btnPrintBill.Image"), System.Drawing.Image)
        Me.btnPrintBill.Location = New System.Drawing.Point(158, 704)
        Me.btnPrintBill.Name = "btnPrintBill"
        Me.btnPrintBill.Size = New System.Drawing.Size(141, 38)
        Me.btnPrintBill.StyleController = Me.LayoutControl1
        Me.btnPrintBill.TabIndex = 74
        Me.btnPrintBill.Text = "Print Bill"
        '
        'btnclose
        '
        Me.btnclose.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnclose.Appearance.Options.UseFont = True
        Me.btnclose.Image = CType(resources.GetObject("btnclose.Image"), System.Drawing.Image)
        Me.btnclose.Location = New System.Drawing.Point(589, 704)
        Me.btnclose.Name = "btnclose"
        Me.btnclose.Size = New System.Drawing.Size(140, 38)
        Me.btnclose.StyleController = Me.LayoutControl1
        Me.btnclose.TabIndex = 73
        Me.btnclose.Text = "Close"
        '
        'btnprint
        '
        Me.btnprint.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnprint.Appearance.Options.UseFont = True
        Me.btnprint.Image = CType(resources.GetObject("btnprint.Image"), System.Drawing.Image)
        Me.btnprint.Location = New System.Drawing.Point(425, 704)
        Me.btnprint.Name = "btnprint"
        Me.btnprint.Size = New System.Drawing.Size(160, 38)
        Me.btnprint.StyleController = Me.LayoutControl1
        Me.btnprint.TabIndex = 72
        Me.btnprint.Text = "Print Receipt"
        '
        'btnclear
        '
        Me.btnclear.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnclear.Appearance.Options.UseFont = True
        Me.btnclear.Image = CType(resources.GetObject("btnclear.Image"), System.Drawing.Image)
        Me.btnclear.Location = New System.Drawing.Point(303, 704)
        Me.btnclear.Name = "btnclear"
        Me.btnclear.Size = New System.Drawing.Size(118, 38)
        Me.btnclear.StyleController = Me.LayoutControl1
        Me.btnclear.TabIndex = 71
        Me.btnclear.Text = "Reset"
        '
        'btnsave
        '
        Me.btnsave.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnsave.Appearance.Options.UseFont = True
        Me.btnsave.Image = CType(resources.GetObject("btnsave.Image"), System.Drawing.Image)
        Me.btnsave.Location = New System.Drawing.Point(14, 704)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(140, 38)
        Me.btnsave.StyleController = Me.LayoutControl1
        Me.btnsave.TabIndex = 70
        Me.btnsave.Text = "Confirm"
        '
        'txtbillnetamount
        '
        Me.txtbillnetamount.EditValue = "0.00"
        Me.txtbillnetamount.Location = New System.Drawing.Point(846, 718)
        Me.txtbillnetamount.Name = "txtbillnetamount"
        Me.txtbillnetamount.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbillnetamount.Properties.Appearance.Options.UseFont = True
        Me.txtbillnetamount.Properties.Appearance.Options.UseTextOptions = True
        Me.txtbillnetamount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtbillnetamount.Properties.DisplayFormat.FormatString = "n2"
        Me.txtbillnetamount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtbillnetamount.Properties.Mask.EditMask = "n2"
        Me.txtbillnetamount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtbillnetamount.Properties.ReadOnly = True
        Me.txtbillnetamount.Size = New System.Drawing.Size(261, 24)
        Me.txtbillnetamount.StyleController = Me.LayoutControl1
        Me.txtbillnetamount.TabIndex = 69
        '
        'btnAutoAdjust
        '
        Me.btnAutoAdjust.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnAutoAdjust.Appearance.Options.UseFont = True
        Me.btnAutoAdjust.Image = CType(resources.GetObject("btnAutoAdjust.Image"), System.Drawing.Image)
        Me.btnAutoAdjust.Location = New System.Drawing.Point(1004, 674)
        Me.btnAutoAdjust.Name = "btnAutoAdjust"
        Me.btnAutoAdjust.Size = New System.Drawing.Size(103, 38)
        Me.btnAutoAdjust.StyleController = Me.LayoutControl1
        Me.btnAutoAdjust.TabIndex = 68
        Me.btnAutoAdjust.Text = "Adjust"
        '
        'txtoutstanding
        '
        Me.txtoutstanding.EditValue = "0.00"
        Me.txtoutstanding.Location = New System.Drawing.Point(846, 408)
        Me.txtoutstanding.Name = "txtoutstanding"
        Me.txtoutstanding.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtoutstanding.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtoutstanding.Properties.Appearance.ForeColor = System.Drawing.Color.White
        Me.txtoutstanding.Properties.Appearance.Options.UseBackColor = True
        Me.txtoutstanding.Properties.Appearance.Options.UseFont = True
        Me.txtoutstanding.Properties.Appearance.Options.UseForeColor = True
        Me.txtoutstanding.Properties.Appearance.Options.UseTextOptions = True
        Me.txtoutstanding.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtoutstanding.Properties.DisplayFormat.FormatString = "n2"
        Me.txtoutstanding.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtoutstanding.Properties.EditFormat.FormatString = "n2"
        Me.txtoutstanding.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtoutstanding.Properties.Mask.EditMask = "n2"
        Me.txtoutstanding.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtoutstanding.Properties.ReadOnly = True
        Me.txtoutstanding.Size = New System.Drawing.Size(261, 30)
        Me.txtoutstanding.StyleController = Me.LayoutControl1
        Me.txtoutstanding.TabIndex = 67
        '
        'txtcustomername
        '
        Me.txtcustomername.Location = New System.Drawing.Point(846, 474)
        Me.txtcustomername.Name = "txtcustomername"
        Me.txtcustomername.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcustomername.Properties.Appearance.Options.UseFont = True
        Me.txtcustomername.Properties.ReadOnly = True
        Me.txtcustomername.Size = New System.Drawing.Size(261, 24)
        Me.txtcustomername.StyleController = Me.LayoutControl1
        Me.txtcustomername.TabIndex = 66
        '
        'ExpDateCheque
        '
        Me.ExpDateCheque.EditValue = Nothing
        Me.ExpDateCheque.Location = New System.Drawing.Point(846, 564)
        Me.ExpDateCheque.Name = "ExpDateCheque"
        Me.ExpDateCheque.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpDateCheque.Properties.Appearance.Options.UseFont = True
        Me.ExpDateCheque.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ExpDateCheque.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ExpDateCheque.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.ExpDateCheque.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Default
        Me.ExpDateCheque.Size = New System.Drawing.Size(261, 24)
        Me.ExpDateCheque.StyleController = Me.LayoutControl1
        Me.ExpDateCheque.TabIndex = 65
        '
        'txtbillno
        '
        Me.txtbillno.Enabled = False
        Me.txtbillno.EnterMoveNextControl = True
        Me.txtbillno.Location = New System.Drawing.Point(1036, 444)
        Me.txtbillno.Name = "txtbillno"
        Me.txtbillno.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbillno.Properties.Appearance.Options.UseFont = True
        Me.txtbillno.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtbillno.Size = New System.Drawing.Size(71, 24)
        Me.txtbillno.StyleController = Me.LayoutControl1
        ToolTipTitleItem1.Text = "Ctrl + Enter"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Bill Details"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.txtbillno.SuperTip = SuperToolTip1
        Me.txtbillno.TabIndex = 63
        '
        'txtchequeno
        '
        Me.txtchequeno.EnterMoveNextControl = True
        Me.txtchequeno.Location = New System.Drawing.Point(846, 594)
        Me.txtchequeno.Name = "txtchequeno"
        Me.txtchequeno.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtchequeno.Properties.Appearance.Options.UseFont = True
        Me.txtchequeno.Size = New System.Drawing.Size(261, 24)
        Me.txtchequeno.StyleController = Me.LayoutControl1
        Me.txtchequeno.TabIndex = 62
        '
        'cmbBankName
        '
        Me.cmbBankName.EnterMoveNextControl = True
        Me.cmbBankName.Location = New System.Drawing.Point(846, 534)
        Me.cmbBankName.Name = "cmbBankName"
        Me.cmbBankName.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBankName.Properties.Appearance.Options.UseFont = True
        Me.cmbBankName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBankName.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Head_Name", "Bank"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Head_ID", "Head_ID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default)})
        Me.cmbBankName.Properties.NullText = ""
        Me.cmbBankName.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbBankName.Size = New System.Drawing.Size(261, 24)
        Me.cmbBankName.StyleController = Me.LayoutControl1
        Me.cmbBankName.TabIndex = 59
        '
        'MemoEdit1
        '
        Me.MemoEdit1.EnterMoveNextControl = True
        Me.MemoEdit1.Location = New System.Drawing.Point(846, 622)
        Me.MemoEdit1.Name = "MemoEdit1"
        Me.MemoEdit1.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MemoEdit1.Properties.Appearance.Options.UseFont = True
        Me.MemoEdit1.Size = New System.Drawing.Size(261, 18)
        Me.MemoEdit1.StyleController = Me.LayoutControl1
        Me.MemoEdit1.TabIndex = 60
        '
        'txtHeaderName
        '
        Me.txtHeaderName.Location = New System.Drawing.Point(846, 444)
        Me.txtHeaderName.Name = "txtHeaderName"
        Me.txtHeaderName.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHeaderName.Properties.Appearance.Options.UseFont = True
        Me.txtHeaderName.Properties.ReadOnly = True
        Me.txtHeaderName.Size = New System.Drawing.Size(75, 24)
        Me.txtHeaderName.StyleController = Me.LayoutControl1
        Me.txtHeaderName.TabIndex = 56
        Me.txtHeaderName.TabStop = False
        '
        'dateEntrydate
        '
        Me.dateEntrydate.EditValue = Nothing
        Me.dateEntrydate.Enabled = False
        Me.dateEntrydate.EnterMoveNextControl = True
        Me.dateEntrydate.Location = New System.Drawing.Point(846, 644)
        Me.dateEntrydate.Name = "dateEntrydate"
        Me.dateEntrydate.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dateEntrydate.Properties.Appearance.Options.UseFont = True
        Me.dateEntrydate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dateEntrydate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dateEntrydate.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.dateEntrydate.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Default
        Me.dateEntrydate.Properties.DisplayFormat.FormatString = "dd-MM-yyyy"
        Me.dateEntrydate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dateEntrydate.Properties.EditFormat.FormatString = "dd-MM-yyyy"
        Me.dateEntrydate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dateEntrydate.Properties.Mask.EditMask = "dd-MM-yyyy"
        Me.dateEntrydate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dateEntrydate.Size = New System.Drawing.Size(261, 24)
        Me.dateEntrydate.StyleController = Me.LayoutControl1
        Me.dateEntrydate.TabIndex = 58
        '
        'txtopeningbalance
        '
        Me.txtopeningbalance.EditValue = "0.00"
        Me.txtopeningbalance.EnterMoveNextControl = True
        Me.txtopeningbalance.Location = New System.Drawing.Point(846, 674)
        Me.txtopeningbalance.Name = "txtopeningbalance"
        Me.txtopeningbalance.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtopeningbalance.Properties.Appearance.Options.UseFont = True
        Me.txtopeningbalance.Properties.Appearance.Options.UseTextOptions = True
        Me.txtopeningbalance.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtopeningbalance.Properties.Mask.EditMask = "n2"
        Me.txtopeningbalance.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtopeningbalance.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtopeningbalance.Size = New System.Drawing.Size(154, 36)
        Me.txtopeningbalance.StyleController = Me.LayoutControl1
        Me.txtopeningbalance.TabIndex = 57
        '
        'cmbpaymenttype
        '
        Me.cmbpaymenttype.EnterMoveNextControl = True
        Me.cmbpaymenttype.Location = New System.Drawing.Point(846, 504)
        Me.cmbpaymenttype.Name = "cmbpaymenttype"
        Me.cmbpaymenttype.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbpaymenttype.Properties.Appearance.Options.UseFont = True
        Me.cmbpaymenttype.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbpaymenttype.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Cheque", "CH", -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Cash", "CA", -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("RFT", "RF", -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Credit Card", "CC", -1)})
        Me.cmbpaymenttype.Size = New System.Drawing.Size(261, 24)
        Me.cmbpaymenttype.StyleController = Me.LayoutControl1
        Me.cmbpaymenttype.TabIndex = 61
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Font = New System.Drawing.Font("Courier New", 15.0!, System.Drawing.FontStyle.Bold)
        Me.RichTextBox1.Location = New System.Drawing.Point(735, 30)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(372, 374)
        Me.RichTextBox1.TabIndex = 55
        Me.RichTextBox1.Text = ""
        '
        'GridControlRecieptPay
        '
        Me.GridControlRecieptPay.Location = New System.Drawing.Point(14, 58)
        Me.GridControlRecieptPay.MainView = Me.GridViewRecieptPay
        Me.GridControlRecieptPay.Name = "GridControlRecieptPay"
        Me.GridControlRecieptPay.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemImageComboBox1})
        Me.GridControlRecieptPay.Size = New System.Drawing.Size(715, 640)
        Me.GridControlRecieptPay.TabIndex = 54
        Me.GridControlRecieptPay.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewRecieptPay})
        '
        'GridViewRecieptPay
        '
        Me.GridViewRecieptPay.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GridViewRecieptPay.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridViewRecieptPay.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewRecieptPay.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridViewRecieptPay.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GridViewRecieptPay.Appearance.Row.Options.UseFont = True
        Me.GridViewRecieptPay.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Bill_ID, Me.GridColumn1, Me.GridColumn2, Me.GridColumn9, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridAdjAmt, Me.GridColumn8})
        Me.GridViewRecieptPay.GridControl = Me.GridControlRecieptPay
        Me.GridViewRecieptPay.Name = "GridViewRecieptPay"
        Me.GridViewRecieptPay.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewRecieptPay.OptionsCustomization.AllowColumnMoving = False
        Me.GridViewRecieptPay.OptionsCustomization.AllowColumnResizing = False
        Me.GridViewRecieptPay.OptionsCustomization.AllowFilter = False
        Me.GridViewRecieptPay.OptionsCustomization.AllowGroup = False
        Me.GridViewRecieptPay.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridViewRecieptPay.OptionsCustomization.AllowRowSizing = True
        Me.GridViewRecieptPay.OptionsCustomization.AllowSort = False
        Me.GridViewRecieptPay.OptionsView.RowAutoHeight = True
        Me.GridViewRecieptPay.OptionsView.ShowGroupPanel = False
        Me.GridViewRecieptPay.RowHeight = 30
        '
        'Bill_ID
        '
        Me.Bill_ID.Caption = "Bill_ID"
        Me.Bill_ID.FieldName = "B_Id"
        Me.Bill_ID.Name = "Bill_ID"
        Me.Bill_ID.OptionsColumn.AllowEdit = False
        '
        'GridColumn1
        '
        Me.GridColumn1.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn1.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn1.Caption = "Bill No"
        Me.GridColumn1.FieldName = "Billno"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn2.Caption = "Bill Date"
        Me.GridColumn2.FieldName = "Billdate"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn9
        '
        Me.GridColumn9.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn9.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn9.Caption = "Type"
        Me.GridColumn9.ColumnEdit = Me.RepositoryItemImageComboBox1
        Me.GridColumn9.FieldName = "Jstatus"
        Me.GridColumn9.ImageIndex = 0
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 2
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Purchase", "0", -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Sales", "1", 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Juornal", "2", 1)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        Me.RepositoryItemImageComboBox1.SmallImages = Me.ImageCollectionPaymode
        '
        'ImageCollectionPaymode
        '
        Me.ImageCollectionPaymode.ImageStream = CType(resources.GetObject("ImageCollectionPaymode.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollectionPaymode.Images.SetKeyName(0, "stop_blue.png")
        Me.ImageCollectionPaymode.Images.SetKeyName(1, "stop_green.png")
        Me.ImageCollectionPaymode.Images.SetKeyName(2, "stop_red.png")
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn3.Caption = "CustomerID"
        Me.GridColumn3.FieldName = "Customercode"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        '
        'GridColumn4
        '
        Me.GridColumn4.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn4.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn4.Caption = "CustomerName"
        Me.GridColumn4.FieldName = "CustomerName"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        '
        'GridColumn5
        '
        Me.GridColumn5.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn5.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn5.Caption = "Tot Amt"
        Me.GridColumn5.FieldName = "Totalamt"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 3
        '
        'GridColumn6
        '
        Me.GridColumn6.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn6.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn6.Caption = "Bal Amt"
        Me.GridColumn6.FieldName = "Balamt"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 4
        '
        'GridAdjAmt
        '
        Me.GridAdjAmt.AppearanceCell.Options.UseTextOptions = True
        Me.GridAdjAmt.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridAdjAmt.Caption = "Adj Amt"
        Me.GridAdjAmt.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.GridAdjAmt.DisplayFormat.FormatString = "n2"
        Me.GridAdjAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridAdjAmt.FieldName = "Adjamt"
        Me.GridAdjAmt.Name = "GridAdjAmt"
        Me.GridAdjAmt.Visible = True
        Me.GridAdjAmt.VisibleIndex = 5
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.EditFormat.FormatString = "n2"
        Me.RepositoryItemTextEdit1.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEdit1.Mask.EditMask = "n2"
        Me.RepositoryItemTextEdit1.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEdit1.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'GridColumn8
        '
        Me.GridColumn8.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn8.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn8.Caption = "After Bal"
        Me.GridColumn8.DisplayFormat.FormatString = "n2"
        Me.GridColumn8.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn8.FieldName = "Aftbal"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 6
        '
        'btnfind
        '
        Me.btnfind.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.btnfind.Appearance.Options.UseFont = True
        Me.btnfind.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnfind.Image = CType(resources.GetObject("btnfind.Image"), System.Drawing.Image)
        Me.btnfind.Location = New System.Drawing.Point(550, 14)
        Me.btnfind.Name = "btnfind"
        Me.btnfind.Size = New System.Drawing.Size(179, 38)
        Me.btnfind.StyleController = Me.LayoutControl1
        Me.btnfind.TabIndex = 53
        Me.btnfind.Text = "Search"
        '
        'cmbcustomerCode
        '
        Me.cmbcustomerCode.Location = New System.Drawing.Point(14, 14)
        Me.cmbcustomerCode.Name = "cmbcustomerCode"
        Me.cmbcustomerCode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 18.0!)
        Me.cmbcustomerCode.Properties.Appearance.Options.UseFont = True
        Me.cmbcustomerCode.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmbcustomerCode.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cmbcustomerCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbcustomerCode.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", 50, "Name"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MobileNo", "MobileNo")})
        Me.cmbcustomerCode.Properties.DisplayMember = "Name"
        Me.cmbcustomerCode.Properties.DropDownItemHeight = 20
        Me.cmbcustomerCode.Properties.NullText = ""
        Me.cmbcustomerCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbcustomerCode.Properties.ValueMember = "Code"
        Me.cmbcustomerCode.Size = New System.Drawing.Size(532, 36)
        Me.cmbcustomerCode.StyleController = Me.LayoutControl1
        Me.cmbcustomerCode.TabIndex = 52
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem5, Me.SimpleSeparator5, Me.SimpleSeparator6, Me.LayoutControlItem1, Me.SimpleSeparator1, Me.SimpleSeparator13, Me.SimpleSeparator3, Me.SimpleSeparator4, Me.SimpleSeparator8, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.LayoutControlItem22, Me.LayoutControlItem13, Me.SimpleSeparator15, Me.LayoutControlItem11, Me.LayoutControlItem6, Me.LayoutControlItem14, Me.LayoutControlItem12, Me.LayoutControlItem9, Me.LayoutControlItem4, Me.LayoutControlItem8, Me.SimpleSeparator11, Me.SimpleSeparator10, Me.SimpleSeparator9, Me.SimpleSeparator19, Me.SimpleSeparator16, Me.LayoutControlItem10, Me.LayoutControlItem15, Me.SimpleSeparator2, Me.LayoutControlItem7, Me.LayoutControlItem17, Me.SimpleSeparator14, Me.LayoutControlItem16, Me.LayoutControlItem23})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1121, 756)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.cmbcustomerCode
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(2, 2)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(536, 42)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnfind
        Me.LayoutControlItem3.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(538, 2)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(183, 42)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.RichTextBox1
        Me.LayoutControlItem5.CustomizationFormText = "Preview Bill"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(723, 2)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(376, 394)
        Me.LayoutControlItem5.Text = "Preview Bill"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(108, 13)
        '
        'SimpleSeparator5
        '
        Me.SimpleSeparator5.AllowHotTrack = False
        Me.SimpleSeparator5.CustomizationFormText = "SimpleSeparator5"
        Me.SimpleSeparator5.Location = New System.Drawing.Point(1099, 2)
        Me.SimpleSeparator5.Name = "SimpleSeparator5"
        Me.SimpleSeparator5.Size = New System.Drawing.Size(2, 732)
        Me.SimpleSeparator5.Text = "SimpleSeparator5"
        '
        'SimpleSeparator6
        '
        Me.SimpleSeparator6.AllowHotTrack = False
        Me.SimpleSeparator6.CustomizationFormText = "SimpleSeparator6"
        Me.SimpleSeparator6.Location = New System.Drawing.Point(2, 0)
        Me.SimpleSeparator6.Name = "SimpleSeparator6"
        Me.SimpleSeparator6.Size = New System.Drawing.Size(1099, 2)
        Me.SimpleSeparator6.Text = "SimpleSeparator6"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridControlRecieptPay
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(2, 46)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(719, 644)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.CustomizationFormText = "SimpleSeparator1"
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(2, 736)
        Me.SimpleSeparator1.Text = "SimpleSeparator1"
        '
        'SimpleSeparator13
        '
        Me.SimpleSeparator13.AllowHotTrack = False
        Me.SimpleSeparator13.CustomizationFormText = "SimpleSeparator13"
        Me.SimpleSeparator13.Location = New System.Drawing.Point(2, 44)
        Me.SimpleSeparator13.Name = "SimpleSeparator13"
        Me.SimpleSeparator13.Size = New System.Drawing.Size(719, 2)
        Me.SimpleSeparator13.Text = "SimpleSeparator13"
        '
        'SimpleSeparator3
        '
        Me.SimpleSeparator3.AllowHotTrack = False
        Me.SimpleSeparator3.CustomizationFormText = "SimpleSeparator3"
        Me.SimpleSeparator3.Location = New System.Drawing.Point(721, 2)
        Me.SimpleSeparator3.Name = "SimpleSeparator3"
        Me.SimpleSeparator3.Size = New System.Drawing.Size(2, 732)
        Me.SimpleSeparator3.Text = "SimpleSeparator3"
        '
        'SimpleSeparator4
        '
        Me.SimpleSeparator4.AllowHotTrack = False
        Me.SimpleSeparator4.CustomizationFormText = "SimpleSeparator4"
        Me.SimpleSeparator4.Location = New System.Drawing.Point(2, 690)
        Me.SimpleSeparator4.Name = "SimpleSeparator4"
        Me.SimpleSeparator4.Size = New System.Drawing.Size(719, 2)
        Me.SimpleSeparator4.Text = "SimpleSeparator4"
        '
        'SimpleSeparator8
        '
        Me.SimpleSeparator8.AllowHotTrack = False
        Me.SimpleSeparator8.CustomizationFormText = "SimpleSeparator8"
        Me.SimpleSeparator8.Location = New System.Drawing.Point(2, 734)
        Me.SimpleSeparator8.Name = "SimpleSeparator8"
        Me.SimpleSeparator8.Size = New System.Drawing.Size(1099, 2)
        Me.SimpleSeparator8.Text = "SimpleSeparator8"
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.btnsave
        Me.LayoutControlItem18.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(2, 692)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(144, 42)
        Me.LayoutControlItem18.Text = "LayoutControlItem18"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextToControlDistance = 0
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.btnclear
        Me.LayoutControlItem19.CustomizationFormText = "LayoutControlItem19"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(291, 692)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(122, 42)
        Me.LayoutControlItem19.Text = "LayoutControlItem19"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextToControlDistance = 0
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.btnprint
        Me.LayoutControlItem20.CustomizationFormText = "LayoutControlItem20"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(413, 692)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(164, 42)
        Me.LayoutControlItem20.Text = "LayoutControlItem20"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextToControlDistance = 0
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.btnclose
        Me.LayoutControlItem22.CustomizationFormText = "LayoutControlItem22"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(577, 692)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(144, 42)
        Me.LayoutControlItem22.Text = "LayoutControlItem22"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextToControlDistance = 0
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem13.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem13.Control = Me.txtopeningbalance
        Me.LayoutControlItem13.CustomizationFormText = "Payment Amount :"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(723, 662)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(269, 42)
        Me.LayoutControlItem13.Text = "Payment Amount :"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(108, 13)
        '
        'SimpleSeparator15
        '
        Me.SimpleSeparator15.AllowHotTrack = False
        Me.SimpleSeparator15.CustomizationFormText = "SimpleSeparator15"
        Me.SimpleSeparator15.Location = New System.Drawing.Point(723, 660)
        Me.SimpleSeparator15.Name = "SimpleSeparator15"
        Me.SimpleSeparator15.Size = New System.Drawing.Size(376, 2)
        Me.SimpleSeparator15.Text = "SimpleSeparator15"
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem11.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem11.Control = Me.txtHeaderName
        Me.LayoutControlItem11.CustomizationFormText = "Customer Code :"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(723, 432)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(190, 28)
        Me.LayoutControlItem11.Text = "Customer Code :"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(108, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem6.Control = Me.txtcustomername
        Me.LayoutControlItem6.CustomizationFormText = "Customer Name :"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(723, 462)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(376, 28)
        Me.LayoutControlItem6.Text = "Customer Name :"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(108, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem14.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem14.Control = Me.cmbpaymenttype
        Me.LayoutControlItem14.CustomizationFormText = "Payment Type :"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(723, 492)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(376, 28)
        Me.LayoutControlItem14.Text = "Payment Type :"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(108, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem12.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem12.Control = Me.dateEntrydate
        Me.LayoutControlItem12.CustomizationFormText = "Entry Date :"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(723, 632)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(376, 28)
        Me.LayoutControlItem12.Text = "Entry Date :"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(108, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem9.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem9.Control = Me.cmbBankName
        Me.LayoutControlItem9.CustomizationFormText = "Bank Name :"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(723, 522)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(376, 28)
        Me.LayoutControlItem9.Text = "Bank Name :"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(108, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem4.Control = Me.ExpDateCheque
        Me.LayoutControlItem4.CustomizationFormText = "Cheque Date :"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(723, 552)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(376, 28)
        Me.LayoutControlItem4.Text = "Cheque Date :"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(108, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem8.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem8.Control = Me.txtchequeno
        Me.LayoutControlItem8.CustomizationFormText = "Cheque No :"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(723, 582)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(376, 28)
        Me.LayoutControlItem8.Text = "Cheque No :"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(108, 13)
        '
        'SimpleSeparator11
        '
        Me.SimpleSeparator11.AllowHotTrack = False
        Me.SimpleSeparator11.CustomizationFormText = "SimpleSeparator11"
        Me.SimpleSeparator11.Location = New System.Drawing.Point(723, 490)
        Me.SimpleSeparator11.Name = "SimpleSeparator11"
        Me.SimpleSeparator11.Size = New System.Drawing.Size(376, 2)
        Me.SimpleSeparator11.Text = "SimpleSeparator11"
        '
        'SimpleSeparator10
        '
        Me.SimpleSeparator10.AllowHotTrack = False
        Me.SimpleSeparator10.CustomizationFormText = "SimpleSeparator10"
        Me.SimpleSeparator10.Location = New System.Drawing.Point(723, 520)
        Me.SimpleSeparator10.Name = "SimpleSeparator10"
        Me.SimpleSeparator10.Size = New System.Drawing.Size(376, 2)
        Me.SimpleSeparator10.Text = "SimpleSeparator10"
        '
        'SimpleSeparator9
        '
        Me.SimpleSeparator9.AllowHotTrack = False
        Me.SimpleSeparator9.CustomizationFormText = "SimpleSeparator9"
        Me.SimpleSeparator9.Location = New System.Drawing.Point(723, 460)
        Me.SimpleSeparator9.Name = "SimpleSeparator9"
        Me.SimpleSeparator9.Size = New System.Drawing.Size(376, 2)
        Me.SimpleSeparator9.Text = "SimpleSeparator9"
        '
        'SimpleSeparator19
        '
        Me.SimpleSeparator19.AllowHotTrack = False
        Me.SimpleSeparator19.CustomizationFormText = "SimpleSeparator19"
        Me.SimpleSeparator19.Location = New System.Drawing.Point(723, 580)
        Me.SimpleSeparator19.Name = "SimpleSeparator19"
        Me.SimpleSeparator19.Size = New System.Drawing.Size(376, 2)
        Me.SimpleSeparator19.Text = "SimpleSeparator19"
        '
        'SimpleSeparator16
        '
        Me.SimpleSeparator16.AllowHotTrack = False
        Me.SimpleSeparator16.CustomizationFormText = "SimpleSeparator16"
        Me.SimpleSeparator16.Location = New System.Drawing.Point(723, 550)
        Me.SimpleSeparator16.Name = "SimpleSeparator16"
        Me.SimpleSeparator16.Size = New System.Drawing.Size(376, 2)
        Me.SimpleSeparator16.Text = "SimpleSeparator16"
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem10.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem10.Control = Me.MemoEdit1
        Me.LayoutControlItem10.CustomizationFormText = "Remarks :"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(723, 610)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(376, 22)
        Me.LayoutControlItem10.Text = "Remarks :"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(108, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem15.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem15.Control = Me.txtoutstanding
        Me.LayoutControlItem15.CustomizationFormText = "Total OutStanding :"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(723, 396)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(376, 34)
        Me.LayoutControlItem15.Text = "Total OutStanding :"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(108, 13)
        '
        'SimpleSeparator2
        '
        Me.SimpleSeparator2.AllowHotTrack = False
        Me.SimpleSeparator2.CustomizationFormText = "SimpleSeparator2"
        Me.SimpleSeparator2.Location = New System.Drawing.Point(723, 430)
        Me.SimpleSeparator2.Name = "SimpleSeparator2"
        Me.SimpleSeparator2.Size = New System.Drawing.Size(376, 2)
        Me.SimpleSeparator2.Text = "SimpleSeparator2"
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem7.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem7.Control = Me.txtbillno
        Me.LayoutControlItem7.CustomizationFormText = "Bill No :"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(913, 432)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(186, 28)
        Me.LayoutControlItem7.Text = "Bill No :"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(108, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem17.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem17.Control = Me.txtbillnetamount
        Me.LayoutControlItem17.CustomizationFormText = "Final Net Amount :"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(723, 706)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(376, 28)
        Me.LayoutControlItem17.Text = "Final Net Amount :"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(108, 13)
        '
        'SimpleSeparator14
        '
        Me.SimpleSeparator14.AllowHotTrack = False
        Me.SimpleSeparator14.CustomizationFormText = "SimpleSeparator14"
        Me.SimpleSeparator14.Location = New System.Drawing.Point(723, 704)
        Me.SimpleSeparator14.Name = "SimpleSeparator14"
        Me.SimpleSeparator14.Size = New System.Drawing.Size(376, 2)
        Me.SimpleSeparator14.Text = "SimpleSeparator14"
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.btnAutoAdjust
        Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(992, 662)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(107, 42)
        Me.LayoutControlItem16.Text = "LayoutControlItem16"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextToControlDistance = 0
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.btnPrintBill
        Me.LayoutControlItem23.CustomizationFormText = "LayoutControlItem23"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(146, 692)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(145, 42)
        Me.LayoutControlItem23.Text = "LayoutControlItem23"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextToControlDistance = 0
        Me.LayoutControlItem23.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(290, 24)
        Me.LayoutControlItem21.Name = "LayoutControlItem11"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(174, 24)
        Me.LayoutControlItem21.Text = "Header Status :"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(87, 13)
        Me.LayoutControlItem21.TextToControlDistance = 5
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Type"
        Me.GridColumn7.ColumnEdit = Me.RepositoryItemImageComboBoxType
        Me.GridColumn7.FieldName = "Type"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 3
        '
        'RepositoryItemImageComboBoxType
        '
        Me.RepositoryItemImageComboBoxType.AutoHeight = False
        Me.RepositoryItemImageComboBoxType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBoxType.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Supplier", "SU", 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Customer", "CU", 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Staff", "ST", 2)})
        Me.RepositoryItemImageComboBoxType.Name = "RepositoryItemImageComboBoxType"
        Me.RepositoryItemImageComboBoxType.SmallImages = Me.ImageCollectionPaymode
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Mobile No"
        Me.GridColumn10.FieldName = "MobileNo"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 2
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "NAME"
        Me.GridColumn11.FieldName = "Name"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 1
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Code"
        Me.GridColumn12.FieldName = "Code"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 0
        '
        'ImageCollectionHeaderStatus
        '
        Me.ImageCollectionHeaderStatus.ImageStream = CType(resources.GetObject("ImageCollectionHeaderStatus.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'frmcollectionpayment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1121, 756)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "frmcollectionpayment"
        Me.Text = "Creadit Statement"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtbillnetamount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtoutstanding.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcustomername.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExpDateCheque.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExpDateCheque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbillno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtchequeno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBankName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHeaderName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateEntrydate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateEntrydate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtopeningbalance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbpaymenttype.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlRecieptPay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewRecieptPay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollectionPaymode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbcustomerCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBoxType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollectionHeaderStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


End Class
