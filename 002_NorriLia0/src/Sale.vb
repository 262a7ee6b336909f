' Declares the instance state of the point-of-sale class Sale: a database helper object, default
' sale and unit status codes, numeric rate, discount and quantity fields, several DataTables and a
' DataView, menu items and helper objects, then a constructor that calls InitializeComponent.
Imports NorriLia._0.Utils
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports Newtonsoft.Json
Imports NorriLia._0.Modals
Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports System.Data.OleDb
Imports System.Management
Partial Public Class Sale

    Dim clsdb As New dbClass
    Dim Barcode As String = String.Empty
    ''' <summary>
    ''' In Visual Basic, assigning Nothing to a Decimal yields 0, so this and the other Decimal
    ''' fields set to Nothing start at zero.
    ''' </summary>
    Dim BRate As Decimal = Nothing
    ''' <summary>
    ''' A Boolean set to Nothing starts as False.
    ''' </summary>
    Dim ManualQuantity As Boolean = Nothing
    Dim SalesStatus As String = "AP"
    Dim UnitStatus As String = "NO"
    Dim SalesRate As Decimal = Nothing
    Dim MRPRate As Decimal = Nothing
    Dim DiscountAmt As Decimal = Nothing
    Dim TaxID As Int32 = 0
    Dim Errstr As String = String.Empty
    Dim caption As String = "Point of Sales"
    Dim dtpos1 As New DataTable
    Dim dtCOM As New DataTable
    Dim Qtytot As Decimal = Nothing
    Dim _NewLine As Boolean = Nothing
    Dim blnBreakout As Boolean = Nothing
    Dim dthold As New DataTable
    Dim dtholdM As New DataTable
    Dim HoldID As Integer = 0
    Dim _Menu As New DevExpress.Utils.Menu.DXMenuItem
    Dim _PosGridMenu As New DXMenuItem
    Dim _PosSearchGridMenu As New DXMenuItem
    Dim _RecentDataMenu As New DXMenuItem
    Dim dtfree1 As New DataTable
    Dim itemdt As New DataTable
    Dim SuspenseName As String = String.Empty
    Dim ErrMsg As String = String.Empty
    Dim _cashDrawOpen As New _cashdraw.RawPrinter
    Dim mCal As New mCalculation
    Dim setTrno As Int32 = 0
    Dim AccType As Int32 = 1

    Dim SalesOrder As Boolean = False
    Dim SalesOrderNo As String = ""
    Dim dtview As New DataView
    Dim k As Decimal = Nothing
    Dim KL As Decimal = Nothing
    Dim min As Decimal = Nothing
    Dim distxtper As Decimal = Nothing
    Dim Rexstr As String = String.Empty
    Dim readqty As Decimal = Nothing
    Dim BillHoldClick As Boolean = Nothing

    ''' <summary>
    ''' Field initializers above run before this body, so every table, menu item and helper object
    ''' already exists when InitializeComponent is called.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
