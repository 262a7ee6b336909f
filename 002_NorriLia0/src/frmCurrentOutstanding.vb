' Loads bill details for the current company from the GetBillDetails stored procedure into the
' grid when Find is clicked. Preview opens a print preview of that grid, and errors in either
' action appear in a message box.
Imports System.Data.SqlClient
Public Class frmCurrentOutstanding
    Private dsex As DataSet
    Private clsdb As dbClass = New dbClass()
    Private Sub barbuttonfind_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barbuttonfind.ItemClick
        Try
            dsex = New DataSet
            ' VB sizes arrays by upper bound, so (3) holds the four parameters indexed 0 to 3.
            Dim routeparam(3) As SqlParameter
            routeparam(0) = New SqlParameter("@Head_ID", 0)
            routeparam(1) = New SqlParameter("@COID", G_COID)
            routeparam(2) = New SqlParameter("@JournalStatus", 4)
            routeparam(3) = New SqlParameter("@MethodID", 4)
            dsex = clsdb._sqlDataAdapter("[GetBillDetails]", routeparam)

            ' An empty result rebinds the grid too, so rows from the previous search are cleared.
            GridControl1.DataSource = dsex.Tables(0)
        Catch ex As Exception
            ' A failed query skips the rebinding, so the grid keeps its previous data.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnPreview_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPreview.ItemClick
        Try
            ' Previews whatever the last successful search bound to the grid.
            GridControl1.ShowRibbonPrintPreview()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message, MGeneral.Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
