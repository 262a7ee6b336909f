' Declares part of a DevExpress XtraForm partial class for sales order entry, marked with the
' designer-generated attribute. It holds bar buttons, grid columns, layout items and editors for
' customer details, quantity, net amount and remarks. It also holds form-level data holders: data
' sets, data tables and decimal working values that other parts of the same partial class share.
' No methods appear here, so any order of calls comes from the code that fills and reads these
' fields.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports System.IO.Ports
Imports DevExpress.XtraBars
Imports System.Drawing.Printing
Imports DevExpress.XtraVerticalGrid


Imports MyPosServer.MyPosBL.MyPosDAL
Imports MyPosServer.MyPosBL.MyPosComponent
Imports MyPosServer.MyPosBL.MyPosCommon

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SalesOrder
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Friend WithEvents barbtnPayment As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Declaring controls WithEvents lets any Handles clause in this partial class bind to their
    ''' events. Assigning a new instance to one of these fields moves those handlers to the new
    ''' control.
    ''' </summary>
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEditDis As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BarSubItem9 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents barbtnledgercreate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnproductcreate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem15 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnsupplier As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barbtnPurchase As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barLedgerReport As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' This SimpleButton sits in a layout cell inside the form's layout control, like the
    ''' separators and empty space items listed near it.
    ''' </summary>
    Friend WithEvents btnflashcardgo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents barbtnCashDrawer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCustomer As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' TextEdit text is a string, so code that reads the net amount or quantity here must convert
    ''' it before using it in Decimal arithmetic.
    ''' </summary>
    Friend WithEvents txtNetAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleSeparator21 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents btnPoledisplaysetting As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents txtMqty As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lblsalesacct As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleSeparator5 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator6 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator11 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator15 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents barbtnPrintDesign As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem16 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A LookUpEdit shows rows from its bound data source and returns the selected key through
    ''' EditValue. EditValue is Nothing until a row is chosen, so any code reading it must handle
    ''' that case.
    ''' </summary>
    Friend WithEvents cmbcustomerCode As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtcustomerName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtmobileno As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtbalance As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' A MemoEdit accepts multi-line text, so remarks can contain line breaks.
    ''' </summary>
    Friend WithEvents txtremarks As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleSeparator7 As DevExpress.XtraLayout.SimpleSeparator

    ''' <summary>
    ''' Both DataSet fields start as Nothing and stay that way until some code in the class assigns
    ''' them, so readers must not touch their tables before then.
    ''' </summary>
    Dim _DataSet As System.Data.DataSet
    Private _dsM As DataSet
    Dim dtPOS As DataTable
    ''' <summary>
    ''' Decimal fields start at zero in Visual Basic, so any calculation that reads these rates
    ''' before they are assigned uses 0.
    ''' </summary>
    Dim SalesRate As Decimal
    Dim MRPRate As Decimal
    Dim DiscountAmt As Decimal

    Private _dtsf As DataTable

    Private dtfree As DataTable
    Private dspos As DataSet

    ''' <summary>
    ''' These private Decimal fields also start at zero and keep their values across event handlers
    ''' for as long as the form instance lives.
    ''' </summary>
    Private k As Decimal
    Private KL As Decimal
    Private min As Decimal
    Private distxtper As Decimal

End Class
