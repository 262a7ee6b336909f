Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports System.Data.SqlClient
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraBars
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmGRN3
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field lets handlers declared with a Handles clause attach to whatever object
    ''' is assigned to it, and assigning a new object moves those handlers to the new one; Friend
    ''' opens the field to all code in the same assembly.
    ''' </summary>
    Friend WithEvents barbtnPrintbarcode As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnOpenfileGRN As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnOpenPO As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnRatediff As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnSchdisapplied As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarCheckItem keeps its own Checked state, which code can read at any time, unlike the
    ''' plain button items above it.
    ''' </summary>
    Friend WithEvents BarChkSchdisapplied As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents barchkDisapplied As DevExpress.XtraBars.BarCheckItem
    ''' <summary>
    ''' A BarSubItem shows a drop-down of the item links added to it, so the items it lists also
    ''' need to be registered with the form's bar manager.
    ''' </summary>
    Friend WithEvents BarSubItem9 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents barbtnallinclude As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnSelectInclude As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItem1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents barbtnExeculed As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnSelectedEx As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A GridColumn displays data only after its FieldName matches a column in the grid's data
    ''' source; otherwise its cells stay empty.
    ''' </summary>
    Friend WithEvents GridColumn2Margin As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' One repository item can serve as the in-place editor for several columns at once, so
    ''' changing its mask or format changes every column that uses it.
    ''' </summary>
    Friend WithEvents RepositoryItemTextEditMargin As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents barchkaftertaxScheme As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents barchkaftertaxdiscount As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GridColumn2Cost As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2Vatamt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEditDoz As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' A RepositoryItemCalcEdit gives a cell a numeric editor with a drop-down calculator.
    ''' </summary>
    Friend WithEvents RepositoryItemCalcEditQty As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents barchkbasicratesch As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents barchkbasicratedisc As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents barchkbasicratetax As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents RepositoryItemTextEditdisper As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemTextEditDiscamt As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' EditorRow items are rows of a vertical grid, where each record is laid out top to bottom
    ''' rather than across a row.
    ''' </summary>
    Friend WithEvents rowBasicamt As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents rowdiscper As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents rowdiscamt As DevExpress.XtraVerticalGrid.Rows.EditorRow
    Friend WithEvents RepositoryItemTextEditBasicamt As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents barbtnOpenPDA As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnGetMaterialSchema As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridColumnAvg As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEditLastMargin As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

    ''' <summary>
    ''' Fields declared with Dim at class level are Private to this class. The object fields
    ''' (DataTable, DataSet, DataView, dbClass and the menu items) start as Nothing. Any member
    ''' access on one of them before it is assigned throws a NullReferenceException.
    ''' </summary>
    Dim dtGRN As DataTable
    Dim dtGRNDetails As DataTable
    ''' <summary>
    ''' A DataTable can belong to only one DataSet at a time, and adding one that already belongs to
    ''' another DataSet throws an ArgumentException.
    ''' </summary>
    Dim _DataSet As DataSet
    Dim _dsM As DataSet
    Dim dtoHeader As DataTable
End Class
