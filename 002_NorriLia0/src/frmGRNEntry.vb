Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

''' <summary>
''' Takes the supplier's bill a new purchase (GRN) is entered against. The purchase screens read
''' DialogResult and then the fields: DateGRN, cmbsupplier (S_ID), txtbillno, DatePurchase,
''' txtbasicrate, txtdiscountpercentage, txtdiscountamt, txttotalbillamount and ChkCForm. A caller
''' may choose the supplier before opening it.
''' </summary>
Public Class frmGRNEntry
    Private ReadOnly clsdb As New dbClass()

    ''' <summary>
    ''' Each purchase starts from today's dates and empty amounts; a supplier chosen by the caller
    ''' is kept.
    ''' </summary>
    Public Shadows Function ShowDialog() As DialogResult
        DateGRN.EditValue = Date.Today
        DatePurchase.EditValue = Date.Today
        txtbillno.EditValue = Nothing
        txtbasicrate.EditValue = 0D
        txtdiscountpercentage.EditValue = 0D
        txtdiscountamt.EditValue = 0D
        txttotalbillamount.EditValue = 0D
        ChkCForm.Checked = False
        Return MyBase.ShowDialog()
    End Function

    ''' <summary>The suppliers are the fourth table of GRN_Load2, as the purchase screens load them.</summary>
    Private Sub frmGRNEntry_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim supplier As Object = cmbsupplier.EditValue
            Dim _sqlParam() As SqlParameter = {New SqlParameter("@COID", MGeneral.G_COID)}
            cmbsupplier.Properties.DataSource = clsdb._sqlDataAdapter("GRN_Load2", _sqlParam).Tables(3)
            ' Set again so the supplier chosen before the list was filled shows.
            cmbsupplier.EditValue = supplier
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frmGRNEntry_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If cmbsupplier.EditValue Is Nothing Then cmbsupplier.Focus() Else txtbillno.Focus()
    End Sub

    ''' <summary>
    ''' The amounts follow each other as the GRN details' rows do: a percent gives the discount
    ''' amount, an amount (or a new basic) gives the percent, and the bill amount is the basic less
    ''' the discount: 145 at 5% gives 7.25 and 137.75.
    ''' </summary>
    Private Sub txtbasicrate_KeyUp(sender As Object, e As KeyEventArgs) Handles txtbasicrate.KeyUp, txtdiscountpercentage.KeyUp, txtdiscountamt.KeyUp
        Dim basic = MCaluation.ConvertDecimal(txtbasicrate.EditValue)
        Dim discount = MCaluation.ConvertDecimal(txtdiscountamt.EditValue)
        If sender Is txtdiscountpercentage Then
            discount = Math.Round(basic * MCaluation.ConvertDecimal(txtdiscountpercentage.EditValue) / 100, 2)
            txtdiscountamt.EditValue = discount
        Else
            txtdiscountpercentage.EditValue = If(basic = 0, 0D, Math.Round(discount * 100 / basic, 2))
        End If
        txttotalbillamount.EditValue = basic - discount
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If cmbsupplier.EditValue Is Nothing OrElse IsDBNull(cmbsupplier.EditValue) Then
            XtraMessageBox.Show("Kindly Select the Supplier.", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Information)
            cmbsupplier.Focus()
            Exit Sub
        End If
        If String.IsNullOrWhiteSpace(txtbillno.Text) Then
            XtraMessageBox.Show("Kindly Enter the Bill No.", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtbillno.Focus()
            Exit Sub
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub frmGRNEntry_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
End Class
