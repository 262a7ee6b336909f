Partial Class frmSupplierProfile
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.LayoutControl4 = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.txtRollNo = New DevExpress.XtraEditors.TextEdit()
        Me.chkAuto = New DevExpress.XtraEditors.CheckEdit()
        Me.txtcompanyName = New DevExpress.XtraEditors.TextEdit()
        Me.txtsupplierName = New DevExpress.XtraEditors.TextEdit()
        Me.dteJoining = New DevExpress.XtraEditors.DateEdit()
        Me.cmbStatus = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.txtTinNo = New DevExpress.XtraEditors.TextEdit()
        Me.cmbCountry = New DevExpress.XtraEditors.LookUpEdit()
        Me.cmbState = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtPhoneNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtMobileNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtAddress = New DevExpress.XtraEditors.MemoEdit()
        Me.picsupplierphotos = New DevExpress.XtraEditors.PictureEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.btnImport = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutCompanyName = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SupplierName = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DateOfJoin = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Status = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Country = New DevExpress.XtraLayout.LayoutControlItem()
        Me.State = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PhoneNo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.MobileNo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Address = New DevExpress.XtraLayout.LayoutControlItem()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.txtHeaderName = New DevExpress.XtraEditors.TextEdit()
        Me.txtopeningbalance = New DevExpress.XtraEditors.TextEdit()
        Me.cmbheaderstatus = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.txtCreditLimit = New DevExpress.XtraEditors.TextEdit()
        Me.dateEntrydate = New DevExpress.XtraEditors.DateEdit()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.txtNote = New DevExpress.XtraEditors.MemoEdit()
        Me.GridControlSupplier = New DevExpress.XtraGrid.GridControl()
        Me.GridViewSupplier = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        Me.LayoutControl4.SuspendLayout()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage3.SuspendLayout()
        Me.LayoutControl2.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainerControl1: the entry fields on top, the saved suppliers below
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Horizontal = False
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.LayoutControl4)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.GridControlSupplier)
        Me.SplitContainerControl1.Size = New System.Drawing.Size(760, 600)
        Me.SplitContainerControl1.SplitterPosition = 325
        Me.SplitContainerControl1.TabIndex = 0
        '
        'LayoutControl4
        '
        Me.LayoutControl4.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtRollNo, Me.chkAuto, Me.txtcompanyName, Me.txtsupplierName, Me.dteJoining, Me.cmbStatus, Me.txtTinNo, Me.cmbCountry, Me.cmbState, Me.txtPhoneNo, Me.txtMobileNo, Me.txtAddress, Me.picsupplierphotos, Me.LabelControl5, Me.XtraTabControl1, Me.btnSave, Me.btnDelete, Me.btnClear, Me.btnImport})
        Me.LayoutControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl4.Name = "LayoutControl4"
        Me.LayoutControl4.Root = Me.LayoutControlGroup7
        Me.LayoutControl4.TabIndex = 0
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem17, Me.LayoutCompanyName, Me.SupplierName, Me.DateOfJoin, Me.Status, Me.LayoutControlItem29, Me.Country, Me.State, Me.PhoneNo, Me.MobileNo, Me.Address})
        '
        'Left column: code, company and supplier names, joining date, status, TIN
        '
        Me.txtRollNo.Location = New System.Drawing.Point(115, 12)
        Me.txtRollNo.Name = "txtRollNo"
        Me.txtRollNo.Size = New System.Drawing.Size(120, 20)
        Me.txtRollNo.TabIndex = 0
        Me.chkAuto.Location = New System.Drawing.Point(245, 12)
        Me.chkAuto.Name = "chkAuto"
        Me.chkAuto.Properties.Caption = "Auto Code"
        Me.chkAuto.Size = New System.Drawing.Size(80, 20)
        Me.chkAuto.TabIndex = 1
        Me.txtcompanyName.Location = New System.Drawing.Point(115, 40)
        Me.txtcompanyName.Name = "txtcompanyName"
        Me.txtcompanyName.Size = New System.Drawing.Size(200, 20)
        Me.txtcompanyName.TabIndex = 2
        Me.txtsupplierName.Location = New System.Drawing.Point(115, 68)
        Me.txtsupplierName.Name = "txtsupplierName"
        Me.txtsupplierName.Size = New System.Drawing.Size(200, 20)
        Me.txtsupplierName.TabIndex = 3
        Me.dteJoining.Location = New System.Drawing.Point(115, 96)
        Me.dteJoining.Name = "dteJoining"
        Me.dteJoining.Size = New System.Drawing.Size(200, 20)
        Me.dteJoining.TabIndex = 4
        Me.cmbStatus.Location = New System.Drawing.Point(115, 124)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Active", "A", -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Inactive", "I", -1)})
        Me.cmbStatus.Size = New System.Drawing.Size(200, 20)
        Me.cmbStatus.TabIndex = 5
        Me.txtTinNo.Location = New System.Drawing.Point(115, 152)
        Me.txtTinNo.Name = "txtTinNo"
        Me.txtTinNo.Size = New System.Drawing.Size(200, 20)
        Me.txtTinNo.TabIndex = 6
        '
        'Right column: country, state, phones, address
        '
        Me.cmbCountry.Location = New System.Drawing.Point(445, 12)
        Me.cmbCountry.Name = "cmbCountry"
        Me.cmbCountry.Properties.DisplayMember = "C_Countryname"
        Me.cmbCountry.Properties.NullText = ""
        Me.cmbCountry.Properties.ValueMember = "C_ID"
        Me.cmbCountry.Size = New System.Drawing.Size(185, 20)
        Me.cmbCountry.TabIndex = 7
        Me.cmbState.Location = New System.Drawing.Point(445, 40)
        Me.cmbState.Name = "cmbState"
        Me.cmbState.Properties.DisplayMember = "St_Statename"
        Me.cmbState.Properties.NullText = ""
        Me.cmbState.Properties.ValueMember = "St_ID"
        Me.cmbState.Size = New System.Drawing.Size(185, 20)
        Me.cmbState.TabIndex = 8
        Me.txtPhoneNo.Location = New System.Drawing.Point(445, 68)
        Me.txtPhoneNo.Name = "txtPhoneNo"
        Me.txtPhoneNo.Size = New System.Drawing.Size(185, 20)
        Me.txtPhoneNo.TabIndex = 9
        Me.txtMobileNo.Location = New System.Drawing.Point(445, 96)
        Me.txtMobileNo.Name = "txtMobileNo"
        Me.txtMobileNo.Size = New System.Drawing.Size(185, 20)
        Me.txtMobileNo.TabIndex = 10
        Me.txtAddress.Location = New System.Drawing.Point(445, 124)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(185, 48)
        Me.txtAddress.TabIndex = 11
        '
        'Photo and the action buttons at the right
        '
        Me.picsupplierphotos.Location = New System.Drawing.Point(645, 12)
        Me.picsupplierphotos.Name = "picsupplierphotos"
        Me.picsupplierphotos.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.picsupplierphotos.Size = New System.Drawing.Size(105, 120)
        Me.picsupplierphotos.TabStop = False
        Me.LabelControl5.Location = New System.Drawing.Point(645, 136)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(105, 16)
        Me.LabelControl5.Text = "Photo"
        Me.btnSave.Location = New System.Drawing.Point(645, 184)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(105, 26)
        Me.btnSave.TabIndex = 13
        Me.btnSave.Text = "Save"
        Me.btnDelete.Location = New System.Drawing.Point(645, 216)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(105, 26)
        Me.btnDelete.TabIndex = 14
        Me.btnDelete.Text = "Delete"
        Me.btnClear.Location = New System.Drawing.Point(645, 248)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(105, 26)
        Me.btnClear.TabIndex = 15
        Me.btnClear.Text = "Clear"
        Me.btnImport.Location = New System.Drawing.Point(645, 280)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(105, 26)
        Me.btnImport.TabIndex = 16
        Me.btnImport.Text = "Import"
        '
        'Captions drawn beside the editors
        '
        Me.LayoutControlItem17.Control = Me.txtRollNo
        Me.LayoutControlItem17.Text = "Supplier Code :"
        Me.LayoutCompanyName.Control = Me.txtcompanyName
        Me.LayoutCompanyName.Text = "Company Name :"
        Me.SupplierName.Control = Me.txtsupplierName
        Me.SupplierName.Text = "Supplier Name :"
        Me.DateOfJoin.Control = Me.dteJoining
        Me.DateOfJoin.Text = "Date Of Joining :"
        Me.Status.Control = Me.cmbStatus
        Me.Status.Text = "Status :"
        Me.LayoutControlItem29.Control = Me.txtTinNo
        Me.LayoutControlItem29.Text = "TIN No :"
        Me.Country.Control = Me.cmbCountry
        Me.Country.Text = "Country :"
        Me.State.Control = Me.cmbState
        Me.State.Text = "State :"
        Me.PhoneNo.Control = Me.txtPhoneNo
        Me.PhoneNo.Text = "Phone No :"
        Me.MobileNo.Control = Me.txtMobileNo
        Me.MobileNo.Text = "Mobile No :"
        Me.Address.Control = Me.txtAddress
        Me.Address.Text = "Address :"
        For Each item As DevExpress.XtraLayout.BaseLayoutItem In Me.LayoutControlGroup7.Items
            item.TextSize = New System.Drawing.Size(100, 13)
        Next
        '
        'XtraTabControl1: the account header and the note
        '
        Me.XtraTabControl1.Location = New System.Drawing.Point(10, 184)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.Size = New System.Drawing.Size(620, 122)
        Me.XtraTabControl1.TabIndex = 12
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage3, Me.XtraTabPage2})
        Me.XtraTabPage3.Controls.Add(Me.LayoutControl2)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Text = "Accounts"
        Me.XtraTabPage2.Controls.Add(Me.txtNote)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Text = "Note"
        Me.txtNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNote.Name = "txtNote"
        '
        'LayoutControl2: account header name, opening balance, Dr/Cr, credit limit, entry date
        '
        Me.LayoutControl2.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtHeaderName, Me.txtopeningbalance, Me.cmbheaderstatus, Me.txtCreditLimit, Me.dateEntrydate})
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.Root = Me.LayoutControlGroup4
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12})
        Me.txtHeaderName.Location = New System.Drawing.Point(110, 8)
        Me.txtHeaderName.Name = "txtHeaderName"
        Me.txtHeaderName.Size = New System.Drawing.Size(190, 20)
        Me.txtHeaderName.TabIndex = 0
        Me.txtopeningbalance.Location = New System.Drawing.Point(110, 34)
        Me.txtopeningbalance.Name = "txtopeningbalance"
        Me.txtopeningbalance.Size = New System.Drawing.Size(190, 20)
        Me.txtopeningbalance.TabIndex = 1
        Me.cmbheaderstatus.Location = New System.Drawing.Point(110, 60)
        Me.cmbheaderstatus.Name = "cmbheaderstatus"
        Me.cmbheaderstatus.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Debit", "DR", -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Credit", "CR", -1)})
        Me.cmbheaderstatus.Size = New System.Drawing.Size(190, 20)
        Me.cmbheaderstatus.TabIndex = 2
        Me.txtCreditLimit.Location = New System.Drawing.Point(415, 8)
        Me.txtCreditLimit.Name = "txtCreditLimit"
        Me.txtCreditLimit.Size = New System.Drawing.Size(180, 20)
        Me.txtCreditLimit.TabIndex = 3
        Me.dateEntrydate.Location = New System.Drawing.Point(415, 34)
        Me.dateEntrydate.Name = "dateEntrydate"
        Me.dateEntrydate.Size = New System.Drawing.Size(180, 20)
        Me.dateEntrydate.TabIndex = 4
        Me.LayoutControlItem8.Control = Me.txtHeaderName
        Me.LayoutControlItem8.Text = "Header Name :"
        Me.LayoutControlItem9.Control = Me.txtopeningbalance
        Me.LayoutControlItem9.Text = "Opening Balance :"
        Me.LayoutControlItem10.Control = Me.cmbheaderstatus
        Me.LayoutControlItem10.Text = "Dr / Cr :"
        Me.LayoutControlItem11.Control = Me.txtCreditLimit
        Me.LayoutControlItem11.Text = "Credit Limit :"
        Me.LayoutControlItem12.Control = Me.dateEntrydate
        Me.LayoutControlItem12.Text = "Entry Date :"
        For Each item As DevExpress.XtraLayout.BaseLayoutItem In Me.LayoutControlGroup4.Items
            item.TextSize = New System.Drawing.Size(95, 13)
        Next
        '
        'GridControlSupplier: the saved suppliers; a click on a row loads it
        '
        Me.GridControlSupplier.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlSupplier.MainView = Me.GridViewSupplier
        Me.GridControlSupplier.Name = "GridControlSupplier"
        Me.GridControlSupplier.TabIndex = 0
        Me.GridControlSupplier.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewSupplier})
        Me.GridViewSupplier.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5})
        Me.GridViewSupplier.GridControl = Me.GridControlSupplier
        Me.GridViewSupplier.Name = "GridViewSupplier"
        Me.GridViewSupplier.OptionsBehavior.Editable = False
        Me.GridViewSupplier.OptionsView.ShowGroupPanel = False
        Me.GridColumn1.Caption = "S_ID"
        Me.GridColumn1.FieldName = "S_ID"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn2.Caption = "Code"
        Me.GridColumn2.FieldName = "S_Code"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        Me.GridColumn3.Caption = "Company Name"
        Me.GridColumn3.FieldName = "C_CompanyName"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 1
        Me.GridColumn4.Caption = "Supplier Name"
        Me.GridColumn4.FieldName = "S_SupplierName"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 2
        Me.GridColumn5.Caption = "Mobile No"
        Me.GridColumn5.FieldName = "S_MobileNo"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 3
        '
        'frmSupplierProfile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 600)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.KeyPreview = True
        Me.Name = "frmSupplierProfile"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Supplier Profile"
        AddHandler btnSave.Click, AddressOf btnSave_Click : AddHandler btnClear.Click, AddressOf btnClear_Click : AddHandler btnDelete.Click, AddressOf btnDelete_Click : AddHandler btnImport.Click, AddressOf btnImport_Click
        AddHandler GridControlSupplier.MouseClick, AddressOf GridControlSupplier_MouseClick : AddHandler chkAuto.CheckedChanged, AddressOf chkAuto_CheckedChanged
        AddHandler txtcompanyName.EditValueChanged, AddressOf txtcompanyName_EditValueChanged : AddHandler txtcompanyName.EnabledChanged, AddressOf txtcompanyName_EnabledChanged
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        Me.SplitContainerControl1.ResumeLayout(False)
        Me.LayoutControl4.ResumeLayout(False)
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage3.ResumeLayout(False)
        Me.LayoutControl2.ResumeLayout(False)
        Me.XtraTabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
