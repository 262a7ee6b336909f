' Stand-in for DevExpress.Utils.Menu: menu items that a popup menu shows as a WinForms ContextMenuStrip.
Namespace DevExpress.Utils.Menu

    Public Class DXMenuItem
        Public Event Click As EventHandler

        Public Sub New()
        End Sub
        Public Sub New(caption As String)
            Me.Caption = caption
        End Sub
        Public Sub New(caption As String, click As EventHandler)
            Me.Caption = caption
            If click IsNot Nothing Then AddHandler Me.Click, click
        End Sub

        Public Property Caption As String = ""
        Public Property Image As Image
        Public Property BeginGroup As Boolean
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property Tag As Object

        ''' <summary>Raises Click as choosing the item does.</summary>
        Public Overridable Sub PerformClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        ''' <summary>The item as a WinForms menu item that raises Click when chosen.</summary>
        Public Overridable Function ToToolStripItem() As ToolStripItem
            Dim item As New ToolStripMenuItem(Caption, Image) With {.Enabled = Enabled, .Visible = Visible}
            AddHandler item.Click, Sub() PerformClick()
            Return item
        End Function
    End Class

    Public Class DXMenuCheckItem
        Inherits DXMenuItem

        Private _checked As Boolean
        Public Event CheckedChanged As EventHandler

        Public Sub New()
        End Sub
        Public Sub New(caption As String)
            MyBase.New(caption)
        End Sub
        Public Sub New(caption As String, checked As Boolean)
            MyBase.New(caption)
            _checked = checked
        End Sub

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If _checked = value Then Return
                _checked = value
                RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>Choosing a check item flips it, then raises Click.</summary>
        Public Overrides Sub PerformClick()
            Checked = Not Checked
            MyBase.PerformClick()
        End Sub

        Public Overrides Function ToToolStripItem() As ToolStripItem
            Dim item = DirectCast(MyBase.ToToolStripItem(), ToolStripMenuItem)
            item.Checked = Checked
            Return item
        End Function
    End Class

    Public Class DXMenuItemCollection
        Inherits List(Of DXMenuItem)
        Public Overloads Function Add(item As DXMenuItem) As Integer
            MyBase.Add(item)
            Return Count - 1
        End Function
    End Class

    Public Class DXSubMenuItem
        Inherits DXMenuItem

        Public Sub New()
        End Sub
        Public Sub New(caption As String)
            MyBase.New(caption)
        End Sub

        Public ReadOnly Property Items As New DXMenuItemCollection

        Public Overrides Function ToToolStripItem() As ToolStripItem
            Dim item = DirectCast(MyBase.ToToolStripItem(), ToolStripMenuItem)
            item.DropDownItems.AddRange(DXPopupMenu.ToStripItems(Items))
            Return item
        End Function
    End Class

    ''' <summary>A context menu; ShowPopup shows its items in a ContextMenuStrip.</summary>
    Public Class DXPopupMenu
        Inherits DXSubMenuItem

        Public Sub New()
        End Sub
        Public Sub New(caption As String)
            MyBase.New(caption)
        End Sub

        Friend Shared Function ToStripItems(items As IEnumerable(Of DXMenuItem)) As ToolStripItem()
            Dim list As New List(Of ToolStripItem)
            For Each i In items
                If i.BeginGroup AndAlso list.Count > 0 Then list.Add(New ToolStripSeparator)
                list.Add(i.ToToolStripItem())
            Next
            Return list.ToArray()
        End Function

        ''' <summary>The items as a WinForms context menu.</summary>
        Public Function ToContextMenuStrip() As ContextMenuStrip
            Dim menu As New ContextMenuStrip
            menu.Items.AddRange(ToStripItems(Items))
            Return menu
        End Function

        Public Sub ShowPopup(control As Control, location As Point)
            If Items.Count = 0 OrElse control Is Nothing Then Return
            ToContextMenuStrip().Show(control, location)
        End Sub
    End Class

End Namespace
