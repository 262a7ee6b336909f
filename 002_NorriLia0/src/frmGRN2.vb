' Part of a DevExpress XtraForm that declares the form's grid, layout, toolbar and vertical-grid
' controls as WithEvents fields, along with form-level data state and helper objects shared by all
' of its methods. The constructor builds the controls through InitializeComponent, and Dispose
' releases the designer component container before the base form cleans up. The data tables, data
' set and view, the IDs and the flags live on the form instance, so every method of the class
' reads and writes the same copies for as long as the form is open.
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmGRN2
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, not from the finalizer, and
        ' components stays Nothing when no designer component needs the container, so both checks
        ' guard the call below.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on every path, so the form's own window handle and child controls are
        ' released even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, any Handles clause in the class binds to the control
    ''' held in the field, and assigning a new control to the field moves those handlers to it
    ''' automatically.
    ''' </summary>
    Friend WithEvents txtsearch2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn24 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn25 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BarSubItem2 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bbtnSaveLayout As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn26 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepItemDiscP As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepItemRate As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepItemQty As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepItemDiscAmt As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colWholeSale As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepItemWholeSale As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BarSubItem3 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubItem4 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bbtnDiscpdiscamt As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bchkDiscPDisA As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarSubItem5 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bbtnAfterTaxCost As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bChkAfterTaxCost As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents category As DevExpress.XtraVerticalGrid.Rows.CategoryRow
    Friend WithEvents row As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents row1 As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents row2 As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents row3 As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents row4 As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents row5 As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents row6 As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents row7 As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents BarSubItem6 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents barbtnRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEditItem1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BarEditItem2 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents bartxtGRN As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents barbtnfindgrn As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnDeleteGRN As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnRecentData As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnGRNFind As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnPrintbarcode As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' These tables and the data set are declared without New, so they are Nothing until some
    ''' method assigns them, and code that reads them first would hit a null reference.
    ''' </summary>
    Dim dtGRNHdr As DataTable
    Dim dtGRNDtl As DataTable
    Dim dtGRNDetails As DataTable
    Dim dtoHeader As DataTable
    Dim _DataSet As DataSet
    ''' <summary>
    ''' Unlike the tables above, this object, the DataView and mCal below are created with the form,
    ''' so one instance of each serves the whole form lifetime.
    ''' </summary>
    Dim clsdb As New dbClass
    Dim dtview As New DataView
    Dim b As String = String.Empty
    ''' <summary>
    ''' Starting as String.Empty rather than Nothing lets length checks and concatenation run before
    ''' any error text is stored.
    ''' </summary>
    Dim Errstr As String = String.Empty
    ''' <summary>
    ''' These defaults are fixed at construction, 0 and 1, and persist across all calls until a
    ''' method changes them.
    ''' </summary>
    Dim TaxDefault As Integer = 0
    Dim TaxTypeDefault As Integer = 1
    Dim mCal As New mCalculation
    Dim PurchcaseReturn As Boolean = False
    ''' <summary>
    ''' Both IDs start at zero and keep that value until a method sets them.
    ''' </summary>
    Dim PM_ID As Integer = 0
    Dim PO_ID As Integer = 0

    ''' <summary>
    ''' InitializeComponent has to run first, because every WithEvents control field is Nothing
    ''' until it executes, so any setup code added here must follow it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
