' Shows a purchase report for a chosen date range and the current company in a DevExpress grid. A
' search checks both dates and runs a stored procedure that returns several tables. The grid shows
' them either as a master-detail tree or as a flat detail view. The tree has purchase headers with
' product, other-expense and payment-mode children joined on PM_ID. The module-level DataSet is
' shared by every handler and rebuilt on each search, and toggling the detail-view check switches
' bindings by clearing or recreating its relations. The flat view's layout can be saved to XML
' from a column menu and is restored when that view is shown.
Imports System.IO
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Public Class frmrptPurchaseMaster
    ''' <summary>
    ''' Holds the result of the last search; it is Nothing until a search runs, which the view
    ''' toggle checks before rebinding.
    ''' </summary>
    Dim _dataSet As DataSet
    Dim clsdb As New dbClass
    Dim caption As String = "Purchase Master Report"
    Dim errstr As String = String.Empty
    Dim _Menu As New DevExpress.Utils.Menu.DXMenuItem
    ''' <summary>
    ''' Scratch values reused across RowStyle calls; each call overwrites all three from the current
    ''' row before comparing.
    ''' </summary>
    Dim bamt As Decimal = Nothing
    Dim Eamt As Decimal = Nothing
    Dim OCnt As Decimal = Nothing
    ''' <summary>
    ''' The one menu item is created and wired to SaveLayout once, so each popup adds the same
    ''' instance instead of attaching another handler.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler _Menu.Click, AddressOf SaveLayout
    End Sub
    ''' <summary>
    ''' Writes to the same path that barDetailview_CheckedChanged reads, so a saved layout is
    ''' reapplied the next time the flat view is shown.
    ''' </summary>
    Private Sub SaveLayout()
        Try

            GridViewDetailsView.SaveLayoutToXml(AppPath & "\LayoutXML\GridViewDetailsView.xml")

        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, caption, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the query ran, even if building relations failed, because that failure is
    ''' only shown as an alert; it returns False only when an exception reaches the catch.
    ''' </summary>
    Private Function Getdata() As Boolean
        Dim frm As New DevExpress.Utils.WaitDialogForm
        Try
            _dataSet = New DataSet
            ' Three parameters, indexes 0 to 2, for the date range and the company id.
            Dim prmArr(2) As SqlParameter
            prmArr(0) = New SqlParameter("@frmdate", barfromdated.EditValue)
            prmArr(1) = New SqlParameter("@todate", bartodated.EditValue)
            prmArr(2) = New SqlParameter("@COID", G_COID)
            ' The rest of the form expects table 0 to hold headers, tables 1 to 3 to hold children
            ' keyed by PM_ID, and table 4 to hold the flat rows for the detail view.
            _dataSet = clsdb._sqlDataAdapter("[PurchaseMaster_rpt]", prmArr)
            If (CreateRelation(errstr)) = False Then
                MDIForm.AlertControl1.Show(Me, caption, errstr, MDIForm.ImageCollection1.Images(0))
            End If
            GridViewOtherExp.BestFitColumns()
            GridViewPaymode.BestFitColumns()
            Return True
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, caption, ex.Message, MDIForm.ImageCollection1.Images(0))
            Return False
        Finally
            frm.Close()
        End Try
    End Function
    ''' <summary>
    ''' Both a repeat search and switching back from the flat view call this on a set that may
    ''' already hold the relations, so they are cleared first, since adding a relation with an
    ''' existing name throws. Errors are returned through ErrorMsg rather than shown here.
    ''' </summary>
    Private Function CreateRelation(ByRef ErrorMsg As String) As Boolean
        Try
            _dataSet.Relations.Clear()
            Dim prntCol As DataColumn
            Dim childcol As DataColumn
            Dim childcolOther As DataColumn
            Dim childcolPaymode As DataColumn

            prntCol = _dataSet.Tables(0).Columns("PM_ID")
            childcol = _dataSet.Tables(1).Columns("PM_ID")
            _dataSet.Relations.Add("ProductDetails", prntCol, childcol)

            prntCol = _dataSet.Tables(0).Columns("PM_ID")
            childcolOther = _dataSet.Tables(2).Columns("PM_ID")
            _dataSet.Relations.Add("OtherExpenses", prntCol, childcolOther)

            prntCol = _dataSet.Tables(0).Columns("PM_ID")
            childcolPaymode = _dataSet.Tables(3).Columns("PM_ID")
            _dataSet.Relations.Add("Paymode", prntCol, childcolPaymode)


            ' The master table is bound and ForceInitialize called before the level-tree nodes are
            ' added, so the grid already knows the relation names the nodes refer to.
            GridControlPurchaseMasterrpt.DataSource = _dataSet.Tables(0)
            GridControlPurchaseMasterrpt.ForceInitialize()

            ' Each node name matches its relation name, which is how the child view is attached to
            ' that relation.
            GridControlPurchaseMasterrpt.LevelTree.Nodes.Add("ProductDetails", GridViewPurchaseDetails)
            GridControlPurchaseMasterrpt.LevelTree.Nodes.Add("OtherExpenses", GridViewOtherExp)
            GridControlPurchaseMasterrpt.LevelTree.Nodes.Add("Paymode", GridViewPaymode)
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    Private Sub barbtnsearch_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnsearch.ItemClick
        Try
            ' Both dates are required. To is checked before From, so when both are empty only the
            ' To message appears.
            If bartodated.EditValue Is Nothing Then
                MDIForm.AlertControl1.Show(Me, caption, "Kindly Select the To date", MDIForm.ImageCollection1.Images(0))
                Exit Sub
            End If
            If barfromdated.EditValue Is Nothing Then
                MDIForm.AlertControl1.Show(Me, caption, "Kindly Select the From date", MDIForm.ImageCollection1.Images(0))
                Exit Sub
            End If
            If Getdata() = True Then
                If _dataSet IsNot Nothing Then
                    If _dataSet.Tables(0).Rows.Count > 0 Then
                        MDIForm.AlertControl1.Show(Me, caption, _dataSet.Tables(0).Rows.Count & " Record Found", MDIForm.ImageCollection1.Images(1))
                        ' Called directly with Nothing arguments to apply whichever binding the
                        ' check currently selects, since a new search leaves the grid in
                        ' master-detail form.
                        barDetailview_CheckedChanged(Nothing, Nothing)
                    Else
                        MDIForm.AlertControl1.Show(Me, caption, "No Record Found", MDIForm.ImageCollection1.Images(0))
                    End If
                End If
            End If

        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, caption, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub
    Private Sub barDetailview_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barDetailview.CheckedChanged
        Try
            If barDetailview.Checked = True Then
                If IO.File.Exists(AppPath & "\LayoutXML\GridViewDetailsView.xml") Then
                    GridViewDetailsView.RestoreLayoutFromXml(AppPath & "\LayoutXML\GridViewDetailsView.xml")
                End If
                If _dataSet IsNot Nothing Then
                    ' The relations are dropped for the flat binding, so returning to the tree
                    ' view depends on CreateRelation rebuilding them.
                    If _dataSet.Tables.Count > 3 Then
                        _dataSet.Relations.Clear()
                        GridControlPurchaseMasterrpt.DataSource = _dataSet.Tables(4)
                        GridControlPurchaseMasterrpt.MainView = GridViewDetailsView
                        GridViewDetailsView.BestFitColumns()
                    End If
                End If
            Else
                If (CreateRelation(errstr)) = False Then
                    MDIForm.AlertControl1.Show(Me, caption, errstr, MDIForm.ImageCollection1.Images(0))
                End If
                GridControlPurchaseMasterrpt.MainView = GridViewPurchaseMaster
            End If
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, caption, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub
    Private Sub GridViewDetailsView_PopupMenuShowing(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles GridViewDetailsView.PopupMenuShowing
        Try
            ' Save Layout is added only to column-header menus in the flat view, so the master
            ' view's layout is never written to that file.
            If e.MenuType = DevExpress.XtraGrid.Views.Grid.GridMenuType.Column Then
                If barDetailview.Checked = True Then
                    _Menu.Caption = "Save Layout"
                    CType(e.Menu, DevExpress.Utils.Menu.DXSubMenuItem).Items.Add(_Menu)
                End If
            End If
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, caption, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try

    End Sub
    Private Sub frmrptPurchaseMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Both dates default to today, so a first search covers only the current day.
            barfromdated.EditValue = Date.Now
            bartodated.EditValue = Date.Now
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridViewPurchaseMaster_RowStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GridViewPurchaseMaster.RowStyle
        Try
            Dim View As GridView = sender
            ' Negative handles are group or special rows that carry no cell values.
            If e.RowHandle >= 0 Then
                If barbtnIndicate.Checked = True Then
                    ' Display text is converted implicitly to Decimal, so the compared values
                    ' follow the column's displayed format. Red is applied after orange, so it
                    ' wins: OtherCount 2, BillAmount 500 and TotalAmt 450 give a red row.
                    bamt = View.GetRowCellDisplayText(e.RowHandle, View.Columns("BillAmount"))
                    Eamt = View.GetRowCellDisplayText(e.RowHandle, View.Columns("TotalAmt"))
                    OCnt = View.GetRowCellDisplayText(e.RowHandle, View.Columns("OtherCount"))
                    If OCnt > 0 Then
                        e.Appearance.BackColor = Color.Orange
                        e.Appearance.BackColor2 = Color.Orange
                        e.Appearance.ForeColor = Color.White
                    End If
                    If bamt > Eamt Then
                        e.Appearance.BackColor = Color.Red
                        e.Appearance.BackColor2 = Color.Red
                        e.Appearance.ForeColor = Color.White
                    End If

                End If
            End If
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, Version, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub

    Private Sub barbtnIndicate_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnIndicate.CheckedChanged
        Try
            ' RefreshData makes the grid raise RowStyle again, so the highlighting appears or
            ' clears at once.
            GridViewPurchaseMaster.RefreshData()
            GridViewPurchaseMaster.CloseEditor()
        Catch ex As Exception

        End Try
    End Sub
End Class
