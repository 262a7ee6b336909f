''' <summary>
''' The customer pole (display) of the POS screens: its serial port, saved in COMSettings.xml, on
''' which Sale and SalesOrder open the pole.
''' </summary>
Public Class frmcustomerpole

    ''' <summary>Shows what is saved each time the window opens.</summary>
    Private Sub frmcustomerpole_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        If Not Visible Then Exit Sub
        txtPort.EditValue = PosTables.COMSettings().Rows(0)("PolePort").ToString()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            Dim settings = PosTables.COMSettings()
            settings.Rows(0)("PolePort") = txtPort.Text.Trim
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
