<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClientPosMdi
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
        Me.components = New System.ComponentModel.Container()
        Me.AlertControlClient = New DevExpress.XtraBars.Alerter.AlertControl(Me.components)
        Me.ImageCollectionClient = New DevExpress.Utils.ImageCollection(Me.components)
        Me.lblErrorCaption = New DevExpress.XtraEditors.LabelControl()
        CType(Me.ImageCollectionClient, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImageCollectionClient
        '
        Me.ImageCollectionClient.Images.SetKeyName(0, "close-16x16.png")
        Me.ImageCollectionClient.Images.SetKeyName(1, "State_Validation_Valid.png")
        '
        'lblErrorCaption
        '
        Me.lblErrorCaption.AutoSize = False
        Me.lblErrorCaption.BackColor = System.Drawing.Color.Red
        Me.lblErrorCaption.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblErrorCaption.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.lblErrorCaption.ForeColor = System.Drawing.Color.White
        Me.lblErrorCaption.Location = New System.Drawing.Point(0, 0)
        Me.lblErrorCaption.Name = "lblErrorCaption"
        Me.lblErrorCaption.Size = New System.Drawing.Size(800, 32)
        Me.lblErrorCaption.TabIndex = 0
        Me.lblErrorCaption.Text = "Counter Is Closed"
        Me.lblErrorCaption.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblErrorCaption.Visible = False
        '
        'ClientPosMdi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 500)
        Me.Controls.Add(Me.lblErrorCaption)
        Me.Name = "ClientPosMdi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Client POS"
        CType(Me.ImageCollectionClient, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AlertControlClient As DevExpress.XtraBars.Alerter.AlertControl
    Friend WithEvents ImageCollectionClient As DevExpress.Utils.ImageCollection
    Friend WithEvents lblErrorCaption As DevExpress.XtraEditors.LabelControl
End Class
