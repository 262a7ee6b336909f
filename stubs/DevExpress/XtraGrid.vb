' Stand-in for DevExpress.XtraGrid: a GridControl shows its main view's rows in a DataGridView;
' the GridView reads and writes the rows of the DataTable, DataView or list it is handed.
Imports DevExpress.Data
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.Data

    Public Enum ColumnSortOrder
        None
        Ascending
        Descending
    End Enum

    ''' <summary>
    ''' Only three of the DevExpress members are here; the library's SummaryItemType also has Min,
    ''' Max, Average and Custom.
    ''' </summary>
    Public Enum SummaryItemType
        None
        Sum
        Count
    End Enum

    ''' <summary>
    ''' Only three of the DevExpress members are here; the library's UnboundColumnType also has
    ''' DateTime, String, Boolean and Object.
    ''' </summary>
    Public Enum UnboundColumnType
        Bound
        [Integer]
        [Decimal]
    End Enum

    ''' <summary>
    ''' Nothing in this stub reads DisableThreadingProblemsDetection; it is only stored. In
    ''' DevExpress, setting it to true stops the data controller from checking for data-source
    ''' access from other threads.
    ''' </summary>
    Public NotInheritable Class CurrencyDataController
        Private Sub New()
        End Sub
        ''' <summary>A switch of the real data layer; the stand-in reads data on the UI thread only.</summary>
        Public Shared Property DisableThreadingProblemsDetection As Boolean
    End Class

End Namespace

Namespace DevExpress.XtraGrid

    ''' <summary>
    ''' The grid: a DataGridView (Table) showing the rows of DataSource as the main view lays them out.
    ''' A row handle is the index of a row among the rows shown (the DataView order).
    ''' </summary>
    Public Class GridControl
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>Handle of no row.</summary>
        Public Const InvalidRowHandle As Integer = -2147483648

        Friend ReadOnly Table As New GridTable
        Friend ReadOnly Footer As New Label With {.Dock = DockStyle.Bottom, .Height = 0, .AutoSize = False, .Visible = False,
                                                   .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
        Private _mainView As BaseView
        Private _dataSource As Object
        Private _initCount As Integer
        Private _watched As IBindingList

        Public Sub New()
            Table.Dock = DockStyle.Fill
            Table.AllowUserToAddRows = False
            Table.AllowUserToDeleteRows = False
            Table.ReadOnly = False
            Table.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            Table.MultiSelect = False
            Table.RowHeadersWidth = 24
            Table.EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
            Table.BackgroundColor = SystemColors.Window
            Controls.Add(Table)
            Controls.Add(Footer)
            Table.Owner = Me
            AddHandler Table.CellClick, Sub(s, e)
                                            OnClick(EventArgs.Empty)
                                            GridViewNow()?.OnTableCellClick(e)
                                        End Sub
            AddHandler Table.CellMouseClick, Sub(s, e) GridViewNow()?.OnTableCellMouseClick(e)
            AddHandler Table.CellMouseDown, Sub(s, e) GridViewNow()?.OnTableCellMouseDown(e)
            AddHandler Table.CellDoubleClick, Sub(s, e)
                                                  OnDoubleClick(EventArgs.Empty)
                                                  GridViewNow()?.OnTableDoubleClick()
                                              End Sub
            AddHandler Table.MouseDoubleClick, Sub(s, e) OnMouseDoubleClick(e)
            AddHandler Table.MouseDown, Sub(s, e) OnMouseDown(e)
            AddHandler Table.MouseUp, Sub(s, e) OnMouseUp(e)
            AddHandler Table.MouseClick, Sub(s, e) OnMouseClick(e)
            AddHandler Table.KeyDown, Sub(s, e)
                                          GridViewNow()?.OnTableKeyDown(e)
                                          If Not e.Handled Then OnKeyDown(e)
                                          GridViewNow()?.DefaultKeyDown(e)
                                      End Sub
            AddHandler Table.KeyUp, Sub(s, e)
                                        GridViewNow()?.OnTableKeyUp(e)
                                        If Not e.Handled Then OnKeyUp(e)
                                    End Sub
            AddHandler Table.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler Table.CurrentCellChanged, Sub(s, e) GridViewNow()?.OnTableCurrentCellChanged()
            AddHandler Table.CellBeginEdit, Sub(s, e) GridViewNow()?.OnTableCellBeginEdit(e)
            AddHandler Table.CellValueChanged, Sub(s, e) GridViewNow()?.OnTableCellValueChanged(e)
            AddHandler Table.CellFormatting, Sub(s, e) GridViewNow()?.OnTableCellFormatting(e)
            AddHandler Table.RowValidating, Sub(s, e) GridViewNow()?.OnTableRowValidating(e)
            AddHandler Table.DataError, Sub(s, e) GridViewNow()?.OnTableDataError(e)
            AddHandler Table.ColumnWidthChanged, Sub(s, e) GridViewNow()?.OnTableColumnWidthChanged(e)
            AddHandler Table.Scroll, Sub(s, e) GridViewNow()?.OnTableScroll()
            AddHandler Table.CurrentCellDirtyStateChanged, Sub(s, e) GridViewNow()?.OnTableCurrentCellDirtyStateChanged()
        End Sub

        ' What a click, double click or key on a row raises on the grid itself (used by the view's Perform* actions).
        Friend Sub RaiseClick(Optional rowHandle As Integer = -1, Optional button As MouseButtons = MouseButtons.Left)
            OnClick(EventArgs.Empty)
            ' A click on a row is also a MouseClick there (handlers find the row with CalcHitInfo).
            If rowHandle >= 0 AndAlso rowHandle < Table.Rows.Count AndAlso IsHandleCreated Then
                Dim r = Table.GetRowDisplayRectangle(rowHandle, False)
                Dim p = New Point(r.X + Math.Min(r.Width \ 2, 40), r.Y + r.Height \ 2)
                p.Offset(Table.Location)
                OnMouseClick(New MouseEventArgs(button, 1, p.X, p.Y, 0))
            End If
        End Sub
        Friend Sub RaiseDoubleClick(rowHandle As Integer)
            OnDoubleClick(EventArgs.Empty)
            Dim p = Point.Empty
            If rowHandle >= 0 AndAlso rowHandle < Table.Rows.Count AndAlso IsHandleCreated Then
                Dim r = Table.GetRowDisplayRectangle(rowHandle, False)
                p = New Point(r.X + Math.Min(r.Width \ 2, 40), r.Y + r.Height \ 2)
                p.Offset(Table.Location)
                ' Handlers find the row from where the mouse is (CalcHitInfo of MousePosition): put it there.
                Try
                    Cursor.Position = PointToScreen(p)
                Catch ex As Exception
                End Try
            End If
            OnMouseDoubleClick(New MouseEventArgs(MouseButtons.Left, 2, p.X, p.Y, 0))
        End Sub
        Friend Sub RaiseKeyDown(e As KeyEventArgs)
            OnKeyDown(e)
        End Sub

        Private Function GridViewNow() As GridView
            Return TryCast(_mainView, GridView)
        End Function

        Public ReadOnly Property ViewCollection As New ViewCollection(Me)
        Public ReadOnly Property LevelTree As New GridLevelNode With {.IsRoot = True}
        Public ReadOnly Property RepositoryItems As New RepositoryItemCollection
        Public ReadOnly Property EmbeddedNavigator As New ControlNavigator
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        ''' <summary>
        ''' Here this flag is only stored, and nothing in GridControl reads it. In DevExpress,
        ''' setting it to true shows the embedded navigator bar along the bottom of the grid.
        ''' </summary>
        Public Property UseEmbeddedNavigator As Boolean
        ''' <summary>The bar manager or ribbon whose menus the grid would use; kept only.</summary>
        Public Property MenuManager As Object

        Public Property MainView As BaseView
            Get
                Return _mainView
            End Get
            Set(value As BaseView)
                _mainView = value
                If value IsNot Nothing Then
                    value.GridControl = Me
                    If Not ViewCollection.Contains(value) Then ViewCollection.Add(value)
                End If
                Bind()
            End Set
        End Property

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                Bind()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initCount += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _initCount > 0 Then _initCount -= 1
            If _initCount = 0 Then Bind()
        End Sub

        ''' <summary>Reads the data source again and shows it.</summary>
        Public Sub RefreshDataSource()
            Bind()
        End Sub

        ''' <summary>Makes the main view build its columns and rows now.</summary>
        Public Sub ForceInitialize()
            Bind()
        End Sub

        Public Sub ShowPrintPreview()
            GridViewNow()?.ShowPrintPreview()
        End Sub

        ''' <summary>
        ''' This stub shows the same preview as ShowPrintPreview. In DevExpress this method opens
        ''' the print preview in a ribbon-style window.
        ''' </summary>
        Public Sub ShowRibbonPrintPreview()
            ShowPrintPreview()
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            If Table.CanFocus Then Table.Focus()
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            Table.Font = Font
            ' Mono draws no cell text taller than the row leaves room for.
            Table.RowTemplate.Height = Math.Max(Table.RowTemplate.Height, Font.Height + 9)
        End Sub

        ''' <summary>The rows handed in, as the list the table shows.</summary>
        Friend Function List() As IList
            If _dataSource Is Nothing Then Return Nothing
            Try
                Return ListBindingHelper.GetList(_dataSource, "")
            Catch ex As ArgumentException
                Return Nothing
            End Try
        End Function

        Friend Sub Bind()
            If _initCount > 0 Then Return
            Dim rows = List()
            Watch(TryCast(rows, IBindingList))
            Dim view = GridViewNow()
            If view IsNot Nothing Then
                view.Bind(rows)
            Else
                Table.DataSource = Nothing
                Table.Columns.Clear()
                Table.AutoGenerateColumns = True
                If rows IsNot Nothing Then Table.DataSource = rows
            End If
        End Sub

        Private Sub Watch(list As IBindingList)
            If _watched Is list Then Return
            If _watched IsNot Nothing Then RemoveHandler _watched.ListChanged, AddressOf OnListChanged
            _watched = list
            If _watched IsNot Nothing Then AddHandler _watched.ListChanged, AddressOf OnListChanged
        End Sub

        Private Sub OnListChanged(sender As Object, e As ListChangedEventArgs)
            GridViewNow()?.OnListChanged(e)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Watch(Nothing)
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>The DataGridView inside a GridControl.</summary>
    Friend Class GridTable
        Inherits DataGridView

        Friend Owner As GridControl

        Public Sub New()
            DoubleBuffered = True
        End Sub
    End Class

    Public Class ViewCollection
        Inherits List(Of BaseView)

        Private ReadOnly _owner As GridControl

        Friend Sub New(owner As GridControl)
            _owner = owner
        End Sub

        Public Overloads Sub AddRange(views As BaseView())
            For Each v In views
                If v Is Nothing OrElse Contains(v) Then Continue For
                Add(v)
                If v.GridControl Is Nothing Then v.GridControl = _owner
            Next
        End Sub
    End Class

    ''' <summary>A level of the grid's master-detail tree: the relation name and the view it shows.</summary>
    Public Class GridLevelNode
        Public Property RelationName As String
        Public Property LevelTemplate As BaseView
        Friend Property IsRoot As Boolean
        Public ReadOnly Property Nodes As New GridLevelNodeCollection
    End Class

    Public Class GridLevelNodeCollection
        Inherits List(Of GridLevelNode)

        Public Overloads Sub AddRange(nodes As GridLevelNode())
            MyBase.AddRange(nodes)
        End Sub

        Public Overloads Function Add(relationName As String, template As BaseView) As GridLevelNode
            Dim node As New GridLevelNode With {.RelationName = relationName, .LevelTemplate = template}
            MyBase.Add(node)
            Return node
        End Function
    End Class

    ''' <summary>Editors the grid's columns use (each column also names its own in ColumnEdit).</summary>
    Public Class RepositoryItemCollection
        Inherits List(Of RepositoryItem)

        Public Overloads Sub AddRange(items As RepositoryItem())
            MyBase.AddRange(items)
        End Sub
    End Class

    Public Class NavigatorButton
        Public Property Visible As Boolean = True
        Public Property Enabled As Boolean = True
    End Class

    Public Class NavigatorButtons
        Public ReadOnly Property Append As New NavigatorButton
        Public ReadOnly Property Edit As New NavigatorButton
        Public ReadOnly Property EndEdit As New NavigatorButton
    End Class

    Public Class ControlNavigator
        Public ReadOnly Property Buttons As New NavigatorButtons
    End Class

    ''' <summary>A conditional style; the stand-in keeps the column it names.</summary>
    Public Class StyleFormatCondition
        Public Property Column As GridColumn
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    Public Class StyleFormatConditionCollection
        Inherits List(Of StyleFormatCondition)

        Public Overloads Sub AddRange(conditions As StyleFormatCondition())
            MyBase.AddRange(conditions)
        End Sub
    End Class

    ''' <summary>A total over a column's values (Sum, Count) shown in the view's footer.</summary>
    Public Class GridSummaryItem
        Public Sub New()
        End Sub
        Public Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String)
            Me.SummaryType = summaryType
            Me.FieldName = fieldName
            Me.DisplayFormat = displayFormat
        End Sub
        Public Property SummaryType As SummaryItemType
        Public Property FieldName As String = ""
        Public Property DisplayFormat As String = ""
        ''' <summary>The value last worked out over the view's rows.</summary>
        Public Property SummaryValue As Object

        ''' <summary>The summary value as its display format shows it.</summary>
        Public Function GetDisplayText(value As Object) As String
            If value Is Nothing Then Return ""
            If String.IsNullOrEmpty(DisplayFormat) Then
                If SummaryType = SummaryItemType.Sum Then Return FormatInfo.FormatValue(value, "n2")
                Return value.ToString()
            End If
            Return FormatInfo.FormatValue(value, If(DisplayFormat.Contains("{0"), DisplayFormat, DisplayFormat.Replace("{n}", "{0}")))
        End Function
    End Class

    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem
        Public Sub New()
        End Sub
        Public Sub New(summaryType As SummaryItemType)
            Me.SummaryType = summaryType
        End Sub
        Public Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
        End Sub
    End Class

    Public Class GridGroupSummaryItem
        Inherits GridSummaryItem
        Public Sub New()
        End Sub
        Public Sub New(summaryType As SummaryItemType, fieldName As String, showInGroupColumnFooter As GridColumn, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
            Me.ShowInGroupColumnFooter = showInGroupColumnFooter
        End Sub
        Public Property ShowInGroupColumnFooter As GridColumn
    End Class

    Public Class GridSummaryItemCollection
        Inherits List(Of GridSummaryItem)

        Public Overloads Sub AddRange(items As GridSummaryItem())
            MyBase.AddRange(items)
        End Sub
    End Class

    ''' <summary>A split container around a grid: Panel1 holds the grid.</summary>
    Public Class GridSplitContainer
        Inherits SplitContainer
        Implements ISupportInitialize

        Public Sub New()
            Panel2Collapsed = True
        End Sub

        Public Shadows Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Shadows Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public Property Grid As GridControl
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

    Public Class OptionsColumn
        Private _allowEdit As Boolean = True
        Private _readOnly As Boolean
        Friend Owner As GridColumn
        Public Property AllowEdit As Boolean
            Get
                Return _allowEdit
            End Get
            Set(value As Boolean)
                _allowEdit = value
                Owner?.Changed()
            End Set
        End Property
        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value
                Owner?.Changed()
            End Set
        End Property
        Public Property AllowFocus As Boolean = True
        Public Property AllowMerge As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowSort As DefaultBoolean = DefaultBoolean.Default
    End Class

    ''' <summary>A column of a view: which field it shows, how, and whether it can be edited.</summary>
    Public Class GridColumn
        Inherits Component

        Private _caption As String
        Private _fieldName As String = ""
        Private _visible As Boolean
        Private _visibleIndex As Integer = -1
        Private _width As Integer
        Private _sortOrder As ColumnSortOrder
        Private _columnEdit As RepositoryItem

        Public Sub New()
            OptionsColumn = New OptionsColumn With {.Owner = Me}
            AddHandler AppearanceCell.Changed, Sub() Changed()
            AddHandler AppearanceHeader.Changed, Sub() Changed()
        End Sub

        ''' <summary>The view the column belongs to.</summary>
        Public Property View As ColumnView

        Public ReadOnly Property OptionsColumn As OptionsColumn
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property GroupFormat As New FormatInfo
        Public ReadOnly Property Summary As New GridColumnSummaryItemCollection(Me)
        Public Property Name As String
        Public Property FieldNameSortGroup As String = ""
        Public Property ImageIndex As Integer = -1
        Public Property UnboundType As UnboundColumnType
        Public Property UnboundExpression As String = ""

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                Changed()
            End Set
        End Property

        Public Property FieldName As String
            Get
                Return _fieldName
            End Get
            Set(value As String)
                _fieldName = If(value, "")
                Changed(True)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                If _visible = value Then Return
                _visible = value
                If value AndAlso _visibleIndex < 0 Then
                    _visibleIndex = If(View Is Nothing, 0, View.Columns.Where(Function(c) c IsNot Me AndAlso c.Visible).Select(Function(c) c.VisibleIndex + 1).DefaultIfEmpty(0).Max())
                ElseIf Not value Then
                    _visibleIndex = -1
                End If
                Changed()
            End Set
        End Property

        ''' <summary>Position among the visible columns; -1 hides the column.</summary>
        Public Property VisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
            Set(value As Integer)
                _visibleIndex = value
                _visible = value >= 0
                Changed()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value
                Changed()
            End Set
        End Property

        Public Property SortOrder As ColumnSortOrder
            Get
                Return _sortOrder
            End Get
            Set(value As ColumnSortOrder)
                _sortOrder = value
                View?.ApplySort()
            End Set
        End Property

        ''' <summary>The editor the column's cells are edited with.</summary>
        Public Property ColumnEdit As RepositoryItem
            Get
                Return _columnEdit
            End Get
            Set(value As RepositoryItem)
                _columnEdit = value
                Changed(True)
            End Set
        End Property

        Friend Sub Changed(Optional rebuild As Boolean = False)
            View?.OnColumnChanged(Me, rebuild)
        End Sub

        Public Overrides Function ToString() As String
            Return If(String.IsNullOrEmpty(_caption), _fieldName, _caption)
        End Function
    End Class

    Public Class GridColumnSummaryItemCollection
        Inherits List(Of GridSummaryItem)

        Private ReadOnly _column As GridColumn

        Friend Sub New(column As GridColumn)
            _column = column
        End Sub

        Public Overloads Sub Add(item As GridSummaryItem)
            If String.IsNullOrEmpty(item.FieldName) Then item.FieldName = _column.FieldName
            MyBase.Add(item)
            _column.Changed()
        End Sub

        Public Overloads Sub AddRange(items As GridSummaryItem())
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class

    ''' <summary>The columns of a view; the text indexer finds a column by field name, then by name.</summary>
    Public Class GridColumnCollection
        Inherits ObjectModel.Collection(Of GridColumn)

        Private ReadOnly _view As ColumnView

        Public Sub New()
        End Sub

        Friend Sub New(view As ColumnView)
            _view = view
        End Sub

        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return ColumnByFieldName(fieldName)
            End Get
        End Property

        Private Function ColumnByFieldName(fieldName As String) As GridColumn
            Return If(Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase)),
                      Me.FirstOrDefault(Function(c) String.Equals(c.Name, fieldName, StringComparison.OrdinalIgnoreCase)))
        End Function

        Public Sub AddRange(columns As GridColumn())
            For Each c In columns
                Add(c)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            MyBase.InsertItem(index, item)
            item.View = _view
            _view?.OnColumnChanged(item, True)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim item = Me(index)
            MyBase.RemoveItem(index)
            If item.View Is _view Then item.View = Nothing
            _view?.OnColumnChanged(item, True)
        End Sub

        Protected Overrides Sub ClearItems()
            For Each c In Me
                If c.View Is _view Then c.View = Nothing
            Next
            MyBase.ClearItems()
            _view?.OnColumnChanged(Nothing, True)
        End Sub
    End Class

    Public Class GridColumnSortInfo
        Public Sub New(column As GridColumn, sortOrder As ColumnSortOrder)
            Me.Column = column
            Me.SortOrder = sortOrder
        End Sub
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property SortOrder As ColumnSortOrder
    End Class

    Public Class GridColumnSortInfoCollection
        Inherits List(Of GridColumnSortInfo)

        Private ReadOnly _view As ColumnView

        Friend Sub New(view As ColumnView)
            _view = view
        End Sub

        Public Overloads Sub AddRange(infos As GridColumnSortInfo())
            For Each i In infos
                If i.Column IsNot Nothing Then i.Column.SortOrder = i.SortOrder
            Next
            MyBase.AddRange(infos)
        End Sub
    End Class

    ''' <summary>A column of a layout (card) view.</summary>
    Public Class LayoutViewColumn
        Inherits GridColumn
        Public Property LayoutViewField As Views.Layout.LayoutViewField
    End Class

End Namespace
