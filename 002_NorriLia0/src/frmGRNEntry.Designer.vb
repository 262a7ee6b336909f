<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGRNEntry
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.DateGRN = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbsupplier = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtbillno = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.DatePurchase = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtbasicrate = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtdiscountpercentage = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtdiscountamt = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txttotalbillamount = New DevExpress.XtraEditors.TextEdit()
        Me.ChkCForm = New DevExpress.XtraEditors.CheckEdit()
        Me.btnOk = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExit = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.DateGRN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbsupplier.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbillno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DatePurchase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbasicrate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdiscountpercentage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdiscountamt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttotalbillamount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkCForm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(12, 15)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(110, 20)
        Me.LabelControl1.Text = "GRN Date :"
        '
        'DateGRN
        '
        Me.DateGRN.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.DateGRN.Properties.Appearance.Options.UseFont = True
        Me.DateGRN.Location = New System.Drawing.Point(168, 12)
        Me.DateGRN.Name = "DateGRN"
        Me.DateGRN.Size = New System.Drawing.Size(180, 26)
        Me.DateGRN.TabIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(12, 51)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(110, 20)
        Me.LabelControl2.Text = "Supplier :"
        '
        'cmbsupplier
        '
        Me.cmbsupplier.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.cmbsupplier.Properties.Appearance.Options.UseFont = True
        Me.cmbsupplier.Properties.DisplayMember = "S_SupplierName"
        Me.cmbsupplier.Properties.ValueMember = "S_ID"
        Me.cmbsupplier.Properties.NullText = ""
        Me.cmbsupplier.Location = New System.Drawing.Point(168, 48)
        Me.cmbsupplier.Name = "cmbsupplier"
        Me.cmbsupplier.Size = New System.Drawing.Size(180, 26)
        Me.cmbsupplier.TabIndex = 1
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(12, 87)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(110, 20)
        Me.LabelControl3.Text = "Bill No :"
        '
        'txtbillno
        '
        Me.txtbillno.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txtbillno.Properties.Appearance.Options.UseFont = True
        Me.txtbillno.Location = New System.Drawing.Point(168, 84)
        Me.txtbillno.Name = "txtbillno"
        Me.txtbillno.Size = New System.Drawing.Size(180, 26)
        Me.txtbillno.TabIndex = 2
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(12, 123)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(110, 20)
        Me.LabelControl4.Text = "Purchase Date :"
        '
        'DatePurchase
        '
        Me.DatePurchase.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.DatePurchase.Properties.Appearance.Options.UseFont = True
        Me.DatePurchase.Location = New System.Drawing.Point(168, 120)
        Me.DatePurchase.Name = "DatePurchase"
        Me.DatePurchase.Size = New System.Drawing.Size(180, 26)
        Me.DatePurchase.TabIndex = 3
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(12, 159)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(110, 20)
        Me.LabelControl5.Text = "Basic Amount :"
        '
        'txtbasicrate
        '
        Me.txtbasicrate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txtbasicrate.Properties.Appearance.Options.UseFont = True
        Me.txtbasicrate.Properties.Mask.EditMask = "n2"
        Me.txtbasicrate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtbasicrate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtbasicrate.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtbasicrate.Location = New System.Drawing.Point(168, 156)
        Me.txtbasicrate.Name = "txtbasicrate"
        Me.txtbasicrate.Size = New System.Drawing.Size(180, 26)
        Me.txtbasicrate.TabIndex = 4
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(12, 195)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(110, 20)
        Me.LabelControl6.Text = "Discount % :"
        '
        'txtdiscountpercentage
        '
        Me.txtdiscountpercentage.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txtdiscountpercentage.Properties.Appearance.Options.UseFont = True
        Me.txtdiscountpercentage.Properties.Mask.EditMask = "n2"
        Me.txtdiscountpercentage.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtdiscountpercentage.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtdiscountpercentage.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtdiscountpercentage.Location = New System.Drawing.Point(168, 192)
        Me.txtdiscountpercentage.Name = "txtdiscountpercentage"
        Me.txtdiscountpercentage.Size = New System.Drawing.Size(180, 26)
        Me.txtdiscountpercentage.TabIndex = 5
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(12, 231)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(110, 20)
        Me.LabelControl7.Text = "Discount Amount :"
        '
        'txtdiscountamt
        '
        Me.txtdiscountamt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txtdiscountamt.Properties.Appearance.Options.UseFont = True
        Me.txtdiscountamt.Properties.Mask.EditMask = "n2"
        Me.txtdiscountamt.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtdiscountamt.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtdiscountamt.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtdiscountamt.Location = New System.Drawing.Point(168, 228)
        Me.txtdiscountamt.Name = "txtdiscountamt"
        Me.txtdiscountamt.Size = New System.Drawing.Size(180, 26)
        Me.txtdiscountamt.TabIndex = 6
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(12, 267)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(110, 20)
        Me.LabelControl8.Text = "Bill Amount :"
        '
        'txttotalbillamount
        '
        Me.txttotalbillamount.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txttotalbillamount.Properties.Appearance.Options.UseFont = True
        Me.txttotalbillamount.Properties.Mask.EditMask = "n2"
        Me.txttotalbillamount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txttotalbillamount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txttotalbillamount.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txttotalbillamount.Location = New System.Drawing.Point(168, 264)
        Me.txttotalbillamount.Name = "txttotalbillamount"
        Me.txttotalbillamount.Size = New System.Drawing.Size(180, 26)
        Me.txttotalbillamount.TabIndex = 7
        '
        'ChkCForm
        '
        Me.ChkCForm.Properties.Caption = "C Form"
        Me.ChkCForm.Location = New System.Drawing.Point(166, 300)
        Me.ChkCForm.Name = "ChkCForm"
        Me.ChkCForm.Size = New System.Drawing.Size(180, 24)
        Me.ChkCForm.TabIndex = 8
        '
        'btnOk
        '
        Me.btnOk.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnOk.Appearance.Options.UseFont = True
        Me.btnOk.Location = New System.Drawing.Point(162, 346)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(90, 28)
        Me.btnOk.TabIndex = 9
        Me.btnOk.Text = "Ok"
        '
        'btnExit
        '
        Me.btnExit.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnExit.Appearance.Options.UseFont = True
        Me.btnExit.Location = New System.Drawing.Point(258, 346)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(90, 28)
        Me.btnExit.TabIndex = 10
        Me.btnExit.Text = "Cancel"
        '
        'frmGRNEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(360, 390)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.ChkCForm)
        Me.Controls.Add(Me.txttotalbillamount)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.txtdiscountamt)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.txtdiscountpercentage)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.txtbasicrate)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.DatePurchase)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.txtbillno)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.cmbsupplier)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.DateGRN)
        Me.Controls.Add(Me.LabelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "frmGRNEntry"
        Me.Text = "Purchase Bill"
        CType(Me.ChkCForm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttotalbillamount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdiscountamt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdiscountpercentage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbasicrate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DatePurchase.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbillno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbsupplier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateGRN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateGRN As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbsupplier As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtbillno As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatePurchase As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtbasicrate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtdiscountpercentage As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtdiscountamt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txttotalbillamount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ChkCForm As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnOk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExit As DevExpress.XtraEditors.SimpleButton
End Class
