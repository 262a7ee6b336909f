' On load, binds one grid and two vertical grids to three tables, then fills the combos and
' restores the layout; any exception is shown in an error message box captioned with Version.
Imports DevExpress.XtraEditors

Partial Public Class frmGRN2
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub frmGRN2_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try

            Dim str As TextBox = New TextBox
            
            Call Tablecreation()
            GridControlGRN.DataSource = dtGRNDtl
            VGridControlGRNDetails.DataSource = dtGRNDetails
            VGridControl2.DataSource = dtGRNHdr
            Call ComboLoadMethod()

           
            Call LoadLayOut()
            ' This flag is cleared only after the layout loads, so an exception in any earlier
            ' step skips it.
            _GlobalSettings._ItemMount = False

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, Version, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

   
End Class
