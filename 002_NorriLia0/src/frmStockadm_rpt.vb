' Loads an overall stock result set into a pivot grid and lets the user narrow it to one barcode
' or one material name. The fetch button calls Getdata, which runs the "OverallStock" procedure
' with @St set to "A", binds the first table to the grid and hands back a message through a ByRef
' string. The handler then raises an alert with the row count. Searching, by button click or by
' the Enter key, passes the edit value to Filter. Filter picks its target field from the shared
' Columntype value, which is read after the frmFieldType dialog closes with OK. The form-level
' Errstr carries error text from the helpers back to the handlers.
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPivotGrid

Public Class frmStockadm_rpt
    Dim clsdb As New dbClass
    Dim caption As String = "Stock Report"
    Dim Errstr As String = String.Empty

#Region "Getdata"
    ''' <summary>
    ''' Returns True only when the first table has at least one row. An empty table unbinds the grid
    ''' and returns False with "No Record Found". Any exception, such as the result holding no table
    ''' at index 0, becomes False with the exception text. Because ds is ByRef, the caller sees the
    ''' adapter's DataSet in place of the one it passed.
    ''' </summary>
    Private Function Getdata(ByRef ErrorMsg As String, ByRef ds As DataSet) As Boolean
        Try

            Dim prams(0) As SqlClient.SqlParameter
            prams(0) = New SqlParameter("@St", "A")
            ds = clsdb._sqlDataAdapter("OverallStock", prams)
            If ds.Tables(0).Rows.Count > 0 Then
                Me.PivotGridControl_Stock.DataSource = ds.Tables(0)
                ErrorMsg = "Completed"
                Return True
            Else
                Me.PivotGridControl_Stock.DataSource = Nothing
                ErrorMsg = "No Record Found"
                Return False
            End If
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        Finally
        End Try
    End Function
#End Region

    Private Sub frmStockadm_rpt_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

#Region "Fetching"

    Private Sub barbtnFetching_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnFetching.ItemClick
        Dim wait As New DevExpress.Utils.WaitDialogForm
        Try

            Dim ds As DataSet
            ds = New DataSet
            wait.Caption = "Connecting to Server..."
            ' A True result means the grid is already bound and has rows, so the success path
            ' shows the count. For example, 25 rows gives "25 Record Found". Image 0 marks
            ' failures and image 1 marks success.
            If Getdata(Errstr, ds) = False Then
                MDIForm.AlertControl1.Show(Me, caption, Errstr, MDIForm.ImageCollection1.Images(0))
            Else
                If ds Is Nothing = False Then
                    wait.Caption = "Searching..."
                    If ds.Tables(0).Rows.Count <= 0 Then
                        MDIForm.AlertControl1.Show(Me, caption, "No Record Found", MDIForm.ImageCollection1.Images(0))
                    Else
                        MDIForm.AlertControl1.Show(Me, caption, ds.Tables(0).Rows.Count & " Record Found", MDIForm.ImageCollection1.Images(1))
                        wait.Caption = "Chart Loading..."
                    End If
                End If
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs on every path, including exceptions, so the wait dialog never stays open.
            wait.Close()
        End Try
    End Sub
#End Region

#Region "Filter"
    ''' <summary>
    ''' Resets the chosen field to an empty Excluded list, which lets every value through. It then
    ''' sets an Included list holding only txt. With Columntype 0 and txt "ABC", only rows whose
    ''' MBarcode equals "ABC" remain. Any other Columntype targets the material name field instead.
    ''' </summary>
    Private Function Filter(ByVal txt As String, ByRef ErrorMsg As String) As Boolean
        Try
            If Columntype = 0 Then
                Me.PivotGridField_MBarcode.FilterValues.FilterType = PivotFilterType.Excluded
                Me.PivotGridField_MBarcode.FilterValues.Clear()
            Else
                Me.PivotGridField_MaterialName.FilterValues.FilterType = PivotFilterType.Excluded
                Me.PivotGridField_MaterialName.FilterValues.Clear()
            End If
            If Columntype = 0 Then
                Dim fld As PivotGridField = Me.PivotGridControl_Stock.Fields("MBarcode")
                fld.FilterValues.Clear()
                fld.FilterValues.Add(DirectCast(txt, Object))
                fld.FilterValues.FilterType = PivotFilterType.Included
            Else
                Me.PivotGridField_MaterialName.FilterValues.Clear()
                Me.PivotGridField_MaterialName.FilterValues.Add(DirectCast(txt, Object))
                Me.PivotGridField_MaterialName.FilterValues.FilterType = PivotFilterType.Included
            End If

            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    Private Sub bareditSearch_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bareditSearch.ItemClick
        Dim wt As New WaitDialogForm
        Try
            wt.Caption = "Filtering..."
            ' A Nothing value skips filtering, but the Finally block still runs.
            If BareditBarcode.EditValue Is Nothing Then Exit Try
            ' EditValue is passed to the String parameter by implicit conversion.
            If Filter(BareditBarcode.EditValue, Errstr) = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            PivotGridControl_Stock.EndUpdate()
            wt.Close()
        End Try
    End Sub

    Private Sub barbtnclearfilter_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnclearfilter.ItemClick
        Try

            ' Clears the filter on every field, not only the two fields that Filter sets.
            For Each fld As PivotGridField In Me.PivotGridControl_Stock.Fields
                fld.FilterValues.FilterType = PivotFilterType.Excluded
                fld.FilterValues.Clear()
            Next fld

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            PivotGridControl_Stock.EndUpdate()
        End Try
    End Sub
#End Region

    Private Sub RepositoryItemButtonEditBarcode_ButtonPressed(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonEditBarcode.ButtonPressed
        Try
            ' Relabels the search box only when the dialog returns OK, so the caption shows which
            ' field the next search will target. Cancelling leaves the caption unchanged.
            If frmFieldType.ShowDialog = Windows.Forms.DialogResult.OK Then
                If Columntype = 0 Then
                    Me.BareditBarcode.Caption = "Barcode :"
                Else
                    Me.BareditBarcode.Caption = "Material Name :"
                End If
                Exit Sub
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub
    Private Sub RepositoryItemButtonEditBarcode_KeyDown(sender As Object, e As KeyEventArgs) Handles RepositoryItemButtonEditBarcode.KeyDown
        ' Only the Enter key filters; every other key passes through untouched. The value is read
        ' from the editor that raised the event. Success here is reported with Version as the
        ' alert title.
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            Dim wt As New WaitDialogForm
            Try
                wt.Caption = "Filtering..."
                If CType(sender, ButtonEdit).EditValue Is Nothing = False Then
                    If Filter(CType(sender, ButtonEdit).EditValue, Errstr) = False Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(Errstr, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        MDIForm.AlertControl1.Show(Me, Version, "Completed.", MDIForm.ImageCollection1.Images(1))
                    End If
                End If
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                wt.Close()
            End Try
        End If
    End Sub

    Private Sub BareditBarcode_ShownEditor(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BareditBarcode.ShownEditor
        Try
            ' Selecting all the text lets the next typed search replace the previous one. Errors
            ' are swallowed, for example when there is no active editor.
            BarManager1Stock.ActiveEditor.Focus()
            BarManager1Stock.ActiveEditor.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

End Class
