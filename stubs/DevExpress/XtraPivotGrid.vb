' Stand-in for DevExpress.XtraPivotGrid: the pivot grid shows its DataSource's rows in a
' DataGridView, one column per field in the row, column and data areas, honouring field filters.
Imports System.Text
Imports System.Xml
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu

Namespace DevExpress.XtraPivotGrid

    Public Enum PivotArea
        RowArea
        ColumnArea
        FilterArea
        DataArea
    End Enum

    Public Enum PivotSortOrder
        Ascending
        Descending
    End Enum

    Public Enum PivotFilterType
        Excluded
        Included
    End Enum

    ''' <summary>
    ''' The values a field lets through: Included shows only rows whose value is listed, Excluded
    ''' hides the listed values (with an empty list, every row shows).
    ''' </summary>
    Public Class PivotGridFieldFilterValues
        Private ReadOnly _values As New List(Of Object)
        Private _filterType As PivotFilterType = PivotFilterType.Excluded

        Friend Event Changed As EventHandler

        Public Property FilterType As PivotFilterType
            Get
                Return _filterType
            End Get
            Set(value As PivotFilterType)
                _filterType = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _values.Count
            End Get
        End Property

        Public ReadOnly Property Values As Object()
            Get
                Return _values.ToArray()
            End Get
        End Property

        Public Sub Add(value As Object)
            _values.Add(value)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Sub Clear()
            _values.Clear()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Function Contains(value As Object) As Boolean
            Return _values.Any(Function(v) SameValue(v, value))
        End Function

        ''' <summary>True when a row with this value is shown.</summary>
        Public Function Passes(value As Object) As Boolean
            If _filterType = PivotFilterType.Included Then Return Contains(value)
            Return Not Contains(value)
        End Function

        Private Shared Function SameValue(a As Object, b As Object) As Boolean
            If IsDBNull(a) Then a = Nothing
            If IsDBNull(b) Then b = Nothing
            If a Is Nothing OrElse b Is Nothing Then Return a Is Nothing AndAlso b Is Nothing
            Return a.Equals(b) OrElse String.Equals(Convert.ToString(a).Trim(), Convert.ToString(b).Trim(), StringComparison.OrdinalIgnoreCase)
        End Function
    End Class

    Public Class PivotGridField
        Inherits Component

        Private _area As PivotArea = PivotArea.FilterArea
        Private _areaIndex As Integer = -1
        Friend Owner As PivotGridControl

        Public Sub New()
            AddHandler FilterValues.Changed, Sub() Changed()
        End Sub

        Public Property Name As String
        Public Property Caption As String
        Public Property FieldName As String = ""
        Public Property Width As Integer = 100
        Public Property ExpandedInFieldsGroup As Boolean = True
        Public Property SortOrder As PivotSortOrder
        Public ReadOnly Property FilterValues As New PivotGridFieldFilterValues
        Public ReadOnly Property CellFormat As New FormatInfo
        Public ReadOnly Property ValueFormat As New FormatInfo
        Public ReadOnly Property TotalCellFormat As New FormatInfo
        Public ReadOnly Property TotalValueFormat As New FormatInfo
        Public ReadOnly Property GrandTotalCellFormat As New FormatInfo

        Public Property Area As PivotArea
            Get
                Return _area
            End Get
            Set(value As PivotArea)
                _area = value
                Changed()
            End Set
        End Property

        Public Property AreaIndex As Integer
            Get
                Return _areaIndex
            End Get
            Set(value As Integer)
                _areaIndex = value
                Changed()
            End Set
        End Property

        ''' <summary>The header shown for the field: its caption, else its field name.</summary>
        Public ReadOnly Property HeaderDisplayText As String
            Get
                Return If(String.IsNullOrEmpty(Caption), FieldName, Caption)
            End Get
        End Property

        Private Sub Changed()
            If Owner IsNot Nothing Then Owner.RefreshData()
        End Sub
    End Class

    Public Class PivotGridFieldCollection
        Inherits System.Collections.ObjectModel.Collection(Of PivotGridField)

        Private ReadOnly _owner As PivotGridControl

        Friend Sub New(owner As PivotGridControl)
            _owner = owner
        End Sub

        ''' <summary>The field bound to fieldName (or named so); Nothing when there is none.</summary>
        Default Public Overloads ReadOnly Property Item(fieldName As String) As PivotGridField
            Get
                Return If(Me.FirstOrDefault(Function(f) String.Equals(f.FieldName, fieldName, StringComparison.OrdinalIgnoreCase)),
                          Me.FirstOrDefault(Function(f) String.Equals(f.Name, fieldName, StringComparison.OrdinalIgnoreCase)))
            End Get
        End Property

        Public Sub AddRange(fields As IEnumerable(Of PivotGridField))
            For Each f In fields
                Add(f)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As PivotGridField)
            MyBase.InsertItem(index, item)
            item.Owner = _owner
            _owner.RefreshData()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Owner = Nothing
            MyBase.RemoveItem(index)
            _owner.RefreshData()
        End Sub
    End Class

    Public Class PivotGridOptionsBehavior
        ''' <summary>
        ''' Nothing in this stub reads this option, so it has no effect on any copy; in DevExpress
        ''' it makes copied cells include their row and column field values.
        ''' </summary>
        Public Property CopyToClipboardWithFieldValues As Boolean
    End Class

    Public Class PopupMenuShowingEventArgs
        Inherits EventArgs
        Public Sub New(menu As DXPopupMenu)
            Me.Menu = menu
        End Sub
        Public ReadOnly Property Menu As DXPopupMenu
        Public Property Allow As Boolean = True
    End Class
    Public Delegate Sub PopupMenuShowingEventHandler(sender As Object, e As PopupMenuShowingEventArgs)

    ''' <summary>
    ''' The pivot grid: a DataGridView listing the rows of DataSource (DataTable, DataView or list),
    ''' one column per field in the row, column and data areas in that order (by AreaIndex), each
    ''' in its CellFormat. Rows that a field's FilterValues keep out are not shown. Right-click
    ''' raises PopupMenuShowing and shows the menu the handler filled.
    ''' </summary>
    Public Class PivotGridControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _table As New DataGridView
        Private _dataSource As Object
        Private _lockCount As Integer
        Private _initializing As Boolean
        Private _bound As New List(Of PivotGridField)

        Public Event PopupMenuShowing As PopupMenuShowingEventHandler

        Public Sub New()
            Fields = New PivotGridFieldCollection(Me)
            _table.Dock = DockStyle.Fill
            _table.ReadOnly = True
            _table.AllowUserToAddRows = False
            _table.AllowUserToDeleteRows = False
            _table.RowHeadersVisible = False
            _table.SelectionMode = DataGridViewSelectionMode.CellSelect
            Controls.Add(_table)
            AddHandler _table.MouseUp, AddressOf TableMouseUp
            AddHandler _table.DataBindingComplete, Sub() ApplyColumnStyles()
        End Sub

        Public ReadOnly Property Fields As PivotGridFieldCollection
        Public ReadOnly Property OptionsBehavior As New PivotGridOptionsBehavior

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                RefreshData()
            End Set
        End Property

        ''' <summary>The rows shown: one column per shown field (named by its header), values unformatted.</summary>
        Public ReadOnly Property ShownData As New DataTable("PivotGrid")

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            RefreshData()
        End Sub

        Public Sub BeginUpdate()
            _lockCount += 1
        End Sub

        Public Sub EndUpdate()
            If _lockCount > 0 Then _lockCount -= 1
            If _lockCount = 0 Then RefreshData()
        End Sub

        ''' <summary>Fields shown as columns, in area then AreaIndex order.</summary>
        Private Function ShownFields() As List(Of PivotGridField)
            Return Fields.Where(Function(f) f.Area <> PivotArea.FilterArea AndAlso f.FieldName <> "") _
                         .OrderBy(Function(f) AreaOrder(f.Area)).ThenBy(Function(f) f.AreaIndex).ToList()
        End Function

        Private Shared Function AreaOrder(area As PivotArea) As Integer
            Select Case area
                Case PivotArea.RowArea : Return 0
                Case PivotArea.ColumnArea : Return 1
                Case Else : Return 2
            End Select
        End Function

        ''' <summary>Reads DataSource again and shows the rows that pass every field's filter.</summary>
        Public Sub RefreshData()
            If _lockCount > 0 OrElse _initializing Then Return
            ' Unlike DevExpress, which groups rows by their row and column field values and shows
            ' summaries of the data fields, this stub lists each source row once, with row, column
            ' and data fields as plain side-by-side columns and no totals, so TotalCellFormat,
            ' TotalValueFormat and GrandTotalCellFormat are never used.
            Dim shown = ShownFields()
            Dim data = ShownData
            data.Rows.Clear()
            data.Columns.Clear()
            Dim rows As IList = Nothing
            If _dataSource IsNot Nothing Then
                Try
                    rows = ListBindingHelper.GetList(_dataSource, "")
                Catch ex As Exception
                    rows = Nothing
                End Try
            End If
            Dim props = If(rows Is Nothing, New PropertyDescriptorCollection(Nothing), ListBindingHelper.GetListItemProperties(rows))
            Dim bound = shown.Where(Function(f) props.Find(f.FieldName, True) IsNot Nothing).ToList()
            _bound = bound
            For Each f In bound
                Dim name = f.HeaderDisplayText
                While data.Columns.Contains(name)
                    name &= "_"
                End While
                data.Columns.Add(name, GetType(Object))
            Next
            If rows IsNot Nothing Then
                Dim filtered = Fields.Where(Function(f) f.FieldName <> "" AndAlso props.Find(f.FieldName, True) IsNot Nothing AndAlso
                                                    (f.FilterValues.Count > 0 OrElse f.FilterValues.FilterType = PivotFilterType.Included)).ToList()
                Dim kept As New List(Of Object())
                For Each row In rows
                    If filtered.All(Function(f) f.FilterValues.Passes(props.Find(f.FieldName, True).GetValue(row))) Then
                        kept.Add(bound.Select(Function(f) props.Find(f.FieldName, True).GetValue(row)).ToArray())
                    End If
                Next
                ' Sorted by the row fields in turn, each ascending unless it says otherwise.
                Dim sorted As IOrderedEnumerable(Of Object()) = Nothing
                For i = 0 To bound.Count - 1
                    If bound(i).Area <> PivotArea.RowArea Then Continue For
                    Dim col = i
                    Dim key As Func(Of Object(), Object) = Function(r) If(IsDBNull(r(col)), Nothing, r(col))
                    Dim desc = bound(i).SortOrder = PivotSortOrder.Descending
                    If sorted Is Nothing Then
                        sorted = If(desc, kept.OrderByDescending(key, ValueComparer.Instance), kept.OrderBy(key, ValueComparer.Instance))
                    Else
                        sorted = If(desc, sorted.ThenByDescending(key, ValueComparer.Instance), sorted.ThenBy(key, ValueComparer.Instance))
                    End If
                Next
                Dim ordered As IEnumerable(Of Object()) = If(sorted IsNot Nothing, sorted, kept)
                For Each values As Object() In ordered
                    data.Rows.Add(values)
                Next
            End If
            _table.DataSource = Nothing
            _table.DataSource = data
            ApplyColumnStyles()
        End Sub

        ''' <summary>Widths, formats and alignment of the grid columns, from their fields.</summary>
        Private Sub ApplyColumnStyles()
            For i = 0 To Math.Min(_bound.Count, ShownData.Columns.Count) - 1
                Dim col = _table.Columns.Cast(Of DataGridViewColumn).FirstOrDefault(Function(c) c.DataPropertyName = ShownData.Columns(i).ColumnName)
                If col Is Nothing Then Continue For
                col.Width = Math.Max(20, _bound(i).Width)
                col.DefaultCellStyle.Format = FormatOf(_bound(i))
                If _bound(i).Area = PivotArea.DataArea Then col.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Next
        End Sub

        Private Shared Function FormatOf(f As PivotGridField) As String
            Dim fmt = If(f.Area = PivotArea.DataArea, f.CellFormat, f.ValueFormat)
            If String.IsNullOrEmpty(fmt.FormatString) Then fmt = f.CellFormat
            Return If(fmt.FormatString, "")
        End Function

        ''' <summary>The grid as text: a header line, then one line per row shown, tab separated.</summary>
        Public Function GetRenderedText() As String
            Dim bound = _bound
            Dim sb As New StringBuilder
            sb.AppendLine(String.Join(vbTab, ShownData.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
            For Each r As DataRow In ShownData.Rows
                sb.AppendLine(String.Join(vbTab, Enumerable.Range(0, ShownData.Columns.Count).Select(
                    Function(i) FormatInfo.FormatValue(r(i), If(i < bound.Count, FormatOf(bound(i)), "")))))
            Next
            Return sb.ToString()
        End Function

        ''' <summary>Writes the fields' areas, order, widths and filters to an XML file.</summary>
        Public Sub SaveLayoutToXml(fileName As String)
            ' The file uses this stub's own PivotGridLayout and Field elements rather than the
            ' layout format DevExpress writes, so files from this stub and from the real control
            ' cannot be read by each other.
            Dim dir = IO.Path.GetDirectoryName(fileName)
            If Not String.IsNullOrEmpty(dir) Then IO.Directory.CreateDirectory(dir)
            Using w = XmlWriter.Create(fileName, New XmlWriterSettings With {.Indent = True})
                w.WriteStartElement("PivotGridLayout")
                For Each f In Fields
                    w.WriteStartElement("Field")
                    w.WriteAttributeString("Name", If(f.Name, ""))
                    w.WriteAttributeString("FieldName", f.FieldName)
                    w.WriteAttributeString("Area", f.Area.ToString())
                    w.WriteAttributeString("AreaIndex", f.AreaIndex.ToString())
                    w.WriteAttributeString("Width", f.Width.ToString())
                    w.WriteAttributeString("SortOrder", f.SortOrder.ToString())
                    w.WriteEndElement()
                Next
                w.WriteEndElement()
            End Using
        End Sub

        ''' <summary>Applies a layout written by SaveLayoutToXml to the fields it names.</summary>
        Public Sub RestoreLayoutFromXml(fileName As String)
            Dim doc As New XmlDocument
            doc.Load(fileName)
            BeginUpdate()
            Try
                For Each e As XmlElement In doc.SelectNodes("/PivotGridLayout/Field")
                    Dim f = Fields.FirstOrDefault(Function(x) x.Name = e.GetAttribute("Name") AndAlso x.FieldName = e.GetAttribute("FieldName"))
                    If f Is Nothing Then Continue For
                    f.Area = [Enum].Parse(GetType(PivotArea), e.GetAttribute("Area"))
                    f.AreaIndex = CInt(e.GetAttribute("AreaIndex"))
                    f.Width = CInt(e.GetAttribute("Width"))
                    f.SortOrder = [Enum].Parse(GetType(PivotSortOrder), e.GetAttribute("SortOrder"))
                Next
            Finally
                EndUpdate()
            End Try
        End Sub

        ''' <summary>Raises PopupMenuShowing with an empty menu and shows what the handlers put in it.</summary>
        Public Function ShowPopupMenu(location As Point) As DXPopupMenu
            ' The menu starts empty, so only items added by PopupMenuShowing handlers appear,
            ' whereas DevExpress fills its context menus with built-in items before raising the
            ' event.
            Dim menu As New DXPopupMenu
            Dim e As New PopupMenuShowingEventArgs(menu)
            RaiseEvent PopupMenuShowing(Me, e)
            If e.Allow Then menu.ShowPopup(_table, location)
            Return menu
        End Function

        Private Sub TableMouseUp(sender As Object, e As MouseEventArgs)
            If e.Button = MouseButtons.Right Then ShowPopupMenu(e.Location)
        End Sub

        ''' <summary>Orders values of mixed kinds: empty first, then numbers, dates and text.</summary>
        Private Class ValueComparer
            Implements IComparer(Of Object)
            Public Shared ReadOnly Instance As New ValueComparer
            Public Function Compare(x As Object, y As Object) As Integer Implements IComparer(Of Object).Compare
                If x Is Nothing OrElse y Is Nothing Then Return If(x Is Nothing, If(y Is Nothing, 0, -1), 1)
                If x.GetType() Is y.GetType() AndAlso TypeOf x Is IComparable Then Return DirectCast(x, IComparable).CompareTo(y)
                Return String.Compare(Convert.ToString(x), Convert.ToString(y), StringComparison.CurrentCultureIgnoreCase)
            End Function
        End Class
    End Class

End Namespace
