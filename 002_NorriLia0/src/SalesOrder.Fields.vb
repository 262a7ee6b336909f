' Declares the shared per-form state of the SalesOrder form (tables, flags, counters, menu items
' and helper objects) as fields with starting values, and supplies its constructor. The
' constructor builds the controls first, then applies the application skin taken from saved
' settings to the global DevExpress default look and feel.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Threading.Thread
Imports _cashdraw
Imports DevExpress.PivotGrid.OLAP.Mdx
Imports DevExpress.XtraPrinting
Imports Newtonsoft.Json


Partial Public Class SalesOrder
    Inherits DevExpress.XtraEditors.XtraForm

    Dim clsdb As New dbClass
    Dim Barcode As String = String.Empty
    ''' <summary>
    ''' Starts at zero, so any reading before assignment gives 0 rather than an unset value.
    ''' </summary>
    Dim BRate As Decimal = 0
    Dim ManualQuantity As Boolean = False
    Dim SalesStatus As String = "AP"
    Dim UnitStatus As String = "NO"
    Dim TaxID As Integer = 0
    Dim Errstr As String = String.Empty
    Dim caption As String = "Point of Sales"
    Dim dtpos1 As New DataTable
    Dim dtCOM As New DataTable
    Dim Qtytot As Decimal = 0
    Dim _NewLine As Boolean = False
    Dim blnBreakout As Boolean = False
    Dim dthold As New DataTable
    Dim dtholdM As New DataTable
    Dim HoldID As Integer = 0
    Dim _Menu As New DevExpress.Utils.Menu.DXMenuItem
    Dim _PosGridMenu As New DevExpress.Utils.Menu.DXMenuItem
    Dim _PosSearchGridMenu As New DevExpress.Utils.Menu.DXMenuItem
    Dim _RecentDataMenu As New DevExpress.Utils.Menu.DXMenuItem
    Dim dtfree1 As New DataTable
    Dim itemdt As New DataTable
    Public SuspenseName As String = String.Empty
    Dim ErrMsg As String = String.Empty

    ''' <summary>
    ''' Created once with the form and kept for its whole lifetime.
    ''' </summary>
    Dim _cashDrawOpen As New RawPrinter

    Dim mCal As New mCalculation
    Dim setTrno As Integer = 0
    Public AccType As Integer = 1

    Dim dtview As New DataView
    Dim Rexstr As String = String.Empty
    Dim readqty As Decimal = 0
    Dim BillHoldClick As Boolean = False



    Public Sub New()
        InitializeComponent()
        ' Setting the global default changes every DevExpress control that follows the default
        ' look and feel, not only this form; the Force call then signals the change so controls
        ' already built by InitializeComponent redraw in the new skin.
        DevExpress.LookAndFeel.UserLookAndFeel.Default.SkinName = My.Settings.ApplicationSkinName
        DevExpress.Skins.SkinManager.EnableFormSkins()
        DevExpress.LookAndFeel.LookAndFeelHelper.ForceDefaultLookAndFeelChanged()
    End Sub



End Class
