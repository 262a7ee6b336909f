Imports System.Data.SqlClient
Imports NorriLia._0.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraReports.UI
Imports Newtonsoft.Json
Imports NorriLia._0.Modals
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Management
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Sale
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

End Class
