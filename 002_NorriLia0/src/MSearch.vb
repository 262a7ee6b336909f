' A modal search dialog that loads material rows from stored procedures into a grid and lets the
' user pick one. On load it searches by the shared barcode when MGeneral.GMN_ID is zero, and
' otherwise by that id. Each change of the focused grid row runs a second lookup by the row's M_ID
' to fill the detail text boxes, and keeps the row's M_TRID in _ReturnValue. OK or Enter copies
' the focused M_TRID into MGeneral.G_M_TRID and closes with OK; Cancel or Escape closes with
' Cancel.
Imports System.Data.SqlClient
Public Class MSearch
    Dim clsdb As New dbClass
    Dim _M_ID As Integer = 0
    Dim _MaterialCode As String = "0000"
    Dim _dstable As DataSet
    Dim _Barcode As String = String.Empty
    Public _ReturnValue As String = ""
    Public _St As Integer = 1
    Private _LLID As Integer = 0
    ''' <summary>
    ''' Load fires inside MyBase.ShowDialog, so _St and _LLID must be stored before that call for
    ''' GetData to read them. Callers get the choice from DialogResult and MGeneral.G_M_TRID, since
    ''' this Sub returns nothing.
    ''' </summary>
    Public Overloads Sub ShowDialog(ByVal St As Integer, Optional ByVal LID As Integer = 0)
        Try
            _St = St
            _LLID = LID
            MyBase.ShowDialog()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub MSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            txtbrandvalue.Text = "Welcome to our office.."
            Dim ErrorMsg As String = String.Empty
            GridViewMSearch.BestFitColumns()
            ' With no shared id and a blank or whitespace barcode, no query runs and the grid
            ' stays unbound.
            If MGeneral.GMN_ID = 0 Then
                If Not String.IsNullOrWhiteSpace(MGeneral.G_Barcode) Then
                    If Not GetData(ErrorMsg, MGeneral.G_Barcode) Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(ErrorMsg, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            Else
                If Not GetMIDProduct(MGeneral.GMN_ID, ErrorMsg) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(ErrorMsg, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Binds the first result table of GetMID straight to the grid. It always uses the shared
    ''' company and location ids and ignores any LID passed to ShowDialog.
    ''' </summary>
    Private Function GetMIDProduct(ByVal M_ID As Integer, ByRef ErrorMsg As String) As Boolean
        Try
            _dstable = New DataSet
            Dim _para(2) As SqlParameter
            _para(0) = New SqlParameter("@M_ID", M_ID)
            _para(1) = New SqlParameter("@COID", MGeneral.G_COID)
            _para(2) = New SqlParameter("@LID", MGeneral.G_LID)
            GridControlMSearch.DataSource = clsdb._sqlDataAdapter("GetMID", _para).Tables(0)
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Binds the first table of MSearch_New to the grid and returns False with the exception
    ''' message if the call or the table access throws.
    ''' </summary>
    Private Function GetData(ByRef ErrorMsg As String, Optional ByVal Barcode As String = "") As Boolean
        Try
            _dstable = New DataSet
            Dim _para(3) As SqlParameter
            _para(0) = New SqlParameter("@MBarcode", Barcode)
            _para(1) = New SqlParameter("@COID", MGeneral.G_COID)
            ' A nonzero LID from ShowDialog overrides the shared one. For example, ShowDialog(1,
            ' 5) queries location 5, while ShowDialog(1) passes MGeneral.G_LID.
            If _LLID <> 0 Then
                _para(2) = New SqlParameter("@LID", _LLID)
            Else
                _para(2) = New SqlParameter("@LID", MGeneral.G_LID)
            End If

            _para(3) = New SqlParameter("@St", _St)
            GridControlMSearch.DataSource = clsdb._sqlDataAdapter("MSearch_New", _para).Tables(0)
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Fills the detail boxes and the form caption only when the MSearch lookup gives exactly one
    ''' row.
    ''' </summary>
    Private Function Search(ByRef ErrorMsg As String, ByVal M_ID As Integer) As Boolean
        Try
            _dstable = New DataSet
            Dim _para(0) As SqlParameter
            _para(0) = New SqlParameter("@M_ID", M_ID)
            _dstable = clsdb._sqlDataAdapter("MSearch", _para)
            If Not _dstable Is Nothing Then
                ' With two rows, 2 - 1 = 1 > 0, so it returns False without setting ErrorMsg. With
                ' one row, 0 > 0 is false and the fields are filled. With zero rows, Rows(0)
                ' throws and the Catch supplies the message.
                If _dstable.Tables(0).Rows.Count - 1 > 0 Then
                    Return False
                Else
                    ' Each cell is converted to String on assignment, so a DBNull in any of these
                    ' columns throws and ends up in the Catch.
                    txtMaterialValue.Text = _dstable.Tables(0).Rows(0)("MaterialName")
                    txtCatergoryvalue.Text = _dstable.Tables(0).Rows(0)("MaterialCategory")
                    txtColorvalue.Text = _dstable.Tables(0).Rows(0)("C_Colorname")
                    txtbrandvalue.Text = _dstable.Tables(0).Rows(0)("BrandName")
                    txtDesignvalue.Text = _dstable.Tables(0).Rows(0)("DesignName")
                    txtsizevalue.Text = _dstable.Tables(0).Rows(0)("MSize")
                    Me.Text = "Searcher(" & _dstable.Tables(0).Rows(0)("MaterialName") & ")"
                End If
            Else
                Return False
            End If
            Return True
        Catch ex As Exception
            ErrorMsg = ex.Message
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Fires for every focus change, including the first row focused after the grid is bound, so
    ''' the details follow the grid's selection.
    ''' </summary>
    Private Sub GridView1_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewMSearch.FocusedRowChanged
        Try
            Dim ErrorMsg As String = String.Empty
            If Not Search(ErrorMsg, GridViewMSearch.GetFocusedRowCellValue("M_ID")) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(ErrorMsg, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' Set even when the detail lookup failed, because it runs after the error box rather
            ' than inside the success branch.
            _ReturnValue = GridViewMSearch.GetFocusedRowCellValue("M_TRID")
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Enter does the same as btnOk_Click, and Escape does the same as btnCancel_Click.
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = DialogResult.Cancel
                Me.Close()
            ElseIf e.KeyCode = Keys.Enter Then
                MGeneral.G_M_TRID = GridViewMSearch.GetFocusedRowCellValue("M_TRID")
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Publishes the focused row's M_TRID through the shared MGeneral field, so the caller can read
    ''' it after the dialog has closed.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            MGeneral.G_M_TRID = GridViewMSearch.GetFocusedRowCellValue("M_TRID")
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
