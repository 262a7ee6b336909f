' Loads four bill-number series (sales, GRN, PO and MAT) from a single stored procedure into
' editors when the form opens. Each series' button writes that series back through one shared
' update routine. The load expects the result tables in the order sales, GRN, PO, MAT, each with a
' first row holding Alpa, Year and BillNumber. The GRN and MAT series also show a preview of the
' composed number. Escape closes the form.
Imports System.Data
Imports System.Data.SqlClient
Public Class BillNoSettings
    Private _DataSet As DataSet
    Private clsdb As New dbClass
    Dim caption As String = "Bill No Settings"
    Private Sub LabelControl1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub BillNoSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            _DataSet = New DataSet
            ' The result tables are read by fixed position. If a table is missing or has no rows,
            ' the indexing throws and the catch shows the message. Editors filled before the
            ' failure keep their values.
            _DataSet = clsdb._sqlDataAdapter("BillNoSetting_select", Nothing)
            txtsalesalpha.EditValue = _DataSet.Tables(0).Rows(0)("Alpa")
            txtsalesyear.EditValue = _DataSet.Tables(0).Rows(0)("Year")
            txtsalesNo.EditValue = _DataSet.Tables(0).Rows(0)("BillNumber")
            txtGRNalpha.EditValue = _DataSet.Tables(1).Rows(0)("Alpa")
            txtGRNYear.EditValue = _DataSet.Tables(1).Rows(0)("Year")
            txtGRNNumber.EditValue = _DataSet.Tables(1).Rows(0)("BillNumber")

            txtPoAlpha.EditValue = _DataSet.Tables(2).Rows(0)("Alpa")
            txtpoyear.EditValue = _DataSet.Tables(2).Rows(0)("Year")
            txtponumber.EditValue = _DataSet.Tables(2).Rows(0)("BillNumber")

            txtMAlpha.EditValue = _DataSet.Tables(3).Rows(0)("Alpa")
            ' For the MAT series the Year column holds a padding template, and only its length
            ' sets the digit width. For example, alpha "M", template "0000" and number 7 give
            ' "M0007".
            txtMPadLeft.EditValue = _DataSet.Tables(3).Rows(0)("Year")
            TxtMNo.EditValue = _DataSet.Tables(3).Rows(0)("BillNumber")
            txtMsampleTxt.EditValue = txtMAlpha.EditValue & TxtMNo.EditValue.ToString.PadLeft(txtMPadLeft.EditValue.ToString.Length, "0"c)
        Catch ex As Exception
            MessageBox.Show(ex.Message, caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Header tells the procedure which series row to update. The function shows a success or error
    ''' alert and returns True or False, but every caller here ignores that result.
    ''' </summary>
    Private Function UpdateMethod(ByVal Header As String, ByVal alpha As String, ByVal Year As String, ByVal Number As Integer) As Boolean
        Try
            Dim sc(3) As SqlParameter
            sc(0) = New SqlParameter("@Alpa", alpha)
            sc(1) = New SqlParameter("@Year", Year)
            sc(2) = New SqlParameter("@BillNumber", Number)
            sc(3) = New SqlParameter("@Header", Header)
            clsdb._ExecuteNonQuery("BillNoSetting_Update", sc)


            MDIForm.AlertControl1.Show(Me, caption, Header + " Bill No Updated Successfully", MDIForm.ImageCollection1.Images(1))
            Return True
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, caption, ex.Message, MDIForm.ImageCollection1.Images(0))
            Return False
        End Try
    End Function
    Private Sub btnsalesupdate_Click(sender As Object, e As EventArgs) Handles btnsalesupdate.Click
        UpdateMethod("SALES", txtsalesalpha.EditValue, txtsalesyear.EditValue, txtsalesNo.EditValue)
    End Sub

    Private Sub btnPOupdate_Click(sender As Object, e As EventArgs) Handles btnPOupdate.Click
        UpdateMethod("PO", txtPoAlpha.EditValue, txtpoyear.EditValue, txtponumber.EditValue)
    End Sub

    Private Sub btnGRNupdate_Click(sender As Object, e As EventArgs) Handles btnGRNupdate.Click
        UpdateMethod("GRN", txtGRNalpha.EditValue, txtGRNYear.EditValue, txtGRNNumber.EditValue)
    End Sub

    Private Function GRNCancate() As Boolean
        Try
            ' The GRN preview always pads the number to four digits, ignoring the year's length.
            ' For example, "G", "A" and 5 give "GA0005". This runs on each change, including while
            ' the load is still filling the editors; any exception only returns False.
            txtGRNsampletext.EditValue = txtGRNalpha.EditValue & txtGRNYear.EditValue & txtGRNNumber.EditValue.ToString.PadLeft(4, "0"c)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Private Sub txtGRNalpha_EditValueChanged(sender As Object, e As EventArgs) Handles txtGRNalpha.EditValueChanged
        GRNCancate()
    End Sub

    Private Sub txtGRNYear_EditValueChanged(sender As Object, e As EventArgs) Handles txtGRNYear.EditValueChanged
        GRNCancate()
    End Sub

    Private Sub txtGRNNumber_EditValueChanged(sender As Object, e As EventArgs) Handles txtGRNNumber.EditValueChanged
        GRNCancate()
    End Sub

    Private Sub BillNoSettings_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Escape Then Me.Close()
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        UpdateMethod("MAT", txtMAlpha.EditValue, txtMPadLeft.EditValue, TxtMNo.EditValue)
        ' The MAT preview is rebuilt after the update call whether or not the save succeeded.
        txtMsampleTxt.EditValue = txtMAlpha.EditValue & TxtMNo.EditValue.ToString.PadLeft(txtMPadLeft.EditValue.ToString.Length, "0"c)
    End Sub
End Class
