' Stand-in for the views of DevExpress.XtraGrid (Views.Base, Views.Grid, Views.BandedGrid, Views.Layout,
' Views.Card): the GridView keeps the focused row, reads and writes the rows of its grid's data source,
' adds and deletes rows, and raises its events from what happens in the grid's DataGridView.
Imports System.Globalization
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Namespace DevExpress.XtraGrid.Views.Base

    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Private _initCount As Integer
        Private _pending As Boolean

        Public Property Name As String
        Public Property GridControl As GridControl
        Public Property BorderStyle As XtraEditors.Controls.BorderStyles

        ''' <summary>True while the designer is setting the view up (between BeginInit and EndInit).</summary>
        Protected ReadOnly Property IsInitializing As Boolean
            Get
                Return _initCount > 0
            End Get
        End Property

        ''' <summary>The view is the one its grid shows.</summary>
        Friend ReadOnly Property IsShown As Boolean
            Get
                Return GridControl IsNot Nothing AndAlso GridControl.MainView Is Me
            End Get
        End Property

        Public Sub Focus()
            If GridControl IsNot Nothing AndAlso GridControl.Table.CanFocus Then GridControl.Table.Focus()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _initCount > 0 Then _initCount -= 1
            If _initCount = 0 AndAlso _pending Then
                _pending = False
                If IsShown Then GridControl.Bind()
            End If
        End Sub

        ''' <summary>Asks for the grid to be rebuilt: now, or when initialisation ends.</summary>
        Protected Sub RequestRebuild()
            If IsInitializing Then
                _pending = True
            ElseIf IsShown Then
                GridControl.Bind()
            End If
        End Sub
    End Class

    ''' <summary>A view made of columns (grid, banded grid, layout or card view).</summary>
    Public MustInherit Class ColumnView
        Inherits BaseView

        Public Sub New()
            Columns = New GridColumnCollection(Me)
            SortInfo = New GridColumnSortInfoCollection(Me)
        End Sub

        Public ReadOnly Property Columns As GridColumnCollection
        Public ReadOnly Property SortInfo As GridColumnSortInfoCollection
        Public ReadOnly Property FormatConditions As New StyleFormatConditionCollection

        Friend Overridable Sub OnColumnChanged(column As GridColumn, rebuild As Boolean)
        End Sub
        Friend Overridable Sub ApplySort()
        End Sub
    End Class

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
        Public Sub New(prevFocusedRowHandle As Integer, focusedRowHandle As Integer)
            Me.PrevFocusedRowHandle = prevFocusedRowHandle
            Me.FocusedRowHandle = focusedRowHandle
        End Sub
        Public ReadOnly Property PrevFocusedRowHandle As Integer
        Public ReadOnly Property FocusedRowHandle As Integer
    End Class
    Public Delegate Sub FocusedRowChangedEventHandler(sender As Object, e As FocusedRowChangedEventArgs)

    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, column As GridColumn, value As Object)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.Value = value
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
    End Class
    Public Delegate Sub CellValueChangedEventHandler(sender As Object, e As CellValueChangedEventArgs)

    Public Class ValidateRowEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, row As Object)
            Me.RowHandle = rowHandle
            Me.Row = row
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Row As Object
        Public Property Valid As Boolean = True
        Public Property ErrorText As String = "Invalid row"
    End Class
    Public Delegate Sub ValidateRowEventHandler(sender As Object, e As ValidateRowEventArgs)

    Public Class InvalidRowExceptionEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, row As Object, errorText As String)
            Me.RowHandle = rowHandle
            Me.Row = row
            Me.ErrorText = errorText
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Row As Object
        Public Property ErrorText As String
        Public Property WindowCaption As String = "Error"
        ''' <summary>What the view does with the invalid row: DisplayError shows ErrorText and keeps the row focused.</summary>
        Public Property ExceptionMode As XtraEditors.Controls.ExceptionMode = XtraEditors.Controls.ExceptionMode.DisplayError
    End Class
    Public Delegate Sub InvalidRowExceptionEventHandler(sender As Object, e As InvalidRowExceptionEventArgs)

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo

    ''' <summary>What lies under a point of the grid: a row (and cell), a column header, or nothing.</summary>
    Public Class GridHitInfo
        Public Property RowHandle As Integer = GridControl.InvalidRowHandle
        Public Property Column As GridColumn
        Public Property HitPoint As Point
        Public Property InRow As Boolean
        Public Property InRowCell As Boolean
        Public Property InColumn As Boolean
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    ''' <summary>
    ''' Only Row and Column occur here: the view raises PopupMenuShowing just for a right click on a
    ''' row or on a column header. The DevExpress grid also raises it with other menu types, for
    ''' example for group rows and footer summaries.
    ''' </summary>
    Public Enum GridMenuType
        Column
        Row
    End Enum

    Public Enum GridMultiSelectMode
        RowSelect
        CellSelect
    End Enum

    Public Enum DrawFocusRectStyle
        [Default]
        RowFocus
    End Enum

    Public Class GridViewAppearances
        Public ReadOnly Property HeaderPanel As New AppearanceObject
        Public ReadOnly Property Row As New AppearanceObject
        Public ReadOnly Property FocusedRow As New AppearanceObject
        Public ReadOnly Property SelectedRow As New AppearanceObject
        Public ReadOnly Property EvenRow As New AppearanceObject
        Public ReadOnly Property OddRow As New AppearanceObject
        Public ReadOnly Property Preview As New AppearanceObject
        Public ReadOnly Property FooterPanel As New AppearanceObject

        Friend Iterator Function All() As IEnumerable(Of AppearanceObject)
            Yield HeaderPanel
            Yield Row
            Yield FocusedRow
            Yield SelectedRow
            Yield EvenRow
            Yield OddRow
            Yield FooterPanel
        End Function
    End Class

    Public Class GridOptionsBehavior
        Public Property Editable As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property AllowAddRows As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowDeleteRows As DefaultBoolean = DefaultBoolean.Default
    End Class

    ''' <summary>
    ''' ApplyViewOptions reads only some of these options: ShowColumnHeaders, ShowIndicator,
    ''' ColumnAutoWidth, RowAutoHeight, ShowHorizontalLines, ShowVerticalLines and the two even/odd
    ''' appearance switches. UpdateFooter also reads ShowFooter. The rest, such as ShowGroupPanel,
    ''' ShowAutoFilterRow and AllowCellMerge, are kept but change nothing here, whereas in
    ''' DevExpress they show the group panel, the auto filter row and merged cells.
    ''' </summary>
    Public Class GridOptionsView
        Public Property ColumnAutoWidth As Boolean = True
        Public Property ShowGroupPanel As Boolean = True
        Public Property AllowCellMerge As Boolean
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property EnableAppearanceOddRow As Boolean
        Public Property RowAutoHeight As Boolean
        Public Property ShowAutoFilterRow As Boolean
        Public Property ShowChildrenInGroupPanel As Boolean
        Public Property ShowColumnHeaders As Boolean = True
        Public Property ShowFooter As Boolean
        Public Property ShowGroupedColumns As Boolean
        Public Property ShowHorizontalLines As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowIndicator As Boolean = True
        Public Property ShowVerticalLines As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class GridOptionsCustomization
        Public Property AllowColumnMoving As Boolean = True
        Public Property AllowColumnResizing As Boolean = True
        Public Property AllowFilter As Boolean = True
        Public Property AllowGroup As Boolean = True
        Public Property AllowQuickHideColumns As Boolean = True
        Public Property AllowRowSizing As Boolean
        Public Property AllowSort As Boolean = True
    End Class

    Public Class GridOptionsDetail
        Public Property ShowDetailTabs As Boolean = True
    End Class

    Public Class GridOptionsFilter
        Public Property AllowFilterEditor As Boolean = True
    End Class

    ''' <summary>
    ''' The view here never shows a find panel, so these settings have no effect. In the DevExpress
    ''' grid, AlwaysVisible keeps the find panel open above the rows.
    ''' </summary>
    Public Class GridOptionsFind
        Public Property AlwaysVisible As Boolean
        Public Property ShowClearButton As Boolean = True
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowFindButton As Boolean = True
    End Class

    Public Class GridOptionsLayout
        Public Property StoreAppearance As Boolean
    End Class

    Public Class GridOptionsMenu
        Public Property ShowGroupSummaryEditorItem As Boolean
    End Class

    Public Class GridOptionsNavigation
        Public Property AutoMoveRowFocus As Boolean = True
        Public Property EnterMoveNextColumn As Boolean
    End Class

    Public Class GridOptionsSelection
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property InvertSelection As Boolean
        Public Property MultiSelect As Boolean
        Public Property MultiSelectMode As GridMultiSelectMode
    End Class

    Public Class RowClickEventArgs
        Inherits MouseEventArgs
        Public Sub New(e As MouseEventArgs, rowHandle As Integer, hitInfo As GridHitInfo)
            MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
            Me.RowHandle = rowHandle
            Me.HitInfo = hitInfo
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property HitInfo As GridHitInfo
        Public Property Handled As Boolean
    End Class
    Public Delegate Sub RowClickEventHandler(sender As Object, e As RowClickEventArgs)

    Public Class RowStyleEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, appearance As AppearanceObject)
            Me.RowHandle = rowHandle
            Me.Appearance = appearance
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Appearance As AppearanceObject
        ''' <summary>The colours given here win over the focused and selected row colours.</summary>
        Public Property HighPriority As Boolean
    End Class
    Public Delegate Sub RowStyleEventHandler(sender As Object, e As RowStyleEventArgs)

    Public Class RowCellStyleEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, column As GridColumn, cellValue As Object, appearance As AppearanceObject)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.CellValue = cellValue
            Me.Appearance = appearance
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property CellValue As Object
        Public ReadOnly Property Appearance As AppearanceObject
    End Class
    Public Delegate Sub RowCellStyleEventHandler(sender As Object, e As RowCellStyleEventArgs)

    Public Class InitNewRowEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub
        Public ReadOnly Property RowHandle As Integer
    End Class
    Public Delegate Sub InitNewRowEventHandler(sender As Object, e As InitNewRowEventArgs)

    ''' <summary>The context menu a grid view is about to show; items added to Items appear in it.</summary>
    Public Class GridViewMenu
        Inherits DXPopupMenu
        Public Sub New(view As GridView)
            Me.View = view
        End Sub
        Public ReadOnly Property View As GridView
    End Class

    Public Class PopupMenuShowingEventArgs
        Inherits EventArgs
        Public Sub New(menuType As GridMenuType, menu As GridViewMenu, hitInfo As GridHitInfo, point As Point)
            Me.MenuType = menuType
            Me.Menu = menu
            Me.HitInfo = hitInfo
            Me.Point = point
        End Sub
        Public ReadOnly Property MenuType As GridMenuType
        Public Property Menu As GridViewMenu
        Public ReadOnly Property HitInfo As GridHitInfo
        Public ReadOnly Property Point As Point
        Public Property Allow As Boolean = True
    End Class
    Public Delegate Sub PopupMenuShowingEventHandler(sender As Object, e As PopupMenuShowingEventArgs)

    ''' <summary>
    ''' The grid view: its columns become the DataGridView's columns, its row handles are the indexes of
    ''' the rows shown, and reading, writing, adding and deleting rows go to the data source itself.
    ''' </summary>
    Public Class GridView
        Inherits Base.ColumnView

        Private Const Invalid As Integer = GridControl.InvalidRowHandle

        Private _rows As IList
        Private _props As PropertyDescriptorCollection
        Private _focused As Integer = Invalid
        Private _focusedColumn As GridColumn
        Private _binding As Boolean
        Private _settingValue As Boolean
        Private _autoColumns As Boolean
        Private _dirtyRow As Object
        Private _validating As Boolean
        ''' <summary>False until the DataGridView shows the rows bound last (it fills them once it is shown).</summary>
        Private _tableSynced As Boolean
        Private ReadOnly _unbound As New Dictionary(Of Object, Dictionary(Of String, Object))

        Public Sub New()
            For Each a In Appearance.All()
                AddHandler a.Changed, Sub() If Not _binding AndAlso Not IsInitializing AndAlso IsShown Then ApplyViewOptions()
            Next
        End Sub

        Public ReadOnly Property Appearance As New GridViewAppearances
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization
        Public ReadOnly Property OptionsDetail As New GridOptionsDetail
        Public ReadOnly Property OptionsFilter As New GridOptionsFilter
        Public ReadOnly Property OptionsFind As New GridOptionsFind
        Public ReadOnly Property OptionsLayout As New GridOptionsLayout
        Public ReadOnly Property OptionsMenu As New GridOptionsMenu
        Public ReadOnly Property OptionsNavigation As New GridOptionsNavigation
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        ''' <summary>
        ''' Group summaries are stored but never computed or shown, because this view does not group
        ''' its rows. In DevExpress they appear in the group rows.
        ''' </summary>
        Public ReadOnly Property GroupSummary As New GridSummaryItemCollection
        Public Property FocusRectStyle As DrawFocusRectStyle
        Public Property CustomizationFormBounds As Rectangle
        Public Property RowHeight As Integer = -1
        Public Property ViewCaptionHeight As Integer = -1
        ''' <summary>Number of grouped columns; the stand-in shows rows ungrouped.</summary>
        Public Property GroupCount As Integer

        Public Event FocusedRowChanged As Base.FocusedRowChangedEventHandler
        Public Event CellValueChanged As Base.CellValueChangedEventHandler
        Public Event ValidateRow As Base.ValidateRowEventHandler
        Public Event InvalidRowException As Base.InvalidRowExceptionEventHandler
        Public Event RowClick As RowClickEventHandler
        Public Event RowStyle As RowStyleEventHandler
        Public Event RowCellStyle As RowCellStyleEventHandler
        Public Event InitNewRow As InitNewRowEventHandler
        Public Event PopupMenuShowing As PopupMenuShowingEventHandler
        Public Event ShowingEditor As CancelEventHandler
        Public Event Click As EventHandler
        Public Event DoubleClick As EventHandler
        Public Event KeyDown As KeyEventHandler
        Public Event KeyUp As KeyEventHandler

#Region "Rows and values"

        ''' <summary>The rows the view shows (the grid's data source as a list), or Nothing.</summary>
        Friend ReadOnly Property Rows As IList
            Get
                If Not IsShown Then Return Nothing
                If _rows Is Nothing AndAlso GridControl.DataSource IsNot Nothing Then _rows = GridControl.List()
                Return _rows
            End Get
        End Property

        Public ReadOnly Property RowCount As Integer
            Get
                Dim r = Rows
                Return If(r Is Nothing, 0, r.Count)
            End Get
        End Property

        Public ReadOnly Property DataRowCount As Integer
            Get
                Return RowCount
            End Get
        End Property

        ''' <summary>The row object (a DataRowView for a DataTable or DataView) of a row handle.</summary>
        Public Function GetRow(rowHandle As Integer) As Object
            Dim r = Rows
            If r Is Nothing OrElse rowHandle < 0 OrElse rowHandle >= r.Count Then Return Nothing
            Return r(rowHandle)
        End Function

        Public Function GetFocusedRow() As Object
            Return GetRow(FocusedRowHandle)
        End Function

        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Dim drv = TryCast(GetRow(rowHandle), DataRowView)
            Return If(drv Is Nothing, TryCast(GetRow(rowHandle), DataRow), drv.Row)
        End Function

        Public Function GetFocusedDataRow() As DataRow
            Return GetDataRow(FocusedRowHandle)
        End Function

        Private Function FindProperty(row As Object, fieldName As String) As PropertyDescriptor
            If row Is Nothing OrElse String.IsNullOrEmpty(fieldName) Then Return Nothing
            Dim props = If(_props, TypeDescriptor.GetProperties(row))
            Dim p = props.Find(fieldName, True)
            If p Is Nothing AndAlso _props IsNot Nothing Then p = TypeDescriptor.GetProperties(row).Find(fieldName, True)
            Return p
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Dim row = GetRow(rowHandle)
            If row Is Nothing Then Return Nothing
            Dim prop = FindProperty(row, fieldName)
            If prop IsNot Nothing Then Return prop.GetValue(row)
            Return GetUnboundValue(row, Columns(fieldName), fieldName)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            If column Is Nothing Then Return Nothing
            Return GetRowCellValue(rowHandle, column.FieldName)
        End Function

        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return GetRowCellValue(FocusedRowHandle, fieldName)
        End Function

        Public Function GetFocusedRowCellValue(column As GridColumn) As Object
            Return GetRowCellValue(FocusedRowHandle, column)
        End Function

        ''' <summary>The cell's text as the grid shows it (display format and lookup text applied).</summary>
        Public Function GetRowCellDisplayText(rowHandle As Integer, column As GridColumn) As String
            If column Is Nothing Then Return ""
            Return DisplayText(column, GetRowCellValue(rowHandle, column))
        End Function

        Public Function GetRowCellDisplayText(rowHandle As Integer, fieldName As String) As String
            Dim col = Columns(fieldName)
            If col Is Nothing Then Return FormatInfo.FormatValue(GetRowCellValue(rowHandle, fieldName), "")
            Return GetRowCellDisplayText(rowHandle, col)
        End Function

        ''' <summary>Writes a value into the row's field, as typed as the field is; raises CellValueChanged.</summary>
        Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            SetRowCellValueCore(rowHandle, Columns(fieldName), fieldName, value)
        End Sub

        Public Sub SetRowCellValue(rowHandle As Integer, column As GridColumn, value As Object)
            If column Is Nothing Then Return
            SetRowCellValueCore(rowHandle, column, column.FieldName, value)
        End Sub

        Public Sub SetFocusedRowCellValue(fieldName As String, value As Object)
            SetRowCellValue(FocusedRowHandle, fieldName, value)
        End Sub

        Public Sub SetFocusedRowCellValue(column As GridColumn, value As Object)
            SetRowCellValue(FocusedRowHandle, column, value)
        End Sub

        Private Sub SetRowCellValueCore(rowHandle As Integer, column As GridColumn, fieldName As String, value As Object)
            Dim row = GetRow(rowHandle)
            If row Is Nothing Then Return
            Dim prop = FindProperty(row, fieldName)
            _settingValue = True
            Try
                If prop Is Nothing Then
                    SetUnboundValue(row, fieldName, value)
                Else
                    If prop.IsReadOnly Then Return
                    prop.SetValue(row, ConvertFor(prop.PropertyType, value, TypeOf row Is DataRowView))
                    Dim drv = TryCast(row, DataRowView)
                    If drv IsNot Nothing AndAlso drv.IsEdit Then _dirtyRow = row
                End If
                If IsShown AndAlso rowHandle < GridControl.Table.Rows.Count Then
                    Dim t = GridControl.Table
                    If t.IsCurrentCellInEditMode AndAlso t.CurrentCell.RowIndex = rowHandle AndAlso ColumnOf(t.CurrentCell.ColumnIndex) Is column Then
                        t.RefreshEdit()
                    End If
                    t.InvalidateRow(rowHandle)
                End If
            Finally
                _settingValue = False
            End Try
            RaiseEvent CellValueChanged(Me, New Base.CellValueChangedEventArgs(rowHandle, column, value))
            UpdateFooter()
        End Sub

        ''' <summary>Turns value into the field's type; empty text and Nothing become DBNull for a DataTable.</summary>
        Friend Shared Function ConvertFor(target As Type, value As Object, dataRow As Boolean) As Object
            Dim nullValue As Object = If(dataRow, DBNull.Value, Nothing)
            If value Is Nothing OrElse IsDBNull(value) Then Return nullValue
            Dim under = If(Nullable.GetUnderlyingType(target), target)
            If under.IsInstanceOfType(value) OrElse under Is GetType(Object) Then Return value
            If TypeOf value Is String AndAlso DirectCast(value, String).Trim() = "" AndAlso under IsNot GetType(String) Then Return nullValue
            Try
                If under Is GetType(String) Then Return Convert.ToString(value, CultureInfo.CurrentCulture)
                If under Is GetType(Boolean) AndAlso TypeOf value Is String Then
                    Dim s = DirectCast(value, String).Trim()
                    Return s = "1" OrElse s.Equals("true", StringComparison.OrdinalIgnoreCase) OrElse s.Equals("y", StringComparison.OrdinalIgnoreCase)
                End If
                If under.IsEnum Then Return [Enum].ToObject(under, value)
                Return Convert.ChangeType(value, under, CultureInfo.CurrentCulture)
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
                Return value
            End Try
        End Function

        Private Function GetUnboundValue(row As Object, column As GridColumn, fieldName As String) As Object
            Dim values As Dictionary(Of String, Object) = Nothing
            Dim v As Object = Nothing
            If _unbound.TryGetValue(row, values) AndAlso values.TryGetValue(fieldName, v) Then Return v
            If column IsNot Nothing AndAlso Not String.IsNullOrEmpty(column.UnboundExpression) Then Return Evaluate(row, column.UnboundExpression)
            Return Nothing
        End Function

        Private Sub SetUnboundValue(row As Object, fieldName As String, value As Object)
            Dim values As Dictionary(Of String, Object) = Nothing
            If Not _unbound.TryGetValue(row, values) Then
                values = New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                _unbound(row) = values
            End If
            values(fieldName) = value
        End Sub

        ''' <summary>Works out an expression such as "[TotalAmt] - [CostTot]" over the row's fields.</summary>
        Private Function Evaluate(row As Object, expression As String) As Object
            ' Fields in square brackets are replaced by their values: a missing or null field
            ' becomes 0 and a string is quoted. The resulting text is then handed to
            ' DataTable.Compute. Any expression Compute can't parse gives Nothing. This includes
            ' one built from DevExpress criteria functions that DataTable lacks, which the
            ' DevExpress grid evaluates with its own criteria language.
            Try
                Dim expr = Text.RegularExpressions.Regex.Replace(expression, "\[([^\]]+)\]",
                    Function(m)
                        Dim p = FindProperty(row, m.Groups(1).Value)
                        Dim v = If(p Is Nothing, Nothing, p.GetValue(row))
                        If v Is Nothing OrElse IsDBNull(v) Then Return "0"
                        If TypeOf v Is String Then Return "'" & DirectCast(v, String).Replace("'", "''") & "'"
                        Return Convert.ToString(v, CultureInfo.InvariantCulture)
                    End Function)
                Using t As New DataTable With {.Locale = CultureInfo.InvariantCulture}
                    Return t.Compute(expr, "")
                End Using
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

#End Region

#Region "Focus and selection"

        ''' <summary>Handle of the focused row; GridControl.InvalidRowHandle when there is none.</summary>
        Public Property FocusedRowHandle As Integer
            Get
                If _focused <> Invalid AndAlso _focused >= RowCount Then _focused = If(RowCount = 0, Invalid, RowCount - 1)
                Return _focused
            End Get
            Set(value As Integer)
                ' A negative handle is ignored and one past the end is clamped to the last row. In
                ' DevExpress, negative handles also name group rows, which this view never shows.
                If value < 0 OrElse RowCount = 0 Then Return
                If value >= RowCount Then value = RowCount - 1
                MoveFocus(value)
            End Set
        End Property

        ''' <summary>The column of the focused cell.</summary>
        Public Property FocusedColumn As GridColumn
            Get
                If _focusedColumn Is Nothing OrElse Not Columns.Contains(_focusedColumn) Then
                    _focusedColumn = Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).FirstOrDefault()
                End If
                Return _focusedColumn
            End Get
            Set(value As GridColumn)
                CommitEditor()
                _focusedColumn = value
                PushFocusToTable()
            End Set
        End Property

        Private Function MoveFocus(target As Integer) As Boolean
            CommitEditor()
            If target = _focused Then
                PushFocusToTable()
                Return True
            End If
            If Not ValidateDirtyRow() Then Return False
            Dim prev = _focused
            _focused = target
            PushFocusToTable()
            RaiseEvent FocusedRowChanged(Me, New Base.FocusedRowChangedEventArgs(prev, _focused))
            Return True
        End Function

        Private Sub SetFocusedCore(target As Integer)
            If target = _focused Then Return
            Dim prev = _focused
            _focused = target
            RaiseEvent FocusedRowChanged(Me, New Base.FocusedRowChangedEventArgs(prev, _focused))
        End Sub

        ''' <summary>Puts the DataGridView's current cell on the focused row and column.</summary>
        Private Sub PushFocusToTable()
            If Not IsShown OrElse _binding Then Return
            Dim t = GridControl.Table
            If _focused < 0 OrElse _focused >= t.Rows.Count Then Return
            Dim tc = TableColumnOf(_focusedColumn)
            If tc Is Nothing OrElse Not tc.Visible Then
                If t.CurrentCell IsNot Nothing AndAlso t.Columns(t.CurrentCell.ColumnIndex).Visible Then
                    tc = t.Columns(t.CurrentCell.ColumnIndex)
                Else
                    tc = t.Columns.GetFirstColumn(DataGridViewElementStates.Visible)
                End If
            End If
            If tc Is Nothing Then Return
            Dim cell = t.Rows(_focused).Cells(tc.Index)
            If t.CurrentCell Is cell Then Return
            _binding = True
            Try
                t.CurrentCell = cell
            Catch ex As InvalidOperationException
            Finally
                _binding = False
            End Try
        End Sub

        ''' <summary>Focuses the next (or previous) visible column, going on to the next row after the last.</summary>
        Private Sub MoveNextColumn(back As Boolean)
            If Not IsShown Then Return
            Dim t = GridControl.Table
            Dim cols = t.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible AndAlso
                           (TryCast(c.Tag, GridColumn) Is Nothing OrElse DirectCast(c.Tag, GridColumn).OptionsColumn.AllowFocus)).
                           OrderBy(Function(c) c.DisplayIndex).ToList()
            If cols.Count = 0 Then Return
            Dim cur = If(t.CurrentCell Is Nothing, -1, cols.FindIndex(Function(c) c.Index = t.CurrentCell.ColumnIndex))
            Dim nextIndex = cur + If(back, -1, 1)
            Dim row = _focused
            If nextIndex >= cols.Count Then
                nextIndex = 0
                If OptionsNavigation.AutoMoveRowFocus AndAlso row < RowCount - 1 Then row += 1 Else Return
            ElseIf nextIndex < 0 Then
                nextIndex = cols.Count - 1
                If OptionsNavigation.AutoMoveRowFocus AndAlso row > 0 Then row -= 1 Else Return
            End If
            _focusedColumn = TryCast(cols(nextIndex).Tag, GridColumn)
            If row <> _focused Then FocusedRowHandle = row Else PushFocusToTable()
        End Sub

        Public Sub MoveFirst()
            If RowCount > 0 Then FocusedRowHandle = 0
        End Sub

        Public Sub MoveLast()
            If RowCount > 0 Then FocusedRowHandle = RowCount - 1
        End Sub

        Public Sub MoveNext()
            If _focused < 0 Then
                MoveFirst()
            ElseIf _focused < RowCount - 1 Then
                FocusedRowHandle = _focused + 1
            End If
        End Sub

        Public Sub MovePrev()
            If _focused > 0 Then FocusedRowHandle = _focused - 1
        End Sub

        ''' <summary>Handles of the selected rows (the focused row when nothing else is selected).</summary>
        Public Function GetSelectedRows() As Integer()
            If IsShown Then
                Dim t = GridControl.Table
                If t.Rows.Count = RowCount AndAlso RowCount > 0 Then
                    Dim hs As New SortedSet(Of Integer)
                    For Each r As DataGridViewRow In t.SelectedRows
                        hs.Add(r.Index)
                    Next
                    For Each c As DataGridViewCell In t.SelectedCells
                        hs.Add(c.RowIndex)
                    Next
                    If hs.Count > 0 Then Return hs.ToArray()
                End If
            End If
            Return If(_focused >= 0 AndAlso _focused < RowCount, {_focused}, New Integer() {})
        End Function

        ''' <summary>Focuses the row and column and selects that cell.</summary>
        Public Sub SelectCell(rowHandle As Integer, column As GridColumn)
            _focusedColumn = column
            FocusedRowHandle = rowHandle
            PushFocusToTable()
            Dim tc = TableColumnOf(column)
            If IsShown AndAlso tc IsNot Nothing AndAlso rowHandle >= 0 AndAlso rowHandle < GridControl.Table.Rows.Count Then
                GridControl.Table.Rows(rowHandle).Cells(tc.Index).Selected = True
            End If
        End Sub

#End Region

#Region "Adding, deleting, editing"

        ''' <summary>Adds a row to the data source, focuses it and raises InitNewRow with its handle.</summary>
        Public Sub AddNewRow()
            Dim list = Rows
            If list Is Nothing Then Return
            CloseEditor()
            If Not ValidateDirtyRow() Then Return
            Dim item As Object = Nothing
            Dim view = TryCast(list, DataView)
            If view IsNot Nothing Then
                Dim drv = view.AddNew()
                Try
                    drv.EndEdit()
                Catch ex As Exception When TypeOf ex Is ConstraintException OrElse TypeOf ex Is NoNullAllowedException
                    ' Required fields are still empty: the row stays new until they are set.
                End Try
                item = drv
            ElseIf TypeOf list Is IBindingList AndAlso DirectCast(list, IBindingList).AllowNew Then
                item = DirectCast(list, IBindingList).AddNew()
                TryCast(list, ICancelAddNew)?.EndNew(list.IndexOf(item))
            ElseIf Not list.IsFixedSize AndAlso Not list.IsReadOnly Then
                Dim t = ListBindingHelper.GetListItemType(list)
                item = Activator.CreateInstance(t)
                list.Add(item)
                GridControl.Bind()
            Else
                Return
            End If
            Dim handle = Rows.IndexOf(item)
            If handle < 0 Then Return
            MoveFocus(handle)
            ' InitNewRow gets the new row's index in the list, and for a DataView the row has
            ' already been ended. This differs from DevExpress, where the new row carries
            ' GridControl.NewItemRowHandle and stays new until it is posted. A handler that tests
            ' for NewItemRowHandle therefore never matches here.
            RaiseEvent InitNewRow(Me, New InitNewRowEventArgs(handle))
            UpdateFooter()
        End Sub

        ''' <summary>Deletes the row from the data source (a DataRowView is deleted from its table).</summary>
        Public Sub DeleteRow(rowHandle As Integer)
            Dim row = GetRow(rowHandle)
            If row Is Nothing Then Return
            DeleteRowObject(row)
            AfterDelete()
        End Sub

        Public Sub DeleteSelectedRows()
            Dim objs = GetSelectedRows().OrderByDescending(Function(h) h).Select(Function(h) GetRow(h)).Where(Function(o) o IsNot Nothing).ToList()
            For Each o In objs
                DeleteRowObject(o)
            Next
            AfterDelete()
        End Sub

        Private Sub DeleteRowObject(row As Object)
            If _editorRow Is row Then CloseOverlay()
            If IsShown AndAlso GridControl.Table.IsCurrentCellInEditMode Then GridControl.Table.CancelEdit()
            If _dirtyRow Is row Then _dirtyRow = Nothing
            _unbound.Remove(row)
            Dim drv = TryCast(row, DataRowView)
            If drv IsNot Nothing Then
                If drv.IsEdit Then
                    Try
                        drv.EndEdit()
                    Catch ex As Exception
                        drv.CancelEdit()
                    End Try
                End If
                drv.Delete()
            Else
                Dim list = Rows
                If list IsNot Nothing AndAlso Not list.IsFixedSize AndAlso Not list.IsReadOnly Then list.Remove(row)
            End If
        End Sub

        Private Sub AfterDelete()
            If Not TypeOf Rows Is IBindingList AndAlso IsShown Then GridControl.Bind()
            Dim n = RowCount
            If n = 0 Then
                SetFocusedCore(Invalid)
            ElseIf _focused >= n Then
                SetFocusedCore(n - 1)
                PushFocusToTable()
            End If
            UpdateFooter()
        End Sub

        Private Function CanEdit(column As GridColumn) As Boolean
            If Not OptionsBehavior.Editable OrElse OptionsBehavior.ReadOnly Then Return False
            If column Is Nothing Then Return True
            Return column.OptionsColumn.AllowEdit AndAlso Not column.OptionsColumn.ReadOnly
        End Function

        ''' <summary>Opens the editor of the focused cell.</summary>
        Public Sub ShowEditor()
            If Not IsShown Then Return
            PushFocusToTable()
            If GridControl.Table.CurrentCell IsNot Nothing Then GridControl.Table.BeginEdit(True)
        End Sub

        ''' <summary>The editor open in the focused cell, or Nothing.</summary>
        Public ReadOnly Property ActiveEditor As Control
            Get
                If _editor IsNot Nothing Then Return _editor
                Return If(IsShown, GridControl.Table.EditingControl, Nothing)
            End Get
        End Property

        ''' <summary>Writes the open editor's value into its cell and closes the editor.</summary>
        Public Sub CloseEditor()
            CommitEditor()
            If IsShown AndAlso GridControl.Table.IsCurrentCellInEditMode Then
                Try
                    GridControl.Table.EndEdit()
                Catch ex As InvalidOperationException
                End Try
            End If
        End Sub

        ''' <summary>Writes the open editor's value into its cell; the editor stays open.</summary>
        Public Function PostEditor() As Boolean
            CommitEditor(keepOpen:=True)
            If IsShown AndAlso GridControl.Table.IsCurrentCellInEditMode Then
                Return GridControl.Table.CommitEdit(DataGridViewDataErrorContexts.Commit)
            End If
            Return True
        End Function

        ''' <summary>Closes the editor, validates the focused row (ValidateRow) and saves it to the data source.</summary>
        Public Function UpdateCurrentRow() As Boolean
            CloseEditor()
            Dim drv = TryCast(GetRow(_focused), DataRowView)
            If drv IsNot Nothing AndAlso drv.IsEdit AndAlso _dirtyRow Is Nothing Then _dirtyRow = drv
            Return ValidateDirtyRow()
        End Function

        ''' <summary>Raises ValidateRow for the row edited last; saves it when valid.</summary>
        Private Function ValidateDirtyRow() As Boolean
            If _dirtyRow Is Nothing OrElse _validating Then Return True
            Dim row = _dirtyRow
            Dim list = Rows
            Dim handle = If(list Is Nothing, -1, list.IndexOf(row))
            If handle < 0 Then
                _dirtyRow = Nothing
                Return True
            End If
            _validating = True
            Try
                Dim e As New Base.ValidateRowEventArgs(handle, row)
                RaiseEvent ValidateRow(Me, e)
                If Not e.Valid Then
                    Dim ie As New Base.InvalidRowExceptionEventArgs(handle, row, e.ErrorText)
                    RaiseEvent InvalidRowException(Me, ie)
                    Select Case ie.ExceptionMode
                        Case XtraEditors.Controls.ExceptionMode.DisplayError, XtraEditors.Controls.ExceptionMode.Default
                            ' This shows only an OK box and always keeps the row focused with its
                            ' changes. The DevExpress grid asks whether the user wants to correct
                            ' the value, and answering No discards the row's changes.
                            MessageBox.Show(ie.ErrorText & vbCrLf & "Correct the value(s).", ie.WindowCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Return False
                        Case XtraEditors.Controls.ExceptionMode.Ignore
                            TryCast(row, IEditableObject)?.CancelEdit()
                            _dirtyRow = Nothing
                            Return True
                        Case XtraEditors.Controls.ExceptionMode.ThrowException
                            Throw New InvalidOperationException(ie.ErrorText)
                        Case Else
                            Return False
                    End Select
                End If
                _dirtyRow = Nothing
                Dim drv = TryCast(row, DataRowView)
                If drv IsNot Nothing AndAlso drv.IsEdit Then drv.EndEdit() Else TryCast(row, IEditableObject)?.EndEdit()
                Return True
            Finally
                _validating = False
            End Try
        End Function

        ''' <summary>Shows an error mark on the focused row's cell; empty text clears it.</summary>
        Public Sub SetColumnError(column As GridColumn, errorText As String)
            Dim tc = TableColumnOf(column)
            If IsShown AndAlso tc IsNot Nothing AndAlso _focused >= 0 AndAlso _focused < GridControl.Table.Rows.Count Then
                GridControl.Table.Rows(_focused).Cells(tc.Index).ErrorText = If(errorText, "")
            End If
        End Sub

        ''' <summary>Reads the rows again and redraws them.</summary>
        Public Sub RefreshData()
            If Not IsShown Then Return
            If Not TypeOf Rows Is IBindingList Then
                GridControl.Bind()
            Else
                GridControl.Table.Invalidate()
            End If
            UpdateFooter()
        End Sub

        Public Sub BestFitColumns()
            If Not IsShown Then Return
            Try
                If GridControl.Table.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None Then
                    GridControl.Table.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
                End If
            Catch ex As InvalidOperationException
            End Try
        End Sub

        ''' <summary>Groups are not drawn by the stand-in; rows are always shown expanded.</summary>
        Public Sub ExpandAllGroups()
        End Sub

        ''' <summary>Detail views are not opened by the stand-in.</summary>
        Public Sub ExpandMasterRow(rowHandle As Integer)
        End Sub

        ''' <summary>Maximises the view within its grid; the main view already fills it.</summary>
        Public Sub ZoomView()
        End Sub

#End Region

#Region "In-place editors"

        Private _editor As Control
        Private _editorRow As Object
        Private _editorColumn As GridColumn
        Private _editorValue As Object

        ''' <summary>
        ''' Opens the column's repository editor (a TextEdit, LookUpEdit, DateEdit... made by the item) over
        ''' the cell; it raises the item's events itself. Columns without one are edited by the DataGridView.
        ''' </summary>
        Private Function OpenEditor(rowIndex As Integer, colIndex As Integer) As Boolean
            Dim col = ColumnOf(colIndex)
            If col Is Nothing OrElse col.ColumnEdit Is Nothing OrElse TypeOf col.ColumnEdit Is RepositoryItemCheckEdit Then Return False
            CommitEditor()
            Dim ed As Control
            Try
                ed = col.ColumnEdit.CreateEditor()
            Catch ex As Exception
                Return False
            End Try
            If ed Is Nothing Then Return False
            Dim t = GridControl.Table
            Dim r = t.GetCellDisplayRectangle(colIndex, rowIndex, False)
            r.Offset(t.Location)
            _editor = ed
            _editorRow = GetRow(rowIndex)
            _editorColumn = col
            _editorValue = GetRowCellValue(rowIndex, col)
            col.ColumnEdit.SilenceEditValueChanged(Sub() SetEditorValue(ed, _editorValue))
            ed.Bounds = r
            GridControl.Controls.Add(ed)
            ed.BringToFront()
            AddHandler ed.KeyDown, AddressOf OnEditorKeyDown
            AddHandler ed.Leave, AddressOf OnEditorLeave
            ed.Focus()
            Return True
        End Function

        Private Shared Sub SetEditorValue(ed As Control, value As Object)
            Try
                Dim o As Object = ed
                o.EditValue = value
            Catch ex As Exception
                ed.Text = FormatInfo.FormatValue(value, "")
            End Try
        End Sub

        Private Shared Function EditorValue(ed As Control) As Object
            Try
                Dim o As Object = ed
                Return o.EditValue
            Catch ex As Exception
                Return ed.Text
            End Try
        End Function

        ''' <summary>Writes the open editor's value into its cell; closes the editor unless keepOpen.</summary>
        Private Sub CommitEditor(Optional keepOpen As Boolean = False)
            Dim ed = _editor
            If ed Is Nothing Then Return
            Dim value = EditorValue(ed)
            Dim row = _editorRow
            Dim col = _editorColumn
            If Not keepOpen Then CloseOverlay()
            Dim list = Rows
            Dim handle = If(list Is Nothing OrElse row Is Nothing, -1, list.IndexOf(row))
            If handle < 0 Then Return
            Dim old = GetRowCellValue(handle, col)
            If FormatInfo.FormatValue(old, "") = FormatInfo.FormatValue(value, "") AndAlso (old Is Nothing) = (value Is Nothing) Then Return
            If keepOpen Then _editorValue = value
            SetRowCellValue(handle, col, value)
            _dirtyRow = row
        End Sub

        ''' <summary>Removes the open editor without writing its value.</summary>
        Private Sub CloseOverlay()
            Dim ed = _editor
            If ed Is Nothing Then Return
            _editor = Nothing
            _editorRow = Nothing
            RemoveHandler ed.KeyDown, AddressOf OnEditorKeyDown
            RemoveHandler ed.Leave, AddressOf OnEditorLeave
            Dim hadFocus = ed.ContainsFocus
            ed.Visible = False
            If ed.Parent IsNot Nothing Then ed.Parent.Controls.Remove(ed)
            If hadFocus AndAlso GridControl IsNot Nothing AndAlso GridControl.Table.CanFocus Then GridControl.Table.Focus()
            If GridControl IsNot Nothing AndAlso GridControl.IsHandleCreated Then
                GridControl.BeginInvoke(New MethodInvoker(Sub() ed.Dispose()))
            Else
                ed.Dispose()
            End If
        End Sub

        Private Sub OnEditorKeyDown(sender As Object, e As KeyEventArgs)
            If sender IsNot _editor OrElse e.Handled Then Return
            Select Case e.KeyCode
                Case Keys.Enter
                    e.Handled = True
                    e.SuppressKeyPress = True
                    CommitEditor()
                Case Keys.Escape
                    e.Handled = True
                    e.SuppressKeyPress = True
                    CloseOverlay()
                Case Keys.Tab
                    e.Handled = True
                    CommitEditor()
                    MoveNextColumn(e.Shift)
                Case Keys.Up, Keys.Down
                    If TypeOf sender Is TextBox AndAlso Not DirectCast(sender, TextBox).Multiline Then
                        e.Handled = True
                        CommitEditor()
                        If e.KeyCode = Keys.Up Then MovePrev() Else MoveNext()
                    End If
            End Select
        End Sub

        Private Sub OnEditorLeave(sender As Object, e As EventArgs)
            If sender Is _editor Then CommitEditor()
        End Sub

        Friend Sub OnTableScroll()
            CommitEditor()
        End Sub

        Friend Sub OnTableCurrentCellDirtyStateChanged()
            Dim t = GridControl.Table
            If t.IsCurrentCellDirty AndAlso TypeOf t.CurrentCell Is DataGridViewCheckBoxCell Then t.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End Sub

#End Region

#Region "Hit info, menus, printing, layout"

        ''' <summary>What lies under a point given in the grid control's client coordinates.</summary>
        Public Function CalcHitInfo(pt As Point) As GridHitInfo
            Dim info As New GridHitInfo With {.HitPoint = pt}
            If Not IsShown Then Return info
            Dim t = GridControl.Table
            Dim p = t.PointToClient(GridControl.PointToScreen(pt))
            If Not GridControl.IsHandleCreated Then p = pt
            Dim h = t.HitTest(p.X, p.Y)
            If h.ColumnIndex >= 0 Then info.Column = ColumnOf(h.ColumnIndex)
            Select Case h.Type
                Case DataGridViewHitTestType.Cell
                    info.InRow = True
                    info.InRowCell = True
                    info.RowHandle = h.RowIndex
                Case DataGridViewHitTestType.RowHeader
                    info.InRow = True
                    info.RowHandle = h.RowIndex
                Case DataGridViewHitTestType.ColumnHeader
                    info.InColumn = True
            End Select
            Return info
        End Function

        ''' <summary>The visible columns and rows as text, one row a line.</summary>
        Public Function GetText() As String
            Dim cols = Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).ToList()
            Dim cells As New List(Of String())
            cells.Add(cols.Select(Function(c) HeaderOf(c)).ToArray())
            For h = 0 To RowCount - 1
                Dim hh = h
                cells.Add(cols.Select(Function(c) GetRowCellDisplayText(hh, c)).ToArray())
            Next
            Dim widths = Enumerable.Range(0, cols.Count).Select(Function(i) cells.Max(Function(r) r(i).Length)).ToArray()
            Dim sb As New Text.StringBuilder
            For Each r In cells
                sb.AppendLine(String.Join("  ", r.Select(Function(s, i) s.PadRight(widths(i)))).TrimEnd())
            Next
            Dim footer = FooterText()
            If footer <> "" Then sb.AppendLine().AppendLine(footer)
            Return sb.ToString()
        End Function

        Public Sub ShowPrintPreview()
            ' The view is shown as the plain text from GetText: captions, display texts and the
            ' footer line. The DevExpress view instead builds a printable preview of the drawn
            ' grid.
            XtraPrinting.TextPreviewForm.ShowPreview(If(Name, ""), GetText())
        End Sub

        ''' <summary>Saves the columns' order, visibility, width and sort to an XML file.</summary>
        Public Sub SaveLayoutToXml(path As String)
            ' This writes its own small GridLayout format, which only RestoreLayoutFromXml here
            ' reads. It saves just each column's name, field, visible index, width and sort order.
            ' It is not the DevExpress layout XML, so layout files do not carry over to or from
            ' the DevExpress grid. Appearances, filters, grouping and bands are not stored.
            Dim doc As New Xml.XmlDocument
            Dim root = doc.AppendChild(doc.CreateElement("GridLayout"))
            For Each c In Columns
                Dim e = doc.CreateElement("Column")
                e.SetAttribute("Name", If(c.Name, ""))
                e.SetAttribute("FieldName", c.FieldName)
                e.SetAttribute("VisibleIndex", c.VisibleIndex.ToString(CultureInfo.InvariantCulture))
                e.SetAttribute("Width", c.Width.ToString(CultureInfo.InvariantCulture))
                e.SetAttribute("SortOrder", c.SortOrder.ToString())
                root.AppendChild(e)
            Next
            Dim dir = IO.Path.GetDirectoryName(path)
            If Not String.IsNullOrEmpty(dir) Then IO.Directory.CreateDirectory(dir)
            doc.Save(path)
        End Sub

        ''' <summary>Applies a layout saved by SaveLayoutToXml; a missing file leaves the layout as it is.</summary>
        Public Sub RestoreLayoutFromXml(path As String)
            If Not IO.File.Exists(path) Then Return
            Dim doc As New Xml.XmlDocument
            doc.Load(path)
            BeginInit()
            Try
                For Each e As Xml.XmlElement In doc.SelectNodes("/GridLayout/Column")
                    Dim c = Columns.FirstOrDefault(Function(x) e.GetAttribute("Name") <> "" AndAlso x.Name = e.GetAttribute("Name"))
                    If c Is Nothing Then c = Columns.FirstOrDefault(Function(x) x.FieldName = e.GetAttribute("FieldName"))
                    If c Is Nothing Then Continue For
                    Dim n As Integer
                    If Integer.TryParse(e.GetAttribute("VisibleIndex"), NumberStyles.Integer, CultureInfo.InvariantCulture, n) Then c.VisibleIndex = n
                    If Integer.TryParse(e.GetAttribute("Width"), NumberStyles.Integer, CultureInfo.InvariantCulture, n) Then c.Width = n
                    Dim so As ColumnSortOrder
                    If [Enum].TryParse(e.GetAttribute("SortOrder"), so) Then c.SortOrder = so
                Next
            Finally
                RequestRebuild()
                EndInit()
            End Try
        End Sub

#End Region

#Region "Building the table"

        Friend Sub Bind(rows As IList)
            If IsInitializing Then
                RequestRebuild()
                Return
            End If
            Dim t = GridControl.Table
            Dim prev = _focused
            Dim sameRows = rows IsNot Nothing AndAlso rows Is _rows
            _binding = True
            Try
                CloseOverlay()
                If t.IsCurrentCellInEditMode Then t.CancelEdit()
                _rows = rows
                _props = If(rows Is Nothing, Nothing, ListBindingHelper.GetListItemProperties(rows))
                If Not sameRows Then
                    _unbound.Clear()
                    _dirtyRow = Nothing
                End If
                If _props IsNot Nothing AndAlso (Columns.Count = 0 OrElse _autoColumns) Then PopulateColumns()
                t.DataSource = Nothing
                t.Columns.Clear()
                t.AutoGenerateColumns = False
                BuildTableColumns()
                ApplyViewOptions()
                If rows IsNot Nothing Then t.DataSource = rows
                _tableSynced = t.Rows.Count = If(rows Is Nothing, 0, rows.Count)
                ApplySortCore()
                Dim n = RowCount
                If n = 0 Then
                    _focused = Invalid
                ElseIf Not sameRows OrElse _focused < 0 Then
                    _focused = 0
                ElseIf _focused >= n Then
                    _focused = n - 1
                End If
            Finally
                _binding = False
            End Try
            PushFocusToTable()
            UpdateFooter()
            If prev <> _focused Then RaiseEvent FocusedRowChanged(Me, New Base.FocusedRowChangedEventArgs(prev, _focused))
        End Sub

        Private Sub PopulateColumns()
            Dim fields = _props.Cast(Of PropertyDescriptor)().Where(Function(p) Not GetType(IList).IsAssignableFrom(p.PropertyType)).ToList()
            If _autoColumns AndAlso Columns.Select(Function(c) c.FieldName).SequenceEqual(fields.Select(Function(p) p.Name)) Then Return
            Columns.Clear()
            For i = 0 To fields.Count - 1
                Columns.Add(New GridColumn With {.FieldName = fields(i).Name, .Caption = fields(i).DisplayName, .Name = "col" & fields(i).Name, .VisibleIndex = i})
            Next
            _autoColumns = True
        End Sub

        Private Sub BuildTableColumns()
            Dim t = GridControl.Table
            Dim ordered = Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).Concat(Columns.Where(Function(c) Not c.Visible)).ToList()
            For Each col In ordered
                Dim prop = If(_props Is Nothing OrElse col.FieldName = "", Nothing, _props.Find(col.FieldName, True))
                Dim tc = CreateTableColumn(col, prop)
                tc.Tag = col
                tc.Name = If(String.IsNullOrEmpty(col.Name), col.FieldName, col.Name)
                tc.DataPropertyName = If(prop Is Nothing, "", prop.Name)
                t.Columns.Add(tc)
                ApplyColumn(tc, col)
            Next
        End Sub

        ''' <summary>Mono ticks a check box cell only for a Boolean value; this one ticks the column's TrueValue (a ValueChecked of 1, say).</summary>
        Private Class ValueCheckBoxCell
            Inherits DataGridViewCheckBoxCell
            Protected Overrides Function GetFormattedValue(value As Object, rowIndex As Integer, ByRef cellStyle As DataGridViewCellStyle, valueTypeConverter As TypeConverter, formattedValueTypeConverter As TypeConverter, context As DataGridViewDataErrorContexts) As Object
                If TrueValue IsNot Nothing AndAlso Not TypeOf value Is Boolean Then Return XtraEditors.Controls.EditorValues.AreEqual(value, TrueValue)
                Return MyBase.GetFormattedValue(value, rowIndex, cellStyle, valueTypeConverter, formattedValueTypeConverter, context)
            End Function
            Protected Overrides Sub Paint(graphics As Graphics, clipBounds As Rectangle, cellBounds As Rectangle, rowIndex As Integer, elementState As DataGridViewElementStates, value As Object, formattedValue As Object, errorText As String, cellStyle As DataGridViewCellStyle, advancedBorderStyle As DataGridViewAdvancedBorderStyle, paintParts As DataGridViewPaintParts)
                If TrueValue Is Nothing OrElse TypeOf value Is Boolean OrElse (paintParts And DataGridViewPaintParts.ContentForeground) = 0 Then
                    MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, elementState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts)
                    Return
                End If
                MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, elementState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts And Not DataGridViewPaintParts.ContentForeground)
                Dim box As New Rectangle(cellBounds.X + (cellBounds.Width - 13) \ 2, cellBounds.Y + (cellBounds.Height - 13) \ 2, 13, 13)
                ControlPaint.DrawCheckBox(graphics, box, If(XtraEditors.Controls.EditorValues.AreEqual(value, TrueValue), ButtonState.Checked, ButtonState.Normal) Or ButtonState.Flat)
            End Sub
        End Class

        Private Function CreateTableColumn(col As GridColumn, prop As PropertyDescriptor) As DataGridViewColumn
            Dim check = TryCast(col.ColumnEdit, RepositoryItemCheckEdit)
            Dim isBool = prop IsNot Nothing AndAlso (If(Nullable.GetUnderlyingType(prop.PropertyType), prop.PropertyType) Is GetType(Boolean))
            If check IsNot Nothing Then
                Dim cc As New DataGridViewCheckBoxColumn With {.ThreeState = False}
                If Not isBool Then
                    cc.CellTemplate = New ValueCheckBoxCell
                    cc.TrueValue = check.ValueChecked
                    cc.FalseValue = check.ValueUnchecked
                End If
                Return cc
            End If
            If isBool AndAlso col.ColumnEdit Is Nothing Then Return New DataGridViewCheckBoxColumn With {.ThreeState = False}
            Return New DataGridViewTextBoxColumn
        End Function

        Private Sub ApplyColumn(tc As DataGridViewColumn, col As GridColumn)
            tc.HeaderText = ColumnHeaderOf(col)
            If tc.HeaderText.Contains(vbLf) Then
                tc.HeaderCell.Style.WrapMode = DataGridViewTriState.True
                Dim t = tc.DataGridView
                t.ColumnHeadersHeight = Math.Max(t.ColumnHeadersHeight, 2 * If(t.ColumnHeadersDefaultCellStyle.Font, t.Font).Height + 8)
            End If
            tc.Visible = col.Visible
            If col.Width > 0 Then tc.Width = col.Width
            ' A check box is ticked by the view's click (ToggleCheck), not by the table's own editing.
            tc.ReadOnly = Not col.OptionsColumn.AllowEdit OrElse col.OptionsColumn.ReadOnly OrElse TypeOf tc Is DataGridViewCheckBoxColumn
            Dim sortable = OptionsCustomization.AllowSort AndAlso col.OptionsColumn.AllowSort <> DefaultBoolean.False
            tc.SortMode = If(sortable, DataGridViewColumnSortMode.Automatic, DataGridViewColumnSortMode.NotSortable)
            ApplyAppearance(tc.DefaultCellStyle, col.AppearanceCell, False)
            ApplyAppearance(tc.HeaderCell.Style, col.AppearanceHeader, False)
        End Sub

        Friend Overridable Function HeaderOf(col As GridColumn) As String
            Return If(String.IsNullOrEmpty(col.Caption), col.FieldName, col.Caption)
        End Function

        ''' <summary>The text of the column's header cell.</summary>
        Friend Overridable Function ColumnHeaderOf(col As GridColumn) As String
            Return HeaderOf(col)
        End Function

        Private Shared Function AlignmentOf(h As HorzAlignment) As DataGridViewContentAlignment
            Select Case h
                Case HorzAlignment.Far
                    Return DataGridViewContentAlignment.MiddleRight
                Case HorzAlignment.Center
                    Return DataGridViewContentAlignment.MiddleCenter
                Case HorzAlignment.Near
                    Return DataGridViewContentAlignment.MiddleLeft
                Case Else
                    Return DataGridViewContentAlignment.NotSet
            End Select
        End Function

        ''' <summary>Copies the colours, font and alignment that are set onto a cell style.</summary>
        Private Shared Sub ApplyAppearance(style As DataGridViewCellStyle, a As AppearanceObject, selection As Boolean)
            If a.BackColor <> Color.Empty Then
                If selection Then style.SelectionBackColor = a.BackColor Else style.BackColor = a.BackColor
            End If
            If a.ForeColor <> Color.Empty Then
                If selection Then style.SelectionForeColor = a.ForeColor Else style.ForeColor = a.ForeColor
            End If
            If selection Then Return
            If a.Font IsNot Nothing Then style.Font = a.Font
            Dim al = AlignmentOf(a.TextOptions.HAlignment)
            If al <> DataGridViewContentAlignment.NotSet Then style.Alignment = al
            If a.TextOptions.WordWrap = WordWrap.Wrap Then style.WrapMode = DataGridViewTriState.True
        End Sub

        Private Sub ApplyViewOptions()
            If Not IsShown Then Return
            Dim t = GridControl.Table
            ApplyAppearance(t.DefaultCellStyle, Appearance.Row, False)
            ' Mono draws no cell text taller than the row leaves room for.
            If t.DefaultCellStyle.Font IsNot Nothing Then t.RowTemplate.Height = Math.Max(t.RowTemplate.Height, t.DefaultCellStyle.Font.Height + 9)
            ApplyAppearance(t.DefaultCellStyle, Appearance.SelectedRow, True)
            ApplyAppearance(t.DefaultCellStyle, Appearance.FocusedRow, True)
            If OptionsView.EnableAppearanceEvenRow Then ApplyAppearance(t.RowsDefaultCellStyle, Appearance.EvenRow, False)
            If OptionsView.EnableAppearanceOddRow Then ApplyAppearance(t.AlternatingRowsDefaultCellStyle, Appearance.OddRow, False)
            If Appearance.HeaderPanel.BackColor <> Color.Empty OrElse Appearance.HeaderPanel.ForeColor <> Color.Empty Then t.EnableHeadersVisualStyles = False
            ApplyAppearance(t.ColumnHeadersDefaultCellStyle, Appearance.HeaderPanel, False)
            t.ColumnHeadersVisible = OptionsView.ShowColumnHeaders
            t.RowHeadersVisible = OptionsView.ShowIndicator
            t.MultiSelect = OptionsSelection.MultiSelect
            t.SelectionMode = If(OptionsSelection.MultiSelect AndAlso OptionsSelection.MultiSelectMode = GridMultiSelectMode.CellSelect,
                                 DataGridViewSelectionMode.CellSelect, DataGridViewSelectionMode.FullRowSelect)
            t.AllowUserToResizeColumns = OptionsCustomization.AllowColumnResizing
            t.AllowUserToResizeRows = OptionsCustomization.AllowRowSizing
            t.AllowUserToOrderColumns = OptionsCustomization.AllowColumnMoving
            t.AutoSizeColumnsMode = If(OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            If OptionsView.RowAutoHeight Then t.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            If RowHeight > 0 Then t.RowTemplate.Height = RowHeight
            Dim h = OptionsView.ShowHorizontalLines <> DefaultBoolean.False
            Dim v = OptionsView.ShowVerticalLines <> DefaultBoolean.False
            t.CellBorderStyle = If(h AndAlso v, DataGridViewCellBorderStyle.Single,
                                If(h, DataGridViewCellBorderStyle.SingleHorizontal, If(v, DataGridViewCellBorderStyle.SingleVertical, DataGridViewCellBorderStyle.None)))
            t.BorderStyle = If(BorderStyle = XtraEditors.Controls.BorderStyles.NoBorder, Windows.Forms.BorderStyle.None, Windows.Forms.BorderStyle.FixedSingle)
        End Sub

        Friend Overrides Sub OnColumnChanged(column As GridColumn, rebuild As Boolean)
            If _binding OrElse Not IsShown Then Return
            If column IsNot Nothing AndAlso column.View Is Me Then _autoColumns = _autoColumns AndAlso Not rebuild
            If IsInitializing Then
                RequestRebuild()
                Return
            End If
            Dim tc = TableColumnOf(column)
            Dim orderChanged = tc IsNot Nothing AndAlso tc.Visible <> column.Visible
            If rebuild OrElse tc Is Nothing OrElse orderChanged OrElse (column.Visible AndAlso DisplayOrderWrong()) Then
                GridControl.Bind()
            Else
                ApplyColumn(tc, column)
                UpdateFooter()
            End If
        End Sub

        Private Function DisplayOrderWrong() As Boolean
            Dim t = GridControl.Table
            Dim shown = t.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).Select(Function(c) TryCast(c.Tag, GridColumn)).ToList()
            Dim wanted = Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).ToList()
            Return Not shown.SequenceEqual(wanted)
        End Function

        Friend Overrides Sub ApplySort()
            If IsShown AndAlso Not _binding AndAlso Not IsInitializing Then ApplySortCore()
        End Sub

        Private Sub ApplySortCore()
            ' Sorting applies only when the rows are a DataView, by setting its Sort. Any other
            ' list keeps its own order whatever the columns' SortOrder says. The DevExpress grid
            ' sorts any data source by its columns.
            Dim view = TryCast(Rows, DataView)
            If view Is Nothing Then Return
            Dim parts = Columns.Where(Function(c) c.SortOrder <> ColumnSortOrder.None AndAlso view.Table.Columns.Contains(c.FieldName)).
                Select(Function(c) "[" & c.FieldName & "]" & If(c.SortOrder = ColumnSortOrder.Descending, " DESC", " ASC")).ToList()
            If parts.Count > 0 Then view.Sort = String.Join(", ", parts)
        End Sub

        Private Function ColumnOf(tableColumnIndex As Integer) As GridColumn
            If Not IsShown OrElse tableColumnIndex < 0 OrElse tableColumnIndex >= GridControl.Table.Columns.Count Then Return Nothing
            Return TryCast(GridControl.Table.Columns(tableColumnIndex).Tag, GridColumn)
        End Function

        Private Function TableColumnOf(column As GridColumn) As DataGridViewColumn
            If column Is Nothing OrElse Not IsShown Then Return Nothing
            Return GridControl.Table.Columns.Cast(Of DataGridViewColumn)().FirstOrDefault(Function(c) c.Tag Is column)
        End Function

        ''' <summary>The text a cell shows: its editor's mask when that is the display format, else the column's display format, else its editor's text.</summary>
        Private Function DisplayText(column As GridColumn, value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Dim fmt = If(column.DisplayFormat.FormatType = FormatType.None, "", column.DisplayFormat.FormatString)
            Dim edit = TryCast(column.ColumnEdit, RepositoryItemTextEdit)
            If column.ColumnEdit IsNot Nothing AndAlso (fmt = "" OrElse (edit IsNot Nothing AndAlso edit.MaskIsDisplayFormat)) Then
                Try
                    Return column.ColumnEdit.GetDisplayText(value)
                Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException
                End Try
            End If
            If TypeOf value Is Date AndAlso fmt = "" Then
                Dim d = DirectCast(value, Date)
                Return If(d.TimeOfDay = TimeSpan.Zero, d.ToShortDateString(), d.ToString())
            End If
            Return FormatInfo.FormatValue(value, fmt)
        End Function

        ''' <summary>The column totals as the footer shows them.</summary>
        Private Function FooterText() As String
            Dim parts As New List(Of String)
            For Each col In Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex)
                For Each item In col.Summary
                    item.SummaryValue = ComputeSummary(item, col)
                    If item.SummaryType <> SummaryItemType.None Then parts.Add(HeaderOf(col) & ": " & item.GetDisplayText(item.SummaryValue))
                Next
            Next
            Return String.Join("    ", parts)
        End Function

        Private Function ComputeSummary(item As GridSummaryItem, col As GridColumn) As Object
            Dim field = If(String.IsNullOrEmpty(item.FieldName), col.FieldName, item.FieldName)
            ' Only Count and Sum give a value; every other summary type gives Nothing. The
            ' DevExpress grid also computes Min, Max and Average. For Sum, each value is formatted
            ' in the current culture and parsed back as a Decimal. Values that don't parse are
            ' skipped, so a column of values 2, DBNull and 3.5 sums to 5.5.
            Select Case item.SummaryType
                Case SummaryItemType.Count
                    Return RowCount
                Case SummaryItemType.Sum
                    Dim total As Decimal = 0
                    For h = 0 To RowCount - 1
                        Dim v = GetRowCellValue(h, field)
                        Dim d As Decimal
                        If v IsNot Nothing AndAlso Not IsDBNull(v) AndAlso Decimal.TryParse(Convert.ToString(v, CultureInfo.CurrentCulture), d) Then total += d
                    Next
                    Return total
            End Select
            Return Nothing
        End Function

        Private Sub UpdateFooter()
            If Not IsShown Then Return
            Dim text = If(OptionsView.ShowFooter, FooterText(), "")
            Dim f = GridControl.Footer
            f.Text = text
            f.Visible = text <> ""
            f.Height = If(text = "", 0, f.Font.Height + 8)
        End Sub

#End Region

#Region "DataGridView events"

        Friend Sub OnListChanged(e As ListChangedEventArgs)
            If _binding Then Return
            Dim n = RowCount
            If e.ListChangedType = ListChangedType.ItemDeleted AndAlso e.NewIndex >= 0 AndAlso e.NewIndex < _focused Then
                SetFocusedCore(_focused - 1)
            End If
            If n = 0 Then
                SetFocusedCore(Invalid)
            ElseIf _focused < 0 Then
                SetFocusedCore(0)
            ElseIf _focused >= n Then
                SetFocusedCore(n - 1)
            End If
            UpdateFooter()
        End Sub

        Friend Sub OnTableCurrentCellChanged()
            If _binding Then Return
            If Not _tableSynced Then
                ' The table has just filled its rows and put its current cell on the first one: it takes
                ' the view's focused row instead (after this event, as the current cell can't move inside it).
                Dim t = GridControl.Table
                If t.Rows.Count = RowCount Then
                    _tableSynced = True
                    If t.IsHandleCreated Then t.BeginInvoke(New MethodInvoker(AddressOf PushFocusToTable))
                End If
                Return
            End If
            CommitEditor()
            Dim cell = GridControl.Table.CurrentCell
            If cell Is Nothing Then Return
            Dim col = ColumnOf(cell.ColumnIndex)
            If col IsNot Nothing Then _focusedColumn = col
            SetFocusedCore(cell.RowIndex)
        End Sub

        Friend Sub OnTableCellMouseDown(e As DataGridViewCellMouseEventArgs)
            ' A right click focuses the row under the mouse, as the menu acts on the focused row.
            If e.Button = MouseButtons.Right AndAlso e.RowIndex >= 0 Then
                If e.ColumnIndex >= 0 Then _focusedColumn = If(ColumnOf(e.ColumnIndex), _focusedColumn)
                FocusedRowHandle = e.RowIndex
            End If
        End Sub

        ''' <summary>True when a click on the cell goes to its editor (the view's Click and RowClick are not raised then).</summary>
        Private Function ClickEdits(rowIndex As Integer, colIndex As Integer) As Boolean
            If rowIndex < 0 OrElse colIndex < 0 OrElse Not CanEdit(ColumnOf(colIndex)) Then Return False
            Dim tc = GridControl.Table.Columns(colIndex)
            Return TypeOf tc Is DataGridViewCheckBoxColumn OrElse Not tc.ReadOnly
        End Function

        Friend Sub OnTableCellClick(e As DataGridViewCellEventArgs)
            If Not ClickEdits(e.RowIndex, e.ColumnIndex) Then
                RaiseEvent Click(Me, EventArgs.Empty)
                Return
            End If
            ' A click on a cell of an editable column opens its editor (a check box is ticked or cleared at
            ' once), as in the grid it stands in for.
            Dim t = GridControl.Table
            If TypeOf t.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn Then
                ToggleCheck(e.RowIndex, ColumnOf(e.ColumnIndex))
            ElseIf Not t.IsCurrentCellInEditMode AndAlso t.CurrentCell IsNot Nothing AndAlso t.CurrentCell.RowIndex = e.RowIndex AndAlso
                   t.CurrentCell.ColumnIndex = e.ColumnIndex Then
                t.BeginEdit(False)
            End If
        End Sub

        Private Sub ToggleCheck(rowIndex As Integer, col As GridColumn)
            Dim check = TryCast(col.ColumnEdit, RepositoryItemCheckEdit)
            Dim value = GetRowCellValue(rowIndex, col)
            If check Is Nothing OrElse TypeOf value Is Boolean Then
                value = Not (TypeOf value Is Boolean AndAlso CBool(value))
            Else
                value = If(check.IsChecked(value), check.ValueUnchecked, check.ValueChecked)
            End If
            SetRowCellValue(rowIndex, col, value)
            _dirtyRow = GetRow(rowIndex)
            If check IsNot Nothing Then TellCheckEditor(check, value)
        End Sub

        ''' <summary>The check box's editor (a CheckEdit holding the new value) tells the item its value changed.</summary>
        Private Shared Sub TellCheckEditor(check As RepositoryItemCheckEdit, value As Object)
            Dim ed = check.CreateEditor()
            check.SilenceEditValueChanged(Sub() SetEditorValue(ed, value))
            check.RaiseEditValueChanged(ed, EventArgs.Empty)
            ed.Dispose()
        End Sub

        Friend Sub OnTableCellMouseClick(e As DataGridViewCellMouseEventArgs)
            Dim t = GridControl.Table
            Dim cellRect = If(e.RowIndex >= -1 AndAlso e.ColumnIndex >= -1, t.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False), Rectangle.Empty)
            Dim pt As New Point(cellRect.X + e.X, cellRect.Y + e.Y)
            Dim info As New GridHitInfo With {.HitPoint = pt, .Column = ColumnOf(e.ColumnIndex)}
            If e.RowIndex >= 0 Then
                info.InRow = True
                info.InRowCell = e.ColumnIndex >= 0
                info.RowHandle = e.RowIndex
                If e.Button = MouseButtons.Left AndAlso ClickEdits(e.RowIndex, e.ColumnIndex) Then Return
                RaiseEvent RowClick(Me, New RowClickEventArgs(New MouseEventArgs(e.Button, e.Clicks, pt.X, pt.Y, e.Delta), e.RowIndex, info))
            ElseIf e.ColumnIndex >= 0 Then
                info.InColumn = True
            End If
            If e.Button = MouseButtons.Right Then ShowMenu(If(e.RowIndex >= 0, GridMenuType.Row, GridMenuType.Column), info, pt)
        End Sub

        ''' <summary>Raises PopupMenuShowing, then shows the items the handlers added.</summary>
        Private Sub ShowMenu(menuType As GridMenuType, info As GridHitInfo, pt As Point)
            Dim e As New PopupMenuShowingEventArgs(menuType, New GridViewMenu(Me), info, pt)
            RaiseEvent PopupMenuShowing(Me, e)
            If e.Allow AndAlso e.Menu IsNot Nothing AndAlso e.Menu.Items.Count > 0 AndAlso IsShown Then e.Menu.ShowPopup(GridControl.Table, pt)
        End Sub

        Friend Sub OnTableDoubleClick()
            RaiseEvent DoubleClick(Me, EventArgs.Empty)
        End Sub

        Friend Sub OnTableKeyDown(e As KeyEventArgs)
            RaiseEvent KeyDown(Me, e)
        End Sub

        ''' <summary>What a key does when no KeyDown handler took it.</summary>
        Friend Sub DefaultKeyDown(e As KeyEventArgs)
            If e.Handled Then Return
            If e.KeyCode = Keys.Enter Then
                ' Enter opens the focused cell's editor (or moves to the next column) instead of moving down.
                e.Handled = True
                If OptionsNavigation.EnterMoveNextColumn Then
                    MoveNextColumn(False)
                ElseIf CanEdit(FocusedColumn) Then
                    ShowEditor()
                End If
            End If
        End Sub

        Friend Sub OnTableKeyUp(e As KeyEventArgs)
            RaiseEvent KeyUp(Me, e)
        End Sub

        Friend Sub OnTableCellBeginEdit(e As DataGridViewCellCancelEventArgs)
            Dim col = ColumnOf(e.ColumnIndex)
            If Not CanEdit(col) Then
                e.Cancel = True
                Return
            End If
            Dim ce As New CancelEventArgs
            RaiseEvent ShowingEditor(Me, ce)
            e.Cancel = ce.Cancel
            If Not e.Cancel AndAlso OpenEditor(e.RowIndex, e.ColumnIndex) Then e.Cancel = True
        End Sub

        Friend Sub OnTableCellValueChanged(e As DataGridViewCellEventArgs)
            If _binding OrElse _settingValue OrElse e.RowIndex < 0 Then Return
            Dim col = ColumnOf(e.ColumnIndex)
            If col Is Nothing Then Return
            Dim row = GetRow(e.RowIndex)
            Dim t = GridControl.Table
            If t.Columns(e.ColumnIndex).DataPropertyName = "" AndAlso row IsNot Nothing Then
                SetUnboundValue(row, col.FieldName, t.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
            End If
            If row IsNot Nothing Then _dirtyRow = row
            Dim value = GetRowCellValue(e.RowIndex, col)
            Dim check = TryCast(col.ColumnEdit, RepositoryItemCheckEdit)
            If check IsNot Nothing Then TellCheckEditor(check, value)
            RaiseEvent CellValueChanged(Me, New Base.CellValueChangedEventArgs(e.RowIndex, col, value))
            UpdateFooter()
        End Sub

        Friend Sub OnTableCellFormatting(e As DataGridViewCellFormattingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse _binding Then Return
            Dim col = ColumnOf(e.ColumnIndex)
            If col Is Nothing Then Return
            Dim t = GridControl.Table
            Dim tc = t.Columns(e.ColumnIndex)
            If tc.DataPropertyName = "" Then e.Value = GetRowCellValue(e.RowIndex, col)
            If TypeOf tc Is DataGridViewTextBoxColumn Then
                e.Value = DisplayText(col, e.Value)
                e.FormattingApplied = True
            End If
            Dim rowApp As New AppearanceObject
            Dim rs As New RowStyleEventArgs(e.RowIndex, rowApp)
            ' RowStyle is raised again for every cell being formatted, with a fresh
            ' AppearanceObject each time. A row of five visible columns therefore runs the handler
            ' five times per paint. In DevExpress it is raised once for each row.
            RaiseEvent RowStyle(Me, rs)
            Dim cellApp As New AppearanceObject
            RaiseEvent RowCellStyle(Me, New RowCellStyleEventArgs(e.RowIndex, col, GetRowCellValue(e.RowIndex, col), cellApp))
            For Each a In {rowApp, cellApp}
                ApplyAppearance(e.CellStyle, a, False)
                If rs.HighPriority OrElse a Is cellApp Then ApplyAppearance(e.CellStyle, a, True)
            Next
        End Sub

        Friend Sub OnTableRowValidating(e As DataGridViewCellCancelEventArgs)
            If _binding OrElse _dirtyRow Is Nothing Then Return
            If GetRow(e.RowIndex) IsNot _dirtyRow Then Return
            If Not ValidateDirtyRow() Then e.Cancel = True
        End Sub

        Friend Sub OnTableDataError(e As DataGridViewDataErrorEventArgs)
            ' A value the field can't take is refused; the cell keeps its old value.
            e.ThrowException = False
            If (e.Context And DataGridViewDataErrorContexts.Commit) <> 0 AndAlso e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
                GridControl.Table.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = e.Exception?.Message
            End If
        End Sub

        ''' <summary>A column the user resized keeps its width (SaveLayoutToXml saves it).</summary>
        Friend Sub OnTableColumnWidthChanged(e As DataGridViewColumnEventArgs)
            If _binding OrElse IsInitializing Then Return
            Dim col = TryCast(e.Column.Tag, GridColumn)
            If col IsNot Nothing AndAlso GridControl.Table.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None AndAlso col.Width <> e.Column.Width Then
                col.Width = e.Column.Width
            End If
        End Sub

#End Region

#Region "Actions a test or program can perform as a user would"

        ''' <summary>Clicks a row: focuses it, then raises the grid's Click, the view's Click and RowClick.</summary>
        Public Sub PerformRowClick(rowHandle As Integer, Optional button As MouseButtons = MouseButtons.Left)
            FocusedRowHandle = rowHandle
            If IsShown Then GridControl.RaiseClick(rowHandle, button)
            RaiseEvent Click(Me, EventArgs.Empty)
            Dim info As New GridHitInfo With {.RowHandle = rowHandle, .InRow = True, .InRowCell = True, .Column = FocusedColumn}
            RaiseEvent RowClick(Me, New RowClickEventArgs(New MouseEventArgs(button, 1, 0, 0, 0), rowHandle, info))
        End Sub

        ''' <summary>Double-clicks a row: focuses it, then raises the view's and the grid's DoubleClick.</summary>
        Public Sub PerformDoubleClick(rowHandle As Integer)
            FocusedRowHandle = rowHandle
            RaiseEvent DoubleClick(Me, EventArgs.Empty)
            If IsShown Then GridControl.RaiseDoubleClick(rowHandle)
        End Sub

        ''' <summary>Presses a key in the view (KeyDown, then KeyUp); returns the KeyDown arguments.</summary>
        Public Function PerformKeyDown(key As Keys) As KeyEventArgs
            Dim e As New KeyEventArgs(key)
            OnTableKeyDown(e)
            If IsShown AndAlso Not e.Handled Then GridControl.RaiseKeyDown(e)
            DefaultKeyDown(e)
            RaiseEvent KeyUp(Me, New KeyEventArgs(key))
            Return e
        End Function

        ''' <summary>Right-clicks a row (or, with a negative handle, a column header) and returns the menu shown.</summary>
        Public Function PerformPopupMenu(rowHandle As Integer) As GridViewMenu
            Dim info As New GridHitInfo With {.RowHandle = rowHandle, .InRow = rowHandle >= 0, .InRowCell = rowHandle >= 0, .InColumn = rowHandle < 0}
            If rowHandle >= 0 Then FocusedRowHandle = rowHandle
            Dim e As New PopupMenuShowingEventArgs(If(rowHandle >= 0, GridMenuType.Row, GridMenuType.Column), New GridViewMenu(Me), info, Point.Empty)
            RaiseEvent PopupMenuShowing(Me, e)
            Return If(e.Allow, e.Menu, Nothing)
        End Function

        ''' <summary>Types a value into a cell as a user would: ShowingEditor, the value written, CellValueChanged.</summary>
        Public Function PerformEdit(rowHandle As Integer, column As GridColumn, value As Object) As Boolean
            If Not CanEdit(column) Then Return False
            FocusedColumn = column
            FocusedRowHandle = rowHandle
            Dim ce As New CancelEventArgs
            RaiseEvent ShowingEditor(Me, ce)
            If ce.Cancel Then Return False
            SetRowCellValue(rowHandle, column, value)
            Dim row = GetRow(rowHandle)
            If row IsNot Nothing Then _dirtyRow = row
            Return True
        End Function

#End Region

    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.BandedGrid

    ''' <summary>A grid view whose columns sit under bands; the stand-in shows the band caption over each column's caption.</summary>
    Public Class BandedGridView
        Inherits Grid.GridView
        Public ReadOnly Property Bands As New GridBandCollection

        Private Function BandOf(col As GridColumn) As GridBand
            Return Bands.FirstOrDefault(Function(b) b.Columns.Contains(TryCast(col, BandedGridColumn)) AndAlso Not String.IsNullOrEmpty(b.Caption))
        End Function

        Friend Overrides Function HeaderOf(col As GridColumn) As String
            Dim band = BandOf(col)
            Return If(band Is Nothing, MyBase.HeaderOf(col), band.Caption & ": " & MyBase.HeaderOf(col))
        End Function

        Friend Overrides Function ColumnHeaderOf(col As GridColumn) As String
            Dim band = BandOf(col)
            Return If(band Is Nothing, MyBase.HeaderOf(col), band.Caption & vbLf & MyBase.HeaderOf(col))
        End Function
    End Class

    Public Class BandedGridColumn
        Inherits GridColumn
    End Class

    Public Class GridBand
        Inherits Component
        Public Property Caption As String
        Public Property Name As String
        Public Property VisibleIndex As Integer
        Public Property Width As Integer
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property Columns As New List(Of BandedGridColumn)
    End Class

    Public Class GridBandCollection
        Inherits List(Of GridBand)
        Public Overloads Sub AddRange(bands As GridBand())
            MyBase.AddRange(bands)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Layout

    ''' <summary>A card layout view; the stand-in keeps its columns and cards as plain parts.</summary>
    Public Class LayoutView
        Inherits Base.ColumnView
    End Class

    Public Class LayoutViewField
        Inherits XtraLayout.LayoutControlItem
        Public Property Column As GridColumn
    End Class

    Public Class LayoutViewCard
        Inherits XtraLayout.LayoutControlGroup
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Card

    Public Class CardView
        Inherits Base.ColumnView
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    Partial Public Class RepositoryItem
        ''' <summary>
        ''' Runs action with the item's EditValueChanged handlers held back: a grid loading a cell's value
        ''' into its in-place editor does not count as the user changing it.
        ''' </summary>
        Friend Sub SilenceEditValueChanged(action As Action)
            Dim saved = EditValueChangedEvent
            EditValueChangedEvent = Nothing
            Try
                action()
            Finally
                EditValueChangedEvent = saved
            End Try
        End Sub
    End Class

End Namespace
