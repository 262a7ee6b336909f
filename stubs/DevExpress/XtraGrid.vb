' Stand-in for DevExpress.XtraGrid: a GridControl shows its main view's rows in a DataGridView;
' the GridView reads and writes the rows of the DataTable, DataView or list it is handed.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid

    Public Class GridControl
        Inherits Control
        Implements ISupportInitialize

        Friend ReadOnly Table As New DataGridView
        Private _mainView As BaseView
        Private _dataSource As Object

        Public Sub New()
            Table.Dock = DockStyle.Fill
            Table.AllowUserToAddRows = False
            Table.ReadOnly = True
            Table.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            Table.MultiSelect = False
            Table.RowHeadersWidth = 24
            Controls.Add(Table)
            AddHandler Table.CellClick, Sub(s, e) OnClick(EventArgs.Empty)
            AddHandler Table.CellDoubleClick, Sub(s, e) OnDoubleClick(EventArgs.Empty)
            AddHandler Table.CurrentCellChanged, Sub(s, e) If _mainView IsNot Nothing Then _mainView.OnFocusChanged()
        End Sub

        Public ReadOnly Property ViewCollection As New List(Of BaseView)

        Public Property MainView As BaseView
            Get
                Return _mainView
            End Get
            Set(value As BaseView)
                _mainView = value
                If value IsNot Nothing Then value.GridControl = Me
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
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Bind()
        End Sub

        Public Sub RefreshDataSource()
            Bind()
        End Sub

        ''' <summary>The rows handed in, as the list the table shows.</summary>
        Friend Function List() As IList
            If _dataSource Is Nothing Then Return Nothing
            Return ListBindingHelper.GetList(_dataSource, "")
        End Function

        Friend Sub Bind()
            Dim view = TryCast(_mainView, GridView)
            Table.DataSource = Nothing
            Table.Columns.Clear()
            Dim rows = List()
            If rows Is Nothing Then Return
            Table.AutoGenerateColumns = view Is Nothing OrElse view.Columns.Count = 0
            If view IsNot Nothing Then
                For Each col In view.Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex)
                    Dim tc As New DataGridViewTextBoxColumn With {.DataPropertyName = col.FieldName, .HeaderText = If(col.Caption, col.FieldName), .Name = col.FieldName}
                    If col.Width > 0 Then tc.Width = col.Width
                    Table.Columns.Add(tc)
                Next
                Table.ReadOnly = Not view.OptionsBehavior.Editable OrElse view.OptionsBehavior.ReadOnly
            End If
            Table.DataSource = rows
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

    Public Class GridColumn
        Inherits Component
        Public Property Caption As String
        Public Property FieldName As String = ""
        Public Property Name As String
        Public Property Visible As Boolean
        Public Property VisibleIndex As Integer = -1
        Public Property Width As Integer
    End Class

    Public Class GridColumnCollection
        Inherits List(Of GridColumn)

        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Base

    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Public Property Name As String
        Public Property GridControl As GridControl
        Public Event FocusedRowChanged As EventHandler

        Friend Sub OnFocusChanged()
            RaiseEvent FocusedRowChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Class GridViewAppearances
        Public ReadOnly Property HeaderPanel As New AppearanceObject
    End Class

    Public Class GridOptionsBehavior
        Public Property Editable As Boolean = True
        Public Property [ReadOnly] As Boolean
    End Class

    Public Class GridOptionsView
        Public Property ColumnAutoWidth As Boolean = True
        Public Property ShowGroupPanel As Boolean = True
    End Class

    Public Class GridView
        Inherits BaseView

        Public ReadOnly Property Columns As New GridColumnCollection
        Public ReadOnly Property Appearance As New GridViewAppearances
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsView As New GridOptionsView

        ''' <summary>Index of the focused row among the rows shown; -1 (invalid) when there is none.</summary>
        Public Property FocusedRowHandle As Integer
            Get
                If GridControl Is Nothing OrElse GridControl.Table.CurrentRow Is Nothing Then Return -2147483648
                Return GridControl.Table.CurrentRow.Index
            End Get
            Set(value As Integer)
                If GridControl Is Nothing OrElse value < 0 OrElse value >= GridControl.Table.Rows.Count Then Return
                Dim t = GridControl.Table
                Dim col = t.Columns.Cast(Of DataGridViewColumn).FirstOrDefault(Function(c) c.Visible)
                If col IsNot Nothing Then t.CurrentCell = t.Rows(value).Cells(col.Index)
            End Set
        End Property

        Public ReadOnly Property RowCount As Integer
            Get
                If GridControl Is Nothing Then Return 0
                Return GridControl.Table.Rows.Count
            End Get
        End Property

        Public Function GetRow(rowHandle As Integer) As Object
            Dim rows = If(GridControl Is Nothing, Nothing, GridControl.List())
            If rows Is Nothing OrElse rowHandle < 0 OrElse rowHandle >= rows.Count Then Return Nothing
            Return rows(rowHandle)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Dim row = GetRow(rowHandle)
            If row Is Nothing Then Return Nothing
            Dim prop = TypeDescriptor.GetProperties(row).Find(fieldName, True)
            If prop Is Nothing Then Return Nothing
            Return prop.GetValue(row)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            Return GetRowCellValue(rowHandle, column.FieldName)
        End Function

        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return GetRowCellValue(FocusedRowHandle, fieldName)
        End Function

        Public Function GetFocusedRowCellValue(column As GridColumn) As Object
            Return GetRowCellValue(FocusedRowHandle, column.FieldName)
        End Function
    End Class

End Namespace
