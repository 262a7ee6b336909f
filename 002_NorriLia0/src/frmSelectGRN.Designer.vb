<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectGRN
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
        Me.dateFrom = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.dateTo = New DevExpress.XtraEditors.DateEdit()
        Me.btnFind = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControlGRN = New DevExpress.XtraGrid.GridControl()
        Me.GridViewGRN = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnOk = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExit = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.dateFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlGRN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewGRN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(12, 15)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(110, 20)
        Me.LabelControl1.Text = "From Date :"
        '
        'dateFrom
        '
        Me.dateFrom.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.dateFrom.Properties.Appearance.Options.UseFont = True
        Me.dateFrom.Location = New System.Drawing.Point(100, 12)
        Me.dateFrom.Name = "dateFrom"
        Me.dateFrom.Size = New System.Drawing.Size(140, 26)
        Me.dateFrom.TabIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(252, 15)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(110, 20)
        Me.LabelControl2.Text = "To Date :"
        '
        'dateTo
        '
        Me.dateTo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.dateTo.Properties.Appearance.Options.UseFont = True
        Me.dateTo.Location = New System.Drawing.Point(330, 12)
        Me.dateTo.Name = "dateTo"
        Me.dateTo.Size = New System.Drawing.Size(140, 26)
        Me.dateTo.TabIndex = 1
        '
        'btnFind
        '
        Me.btnFind.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnFind.Appearance.Options.UseFont = True
        Me.btnFind.Location = New System.Drawing.Point(480, 11)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(90, 28)
        Me.btnFind.TabIndex = 2
        Me.btnFind.Text = "Find"
        '
        'GridControlGRN
        '
        Me.GridControlGRN.MainView = Me.GridViewGRN
        Me.GridControlGRN.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewGRN})
        Me.GridControlGRN.Location = New System.Drawing.Point(12, 48)
        Me.GridControlGRN.Name = "GridControlGRN"
        Me.GridControlGRN.Size = New System.Drawing.Size(576, 300)
        Me.GridControlGRN.TabIndex = 3
        '
        'GridViewGRN
        '
        Me.GridViewGRN.GridControl = Me.GridControlGRN
        Me.GridViewGRN.OptionsBehavior.Editable = False
        Me.GridViewGRN.OptionsView.ShowGroupPanel = False
        Me.GridViewGRN.Name = "GridViewGRN"
        '
        'btnOk
        '
        Me.btnOk.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnOk.Appearance.Options.UseFont = True
        Me.btnOk.Location = New System.Drawing.Point(398, 360)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(90, 28)
        Me.btnOk.TabIndex = 4
        Me.btnOk.Text = "Open"
        '
        'btnExit
        '
        Me.btnExit.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnExit.Appearance.Options.UseFont = True
        Me.btnExit.Location = New System.Drawing.Point(494, 360)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(90, 28)
        Me.btnExit.TabIndex = 5
        Me.btnExit.Text = "Cancel"
        '
        'frmSelectGRN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 400)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.GridControlGRN)
        Me.Controls.Add(Me.btnFind)
        Me.Controls.Add(Me.dateTo)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.dateFrom)
        Me.Controls.Add(Me.LabelControl1)
        Me.KeyPreview = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "frmSelectGRN"
        Me.Text = "Select GRN"
        CType(Me.GridViewGRN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlGRN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dateFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dateTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnFind As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControlGRN As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewGRN As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnOk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExit As DevExpress.XtraEditors.SimpleButton
End Class
