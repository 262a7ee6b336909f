' Shows and saves a single customer points scheme. On load, the CustomerScheme_Select procedure's
' first row fills the award, value, point amount and status editors, and the save button is
' enabled only if that load raised no error. Choosing an award type changes how the value is
' masked and whether a point amount can be typed. Saving checks the editors, then passes all four
' values to CustomerScheme_Insert.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Public Class frmCustomerPlan

    Private ReadOnly dbcls As New dbClass
    Public txtID As Integer = 0
    Private Const caption As String = "Customer Points"
    ''' <summary>
    ''' "PE" formats the value as a percentage and locks the point amount, while "PP" formats it as
    ''' a number and unlocks it; any other value leaves both editors as they were.
    ''' </summary>
    Private Sub cmbAwards_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbAwards.SelectedValueChanged
        Try
            If cmbAwards.EditValue = "PE" Then
                txtvalue.Properties.Mask.EditMask = "P2"
                txtPointamt.Enabled = False
            ElseIf cmbAwards.EditValue = "PP" Then
                txtvalue.Properties.Mask.EditMask = "n2"
                txtPointamt.Enabled = True
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Escape closes the form without saving anything.
    ''' </summary>
    Private Sub frmCustomerPlan_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        SaveMethod()
    End Sub
    Private Sub frmCustomerPlan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        btnSave.Enabled = loadMethod()
    End Sub

    ''' <summary>
    ''' Checks run in order (award, status, value) and stop at the first empty editor, focusing it
    ''' so the user can fill it in before trying again.
    ''' </summary>
    Private Sub SaveMethod()
        Try
            If cmbAwards.EditValue Is Nothing Then
                MDIForm.AlertControl1.Show(Me, caption, "Please Enter the Awards Name", MDIForm.ImageCollection1.Images(0))
                cmbAwards.Focus()
                Return
            End If
            If cmbStatus.EditValue Is Nothing Then
                MDIForm.AlertControl1.Show(Me, caption, String.Format("Please Select the Category Name {0} Active/Inactive", Environment.NewLine), MDIForm.ImageCollection1.Images(0))
                cmbStatus.Focus()
                Return
            End If
            If txtvalue.EditValue Is Nothing Then
                MDIForm.AlertControl1.Show(Me, caption, "Please Enter the Awards Name", MDIForm.ImageCollection1.Images(0))
                txtvalue.Focus()
                Return
            End If
            ' Only a "PP" scheme requires a point amount, which matches the editor being enabled
            ' only for "PP".
            If cmbAwards.EditValue = "PP" Then
                If txtPointamt.EditValue Is Nothing Then
                    MDIForm.AlertControl1.Show(Me, caption, "Please Enter the Point Amount", MDIForm.ImageCollection1.Images(0))
                    txtPointamt.Focus()
                    Return
                End If
            Else
                ' For other award types an empty point amount becomes 0.0, so the insert still
                ' receives a number.
                If txtPointamt.EditValue Is Nothing Then
                    txtPointamt.EditValue = 0.0
                End If
            End If
            ' The array bound 3 gives four slots, indices 0 to 3, one per procedure parameter.
            Dim Param(3) As SqlClient.SqlParameter
            Param(0) = New SqlClient.SqlParameter("@Scheme", cmbAwards.EditValue)
            Param(1) = New SqlClient.SqlParameter("@SchemeValue", txtvalue.EditValue)
            Param(2) = New SqlClient.SqlParameter("@ScemePntAmt", txtPointamt.EditValue)
            Param(3) = New SqlClient.SqlParameter("@SchStatus", cmbStatus.EditValue)
            dbcls._ExecuteNonQuery("[CustomerScheme_Insert]", Param)
            MDIForm.AlertControl1.Show(Me, caption, String.Format("The {0} is Saved Successfully", cmbAwards.Text), MDIForm.ImageCollection1.Images(1))
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, caption, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub
    Private Function loadMethod() As Boolean
        Try
            Dim DSData As New DataSet
            ' Nothing is passed because the select procedure takes no parameters.
            DSData = dbcls._sqlDataAdapter("CustomerScheme_Select", Nothing)
            If Not DSData Is Nothing Then
                ' Only the first row is read. An empty result leaves the editors blank but still
                ' counts as a successful load.
                If DSData.Tables(0).Rows.Count > 0 Then
                    cmbAwards.EditValue = DSData.Tables(0).Rows(0)("Scheme")
                    txtvalue.EditValue = DSData.Tables(0).Rows(0)("SchemeValue")
                    txtPointamt.EditValue = DSData.Tables(0).Rows(0)("ScemePntAmt")
                    cmbStatus.EditValue = DSData.Tables(0).Rows(0)("SchStatus")
                End If
            End If
            Return True
        Catch ex As Exception
            ' The error is shown, and the Load handler allows saving only after a load that worked.
            XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

End Class
