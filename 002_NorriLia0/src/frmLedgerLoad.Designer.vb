<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLedgerLoad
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
        Me.dateEntry = New DevExpress.XtraEditors.DateEdit()
        Me.btnFind = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControlLedger = New DevExpress.XtraGrid.GridControl()
        Me.GridViewLedger = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnOk = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExit = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.dateEntry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlLedger, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewLedger, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(12, 15)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(110, 20)
        Me.LabelControl1.Text = "Entry Date :"
        '
        'dateEntry
        '
        Me.dateEntry.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.dateEntry.Properties.Appearance.Options.UseFont = True
        Me.dateEntry.Location = New System.Drawing.Point(128, 12)
        Me.dateEntry.Name = "dateEntry"
        Me.dateEntry.Size = New System.Drawing.Size(150, 26)
        Me.dateEntry.TabIndex = 0
        '
        'btnFind
        '
        Me.btnFind.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnFind.Appearance.Options.UseFont = True
        Me.btnFind.Location = New System.Drawing.Point(288, 11)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(90, 28)
        Me.btnFind.TabIndex = 1
        Me.btnFind.Text = "Find"
        '
        'GridControlLedger
        '
        Me.GridControlLedger.MainView = Me.GridViewLedger
        Me.GridControlLedger.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewLedger})
        Me.GridControlLedger.Location = New System.Drawing.Point(12, 48)
        Me.GridControlLedger.Name = "GridControlLedger"
        Me.GridControlLedger.Size = New System.Drawing.Size(576, 300)
        Me.GridControlLedger.TabIndex = 2
        '
        'GridViewLedger
        '
        Me.GridViewLedger.GridControl = Me.GridControlLedger
        Me.GridViewLedger.OptionsBehavior.Editable = False
        Me.GridViewLedger.OptionsView.ShowGroupPanel = False
        Me.GridViewLedger.Name = "GridViewLedger"
        '
        'btnOk
        '
        Me.btnOk.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnOk.Appearance.Options.UseFont = True
        Me.btnOk.Location = New System.Drawing.Point(302, 360)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(90, 28)
        Me.btnOk.TabIndex = 3
        Me.btnOk.Text = "Open"
        '
        'btnPrint
        '
        Me.btnPrint.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnPrint.Appearance.Options.UseFont = True
        Me.btnPrint.Location = New System.Drawing.Point(398, 360)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(90, 28)
        Me.btnPrint.TabIndex = 4
        Me.btnPrint.Text = "Print"
        '
        'btnExit
        '
        Me.btnExit.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnExit.Appearance.Options.UseFont = True
        Me.btnExit.Location = New System.Drawing.Point(494, 360)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(90, 28)
        Me.btnExit.TabIndex = 5
        Me.btnExit.Text = "Close"
        '
        'frmLedgerLoad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 400)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.GridControlLedger)
        Me.Controls.Add(Me.btnFind)
        Me.Controls.Add(Me.dateEntry)
        Me.Controls.Add(Me.LabelControl1)
        Me.KeyPreview = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "frmLedgerLoad"
        Me.Text = "Ledger Entries"
        CType(Me.GridViewLedger, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlLedger, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateEntry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dateEntry As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnFind As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControlLedger As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewLedger As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnOk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExit As DevExpress.XtraEditors.SimpleButton
End Class
