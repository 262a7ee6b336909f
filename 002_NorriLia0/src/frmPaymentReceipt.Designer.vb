<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPaymentReceipt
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPaymentReceipt))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dateEntrydate = New DevExpress.XtraEditors.DateEdit()
        Me.LayoutControlPaymentReceipt = New DevExpress.XtraLayout.LayoutControl()
        Me.btn_get = New DevExpress.XtraEditors.SimpleButton()
        Me.ExpDateCheque = New DevExpress.XtraEditors.DateEdit()
        Me.cmbcustomerCode = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtbillnetamount = New DevExpress.XtraEditors.TextEdit()
        Me.txtbillno = New DevExpress.XtraEditors.ButtonEdit()
        Me.GridControlRecieptPay = New DevExpress.XtraGrid.GridControl()
        Me.GridViewRecieptPay = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colJ_ID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHEAD_ID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDESCRIP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colJStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBillNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colENTRY_DATE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colModified_DATE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCOID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnprint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnclear = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.txtchequeno = New DevExpress.XtraEditors.TextEdit()
        Me.cmbBankName = New DevExpress.XtraEditors.LookUpEdit()
        Me.MemoEdit1 = New DevExpress.XtraEditors.MemoEdit()
        Me.txtHeaderName = New DevExpress.XtraEditors.TextEdit()
        Me.cmbheaderstatus = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.txtopeningbalance = New DevExpress.XtraEditors.TextEdit()
        Me.cmbpaymenttype = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator2 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemCheque = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RepositoryItemImageComboBoxType = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.ImageCollectionPaymode = New DevExpress.Utils.ImageCollection(Me.components)
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ImageCollectionHeaderStatus = New DevExpress.Utils.ImageCollection(Me.components)
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateEntrydate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateEntrydate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlPaymentReceipt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControlPaymentReceipt.SuspendLayout()
        CType(Me.ExpDateCheque.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExpDateCheque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbcustomerCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbillnetamount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbillno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlRecieptPay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewRecieptPay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtchequeno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBankName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHeaderName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbheaderstatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtopeningbalance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbpaymenttype.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCheque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBoxType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollectionPaymode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollectionHeaderStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.EmptySpaceItem2, Me.SimpleSeparator1, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem8, Me.LayoutControlItem6, Me.LayoutControlItem15, Me.SimpleSeparator2, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem2, Me.LayoutControlItem7, Me.LayoutControlItemCheque, Me.LayoutControlItem18, Me.LayoutControlItem1, Me.LayoutControlItem14})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1011, 709)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem4.Control = Me.dateEntrydate
        Me.LayoutControlItem4.CustomizationFormText = "Entry Date :"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 56)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(645, 26)
        Me.LayoutControlItem4.Text = "Entry Date :"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(102, 16)
        '
        'dateEntrydate
        '
        Me.dateEntrydate.EditValue = Nothing
        Me.dateEntrydate.Enabled = False
        Me.dateEntrydate.EnterMoveNextControl = True
        Me.dateEntrydate.Location = New System.Drawing.Point(112, 63)
        Me.dateEntrydate.Name = "dateEntrydate"
        Me.dateEntrydate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.dateEntrydate.Size = New System.Drawing.Size(536, 22)
        Me.dateEntrydate.StyleController = Me.LayoutControlPaymentReceipt
        Me.dateEntrydate.TabIndex = 9
        '
        'LayoutControlPaymentReceipt
        '
        Me.LayoutControlPaymentReceipt.Controls.Add(Me.btn_get)
        Me.LayoutControlPaymentReceipt.Controls.Add(Me.ExpDateCheque)
        Me.LayoutControlPaymentReceipt.Controls.Add(Me.cmbcustomerCode)
        Me.LayoutControlPaymentReceipt.Controls.Add(Me.txtbillnetamount)
        Me.LayoutControlPaymentReceipt.Controls.Add(Me.txtbillno)
        Me.LayoutControlPaymentReceipt.Controls.Add(Me.GridControlRecieptPay)
        Me.LayoutControlPaymentReceipt.Controls.Add(Me.btnprint)
        Me.LayoutControlPaymentReceipt.Controls.Add(Me.btnSave)
        Me.LayoutControlPaymentReceipt.Controls.Add(Me.btnclear)
        Me.LayoutControlPaymentReceipt.Controls.Add(Me.btnDelete)
        Me.LayoutControlPaymentReceipt.Controls.Add(Me.txtchequeno)
        Me.LayoutControlPaymentReceipt.Controls.Add(Me.cmbBankName)
        Me.LayoutControlPaymentReceipt.Controls.Add(Me.MemoEdit1)
        Me.LayoutControlPaymentReceipt.Controls.Add(Me.txtHeaderName)
        Me.LayoutControlPaymentReceipt.Controls.Add(Me.dateEntrydate)
        Me.LayoutControlPaymentReceipt.Controls.Add(Me.cmbheaderstatus)
        Me.LayoutControlPaymentReceipt.Controls.Add(Me.txtopeningbalance)
        Me.LayoutControlPaymentReceipt.Controls.Add(Me.cmbpaymenttype)
        Me.LayoutControlPaymentReceipt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControlPaymentReceipt.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlPaymentReceipt.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlPaymentReceipt.Name = "LayoutControlPaymentReceipt"
        Me.LayoutControlPaymentReceipt.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(536, 182, 250, 350)
        Me.LayoutControlPaymentReceipt.Root = Me.LayoutControlGroup1
        Me.LayoutControlPaymentReceipt.Size = New System.Drawing.Size(1011, 709)
        Me.LayoutControlPaymentReceipt.TabIndex = 1
        Me.LayoutControlPaymentReceipt.Text = "PaymentReceipt"
        '
        'btn_get
        '
        Me.btn_get.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btn_get.Appearance.Options.UseFont = True
        Me.btn_get.Image = CType(resources.GetObject("btn_get.Image"), System.Drawing.Image)
        Me.btn_get.Location = New System.Drawing.Point(494, 7)
        Me.btn_get.Name = "btn_get"
        Me.btn_get.Size = New System.Drawing.Size(62, 22)
        Me.btn_get.StyleController = Me.LayoutControlPaymentReceipt
        Me.btn_get.TabIndex = 53
        Me.btn_get.Text = "Get "
        '
        'ExpDateCheque
        '
        Me.ExpDateCheque.EditValue = Nothing
        Me.ExpDateCheque.Location = New System.Drawing.Point(610, 89)
        Me.ExpDateCheque.Name = "ExpDateCheque"
        Me.ExpDateCheque.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ExpDateCheque.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ExpDateCheque.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.ExpDateCheque.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Default
        Me.ExpDateCheque.Size = New System.Drawing.Size(171, 20)
        Me.ExpDateCheque.StyleController = Me.LayoutControlPaymentReceipt
        Me.ExpDateCheque.TabIndex = 52
        '
        'cmbcustomerCode
        '
        Me.cmbcustomerCode.Location = New System.Drawing.Point(112, 7)
        Me.cmbcustomerCode.Name = "cmbcustomerCode"
        Me.cmbcustomerCode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.cmbcustomerCode.Properties.Appearance.Options.UseFont = True
        Me.cmbcustomerCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbcustomerCode.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", 10, "Code"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Name", 50, "Name"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MobileNo", "MobileNo", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("HEAD_ID", 10, "HEAD_ID")})
        Me.cmbcustomerCode.Properties.DisplayMember = "Name"
        Me.cmbcustomerCode.Properties.ImmediatePopup = True
        Me.cmbcustomerCode.Properties.NullText = ""
        Me.cmbcustomerCode.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbcustomerCode.Properties.ValidateOnEnterKey = True
        Me.cmbcustomerCode.Properties.ValueMember = "HEAD_ID"
        Me.cmbcustomerCode.Size = New System.Drawing.Size(378, 26)
        Me.cmbcustomerCode.StyleController = Me.LayoutControlPaymentReceipt
        Me.cmbcustomerCode.TabIndex = 51
        '
        'txtbillnetamount
        '
        Me.txtbillnetamount.EditValue = "0.00"
        Me.txtbillnetamount.EnterMoveNextControl = True
        Me.txtbillnetamount.Location = New System.Drawing.Point(393, 37)
        Me.txtbillnetamount.Name = "txtbillnetamount"
        Me.txtbillnetamount.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbillnetamount.Properties.Appearance.Options.UseFont = True
        Me.txtbillnetamount.Properties.Mask.EditMask = "n2"
        Me.txtbillnetamount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtbillnetamount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtbillnetamount.Size = New System.Drawing.Size(256, 22)
        Me.txtbillnetamount.StyleController = Me.LayoutControlPaymentReceipt
        Me.txtbillnetamount.TabIndex = 50
        '
        'txtbillno
        '
        Me.txtbillno.EnterMoveNextControl = True
        Me.txtbillno.Location = New System.Drawing.Point(112, 37)
        Me.txtbillno.Name = "txtbillno"
        Me.txtbillno.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbillno.Properties.Appearance.Options.UseFont = True
        Me.txtbillno.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtbillno.Size = New System.Drawing.Size(213, 22)
        Me.txtbillno.StyleController = Me.LayoutControlPaymentReceipt
        ToolTipTitleItem1.Text = "Ctrl + Enter"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Bill Details"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.txtbillno.SuperTip = SuperToolTip1
        Me.txtbillno.TabIndex = 49
        '
        'GridControlRecieptPay
        '
        Me.GridControlRecieptPay.Location = New System.Drawing.Point(7, 198)
        Me.GridControlRecieptPay.MainView = Me.GridViewRecieptPay
        Me.GridControlRecieptPay.Name = "GridControlRecieptPay"
        Me.GridControlRecieptPay.Size = New System.Drawing.Size(997, 476)
        Me.GridControlRecieptPay.TabIndex = 48
        Me.GridControlRecieptPay.TabStop = False
        Me.GridControlRecieptPay.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewRecieptPay})
        '
        'GridViewRecieptPay
        '
        Me.GridViewRecieptPay.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridViewRecieptPay.Appearance.Row.Options.UseFont = True
        Me.GridViewRecieptPay.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colJ_ID, Me.colHEAD_ID, Me.colDESCRIP, Me.colDR, Me.colCR, Me.colJStatus, Me.colBillNo, Me.colENTRY_DATE, Me.colModified_DATE, Me.colCOID})
        Me.GridViewRecieptPay.GridControl = Me.GridControlRecieptPay
        Me.GridViewRecieptPay.Name = "GridViewRecieptPay"
        Me.GridViewRecieptPay.OptionsBehavior.Editable = False
        Me.GridViewRecieptPay.OptionsView.ShowAutoFilterRow = True
        '
        'colJ_ID
        '
        Me.colJ_ID.FieldName = "J_ID"
        Me.colJ_ID.Name = "colJ_ID"
        '
        'colHEAD_ID
        '
        Me.colHEAD_ID.Caption = "HEAD NAME"
        Me.colHEAD_ID.FieldName = "HEAD_NAME"
        Me.colHEAD_ID.Name = "colHEAD_ID"
        Me.colHEAD_ID.Visible = True
        Me.colHEAD_ID.VisibleIndex = 0
        Me.colHEAD_ID.Width = 162
        '
        'colDESCRIP
        '
        Me.colDESCRIP.Caption = "Description"
        Me.colDESCRIP.FieldName = "DESCRIP"
        Me.colDESCRIP.Name = "colDESCRIP"
        Me.colDESCRIP.Visible = True
        Me.colDESCRIP.VisibleIndex = 1
        Me.colDESCRIP.Width = 268
        '
        'colDR
        '
        Me.colDR.FieldName = "DR"
        Me.colDR.Name = "colDR"
        Me.colDR.Visible = True
        Me.colDR.VisibleIndex = 2
        Me.colDR.Width = 108
        '
        'colCR
        '
        Me.colCR.FieldName = "CR"
        Me.colCR.Name = "colCR"
        Me.colCR.Visible = True
        Me.colCR.VisibleIndex = 3
        Me.colCR.Width = 125
        '
        'colJStatus
        '
        Me.colJStatus.FieldName = "colJStatus"
        Me.colJStatus.Name = "colJStatus"
        '
        'colBillNo
        '
        Me.colBillNo.FieldName = "colBillNo"
        Me.colBillNo.Name = "colBillNo"
        '
        'colENTRY_DATE
        '
        Me.colENTRY_DATE.Caption = "Date"
        Me.colENTRY_DATE.DisplayFormat.FormatString = "dd-MM-yyyy"
        Me.colENTRY_DATE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colENTRY_DATE.FieldName = "ENTRY_DATE"
        Me.colENTRY_DATE.GroupFormat.FormatString = "dd-MM-yyyy"
        Me.colENTRY_DATE.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colENTRY_DATE.Name = "colENTRY_DATE"
        Me.colENTRY_DATE.Visible = True
        Me.colENTRY_DATE.VisibleIndex = 4
        Me.colENTRY_DATE.Width = 135
        '
        'colModified_DATE
        '
        Me.colModified_DATE.FieldName = "colModified_DATE"
        Me.colModified_DATE.Name = "colModified_DATE"
        '
        'colCOID
        '
        Me.colCOID.FieldName = "colCOID"
        Me.colCOID.Name = "colCOID"
        '
        'btnprint
        '
        Me.btnprint.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnprint.Appearance.Options.UseFont = True
        Me.btnprint.Location = New System.Drawing.Point(958, 680)
        Me.btnprint.Name = "btnprint"
        Me.btnprint.Size = New System.Drawing.Size(46, 22)
        Me.btnprint.StyleController = Me.LayoutControlPaymentReceipt
        Me.btnprint.TabIndex = 46
        Me.btnprint.Text = "Print"
        '
        'btnSave
        '
        Me.btnSave.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Appearance.Options.UseFont = True
        Me.btnSave.Location = New System.Drawing.Point(788, 680)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(49, 22)
        Me.btnSave.StyleController = Me.LayoutControlPaymentReceipt
        Me.btnSave.TabIndex = 45
        Me.btnSave.Text = "Save"
        '
        'btnclear
        '
        Me.btnclear.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnclear.Appearance.Options.UseFont = True
        Me.btnclear.Location = New System.Drawing.Point(903, 680)
        Me.btnclear.Name = "btnclear"
        Me.btnclear.Size = New System.Drawing.Size(51, 22)
        Me.btnclear.StyleController = Me.LayoutControlPaymentReceipt
        Me.btnclear.TabIndex = 45
        Me.btnclear.Text = "Clear"
        '
        'btnDelete
        '
        Me.btnDelete.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.Appearance.Options.UseFont = True
        Me.btnDelete.Location = New System.Drawing.Point(841, 680)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(58, 22)
        Me.btnDelete.StyleController = Me.LayoutControlPaymentReceipt
        Me.btnDelete.TabIndex = 44
        Me.btnDelete.Text = "Delete"
        '
        'txtchequeno
        '
        Me.txtchequeno.EnterMoveNextControl = True
        Me.txtchequeno.Location = New System.Drawing.Point(861, 89)
        Me.txtchequeno.Name = "txtchequeno"
        Me.txtchequeno.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtchequeno.Properties.Appearance.Options.UseFont = True
        Me.txtchequeno.Size = New System.Drawing.Size(143, 22)
        Me.txtchequeno.StyleController = Me.LayoutControlPaymentReceipt
        Me.txtchequeno.TabIndex = 43
        '
        'cmbBankName
        '
        Me.cmbBankName.EnterMoveNextControl = True
        Me.cmbBankName.Location = New System.Drawing.Point(112, 89)
        Me.cmbBankName.Name = "cmbBankName"
        Me.cmbBankName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBankName.Properties.Appearance.Options.UseFont = True
        Me.cmbBankName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBankName.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Head_Name", "Bank"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Head_ID", "Head_ID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default])})
        Me.cmbBankName.Properties.NullText = ""
        Me.cmbBankName.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cmbBankName.Size = New System.Drawing.Size(389, 22)
        Me.cmbBankName.StyleController = Me.LayoutControlPaymentReceipt
        Me.cmbBankName.TabIndex = 11
        '
        'MemoEdit1
        '
        Me.MemoEdit1.EnterMoveNextControl = True
        Me.MemoEdit1.Location = New System.Drawing.Point(112, 115)
        Me.MemoEdit1.Name = "MemoEdit1"
        Me.MemoEdit1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MemoEdit1.Properties.Appearance.Options.UseFont = True
        Me.MemoEdit1.Size = New System.Drawing.Size(892, 71)
        Me.MemoEdit1.StyleController = Me.LayoutControlPaymentReceipt
        Me.MemoEdit1.TabIndex = 41
        '
        'txtHeaderName
        '
        Me.txtHeaderName.Location = New System.Drawing.Point(665, 7)
        Me.txtHeaderName.Name = "txtHeaderName"
        Me.txtHeaderName.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHeaderName.Properties.Appearance.Options.UseFont = True
        Me.txtHeaderName.Properties.ReadOnly = True
        Me.txtHeaderName.Size = New System.Drawing.Size(339, 22)
        Me.txtHeaderName.StyleController = Me.LayoutControlPaymentReceipt
        Me.txtHeaderName.TabIndex = 5
        Me.txtHeaderName.TabStop = False
        '
        'cmbheaderstatus
        '
        Me.cmbheaderstatus.Location = New System.Drawing.Point(544, 31)
        Me.cmbheaderstatus.Name = "cmbheaderstatus"
        Me.cmbheaderstatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbheaderstatus.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Receipt", "CR", 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Payment", "DR", 1)})
        Me.cmbheaderstatus.Size = New System.Drawing.Size(290, 20)
        Me.cmbheaderstatus.StyleController = Me.LayoutControlPaymentReceipt
        Me.cmbheaderstatus.TabIndex = 11
        '
        'txtopeningbalance
        '
        Me.txtopeningbalance.EditValue = "0.00"
        Me.txtopeningbalance.EnterMoveNextControl = True
        Me.txtopeningbalance.Location = New System.Drawing.Point(758, 37)
        Me.txtopeningbalance.Name = "txtopeningbalance"
        Me.txtopeningbalance.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtopeningbalance.Properties.Appearance.Options.UseFont = True
        Me.txtopeningbalance.Properties.Mask.EditMask = "n2"
        Me.txtopeningbalance.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtopeningbalance.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtopeningbalance.Size = New System.Drawing.Size(246, 22)
        Me.txtopeningbalance.StyleController = Me.LayoutControlPaymentReceipt
        Me.txtopeningbalance.TabIndex = 6
        '
        'cmbpaymenttype
        '
        Me.cmbpaymenttype.EnterMoveNextControl = True
        Me.cmbpaymenttype.Location = New System.Drawing.Point(757, 63)
        Me.cmbpaymenttype.Name = "cmbpaymenttype"
        Me.cmbpaymenttype.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbpaymenttype.Properties.Appearance.Options.UseFont = True
        Me.cmbpaymenttype.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbpaymenttype.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Cheque", "CH", -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Cash", "CA", -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("RFT", "RF", -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Credit Card", "CC", -1)})
        Me.cmbpaymenttype.Size = New System.Drawing.Size(247, 22)
        Me.cmbpaymenttype.StyleController = Me.LayoutControlPaymentReceipt
        Me.cmbpaymenttype.TabIndex = 42
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cmbheaderstatus
        Me.LayoutControlItem3.CustomizationFormText = "Payment/Receipt :"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(445, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(386, 24)
        Me.LayoutControlItem3.Text = "Payment/Receipt :"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(89, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem5.Control = Me.txtHeaderName
        Me.LayoutControlItem5.CustomizationFormText = "Supplier Name :"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(553, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(448, 30)
        Me.LayoutControlItem5.Text = "Customer Name:"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(102, 16)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem9.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem9.Control = Me.btnDelete
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(834, 673)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(62, 26)
        Me.LayoutControlItem9.Text = "LayoutControlItem9"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem10.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem10.Control = Me.btnclear
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(896, 673)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(55, 26)
        Me.LayoutControlItem10.Text = "LayoutControlItem10"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmptySpaceItem2.AppearanceItemCaption.Options.UseFont = True
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 673)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(781, 26)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.CustomizationFormText = "SimpleSeparator1"
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 183)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(1001, 8)
        Me.SimpleSeparator1.Spacing = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.SimpleSeparator1.Text = "SimpleSeparator1"
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem12.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem12.Control = Me.btnSave
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(781, 673)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(53, 26)
        Me.LayoutControlItem12.Text = "LayoutControlItem12"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextToControlDistance = 0
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem13.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem13.Control = Me.btnprint
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem13"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(951, 673)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(50, 26)
        Me.LayoutControlItem13.Text = "LayoutControlItem13"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextToControlDistance = 0
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem8.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem8.Control = Me.cmbBankName
        Me.LayoutControlItem8.CustomizationFormText = "Bank :"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 82)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(498, 26)
        Me.LayoutControlItem8.Text = "Bank :"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(102, 16)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem6.Control = Me.MemoEdit1
        Me.LayoutControlItem6.CustomizationFormText = "Remarks :"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 108)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(1001, 75)
        Me.LayoutControlItem6.Text = "Remarks :"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(102, 16)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.GridControlRecieptPay
        Me.LayoutControlItem15.CustomizationFormText = "LayoutControlItem15"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 191)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(1001, 480)
        Me.LayoutControlItem15.Text = "LayoutControlItem15"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextToControlDistance = 0
        Me.LayoutControlItem15.TextVisible = False
        '
        'SimpleSeparator2
        '
        Me.SimpleSeparator2.AllowHotTrack = False
        Me.SimpleSeparator2.CustomizationFormText = "SimpleSeparator2"
        Me.SimpleSeparator2.Location = New System.Drawing.Point(0, 671)
        Me.SimpleSeparator2.Name = "SimpleSeparator2"
        Me.SimpleSeparator2.Size = New System.Drawing.Size(1001, 2)
        Me.SimpleSeparator2.Text = "SimpleSeparator2"
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem16.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem16.Control = Me.txtbillno
        Me.LayoutControlItem16.CustomizationFormText = "Bill No:"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(322, 26)
        Me.LayoutControlItem16.Text = "Bill No:"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(102, 16)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.txtbillnetamount
        Me.LayoutControlItem17.CustomizationFormText = "Bill Amount :"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(322, 30)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(324, 26)
        Me.LayoutControlItem17.Text = "Bill Amount :"
        Me.LayoutControlItem17.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(59, 13)
        Me.LayoutControlItem17.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.Control = Me.txtopeningbalance
        Me.LayoutControlItem2.CustomizationFormText = "Payment :"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(646, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(355, 26)
        Me.LayoutControlItem2.Text = "Payment :"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(102, 16)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem7.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem7.Control = Me.cmbpaymenttype
        Me.LayoutControlItem7.CustomizationFormText = "Payment Type :"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(645, 56)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(356, 26)
        Me.LayoutControlItem7.Text = "Payment Type :"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(102, 16)
        '
        'LayoutControlItemCheque
        '
        Me.LayoutControlItemCheque.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItemCheque.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItemCheque.Control = Me.txtchequeno
        Me.LayoutControlItemCheque.CustomizationFormText = "Cheque No :"
        Me.LayoutControlItemCheque.Location = New System.Drawing.Point(778, 82)
        Me.LayoutControlItemCheque.Name = "LayoutControlItemCheque"
        Me.LayoutControlItemCheque.Size = New System.Drawing.Size(223, 26)
        Me.LayoutControlItemCheque.Text = "Cheque No :"
        Me.LayoutControlItemCheque.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemCheque.TextSize = New System.Drawing.Size(71, 16)
        Me.LayoutControlItemCheque.TextToControlDistance = 5
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 9.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem18.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem18.Control = Me.cmbcustomerCode
        Me.LayoutControlItem18.CustomizationFormText = "Customer Code :"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(487, 30)
        Me.LayoutControlItem18.Text = "Customer Code :"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(102, 14)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.ExpDateCheque
        Me.LayoutControlItem1.CustomizationFormText = "Cheque Date :"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(498, 82)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(280, 26)
        Me.LayoutControlItem1.Text = "Cheque Date :"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.btn_get
        Me.LayoutControlItem14.CustomizationFormText = "LayoutControlItem14"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(487, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(66, 30)
        Me.LayoutControlItem14.Text = "LayoutControlItem14"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextToControlDistance = 0
        Me.LayoutControlItem14.TextVisible = False
        '
        'RepositoryItemImageComboBoxType
        '
        Me.RepositoryItemImageComboBoxType.AutoHeight = False
        Me.RepositoryItemImageComboBoxType.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBoxType.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Supplier", "SU", 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Customer", "CU", 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Staff", "ST", 2)})
        Me.RepositoryItemImageComboBoxType.Name = "RepositoryItemImageComboBoxType"
        Me.RepositoryItemImageComboBoxType.SmallImages = Me.ImageCollectionPaymode
        '
        'ImageCollectionPaymode
        '
        Me.ImageCollectionPaymode.ImageStream = CType(resources.GetObject("ImageCollectionPaymode.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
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
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Mobile No"
        Me.GridColumn2.FieldName = "MobileNo"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 2
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Type"
        Me.GridColumn4.ColumnEdit = Me.RepositoryItemImageComboBoxType
        Me.GridColumn4.FieldName = "Type"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        '
        'ImageCollectionHeaderStatus
        '
        Me.ImageCollectionHeaderStatus.ImageStream = CType(resources.GetObject("ImageCollectionHeaderStatus.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(290, 24)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(174, 24)
        Me.LayoutControlItem11.Text = "Header Status :"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(87, 13)
        Me.LayoutControlItem11.TextToControlDistance = 5
        '
        'frmPaymentReceipt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1011, 709)
        Me.Controls.Add(Me.LayoutControlPaymentReceipt)
        Me.Name = "frmPaymentReceipt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Customer Bill Collection"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateEntrydate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateEntrydate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlPaymentReceipt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControlPaymentReceipt.ResumeLayout(False)
        CType(Me.ExpDateCheque.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExpDateCheque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbcustomerCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbillnetamount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbillno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlRecieptPay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewRecieptPay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtchequeno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBankName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHeaderName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbheaderstatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtopeningbalance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbpaymenttype.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCheque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBoxType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollectionPaymode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollectionHeaderStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dateEntrydate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LayoutControlPaymentReceipt As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents txtbillnetamount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtbillno As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents GridControlRecieptPay As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewRecieptPay As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colJ_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHEAD_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDESCRIP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colJStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBillNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colENTRY_DATE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colModified_DATE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCOID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnprint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnclear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtchequeno As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbBankName As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents MemoEdit1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtHeaderName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbheaderstatus As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents txtopeningbalance As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbpaymenttype As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleSeparator2 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItemCheque As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RepositoryItemImageComboBoxType As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents ImageCollectionPaymode As DevExpress.Utils.ImageCollection
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ImageCollectionHeaderStatus As DevExpress.Utils.ImageCollection
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmbcustomerCode As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ExpDateCheque As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btn_get As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
End Class
