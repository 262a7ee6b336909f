' Stand-in for DevExpress.XtraVerticalGrid: a VGridControl lists its rows top to bottom in a DataGridView
' (caption, then one value column per record shown). Bound, a row reads and writes its field of each
' record of the data source; unbound, it keeps one value (Properties.Value).
Imports System.Globalization
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraVerticalGrid.Rows

Namespace DevExpress.XtraVerticalGrid

    ''' <summary>
    ''' This stub has only the single-record and multi-record layouts; the DevExpress vertical grid
    ''' also offers a bands view.
    ''' </summary>
    Public Enum LayoutViewStyle
        SingleRecordView
        MultiRecordView
    End Enum

    Public Enum ScrollVisibility
        Auto
        Vertical
    End Enum

    Public Class VGridAppearanceCollection
        Public ReadOnly Property Category As New AppearanceObject
        Public ReadOnly Property RecordValue As New AppearanceObject
        Public ReadOnly Property RowHeaderPanel As New AppearanceObject
    End Class

    Public Class VGridRows
        Inherits ObjectModel.Collection(Of BaseRow)

        Private ReadOnly _grid As VGridControl

        Friend Sub New(grid As VGridControl)
            _grid = grid
        End Sub

        Public Sub AddRange(rows As BaseRow())
            For Each r In rows
                Add(r)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BaseRow)
            MyBase.InsertItem(index, item)
            item.SetGrid(_grid)
            _grid.Rebuild()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            _grid.Rebuild()
        End Sub
    End Class

    ''' <summary>A vertical grid: rows of captions and values, bound to a data source or holding values itself.</summary>
    Public Class VGridControl
        Inherits Control
        Implements ISupportInitialize

        Friend ReadOnly Table As New DataGridView
        Private _dataSource As Object
        Private _list As IList
        Private _watched As IBindingList
        Private _initCount As Integer
        Private _building As Boolean
        Private _layoutStyle As LayoutViewStyle = LayoutViewStyle.MultiRecordView
        Private _focusedRecord As Integer
        Private _recordWidth As Integer = 100
        Private _rowHeaderWidth As Integer = 100
        Private _editor As Control
        Private _editorRow As BaseRow
        Private _editorRecord As Integer

        Public Sub New()
            Rows = New VGridRows(Me)
            Table.Dock = DockStyle.Fill
            Table.AllowUserToAddRows = False
            Table.AllowUserToDeleteRows = False
            Table.AllowUserToResizeRows = False
            Table.ColumnHeadersVisible = False
            Table.RowHeadersVisible = False
            Table.SelectionMode = DataGridViewSelectionMode.CellSelect
            Table.MultiSelect = False
            Table.BackgroundColor = SystemColors.Window
            Table.EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
            Controls.Add(Table)
            AddHandler Table.CellFormatting, AddressOf OnCellFormatting
            AddHandler Table.CellValueChanged, AddressOf OnTableCellValueChanged
            AddHandler Table.CellBeginEdit, AddressOf OnTableCellBeginEdit
            AddHandler Table.CellClick, AddressOf OnTableCellClick
            AddHandler Table.DataError, Sub(s, e) e.ThrowException = False
            AddHandler Table.CurrentCellChanged, Sub(s, e) CommitEditor()
            AddHandler Table.Scroll, Sub(s, e) CommitEditor()
            AddHandler Table.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler Table.CurrentCellDirtyStateChanged, Sub(s, e)
                                                               If Table.IsCurrentCellDirty AndAlso TypeOf Table.CurrentCell Is DataGridViewCheckBoxCell Then Table.CommitEdit(DataGridViewDataErrorContexts.Commit)
                                                           End Sub
        End Sub

        Public ReadOnly Property Rows As VGridRows
        Public ReadOnly Property Appearance As New VGridAppearanceCollection
        ''' <summary>
        ''' LookAndFeel, BorderStyle and ScrollVisibility are only stored here, and nothing reads
        ''' them. The inner DataGridView's skin, border and scroll bars stay as they are, while
        ''' DevExpress applies all three to the control.
        ''' </summary>
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public ReadOnly Property RepositoryItems As New XtraGrid.RepositoryItemCollection
        Public Property BorderStyle As XtraEditors.Controls.BorderStyles
        Public Property ScrollVisibility As ScrollVisibility

        Public Event CellValueChanged As Events.CellValueChangedEventHandler

        Public Property LayoutStyle As LayoutViewStyle
            Get
                Return _layoutStyle
            End Get
            Set(value As LayoutViewStyle)
                _layoutStyle = value
                Rebuild()
            End Set
        End Property

        Public Property RecordWidth As Integer
            Get
                Return _recordWidth
            End Get
            Set(value As Integer)
                _recordWidth = value
                Rebuild()
            End Set
        End Property

        Public Property RowHeaderWidth As Integer
            Get
                Return _rowHeaderWidth
            End Get
            Set(value As Integer)
                _rowHeaderWidth = value
                Rebuild()
            End Set
        End Property

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                _list = If(value Is Nothing, Nothing, TryCast(ListBindingHelper.GetList(value), IList))
                If _watched IsNot Nothing Then RemoveHandler _watched.ListChanged, AddressOf OnListChanged
                _watched = TryCast(_list, IBindingList)
                If _watched IsNot Nothing Then AddHandler _watched.ListChanged, AddressOf OnListChanged
                _focusedRecord = 0
                Rebuild()
            End Set
        End Property

        ''' <summary>Number of records: the data source's rows, or one when unbound.</summary>
        Public ReadOnly Property RecordCount As Integer
            Get
                Return If(_list Is Nothing, 1, _list.Count)
            End Get
        End Property

        Public Property FocusedRecord As Integer
            Get
                Return _focusedRecord
            End Get
            Set(value As Integer)
                If value < 0 OrElse value >= RecordCount Then Return
                _focusedRecord = value
                ' In the multi-record layout, a new FocusedRecord only changes the stored index.
                ' The table's current cell and scroll position do not move, whereas DevExpress
                ' moves focus to that record's column.
                If _layoutStyle = LayoutViewStyle.SingleRecordView Then Rebuild()
            End Set
        End Property

        ''' <summary>The record's value of the row: its field of that record when bound, the row's own value when unbound.</summary>
        Public Function GetCellValue(row As BaseRow, recordIndex As Integer) As Object
            If row Is Nothing Then Return Nothing
            Dim field = row.Properties.FieldName
            If _list Is Nothing OrElse String.IsNullOrEmpty(field) Then Return row.Properties.Value
            If recordIndex < 0 OrElse recordIndex >= _list.Count Then Return Nothing
            Dim item = _list(recordIndex)
            Dim prop = TypeDescriptor.GetProperties(item).Find(field, True)
            Return If(prop Is Nothing, row.Properties.Value, prop.GetValue(item))
        End Function

        Public Sub SetCellValue(row As BaseRow, recordIndex As Integer, value As Object)
            If row Is Nothing Then Return
            Dim field = row.Properties.FieldName
            Dim prop As PropertyDescriptor = Nothing
            Dim item As Object = Nothing
            If _list IsNot Nothing AndAlso Not String.IsNullOrEmpty(field) Then
                If recordIndex < 0 OrElse recordIndex >= _list.Count Then Return
                item = _list(recordIndex)
                prop = TypeDescriptor.GetProperties(item).Find(field, True)
            End If
            If prop Is Nothing Then
                row.Properties.SetValueCore(value)
            ElseIf Not prop.IsReadOnly Then
                prop.SetValue(item, XtraGrid.Views.Grid.GridView.ConvertFor(prop.PropertyType, value, TypeOf item Is DataRowView))
            End If
            RefreshRow(row)
            RaiseEvent CellValueChanged(Me, New Events.CellValueChangedEventArgs(row, recordIndex, value))
        End Sub

        ''' <summary>The value as the row shows it (its format, or its editor's text).</summary>
        Public Function GetCellDisplayText(row As BaseRow, recordIndex As Integer) As String
            If row Is Nothing Then Return ""
            Return DisplayText(row, GetCellValue(row, recordIndex))
        End Function

        Friend Function AllRows() As List(Of BaseRow)
            Return Rows.ToList()
        End Function

        ''' <summary>The text a cell shows: its editor's mask when that is the display format, else the row's format, else its editor's text.</summary>
        Private Function DisplayText(row As BaseRow, value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Dim fmt = If(row.Properties.Format.FormatType = FormatType.None, "", row.Properties.Format.FormatString)
            Dim edit = TryCast(row.Properties.RowEdit, RepositoryItemTextEdit)
            If row.Properties.RowEdit IsNot Nothing AndAlso (fmt = "" OrElse (edit IsNot Nothing AndAlso edit.MaskIsDisplayFormat)) Then
                Try
                    Return row.Properties.RowEdit.GetDisplayText(value)
                Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException
                End Try
            End If
            Return FormatInfo.FormatValue(value, fmt)
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initCount += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _initCount > 0 Then _initCount -= 1
            Rebuild()
        End Sub

        Private Sub OnListChanged(sender As Object, e As ListChangedEventArgs)
            If e.ListChangedType = ListChangedType.ItemChanged AndAlso e.NewIndex >= 0 Then
                Table.Invalidate()
            Else
                If _focusedRecord >= RecordCount Then _focusedRecord = Math.Max(0, RecordCount - 1)
                Rebuild()
            End If
        End Sub

        ''' <summary>Records shown as value columns.</summary>
        Private Function ShownRecords() As List(Of Integer)
            If _list Is Nothing Then Return New List(Of Integer) From {0}
            If _layoutStyle = LayoutViewStyle.SingleRecordView Then
                Return If(_focusedRecord < _list.Count, New List(Of Integer) From {_focusedRecord}, New List(Of Integer))
            End If
            ' Only the first 200 records of a bound list get value columns here, so any later
            ' record is never shown or editable. The DevExpress grid lets the user scroll through
            ' every record instead.
            Return Enumerable.Range(0, Math.Min(_list.Count, 200)).ToList()
        End Function

        ''' <summary>Lays the rows out again in the table.</summary>
        Friend Sub Rebuild()
            If _initCount > 0 OrElse _building Then Return
            _building = True
            Try
                CloseOverlay()
                If Table.IsCurrentCellInEditMode Then Table.CancelEdit()
                Table.Rows.Clear()
                Table.Columns.Clear()
                Dim header As New DataGridViewTextBoxColumn With {.ReadOnly = True, .Width = _rowHeaderWidth, .SortMode = DataGridViewColumnSortMode.NotSortable}
                header.DefaultCellStyle.BackColor = SystemColors.Control
                ApplyAppearance(header.DefaultCellStyle, Appearance.RowHeaderPanel)
                Table.Columns.Add(header)
                Dim records = ShownRecords()
                For Each rec In records
                    Dim c As New DataGridViewTextBoxColumn With {.Tag = rec, .Width = _recordWidth, .SortMode = DataGridViewColumnSortMode.NotSortable}
                    ApplyAppearance(c.DefaultCellStyle, Appearance.RecordValue)
                    Table.Columns.Add(c)
                Next
                If records.Count > 0 Then Table.Columns(Table.ColumnCount - 1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                For Each r In AllRows()
                    Dim i = Table.Rows.Add()
                    Dim tr = Table.Rows(i)
                    tr.Tag = r
                    tr.Cells(0).Value = r.Properties.Caption
                    If r.Height > 0 Then tr.Height = r.Height
                    tr.Visible = r.Visible
                    If TypeOf r Is CategoryRow Then
                        tr.ReadOnly = True
                        tr.DefaultCellStyle.BackColor = SystemColors.ControlLight
                        tr.DefaultCellStyle.Font = New Font(Table.Font, FontStyle.Bold)
                        ApplyAppearance(tr.DefaultCellStyle, Appearance.Category)
                    Else
                        tr.ReadOnly = Not r.Enabled OrElse r.Properties.ReadOnly
                        For c = 1 To Table.ColumnCount - 1
                            tr.Cells(c).Value = GetCellValue(r, CInt(Table.Columns(c).Tag))
                        Next
                        If Not r.Enabled Then tr.DefaultCellStyle.ForeColor = SystemColors.GrayText
                    End If
                    ApplyAppearance(tr.DefaultCellStyle, r.Appearance)
                Next
            Finally
                _building = False
            End Try
        End Sub

        ''' <summary>Shows the row's current values again.</summary>
        Friend Sub RefreshRow(row As BaseRow)
            If _building Then Return
            For Each tr As DataGridViewRow In Table.Rows
                If tr.Tag IsNot row Then Continue For
                _building = True
                Try
                    tr.Cells(0).Value = row.Properties.Caption
                    tr.Visible = row.Visible
                    If Not TypeOf row Is CategoryRow Then
                        tr.ReadOnly = Not row.Enabled OrElse row.Properties.ReadOnly
                        tr.DefaultCellStyle.ForeColor = If(row.Enabled, Color.Empty, SystemColors.GrayText)
                        For c = 1 To Table.ColumnCount - 1
                            tr.Cells(c).Value = GetCellValue(row, CInt(Table.Columns(c).Tag))
                        Next
                    End If
                Finally
                    _building = False
                End Try
            Next
        End Sub

        Private Shared Sub ApplyAppearance(style As DataGridViewCellStyle, a As AppearanceObject)
            If a.BackColor <> Color.Empty Then style.BackColor = a.BackColor
            If a.ForeColor <> Color.Empty Then style.ForeColor = a.ForeColor
            If a.Font IsNot Nothing Then style.Font = a.Font
            Select Case a.TextOptions.HAlignment
                Case HorzAlignment.Far
                    style.Alignment = DataGridViewContentAlignment.MiddleRight
                Case HorzAlignment.Center
                    style.Alignment = DataGridViewContentAlignment.MiddleCenter
                Case HorzAlignment.Near
                    style.Alignment = DataGridViewContentAlignment.MiddleLeft
            End Select
        End Sub

        Private Function RowAt(index As Integer) As BaseRow
            If index < 0 OrElse index >= Table.Rows.Count Then Return Nothing
            Return TryCast(Table.Rows(index).Tag, BaseRow)
        End Function

        Private Sub OnCellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            If _building OrElse e.ColumnIndex < 1 OrElse e.RowIndex < 0 Then Return
            Dim r = RowAt(e.RowIndex)
            If r Is Nothing OrElse TypeOf r Is CategoryRow Then Return
            e.Value = DisplayText(r, GetCellValue(r, CInt(Table.Columns(e.ColumnIndex).Tag)))
            e.FormattingApplied = True
        End Sub

        Private Sub OnTableCellValueChanged(sender As Object, e As DataGridViewCellEventArgs)
            If _building OrElse e.ColumnIndex < 1 OrElse e.RowIndex < 0 Then Return
            Dim r = RowAt(e.RowIndex)
            If r Is Nothing OrElse TypeOf r Is CategoryRow Then Return
            SetCellValue(r, CInt(Table.Columns(e.ColumnIndex).Tag), Table.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
        End Sub

        Private Sub OnTableCellClick(sender As Object, e As DataGridViewCellEventArgs)
            If e.ColumnIndex < 1 OrElse e.RowIndex < 0 Then Return
            If _list IsNot Nothing Then _focusedRecord = CInt(Table.Columns(e.ColumnIndex).Tag)
            If Not Table.IsCurrentCellInEditMode AndAlso Not Table.Rows(e.RowIndex).ReadOnly Then Table.BeginEdit(False)
        End Sub

        Private Sub OnTableCellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs)
            Dim r = RowAt(e.RowIndex)
            If r Is Nothing OrElse TypeOf r Is CategoryRow OrElse e.ColumnIndex < 1 OrElse Not r.Enabled OrElse r.Properties.ReadOnly Then
                e.Cancel = True
                Return
            End If
            If r.Properties.RowEdit IsNot Nothing Then
                e.Cancel = True
                OpenEditor(r, e.RowIndex, e.ColumnIndex)
            End If
        End Sub

        ''' <summary>Opens the row's repository editor over the cell (it raises the item's events).</summary>
        Private Sub OpenEditor(row As BaseRow, rowIndex As Integer, colIndex As Integer)
            CommitEditor()
            Dim ed As Control
            Try
                ed = row.Properties.RowEdit.CreateEditor()
            Catch ex As Exception
                Return
            End Try
            If ed Is Nothing Then Return
            Dim rect = Table.GetCellDisplayRectangle(colIndex, rowIndex, False)
            rect.Offset(Table.Location)
            _editor = ed
            _editorRow = row
            _editorRecord = CInt(Table.Columns(colIndex).Tag)
            Dim value = GetCellValue(row, _editorRecord)
            row.Properties.RowEdit.SilenceEditValueChanged(
                Sub()
                    Try
                        Dim o As Object = ed
                        o.EditValue = value
                    Catch ex As Exception
                    End Try
                End Sub)
            ed.Bounds = rect
            Controls.Add(ed)
            ed.BringToFront()
            AddHandler ed.KeyDown, AddressOf OnEditorKeyDown
            AddHandler ed.Leave, AddressOf OnEditorLeave
            ed.Focus()
        End Sub

        Private Sub CommitEditor()
            Dim ed = _editor
            If ed Is Nothing Then Return
            Dim value As Object
            Try
                Dim o As Object = ed
                value = o.EditValue
            Catch ex As Exception
                value = ed.Text
            End Try
            Dim row = _editorRow
            Dim rec = _editorRecord
            CloseOverlay()
            Dim old = GetCellValue(row, rec)
            If FormatInfo.FormatValue(old, "") <> FormatInfo.FormatValue(value, "") OrElse (old Is Nothing) <> (value Is Nothing) Then SetCellValue(row, rec, value)
        End Sub

        Private Sub CloseOverlay()
            Dim ed = _editor
            If ed Is Nothing Then Return
            _editor = Nothing
            RemoveHandler ed.KeyDown, AddressOf OnEditorKeyDown
            RemoveHandler ed.Leave, AddressOf OnEditorLeave
            Dim hadFocus = ed.ContainsFocus
            ed.Visible = False
            Controls.Remove(ed)
            If hadFocus AndAlso Table.CanFocus Then Table.Focus()
            If IsHandleCreated Then BeginInvoke(New MethodInvoker(Sub() ed.Dispose())) Else ed.Dispose()
        End Sub

        Private Sub OnEditorKeyDown(sender As Object, e As KeyEventArgs)
            If sender IsNot _editor OrElse e.Handled Then Return
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                e.SuppressKeyPress = True
                CommitEditor()
            ElseIf e.KeyCode = Keys.Escape Then
                e.Handled = True
                e.SuppressKeyPress = True
                CloseOverlay()
            End If
        End Sub

        Private Sub OnEditorLeave(sender As Object, e As EventArgs)
            If sender Is _editor Then CommitEditor()
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            Table.Font = Font
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso _watched IsNot Nothing Then RemoveHandler _watched.ListChanged, AddressOf OnListChanged
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraVerticalGrid.Events

    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public Sub New(row As BaseRow, recordIndex As Integer, value As Object)
            Me.Row = row
            Me.RecordIndex = recordIndex
            Me.Value = value
        End Sub
        Public ReadOnly Property Row As BaseRow
        Public ReadOnly Property RecordIndex As Integer
        Public ReadOnly Property Value As Object
    End Class
    Public Delegate Sub CellValueChangedEventHandler(sender As Object, e As CellValueChangedEventArgs)

End Namespace

Namespace DevExpress.XtraVerticalGrid.Rows

    ''' <summary>What a row shows: caption, field, format and editor, and (unbound) its value.</summary>
    Public Class RowProperties
        Private _caption As String = ""
        Private _value As Object
        Private _readOnly As Boolean
        Friend Row As BaseRow

        Public Property FieldName As String = ""
        Public ReadOnly Property Format As New FormatInfo
        Public Property RowEdit As RepositoryItem

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                Row?.Changed()
            End Set
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value
                Row?.Changed()
            End Set
        End Property

        ''' <summary>The row's own value (used when the grid is unbound or the row has no field).</summary>
        Public Property Value As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                SetValueCore(value)
                Row?.Changed()
            End Set
        End Property

        Friend Sub SetValueCore(value As Object)
            _value = value
        End Sub
    End Class

    Public MustInherit Class BaseRow
        Inherits Component
        Implements ISupportInitialize

        Private _visible As Boolean = True
        Private _enabled As Boolean = True
        Private _height As Integer = -1
        Private _grid As VGridControl

        Protected Sub New()
            Properties = New RowProperties With {.Row = Me}
            AddHandler Appearance.Changed, Sub() Changed()
        End Sub

        Public ReadOnly Property Properties As RowProperties
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property Name As String


        Public ReadOnly Property Grid As VGridControl
            Get
                Return _grid
            End Get
        End Property

        Friend Sub SetGrid(grid As VGridControl)
            _grid = grid
        End Sub

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Changed()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                Changed()
            End Set
        End Property

        Public Property Height As Integer
            Get
                Return _height
            End Get
            Set(value As Integer)
                _height = value
                Changed()
            End Set
        End Property

        Friend Sub Changed()
            _grid?.RefreshRow(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class EditorRow
        Inherits BaseRow
    End Class

    ''' <summary>
    ''' Here a category row is only a bold, read-only caption line in one flat list of rows. It
    ''' holds no child rows and cannot be collapsed, unlike DevExpress, where a category nests its
    ''' rows and can expand or collapse them.
    ''' </summary>
    Public Class CategoryRow
        Inherits BaseRow
    End Class

End Namespace
