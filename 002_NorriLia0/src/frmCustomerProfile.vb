' Declares the fields of a customer profile form built on DevExpress's XtraForm. The fields cover
' its text, memo, date, combo, lookup and picture editors, its save, clear and delete buttons, a
' grid with grid, card and layout views, and the layout items, tab pages and split container that
' hold them. The class is partial and marked designer-generated. Its constructor runs
' InitializeComponent to create and wire those controls, and Dispose releases the shared
' components container before the base form cleans up. Alongside the controls sit a few private
' working fields, a read-only dbClass instance and a public integer txtID.
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports Newtonsoft.Json
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCustomerProfile
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field is Friend and WithEvents. Handles clauses in the class can bind to it,
    ''' and assigning a new object to the field moves those handlers to the new instance
    ''' automatically.
    ''' </summary>
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtNote As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LayoutControl2 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents txtCreditLimit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dateEntrydate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtopeningbalance As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtHeaderName As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' An ImageComboBoxEdit item carries a value, a description and an image index.
    ''' ImageCollectionCustomer on the next line is an image collection such editors can draw from.
    ''' </summary>
    Friend WithEvents cmbheaderstatus As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents ImageCollectionCustomer As DevExpress.Utils.ImageCollection
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AutoChk As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControl4 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents txtCo As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' LookUpEdit editors show rows from a data source and return a key value, so what they hold is
    ''' an ID rather than display text.
    ''' </summary>
    Friend WithEvents cmbroute As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents cmbGender As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' The picture editor is a PictureEdit, which holds an image value that can be read or replaced
    ''' in code.
    ''' </summary>
    Friend WithEvents picsupplierphotos As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents txtAddress As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtMobileNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPhoneNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbState As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents dteJoining As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cmbCountry As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtsupplierName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtcompanyName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRollNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbStatus As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutCompanyName_customer As DevExpress.XtraLayout.LayoutControlItem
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
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    ''' <summary>
    ''' One GridControl can own several views. GridViewSupplier, CardView1 and LayoutView1 are all
    ''' view types, and only the control's main view is the one displayed.
    ''' </summary>
    Friend WithEvents GridControlCustomer As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewSupplier As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumnS_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnCustomerName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnGender As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Repository items are in-place editor definitions that grid columns reuse. These give cells
    ''' image-combo and picture editing instead of plain text.
    ''' </summary>
    Friend WithEvents RepositoryItemImageComboBoxGend As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridColumnCU_Status As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBoxStatus As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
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
    ''' <summary>
    ''' LayoutViewCard1 is the card template of LayoutView1, and the layoutViewField items are the
    ''' slots that position each LayoutViewColumn within a card.
    ''' </summary>
    Friend WithEvents LayoutViewCard1 As DevExpress.XtraGrid.Views.Layout.LayoutViewCard
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents StaffCreationConvertedLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutConverter1 As DevExpress.XtraLayout.Converter.LayoutConverter

    ''' <summary>
    ''' The field initializer creates one dbClass per form before the constructor body runs.
    ''' ReadOnly stops it from being replaced after construction.
    ''' </summary>
    Private ReadOnly dbcls As New dbClass
    ''' <summary>
    ''' txtID is a plain public Integer, not an editor, despite its prefix. Code outside the form
    ''' can set or read it, and it starts at 0.
    ''' </summary>
    Public txtID As Integer = 0
    ''' <summary>
    ''' A Const is fixed at compile time and shared by every instance, so the text cannot change at
    ''' run time.
    ''' </summary>
    Const caption As String = "Customer Profile"
    ''' <summary>
    ''' Dim at class level declares private instance fields. CUID starts at 0 and SCode at an empty
    ''' string for each new form.
    ''' </summary>
    Dim CUID As Integer = 0
    Dim SCode As String = String.Empty
    ''' <summary>
    ''' Both DataSet fields start as Nothing. Reading a member of either before something assigns it
    ''' throws a NullReferenceException.
    ''' </summary>
    Dim _DataSet As DataSet
    Dim _DS As DataSet
    ''' <summary>
    ''' Errstr starts empty for each new form instance.
    ''' </summary>
    Dim Errstr As String = String.Empty

    ''' <summary>
    ''' InitializeComponent must run before any control field is touched. Until it does, every
    ''' WithEvents field above is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this method and treat it as non-user code.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call, not for finalization, so managed
        ' components are released only then. components may be Nothing, and AndAlso skips the call
        ' in that case.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the form's window handle and child controls are
        ' released even when components is Nothing or disposing is False.
        MyBase.Dispose(disposing)
    End Sub

End Class
