''' <summary>
''' The weighing scale of the POS screens: how a weight is taken (Startup "A" the scale sends it on
''' its serial port, "M" it is typed, "D" the weighing items are hidden) and the scale's serial port,
''' saved in COMSettings.xml, which Sale and SalesOrder read when they load.
''' </summary>
Public Class frmWeighingScale

    ''' <summary>Shows what is saved each time the window opens.</summary>
    Private Sub frmWeighingScale_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        If Not Visible Then Exit Sub
        Dim settings = PosTables.COMSettings().Rows(0)
        cmbStartup.EditValue = settings("Startup").ToString()
        txtPort.EditValue = settings("WeightPort").ToString()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            Dim settings = PosTables.COMSettings()
            settings.Rows(0)("Startup") = cmbStartup.EditValue
            settings.Rows(0)("WeightPort") = txtPort.Text.Trim
            PosTables.SaveCOMSettings(settings)
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
