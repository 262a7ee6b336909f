' Shows a payment-mode pivot report for a chosen date range. The search button calls MatHistory,
' which checks both date editors and then calls Getdata. Getdata builds a three-parameter query
' through dbClass and binds its first table to the pivot grid. Results and errors appear through
' the main form's alert control. The pivot layout is saved to an XML file from a right-click menu
' item and restored from that same file on load, so the path must match in GridMenuData and the
' Load handler.
Imports NorriLia._0.MGeneral
Imports DevExpress.XtraBars
Imports System.Data.SqlClient

Public Class frmpaymode_rpt

#Region "Variables"
    Private _dataSet As DataSet
    Private clsdb As New dbClass
    Dim caption As String = "Sales Master Report"
    Dim Errstr As String = String.Empty
    ''' <summary>
    ''' One menu item is reused on every grid popup, and its Click handler is attached only once, in
    ''' the constructor.
    ''' </summary>
    Dim _Menu As New DevExpress.Utils.Menu.DXMenuItem

#End Region

#Region "Constructor"

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Wiring the handler here rather than in the popup event keeps repeated right-clicks from
        ' stacking extra Click handlers on the shared item.
        AddHandler _Menu.Click, AddressOf GridMenuData
    End Sub

#End Region

#Region "Functions"
    Public Sub GridMenuData()
        Try
            ' Writes the current pivot field arrangement to the file that the Load handler reads
            ' back.
            PivotGridControl1.SaveLayoutToXml(AppPath & "\LayoutXML\PaymodeLayoutRpt.xml")
        Catch ex As Exception

        End Try
    End Sub
    Private Function Getdata(ByRef ErrorMsg As String) As Boolean
        Dim _waitDialog As New DevExpress.Utils.WaitDialogForm
        Try
            _waitDialog.Caption = "Searching..."
            _dataSet = New DataSet
            ' An upper bound of 2 gives three slots: from date, to date and counter.
            Dim _prm(2) As SqlParameter
            _prm(0) = New SqlParameter("@frmdate", barfromdate.EditValue)
            _prm(1) = New SqlParameter("@todate", bartodate.EditValue)
            ' When exeStatus is 0, this machine's name is sent as @counter; any other value sends
            ' DBNull instead.
            If exeStatus = 0 Then
                _prm(2) = New SqlParameter("@counter", System.Environment.MachineName.ToString)
            Else
                _prm(2) = New SqlParameter("@counter", DBNull.Value)
            End If
            _dataSet = clsdb._sqlDataAdapter("[Paymode_rpt]", _prm)
            ' Only the first returned table is read; an empty result clears the grid and hands "No
            ' Record Found" back through ErrorMsg.
            If _dataSet.Tables(0).Rows.Count > 0 Then
                PivotGridControl1.DataSource = _dataSet.Tables(0)
                Return True
            Else
                PivotGridControl1.DataSource = Nothing
                ErrorMsg = "No Record Found"
                Return False
            End If
        Catch ex As Exception
            ' Any failure, including a result with no tables, becomes the error message and a
            ' False result.
            ErrorMsg = ex.Message
            Return False
        Finally
            ' The wait dialog is closed on every path, including the early returns above.
            _waitDialog.Close()
        End Try
    End Function
    Private Function MatHistory() As Boolean
        Try
            ' The To date is checked before the From date, so with both empty only the To date
            ' prompt is shown.
            If bartodate.EditValue Is Nothing Then
                MDIForm.AlertControl1.Show(Me, MGeneral.Version, "Kindly Select the To date", MDIForm.ImageCollection1.Images(0))
                Return (False)
            End If
            If barfromdate.EditValue Is Nothing Then
                MDIForm.AlertControl1.Show(Me, MGeneral.Version, "Kindly Select the From date", MDIForm.ImageCollection1.Images(0))
                Return (False)
            End If
            If Not Getdata(Errstr) Then
                MDIForm.AlertControl1.Show(Me, MGeneral.Version, Errstr, MDIForm.ImageCollection1.Images(0))
            Else
                If Not _dataSet Is Nothing Then
                    If _dataSet.Tables(0).Rows.Count <= 0 Then
                        MDIForm.AlertControl1.Show(Me, MGeneral.Version, "No Record Found", MDIForm.ImageCollection1.Images(0))
                        PivotGridControl1.DataSource = Nothing
                    Else
                        ' A success alert uses image index 1; for example, 12 rows shows "12
                        ' Record Found". Other alerts here use index 0.
                        MDIForm.AlertControl1.Show(Me, MGeneral.Version, _dataSet.Tables(0).Rows.Count & " Record Found", MDIForm.ImageCollection1.Images(1))
                    End If
                End If
            End If
            Return (True)
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, MGeneral.Version, ex.Message, MDIForm.ImageCollection1.Images(0))
            Return (False)
        End Try
    End Function

#End Region

#Region "Search Button"

    Private Sub barbtnsearch_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbtnsearch.ItemClick
        Try
            ' The Boolean result is ignored because MatHistory already shows its own alerts.
            MatHistory()
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, MGeneral.Version, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub
#End Region

#Region "Load Events"
    Private Sub frmpaymode_rpt_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            If System.IO.File.Exists(MGeneral.AppPath & "\LayoutXML\PaymodeLayoutRpt.xml") Then
                PivotGridControl1.RestoreLayoutFromXml(MGeneral.AppPath & "\LayoutXML\PaymodeLayoutRpt.xml")
            End If
            ' Both dates default to today, so a first search covers only the current day.
            barfromdate.EditValue = Now.Date
            bartodate.EditValue = Now.Date
        Catch ex As Exception
            MDIForm.AlertControl1.Show(Me, MGeneral.Version, ex.Message, MDIForm.ImageCollection1.Images(0))
        End Try
    End Sub
#End Region

#Region "Grid Pop Up"

    Private Sub PivotGridControl1_PopupMenuShowing(ByVal sender As Object, ByVal e As DevExpress.XtraPivotGrid.PopupMenuShowingEventArgs) Handles PivotGridControl1.PopupMenuShowing
        Try
            _Menu.Caption = "Save Layout"
            ' e.Menu is cast to DXSubMenuItem so the shared Save Layout item can be appended to
            ' the grid's context menu.
            CType(e.Menu, DevExpress.Utils.Menu.DXSubMenuItem).Items.Add(_Menu)
        Catch ex As Exception
        End Try
    End Sub

#End Region
End Class
