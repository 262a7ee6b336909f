''' <summary>
''' A stock-transfer form that moves ticked quantities from one stock location to another for the
''' current company (G_COID). On load, both location pickers are filled from one shared table. The
''' search buttons fetch per-location stock lists into the two grids. btnNext turns the ticked
''' source rows into a single delimited string and sends it to StockTransfer_Insert. It then
''' searches both locations again so the grids show the new stock. A transfer only goes ahead if the
''' source location has not changed since its last search, which is tracked in _LIDFrom.
''' </summary>
Public Class frmStockTransfer
    ''' <summary>
    ''' _datasetfrom holds the last stock list fetched for the source location; its ticked rows and
    ''' their Qty values are the only input btnNext reads for a transfer.
    ''' </summary>
    Private _dataset, _datasetfrom As DataSet
    Dim clsdb As New dbClass
    Dim Errstr As String = String.Empty
    Dim dt As DataTable
    Private _Menu As New DevExpress.Utils.Menu.DXMenuItem
    Dim MapId As Integer = 0
    Private Sub frmStockTransfer_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            _dataset = New DataSet
            Dim param(0) As SqlClient.SqlParameter
            param(0) = New SqlClient.SqlParameter("@COID", G_COID)
            _dataset = clsdb._sqlDataAdapter("StockTransfer_Load", param)
            ' Both pickers bind to the same DataTable, so they offer the same locations, keyed by
            ' LID.
            cmbLocationfrom.Properties.DataSource = _dataset.Tables(0)
            cmbLocationfrom.Properties.ValueMember = "LID"
            cmbLocationfrom.Properties.DisplayMember = "LocationName"

            cmblocationto.Properties.DataSource = _dataset.Tables(0)
            cmblocationto.Properties.ValueMember = "LID"
            cmblocationto.Properties.DisplayMember = "LocationName"
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, MGeneral.Version, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    Private _datasetto As DataSet
    ''' <summary>
    ''' Set only after a successful source search; btnNext compares it with the current source
    ''' picker so ticked rows always belong to the selected location.
    ''' </summary>
    Private _LIDFrom As Object = Nothing
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        ' Closed in Finally, so every early Exit Sub below also dismisses the dialog.
        Dim wait As DevExpress.Utils.WaitDialogForm = New DevExpress.Utils.WaitDialogForm
        Try
            If cmbLocationfrom.Text = "" Then
                MDIForm.AlertControl1.Show(Me, MGeneral.Version, String.Format("Kindly Select the From Location"), MDIForm.ImageCollection1.Images(0))
                Exit Sub
            End If
            If cmblocationto.Text = "" Then
                MDIForm.AlertControl1.Show(Me, MGeneral.Version, String.Format("Kindly Select the To Location"), MDIForm.ImageCollection1.Images(0))
                Exit Sub
            End If
            ' Object.Equals compares the boxed LID values, so picking the same location in both
            ' pickers is refused before any prompt.
            If Object.Equals(cmblocationto.EditValue, cmbLocationfrom.EditValue) Then
                MDIForm.AlertControl1.Show(Me, MGeneral.Version, String.Format("From and To Location cannot be the same"), MDIForm.ImageCollection1.Images(0))
                Exit Sub
            End If
            If DevExpress.XtraEditors.XtraMessageBox.Show("Are you Sure to Transfer the Stock?", MGeneral.Version, MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                ' If the source has never been searched, answering Yes does nothing and shows no
                ' message.
                If Not _datasetfrom Is Nothing Then
                    If Not Object.Equals(_LIDFrom, cmbLocationfrom.EditValue) Then
                        MDIForm.AlertControl1.Show(Me, MGeneral.Version, String.Format("Kindly Search the From Location again"), MDIForm.ImageCollection1.Images(0))
                        Exit Sub
                    End If
                    ' A row is picked when its chk column equals 1, i.e. it was ticked in the
                    ' source grid.
                    Dim lst = From dtrow In _datasetfrom.Tables(0) Where dtrow("chk") = 1
                    Dim Customer As String = String.Empty
                    Dim rowcount As Integer = 0
                    If lst.Any Then
                        wait.Caption = 0 & "/" & lst.Count
                        For Each row In lst
                            rowcount = rowcount + 1
                            wait.Caption = rowcount & "/" & lst.Count
                            ' Ticked rows with Qty of zero or less are skipped; for example,
                            ' M_TRID 5 with Qty 3 and M_TRID 9 with Qty 2 give "5:3:]9:2:]".
                            If row("Qty") > 0 Then Customer = Customer & (row("M_TRID") & ":" & row("Qty") & ":]")
                        Next
                        ' Reached when every ticked row had Qty of zero or less, so there is
                        ' nothing to send.
                        If Customer = "" Then
                            MDIForm.AlertControl1.Show(Me, MGeneral.Version, String.Format("Kindly Enter the Quantity"), MDIForm.ImageCollection1.Images(0))
                            Exit Sub
                        End If
                        wait.Caption = "Inserting..."
                        Dim param(3) As SqlClient.SqlParameter
                        ' LIDTo and LIDFrm are taken straight from the pickers' EditValue (the LID
                        ' members), and Customer carries the whole encoded row list in one
                        ' parameter.
                        param(0) = New SqlClient.SqlParameter("@LIDTo", cmblocationto.EditValue)
                        param(1) = New SqlClient.SqlParameter("@LIDFrm", cmbLocationfrom.EditValue)
                        param(2) = New SqlClient.SqlParameter("@COID", G_COID)
                        param(3) = New SqlClient.SqlParameter("@Customer", Customer)
                        Call clsdb._ExecuteNonQuery("StockTransfer_Insert", param)
                        ' Reloads the source list so the transferred rows are no longer ticked.
                        btnsearchfrm_Click(Nothing, Nothing)
                        ' Also refreshes the destination grid so it shows the quantities just
                        ' added.
                        btnsearchto_Click(Nothing, Nothing)
                        MDIForm.AlertControl1.Show(Me, MGeneral.Version, String.Format("Transferred Sucessfully."), MDIForm.ImageCollection1.Images(1))
                    Else
                        MDIForm.AlertControl1.Show(Me, MGeneral.Version, String.Format("Kindly Select the Record"), MDIForm.ImageCollection1.Images(0))
                    End If
                End If

            End If
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, MGeneral.Version, ex.Message, MDIForm.ImageCollection1.Images(0))
        Finally
            wait.Close()
        End Try
    End Sub
    ''' <summary>
    ''' ds is ByRef, so the caller's dataset field is replaced with the result of
    ''' Stocktranser_Material for the given LID; on failure the exception message goes into the
    ''' form-level Errstr, which callers then display.
    ''' </summary>
    Private Function GetProductList(ByRef ds As DataSet, ByVal LID As Integer, ByRef ErrorMsg As String) As Boolean

        Try
            ds = New DataSet
            Dim param(0) As SqlClient.SqlParameter
            param(0) = New SqlClient.SqlParameter("@LID", LID)

            ds = clsdb._sqlDataAdapter("Stocktranser_Material", param)
            Return True
        Catch ex As Exception
            Errstr = ex.Message
            Return False
        End Try
    End Function

    Private Sub btnsearchfrm_Click(sender As Object, e As EventArgs) Handles btnsearchfrm.Click
        Dim wait As DevExpress.Utils.WaitDialogForm = New DevExpress.Utils.WaitDialogForm
        Try
            If Not GetProductList(_datasetfrom, cmbLocationfrom.EditValue, Errstr) Then
                MDIForm.AlertControl1.Show(Me, MGeneral.Version, Errstr, MDIForm.ImageCollection1.Images(0))
                Exit Sub
            Else
                ' The searched LID is recorded only after the fetch succeeds, so a failed search
                ' leaves the previous _LIDFrom in place.
                _LIDFrom = cmbLocationfrom.EditValue
                GridControlfrom.DataSource = _datasetfrom.Tables(0)
                GridView1.BestFitColumns()
            End If
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, MGeneral.Version, ex.Message, MDIForm.ImageCollection1.Images(0))
        Finally
            wait.Close()
        End Try
    End Sub

    Private Sub btnsearchto_Click(sender As Object, e As EventArgs) Handles btnsearchto.Click
        Dim wait As DevExpress.Utils.WaitDialogForm = New DevExpress.Utils.WaitDialogForm
        Try
            wait.Caption = "Fetching...."
            ' Fills _datasetto for display only; the transfer never reads the destination list.
            If Not GetProductList(_datasetto, cmblocationto.EditValue, Errstr) Then
                MDIForm.AlertControl1.Show(Me, MGeneral.Version, Errstr, MDIForm.ImageCollection1.Images(0))
                Exit Sub
            Else
                GridControlto.DataSource = _datasetto.Tables(0)
                GridView2.BestFitColumns()
            End If
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, MGeneral.Version, ex.Message, MDIForm.ImageCollection1.Images(0))
        Finally
            wait.Close()
        End Try
    End Sub

End Class
