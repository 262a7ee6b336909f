' Sets up shared state and context-menu items for a DevExpress form. Form-level fields hold the
' menu items, counters, amounts and a database helper that the form's other methods read and
' update. The constructor builds the designer controls first, then attaches a click handler to
' each menu item. It then groups the discount and scheme items into two submenus.
Imports DevExpress.XtraTab
Imports Newtonsoft.Json
Imports PdfSharp
Imports PdfSharp.Pdf
Imports PdfSharp.Drawing
Imports System.Drawing.Printing
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils.Menu


Partial Public Class frmGRN3
    Inherits DevExpress.XtraEditors.XtraForm

    Dim clsdb As New dbClass()
    Dim dtview As New DataView
    Dim Errstr As String = String.Empty
    Dim TaxDefault As Integer = 0
    Dim TaxTypeDefault As Integer = 1

    ''' <summary>
    ''' Menu items are created when the form is constructed, so the constructor can attach handlers
    ''' to these same instances and add them to submenus.
    ''' </summary>
    Dim _MenuSchDisSingle As New DevExpress.Utils.Menu.DXMenuCheckItem
    Dim _MenuDisSingle As New DevExpress.Utils.Menu.DXMenuCheckItem
    Dim _MenuSchPec As New DevExpress.Utils.Menu.DXMenuCheckItem
    Dim _MenuDisPec As New DevExpress.Utils.Menu.DXMenuCheckItem
    Dim _MenuSaveLayout As New DXMenuItem
    Dim _MenuRecentData As New DXMenuItem
    Dim _MenuSchDiscal As New DXMenuCheckItem
    Dim _Menudiscal As New DXMenuCheckItem
    Dim SubMenuDiscount As New DXSubMenuItem("Discount")
    Dim SubMenuScheme As New DXSubMenuItem("Scheme")

    Dim HID As Integer = 0
    Dim PO_ID As Integer = -1

    Dim m As Decimal = 0
    Dim p As Decimal = 0
    Dim k2 As Decimal = 0
    Dim costprice As Decimal = 0
    Dim Cashdiscountper As Decimal = 0
    Dim btnAll As New DXMenuItem
    Dim btnUnAll As New DXMenuItem
    Dim btnSelectAll As New DXMenuItem
    Dim btnSelectUnAll As New DXMenuItem
    Dim b As String = String.Empty
    Dim PM_ID As Integer = 0
    Dim Basicamt As Decimal = 0
    Dim Pervalue As Decimal = 0
    Dim inputvalue As Decimal = 0
    Dim Discper As Decimal = 0
    Dim discamt As Decimal = 0
    Dim PCcode As Integer = 0


    ''' <summary>
    ''' InitializeComponent must run first so that designer-created controls exist before any later
    ''' setup touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' This is a static DevExpress switch, so it turns off cross-thread access detection for
        ' every data controller in the process, not only this form's grids.
        DevExpress.Data.CurrencyDataController.DisableThreadingProblemsDetection = True

        ' Handlers are attached once per form instance; attaching them again elsewhere would make
        ' each click run its handler twice.
        AddHandler _MenuRecentData.Click, AddressOf RecentData
        AddHandler _MenuDisPec.Click, AddressOf DisPec
        AddHandler _MenuSchPec.Click, AddressOf SchDisPec
        AddHandler _MenuDisSingle.Click, AddressOf Dissingle
        AddHandler _MenuSchDisSingle.Click, AddressOf SchDissingle
        AddHandler _Menudiscal.Click, AddressOf MenuDisCal
        AddHandler _MenuSchDiscal.Click, AddressOf MenuSchDisCal
        AddHandler btnAll.Click, AddressOf AllrecordSelected

        AddHandler btnUnAll.Click, AddressOf AllrecordUnSelected
        AddHandler btnSelectAll.Click, AddressOf SelectedSelectRecord
        AddHandler btnSelectUnAll.Click, AddressOf SelectedUnSelectRecord

        ' Items appear in each submenu in the order they are added here: percentage, single, then
        ' calculation.
        SubMenuDiscount.Items.Add(_MenuDisPec)
        SubMenuDiscount.Items.Add(_MenuDisSingle)
        SubMenuDiscount.Items.Add(_Menudiscal)
        SubMenuScheme.Items.Add(_MenuSchPec)
        SubMenuScheme.Items.Add(_MenuSchDisSingle)
        SubMenuScheme.Items.Add(_MenuSchDiscal)


        ' The icon comes from the project's compiled resources.
        _MenuSaveLayout.Image = My.Resources.save_16x16

    End Sub

End Class
