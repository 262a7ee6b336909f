' Declares the supplier profile screen as a partial DevExpress XtraForm. The constructor builds
' the controls through InitializeComponent, and Dispose releases the designer's component
' container. The Friend WithEvents fields hold the editors, buttons, tab pages, a grid with
' several views, and the layout items that arrange them. The fields at the end keep state shared
' by the class's methods: a database helper, record identifiers, two datasets, Excel interop
' objects, a file dialog and a grid table.
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSupplierProfile
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Instance field initializers run before this body, right after the implicit base constructor
    ''' call. So the Excel Application and the OpenFileDialog already exist even if
    ''' InitializeComponent throws.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call. On the finalizer path it is False,
        ' and managed objects such as components must not be touched. The Nothing check covers a
        ' form whose container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs last and on both paths, so the XtraForm releases its own handle
        ' and child controls after the container is gone.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    ''' <summary>
    ''' Friend makes these controls reachable from any code in the same assembly. WithEvents lets
    ''' methods bind to their events with Handles clauses, and it moves those bindings when a field
    ''' is reassigned.
    ''' </summary>
    Friend WithEvents txtHeaderName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControl2 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents txtCreditLimit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dateEntrydate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtopeningbalance As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbheaderstatus As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkAuto As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControl4 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents txtTinNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents picsupplierphotos As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents txtAddress As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtMobileNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPhoneNo As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' A LookUpEdit takes its value from a bound list of rows rather than from free text.
    ''' </summary>
    Friend WithEvents cmbState As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents dteJoining As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cmbCountry As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtsupplierName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtcompanyName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRollNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtNote As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents cmbStatus As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutCompanyName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Status As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup7 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Country As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents State As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PhoneNo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MobileNo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Address As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SupplierName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DateOfJoin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    ''' <summary>
    ''' One GridControl has three views declared: GridViewSupplier, CardView1 and LayoutView1. The
    ''' grid shows only its main view at a time, so the other views appear only if code or the
    ''' designer makes them main.
    ''' </summary>
    Friend WithEvents GridControlSupplier As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewSupplier As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemPictureEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents CardView1 As DevExpress.XtraGrid.Views.Card.CardView
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutView1 As DevExpress.XtraGrid.Views.Layout.LayoutView
    Friend WithEvents LayoutViewColumn1 As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents layoutViewField_GridColumn6 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents LayoutViewColumn2 As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents layoutViewField_GridColumn7 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents LayoutViewColumn3 As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents layoutViewField_GridColumn8 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents LayoutViewColumn4 As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents layoutViewField_GridColumn9 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents LayoutViewColumn5 As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents layoutViewField_GridColumn10 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents LayoutViewCard1 As DevExpress.XtraGrid.Views.Layout.LayoutViewCard
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents StaffCreationConvertedLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutConverter1 As DevExpress.XtraLayout.Converter.LayoutConverter
    Friend WithEvents btnImport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' ReadOnly fixes this reference for the form's lifetime, giving one helper per form instance,
    ''' created along with the form.
    ''' </summary>
    Private ReadOnly dbcls As New dbClass
    ''' <summary>
    ''' This is a public Integer field, not an editor control. Any code holding the form can read or
    ''' set it, and it reads 0 until something assigns it.
    ''' </summary>
    Public txtID As Integer = 0
    ''' <summary>
    ''' A class-level Dim is Private. SID starts at 0 and SCode starts empty, so code that reads
    ''' them before they are assigned gets those values.
    ''' </summary>
    Dim SID As Integer = 0
    Dim SCode As String = String.Empty
    ''' <summary>
    ''' Both datasets start as Nothing, so any method that uses them must assign them first or test
    ''' for Nothing.
    ''' </summary>
    Private _DataSet As DataSet
    Private _DS As DataSet


    ''' <summary>
    ''' This stays an empty string until assigned, so code that uses it as a path must handle the
    ''' empty case.
    ''' </summary>
    Dim pathstring As String = String.Empty
    ''' <summary>
    ''' New here starts an Excel Application through COM as soon as the form is constructed, whether
    ''' or not Excel is ever used. On a machine without Excel, constructing the form throws.
    ''' </summary>
    Dim xlApp As New Microsoft.Office.Interop.Excel.Application
    ''' <summary>
    ''' Declared without New, so it is Nothing until a workbook is assigned to it.
    ''' </summary>
    Dim xlwb As Microsoft.Office.Interop.Excel.Workbook
    ''' <summary>
    ''' This starts empty and is private to the form.
    ''' </summary>
    Private xlshname As String = String.Empty
    ''' <summary>
    ''' A single dialog serves the whole form instance and is reused across uses, so it keeps its
    ''' last file name and settings between uses.
    ''' </summary>
    Dim filedialog As New OpenFileDialog
    ''' <summary>
    ''' This table is Nothing until assigned, so readers must assign or check it before use.
    ''' </summary>
    Dim _dtablegrid As DataTable
End Class
