' A modal dialog for entering a material name with MRP, sales rate and quantity, whose outcome is
' reported through DialogResult. On load a stored procedure fills a DataView of material names.
' Typing in the combo filters that view by prefix and binds it to the grid, and key handlers move
' focus between the combo, the grid and the rate fields. Pressing Enter on a grid row copies its
' MN_Name into the combo. OK returns OK only after the rates and the name pass validation, Escape
' returns Cancel and Exit returns No.
Imports DevExpress.XtraEditors

Public Class frmStarItems
    ''' <summary>
    ''' Holds the last name picked from the grid with Enter.
    ''' </summary>
    Dim Mat As String = String.Empty
    Private ReadOnly dbcls As New dbClass()

    Dim dsMN As New DataSet
    Dim errstr As String = String.Empty
    ''' <summary>
    ''' Starts as an empty view, so filtering before LoadMethod runs binds no rows; LoadMethod
    ''' replaces it with a view over the loaded table.
    ''' </summary>
    Dim dtview As New DataView
    Private Sub cmbMaterialName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbMaterialName.TextChanged
        Try
            Me.cmbMaterialName.ShowPopup()

            ' Prefix match: only rows whose MN_Name starts with the typed text stay visible; the
            ' text passes through EscapeLikeValue before being placed inside the quotes.
            dtview.RowFilter = "MN_Name like '" & EscapeLikeValue(Me.cmbMaterialName.Text) & "%'"

            Me.GridControl1.DataSource = dtview
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, MGeneral.Version, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    Private Sub frmStarItems_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.cmbMaterialName.Focus()
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
            End If
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, MGeneral.Version, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    ''' <summary>
    ''' Returns False only when an exception is caught, after it has already shown the alert itself;
    ''' ErrorMsg is not assigned here.
    ''' </summary>
    Private Function LoadMethod(ByRef ErrorMsg As String) As Boolean
        Try

            Dim SqlPara(0) As SqlClient.SqlParameter
            dsMN = dbcls._sqlDataAdapter("[MN_Name_select]", Nothing)
            ' Only the first table of the result set is used.
            dtview = dsMN.Tables(0).AsDataView

            Return True
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, MGeneral.Version, ex.Message, MDIForm.ImageCollection1.Images(0))
            Return False
        End Try

    End Function
    Private Sub cmbMaterialName_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbMaterialName.KeyDown
        Try
            ' Enter moves on to the MRP field, while Down enters the grid so a name can be picked
            ' from the filtered list.
            If e.KeyCode = Keys.Enter = True Then
                Me.txtMRPRate.Focus()
            ElseIf e.KeyCode = Keys.Down Then
                Me.GridControl1.Focus()
            End If
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, MGeneral.Version, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub
    Private Sub frmStarItems_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            If LoadMethod(errstr) = False Then
                MDIForm.AlertControl1.Show(Me, MGeneral.Version, errstr, MDIForm.ImageCollection1.Images(0))
                Exit Sub
            End If
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, MGeneral.Version, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            '-------------not allow to mrp less then sales rate -----------------
            If MCaluation.ConvertDecimal(CDec(txtMRPRate.EditValue)) < MCaluation.ConvertDecimal(CDec(txtSalesRate.EditValue)) = True Then
                XtraMessageBox.Show("Kindly Check the MRP and Sales Price.", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtMRPRate.Focus()
                Exit Sub
            ElseIf Me.cmbMaterialName.Text.Trim = "" Then
                XtraMessageBox.Show("Kindly Enter the Material Name.", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.cmbMaterialName.Focus()
                Exit Sub

            ElseIf Me.txtSalesRate.Text = 0 Then
                XtraMessageBox.Show("Kindly Check Sales Rate.", MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.txtSalesRate.Focus()
                Exit Sub
            Else
                ' Focus returns to the combo before closing, as in the Escape and Exit paths.
                Me.cmbMaterialName.Focus()
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()

            End If

        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, MGeneral.Version, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try

    End Sub

    ''' <summary>
    ''' Keeps keyboard focus in the combo when its list opens, so typing continues there.
    ''' </summary>
    Private Sub cmbMaterialName_Properties_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbMaterialName.Properties.Popup
        Me.cmbMaterialName.Focus()

    End Sub
    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        Try
            ' Ctrl+Up leaves the grid from any row, but plain Up leaves only from the first row
            ' (handle 0).
            If My.Computer.Keyboard.CtrlKeyDown AndAlso e.KeyCode = Keys.Up Then
                Me.cmbMaterialName.Focus()
            ElseIf e.KeyCode = Keys.Enter = True Then
                Mat = CType(Me.GridView1.GetFocusedRowCellValue("MN_Name"), String)
                ' Setting the text fires TextChanged, which refilters to this name and reopens the
                ' popup, so it is closed right after.
                Me.cmbMaterialName.Text = Mat
                Me.cmbMaterialName.ClosePopup()
            ElseIf e.KeyCode = Keys.Up = True Then
                If Me.GridView1.FocusedRowHandle = 0 Then
                    Me.cmbMaterialName.Focus()

                End If
            End If

        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, MGeneral.Version, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    Private Sub txtMRPRate_Enter(sender As Object, e As EventArgs) Handles txtMRPRate.Enter
        Try
            ' Selecting all on entry lets a typed value replace the old one; the quantity and
            ' sales fields do the same.
            Me.txtMRPRate.SelectAll()
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, MGeneral.Version, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try

    End Sub

    Private Sub txtSalesRate_Enter(sender As Object, e As EventArgs) Handles txtSalesRate.Enter
        Try
            Me.txtSalesRate.SelectAll()
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, MGeneral.Version, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try

    End Sub
    Private Sub txtQuantity_Enter(sender As Object, e As EventArgs) Handles txtQuantity.Enter
        Try
            Me.txtQuantity.SelectAll()
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, MGeneral.Version, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try

    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.cmbMaterialName.Focus()
            ' No is distinct from the Cancel that Escape returns, so the caller can tell the two
            ' exits apart; any exception here is ignored without an alert.
            Me.DialogResult = Windows.Forms.DialogResult.No
            Me.Close()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub cmbMaterialName_Enter(sender As Object, e As EventArgs) Handles cmbMaterialName.Enter
        Try
            Me.cmbMaterialName.SelectAll()
        Catch ex As Exception

        End Try

    End Sub
End Class
