''' <summary>
''' Offers five dropdowns to choose how the profit percent, profit rate, discount rate, discount
''' percent and sales price are rounded, listing every MCaluation.RoundType value and preselecting
''' the modes held in MCaluation. On update, the chosen positions are saved as one row of calcdt to
''' the XML file at calcpath, and the chosen values are then copied into MCaluation's shared fields.
''' </summary>
Public Class frmSetting

    Private Sub frmSetting_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        cmbProfitper.Properties.Items.Clear()
        cmbProfitRate.Properties.Items.Clear()
        cmbdicountrate.Properties.Items.Clear()
        cmbdiscount.Properties.Items.Clear()
        cmbsalesprice.Properties.Items.Clear()
        ' Every dropdown gets the same list in GetValues order, so a SelectedIndex is a position
        ' in that order.
        For Each enumValue In [Enum].GetValues(GetType(MCaluation.RoundType))
            cmbProfitper.Properties.Items.Add(enumValue)
            cmbProfitRate.Properties.Items.Add(enumValue)
            cmbdicountrate.Properties.Items.Add(enumValue)
            cmbdiscount.Properties.Items.Add(enumValue)
            cmbsalesprice.Properties.Items.Add(enumValue)
        Next
        cmbdiscount.EditValue = MCaluation.RoundType_DiscountPer
        cmbdicountrate.EditValue = MCaluation.RoundType_DiscountRate
        cmbProfitper.EditValue = MCaluation.RoundType_ProfitPer
        cmbProfitRate.EditValue = MCaluation.RoundType_ProfitRate
        cmbsalesprice.EditValue = MCaluation.RoundType_SalesRate

    End Sub

    Private Sub btnuppdate_Click(sender As System.Object, e As System.EventArgs) Handles btnuppdate.Click
        Try
            ' Clearing first keeps exactly one settings row in the saved file.
            MCaluation.calcdt.Rows.Clear()
            ' Arguments follow calcdt's column order, with discount rate before discount percent;
            ' positions are stored, not the enum values.
            MCaluation.calcdt.Rows.Add(cmbProfitper.SelectedIndex, cmbProfitRate.SelectedIndex, cmbdicountrate.SelectedIndex, cmbdiscount.SelectedIndex, cmbsalesprice.SelectedIndex)
            MCaluation.calcdt.WriteXml(MCaluation.calcpath, System.Data.XmlWriteMode.WriteSchema, True)

            ' These fields change only after the write succeeds, so a failed save leaves the
            ' in-memory modes as they were.
            MCaluation.RoundType_DiscountPer = cmbdiscount.EditValue
            MCaluation.RoundType_DiscountRate = cmbdicountrate.EditValue
            MCaluation.RoundType_ProfitPer = cmbProfitper.EditValue
            MCaluation.RoundType_ProfitRate = cmbProfitRate.EditValue
            MCaluation.RoundType_SalesRate = cmbsalesprice.EditValue
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
