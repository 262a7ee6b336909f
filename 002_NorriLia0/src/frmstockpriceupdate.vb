''' <summary>
''' Price Stock Update (the POS screens): a material found by barcode or name shows its cost, selling
''' rate, MRP and stock at this location. Save writes the new rates to the material (M_MaterialTR,
''' where the POS takes the next line's rate from) and a changed stock as a stock count
''' (PhyicalStockAdd, as Physical Stock saves it).
''' </summary>
Public Class frmstockpriceupdate
    Dim clsdb As New dbClass
    Dim material As DataRow
    Dim Errstr As String

    ''' <summary>
    ''' The POS's material of a barcode (exact) or else the first whose name holds the text, with its
    ''' rates and its stock at this location (LoadPOS); Nothing when none. Print Barcode finds its
    ''' materials the same way.
    ''' </summary>
    Friend Shared Function FindMaterial(ByVal text As String) As DataRow
        Dim pparam(1) As SqlClient.SqlParameter
        pparam(0) = New SqlClient.SqlParameter("@COID", MGeneral.G_COID)
        pparam(1) = New SqlClient.SqlParameter("@LID", MGeneral.G_LID)
        Dim rows = New dbClass()._sqlDataAdapter("LoadPOS", pparam).Tables(0).AsEnumerable()
        text = text.Trim
        Dim found = rows.FirstOrDefault(Function(r) r("MBarcode").ToString() = text)
        If found Is Nothing AndAlso text <> "" Then found = rows.FirstOrDefault(Function(r) r("MaterialName").ToString().ToUpper().Contains(text.ToUpper()))
        Return found
    End Function

    Private Sub btnFind_Click(sender As Object, e As EventArgs) Handles btnFind.Click
        Try
            material = FindMaterial(txtSearch.Text)
            If material Is Nothing Then
                txtMaterial.EditValue = Nothing : txtCost.EditValue = Nothing : txtSalesRate.EditValue = Nothing : txtMRP.EditValue = Nothing : txtStock.EditValue = Nothing
                DevExpress.XtraEditors.XtraMessageBox.Show("No Material Found", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            txtMaterial.EditValue = material("MaterialName")
            txtCost.EditValue = material("Cost")
            txtSalesRate.EditValue = material("SalesRate")
            txtMRP.EditValue = material("MRPRate")
            txtStock.EditValue = material("S_Quantity")
            txtSalesRate.Focus()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then btnFind.PerformClick()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            If material Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Please Find the Material", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Dim para(2) As SqlClient.SqlParameter
            para(0) = New SqlClient.SqlParameter("@M_TRID", material("M_TRID"))
            para(1) = New SqlClient.SqlParameter("@SalesRate", MCaluation.ConvertDecimal(txtSalesRate.EditValue))
            para(2) = New SqlClient.SqlParameter("@MRPRate", MCaluation.ConvertDecimal(txtMRP.EditValue))
            If Not clsdb._ExecuteNonQuery("Material_PriceUpdate", para, Errstr) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim stock = MCaluation.ConvertDecimal(txtStock.EditValue)
            If stock <> MCaluation.ConvertDecimal(material("S_Quantity")) Then
                Dim paras(3) As SqlClient.SqlParameter
                paras(0) = New SqlClient.SqlParameter("@COID", MGeneral.G_COID)
                paras(1) = New SqlClient.SqlParameter("@LID", MGeneral.G_LID)
                paras(2) = New SqlClient.SqlParameter("@S_Quantity", stock)
                paras(3) = New SqlClient.SqlParameter("@M_TRID", material("M_TRID"))
                If Not clsdb._ExecuteNonQuery("PhyicalStockAdd", paras, Errstr) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(Errstr, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If
            DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("The {0} is Updated Successfully", material("MaterialName")), MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Information)
            btnFind.PerformClick()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
