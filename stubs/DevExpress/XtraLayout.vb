' Stand-in for DevExpress.XtraLayout: the LayoutControl is a panel that keeps the positions the
' designer gave its controls and draws each item's caption beside its control; layout items are
' plain components (hidden items hide their controls, a tabbed group shows its selected page).
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils

Namespace DevExpress.XtraLayout.Utils

    ''' <summary>Space around an item, as (left, right, top, bottom).</summary>
    Public Structure Padding
        Public Sub New(all As Integer)
            Me.New(all, all, all, all)
        End Sub
        Public Sub New(left As Integer, right As Integer, top As Integer, bottom As Integer)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
        End Sub
        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
    End Structure

End Namespace

Namespace DevExpress.XtraLayout.Converter

    ''' <summary>The designer's tool that turned a form into a layout; nothing to do at run time.</summary>
    Public Class LayoutConverter
        Inherits Component
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraLayout

    Public Enum SizeConstraintsType
        [Default]
        Custom
    End Enum

    Public Enum TextAlignModeItem
        UseParentOptions
        AutoSize
        CustomSize
    End Enum

    Public Class OptionsCustomizationForm
        Public Property DesignTimeCustomizationFormPositionAndSize As Rectangle
    End Class

    ''' <summary>Moves focus through the layout's controls in tab order.</summary>
    Public Class LayoutControlFocusHelper
        Private ReadOnly _owner As LayoutControl

        Friend Sub New(owner As LayoutControl)
            _owner = owner
        End Sub

        ''' <summary>The control after current in tab order (wrapping round), or Nothing.</summary>
        Public Function GetNextControl(current As Control) As Control
            Dim ordered = _owner.Controls.Cast(Of Control)().Where(Function(c) c.Visible AndAlso c.TabStop).OrderBy(Function(c) c.TabIndex).ToList()
            If ordered.Count = 0 Then Return Nothing
            Dim i = ordered.IndexOf(current)
            If i < 0 AndAlso current IsNot Nothing Then i = ordered.FindIndex(Function(c) c.Contains(current))
            Return ordered((i + 1) Mod ordered.Count)
        End Function
    End Class

    Public Class HiddenItemsCollection
        Inherits List(Of BaseLayoutItem)

        Private ReadOnly _owner As LayoutControl

        Friend Sub New(owner As LayoutControl)
            _owner = owner
        End Sub

        Public Overloads Sub AddRange(items As BaseLayoutItem())
            For Each i In items
                Add(i)
            Next
        End Sub

        Public Overloads Sub Add(item As BaseLayoutItem)
            If item Is Nothing OrElse Contains(item) Then Return
            MyBase.Add(item)
            item.Owner = _owner
            item.UpdateControlVisibility()
            _owner.Invalidate()
        End Sub

        Public Overloads Function Remove(item As BaseLayoutItem) As Boolean
            Dim removed = MyBase.Remove(item)
            If removed Then
                item.UpdateControlVisibility()
                _owner.Invalidate()
            End If
            Return removed
        End Function
    End Class

    ''' <summary>
    ''' A panel keeping the positions the designer gave its controls. It draws each visible item's caption
    ''' beside (or above) its control; a click on a caption raises the item's Click.
    ''' </summary>
    Public Class LayoutControl
        Inherits Panel
        Implements ISupportInitialize, XtraEditors.IStyleController

        Private _root As LayoutControlGroup

        Public Sub New()
            FocusHelper = New LayoutControlFocusHelper(Me)
            HiddenItems = New HiddenItemsCollection(Me)
            DoubleBuffered = True
        End Sub

        Public ReadOnly Property OptionsCustomizationForm As New OptionsCustomizationForm
        Public ReadOnly Property FocusHelper As LayoutControlFocusHelper
        Public ReadOnly Property HiddenItems As HiddenItemsCollection
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Property AllowCustomizationMenu As Boolean = True

        ''' <summary>
        ''' Root starts as Nothing in this stub, unlike DevExpress, whose layout control creates its
        ''' own root group; code that reads Root before setting it gets Nothing here.
        ''' </summary>
        Public Property Root As LayoutControlGroup
            Get
                Return _root
            End Get
            Set(value As LayoutControlGroup)
                _root = value
                If value IsNot Nothing Then value.Owner = Me
                Invalidate()
            End Set
        End Property

        ''' <summary>Every item under Root (groups, tab pages and their items), and the hidden ones.</summary>
        Public Function Items() As IEnumerable(Of BaseLayoutItem)
            Dim all As New List(Of BaseLayoutItem)
            If _root IsNot Nothing Then _root.Collect(all)
            For Each h In HiddenItems
                If Not all.Contains(h) Then h.Collect(all)
            Next
            Return all
        End Function

        ''' <summary>
        ''' BeginInit does nothing in this stub, unlike DevExpress, which holds back layout updates
        ''' until EndInit; here only EndInit acts, by refreshing which item controls are shown.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ApplyItemVisibility()
        End Sub

        ''' <summary>Hides the controls of hidden items and of tab pages that are not selected.</summary>
        Friend Sub ApplyItemVisibility()
            For Each i In Items()
                i.UpdateControlVisibility()
            Next
            Invalidate()
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            ApplyItemVisibility()
        End Sub

        ''' <summary>Saves which items are hidden to an XML file.</summary>
        Public Sub SaveLayoutToXml(path As String)
            ' Unlike DevExpress, which saves the whole layout (item sizes, positions, groups and
            ' tabs) in its own XML schema, this stub writes only each named item's name and hidden
            ' state.
            Dim doc As New Xml.XmlDocument
            Dim root = doc.AppendChild(doc.CreateElement("LayoutControl"))
            For Each i In Items().Where(Function(x) Not String.IsNullOrEmpty(x.Name))
                Dim e = doc.CreateElement("Item")
                e.SetAttribute("Name", i.Name)
                e.SetAttribute("Hidden", If(i.IsHidden, "true", "false"))
                root.AppendChild(e)
            Next
            Dim dir = IO.Path.GetDirectoryName(path)
            If Not String.IsNullOrEmpty(dir) Then IO.Directory.CreateDirectory(dir)
            doc.Save(path)
        End Sub

        ''' <summary>
        ''' Applies a layout saved by SaveLayoutToXml; other or missing files leave the layout as it is.
        ''' An item may also give its place (X, Y) and its control's bounds (Left, Top, Width, Height).
        ''' </summary>
        Public Sub RestoreLayoutFromXml(path As String)
            If Not IO.File.Exists(path) Then Return
            Dim doc As New Xml.XmlDocument
            Try
                doc.Load(path)
            Catch ex As Xml.XmlException
                Return
            End Try
            Dim all = Items().ToList()
            For Each e As Xml.XmlElement In doc.SelectNodes("/LayoutControl/Item")
                Dim item = all.FirstOrDefault(Function(x) x.Name = e.GetAttribute("Name"))
                If item Is Nothing Then Continue For
                If e.GetAttribute("Hidden") = "true" Then HiddenItems.Add(item) Else HiddenItems.Remove(item)
                If e.HasAttribute("X") Then item.Location = New Point(CInt(e.GetAttribute("X")), CInt(e.GetAttribute("Y")))
                Dim c = TryCast(item, LayoutControlItem)?.Control
                If c IsNot Nothing AndAlso e.HasAttribute("Left") Then c.Bounds = New Rectangle(CInt(e.GetAttribute("Left")), CInt(e.GetAttribute("Top")), CInt(e.GetAttribute("Width")), CInt(e.GetAttribute("Height")))
            Next
        End Sub

        ''' <summary>Where an item's caption is drawn, or an empty rectangle when it has none showing.</summary>
        Friend Function CaptionBounds(item As LayoutControlItem, g As Graphics) As Rectangle
            Dim c = item.Control
            If c Is Nothing OrElse Not item.TextVisible OrElse String.IsNullOrEmpty(item.Text) OrElse item.IsHidden Then Return Rectangle.Empty
            If c.Parent IsNot Me OrElse Not c.Visible Then Return Rectangle.Empty
            Dim font = If(item.AppearanceItemCaption.Font, Me.Font)
            Dim measured = TextRenderer.MeasureText(g, item.Text, font)
            Dim w = If(item.TextSize.Width > 0, Math.Max(item.TextSize.Width, measured.Width), measured.Width)
            Dim h = Math.Max(If(item.TextSize.Height > 0, item.TextSize.Height, 0), measured.Height)
            Dim gap = If(item.TextToControlDistance > 0, item.TextToControlDistance, 5)
            Select Case item.TextLocation
                Case Locations.Top
                    Return New Rectangle(c.Left, c.Top - h - 2, Math.Max(w, c.Width), h)
                Case Locations.Right
                    Return New Rectangle(c.Right + gap, c.Top + (c.Height - h) \ 2, w, h)
                Case Else
                    Return New Rectangle(Math.Max(0, c.Left - gap - w), c.Top + (c.Height - h) \ 2, w, h)
            End Select
        End Function

        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            MyBase.OnPaintBackground(e)
            ' The root group's colour is the layout's background.
            Dim back = If(_root Is Nothing, Color.Empty, _root.AppearanceGroup.BackColor)
            If back <> Color.Empty AndAlso back.A = 255 Then
                Using b As New SolidBrush(back)
                    e.Graphics.FillRectangle(b, ClientRectangle)
                End Using
            End If
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            PaintLabelItems(e.Graphics)
            PaintTabHeaders(e.Graphics)
            For Each item In Items().OfType(Of LayoutControlItem)()
                Dim r = CaptionBounds(item, e.Graphics)
                If r.IsEmpty Then Continue For
                Dim font = If(item.AppearanceItemCaption.Font, Me.Font)
                Dim textColor = If(item.AppearanceItemCaption.ForeColor <> Color.Empty, item.AppearanceItemCaption.ForeColor, ForeColor)
                Dim flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis
                If item.TextLocation <> Locations.Top AndAlso item.TextLocation <> Locations.Right AndAlso item.AppearanceItemCaption.TextOptions.HAlignment = HorzAlignment.Far Then
                    flags = flags Or TextFormatFlags.Right
                End If
                If item.AppearanceItemCaption.BackColor <> Color.Empty Then
                    Using b As New SolidBrush(item.AppearanceItemCaption.BackColor)
                        e.Graphics.FillRectangle(b, r)
                    End Using
                End If
                TextRenderer.DrawText(e.Graphics, item.Text, font, r, textColor, flags)
            Next
        End Sub

        ''' <summary>
        ''' Maps the group's item coordinates onto the panel, worked out from its items' controls (a control
        ''' sits 2 pixels inside its item; the form may have scaled the controls): x' = ax + sx * x, y' = ay + sy * y.
        ''' Nothing when the group has no control to go by.
        ''' </summary>
        Private Function GroupTransform(g As LayoutControlGroup) As Single()
            Dim xs As New List(Of PointF), ys As New List(Of PointF)
            For Each it In g.Items.OfType(Of LayoutControlItem)()
                Dim c = it.Control
                If c Is Nothing OrElse c.Parent IsNot Me OrElse it.IsHidden Then Continue For
                If Not it.TextVisible OrElse it.TextLocation = Locations.Top Then xs.Add(New PointF(it.Location.X + 2, c.Left))
                If Not it.TextVisible OrElse it.TextLocation <> Locations.Top Then ys.Add(New PointF(it.Location.Y + 2, c.Top))
            Next
            If xs.Count = 0 AndAlso ys.Count = 0 Then Return Nothing
            Dim fit = Function(pts As List(Of PointF)) As Single()
                          Dim mx = pts.Average(Function(p) p.X), my = pts.Average(Function(p) p.Y)
                          Dim var = pts.Sum(Function(p) (p.X - mx) * (p.X - mx))
                          Dim slope = If(var > 0, pts.Sum(Function(p) (p.X - mx) * (p.Y - my)) / var, 1.0F)
                          If slope < 0.5F OrElse slope > 3.0F Then slope = 1.0F
                          Return New Single() {my - slope * mx, slope}
                      End Function
            Dim fx = If(xs.Count > 0, fit(xs), Nothing)
            Dim fy = If(ys.Count > 0, fit(ys), Nothing)
            If fx Is Nothing Then fx = New Single() {fy(0), fy(1)}
            If fy Is Nothing Then fy = New Single() {fx(0), fx(1)}
            Return New Single() {fx(0), fx(1), fy(0), fy(1)}
        End Function

        ''' <summary>Draws the text of label items where their group puts them.</summary>
        Private Sub PaintLabelItems(g As Graphics)
            For Each grp In Items().OfType(Of LayoutControlGroup)()
                Dim labels = grp.Items.OfType(Of SimpleLabelItem)().Where(Function(l) Not l.IsConcealed AndAlso Not String.IsNullOrEmpty(l.Text)).ToList()
                If labels.Count = 0 Then Continue For
                Dim t = GroupTransform(grp)
                If t Is Nothing Then Continue For
                For Each l In labels
                    Dim x = t(0) + t(1) * (l.Location.X + 2), y = t(2) + t(3) * (l.Location.Y + 2)
                    Dim r As New Rectangle(CInt(x), CInt(y), CInt(Math.Max(0, l.Size.Width - 4) * t(1)), CInt(Math.Max(0, l.Size.Height - 4) * t(3)))
                    Dim font = If(l.AppearanceItemCaption.Font, Me.Font)
                    Dim color = If(l.AppearanceItemCaption.ForeColor <> Drawing.Color.Empty, l.AppearanceItemCaption.ForeColor, ForeColor)
                    Dim flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.NoPadding
                    ' Fonts here may be wider than the designer's: shrink the text to the item rather than cut it.
                    Dim w = TextRenderer.MeasureText(g, l.Text, font, Size.Empty, flags).Width
                    If w > r.Width AndAlso r.Width > 0 Then font = New Font(font.FontFamily, Math.Max(6.0F, font.Size * r.Width / w), font.Style)
                    Select Case l.AppearanceItemCaption.TextOptions.HAlignment
                        Case HorzAlignment.Center
                            flags = flags Or TextFormatFlags.HorizontalCenter
                        Case HorzAlignment.Far
                            flags = flags Or TextFormatFlags.Right
                    End Select
                    TextRenderer.DrawText(g, l.Text, font, r, color, flags)
                Next
            Next
        End Sub

        ''' <summary>The header of each page of a tabbed group with more than one page, just above the pages.</summary>
        Private Function TabHeaders(g As Graphics) As List(Of KeyValuePair(Of Rectangle, LayoutControlGroup))
            Dim result As New List(Of KeyValuePair(Of Rectangle, LayoutControlGroup))
            For Each tabs In Items().OfType(Of TabbedControlGroup)()
                If tabs.TabPages.Count < 2 OrElse tabs.IsConcealed Then Continue For
                Dim t As Single() = Nothing
                For Each p In {tabs.SelectedTabPage}.Concat(tabs.TabPages)
                    t = GroupTransform(p)
                    If t IsNot Nothing Then Exit For
                Next
                If t Is Nothing Then Continue For
                Dim h = Font.Height + 8
                Dim x = CInt(t(0)), y = CInt(t(2)) - h - 2
                For Each p In tabs.TabPages
                    Dim w = TextRenderer.MeasureText(g, If(p.Text, ""), Font).Width + 16
                    result.Add(New KeyValuePair(Of Rectangle, LayoutControlGroup)(New Rectangle(x, Math.Max(0, y), w, h), p))
                    x += w + 2
                Next
            Next
            Return result
        End Function

        Private Sub PaintTabHeaders(g As Graphics)
            For Each kv In TabHeaders(g)
                Dim selected = kv.Value.TabOwner IsNot Nothing AndAlso kv.Value.TabOwner.SelectedTabPage Is kv.Value
                g.FillRectangle(If(selected, SystemBrushes.Window, SystemBrushes.ControlLight), kv.Key)
                g.DrawRectangle(SystemPens.ControlDark, kv.Key)
                TextRenderer.DrawText(g, If(kv.Value.Text, ""), Font, kv.Key, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
            Next
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            Using g = CreateGraphics()
                For Each kv In TabHeaders(g)
                    If kv.Key.Contains(e.Location) AndAlso kv.Value.TabOwner IsNot Nothing Then
                        kv.Value.TabOwner.SelectedTabPage = kv.Value
                        Return
                    End If
                Next
                For Each item In Items().OfType(Of LayoutControlItem)()
                    If CaptionBounds(item, g).Contains(e.Location) Then
                        item.PerformClick()
                        Exit For
                    End If
                Next
            End Using
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            AddHandler e.Control.VisibleChanged, AddressOf OnChildMoved
            AddHandler e.Control.LocationChanged, AddressOf OnChildMoved
        End Sub

        Private Sub OnChildMoved(sender As Object, e As EventArgs)
            Invalidate()
        End Sub
    End Class

    Public Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize

        Private _text As String

        Public Property Name As String
        Public Property CustomizationFormText As String
        Public Property Location As Point
        Public Property Size As Size
        Public Property TextSize As Size
        Public Property TextVisible As Boolean = True
        Public Property AllowHotTrack As Boolean
        Public Property MaxSize As Size
        Public Property MinSize As Size
        Public Property SizeConstraintsType As SizeConstraintsType
        Public Property Padding As Utils.Padding
        Public Property Spacing As Utils.Padding
        Public Property TextLocation As Locations
        Public Property TextAlignMode As TextAlignModeItem
        Public Property ControlAlignment As ContentAlignment
        Public ReadOnly Property AppearanceItemCaption As New AppearanceObject


        ''' <summary>The group holding the item.</summary>
        Public Property Parent As LayoutControlGroup
        ''' <summary>The layout control the item belongs to (set through its group or the hidden items).</summary>
        Public Property Owner As LayoutControl
        ''' <summary>For a tab page: the tabbed group holding it.</summary>
        Friend TabOwner As TabbedControlGroup

        Public Event Click As EventHandler

        Public Sub New()
            AddHandler AppearanceItemCaption.Changed, Sub() LayoutOwner?.Invalidate()
        End Sub

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                LayoutOwner?.Invalidate()
            End Set
        End Property

        Friend ReadOnly Property LayoutOwner As LayoutControl
            Get
                If Owner IsNot Nothing Then Return Owner
                If Parent IsNot Nothing Then Return Parent.LayoutOwner
                Return TabOwner?.LayoutOwner
            End Get
        End Property

        ''' <summary>True when the item was put among its layout's hidden items (or sits in a hidden group).</summary>
        Public ReadOnly Property IsHidden As Boolean
            Get
                Dim lc = LayoutOwner
                If lc IsNot Nothing AndAlso lc.HiddenItems.Contains(Me) Then Return True
                If Parent IsNot Nothing AndAlso Parent.IsHidden Then Return True
                Return TabOwner IsNot Nothing AndAlso TabOwner.IsHidden
            End Get
        End Property

        ''' <summary>True when the item is hidden or sits on a tab page that is not selected.</summary>
        Friend ReadOnly Property IsConcealed As Boolean
            Get
                If IsHidden Then Return True
                If Parent IsNot Nothing AndAlso Parent.IsConcealed Then Return True
                Return TabOwner IsNot Nothing AndAlso (TabOwner.IsConcealed OrElse TabOwner.SelectedTabPage IsNot Me)
            End Get
        End Property

        Friend Overridable Sub Collect(all As List(Of BaseLayoutItem))
            all.Add(Me)
        End Sub

        Friend Overridable Sub UpdateControlVisibility()
        End Sub

        ''' <summary>Raises Click, as a click on the item's caption does.</summary>
        Public Sub PerformClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LayoutControlItem
        Inherits BaseLayoutItem

        Private _control As Control

        Public Property TextToControlDistance As Integer

        ''' <summary>The control the item shows; it is hidden while the item is hidden.</summary>
        Public Property Control As Control
            Get
                Return _control
            End Get
            Set(value As Control)
                ' The setter only stores the control and applies the item's visibility to it.
                ' Unlike DevExpress, the item does not take the control into the layout control or
                ' size and place it, so the control keeps the parent and bounds the form gave it.
                _control = value
                UpdateControlVisibility()
            End Set
        End Property

        Friend Overrides Sub UpdateControlVisibility()
            ' An item in no group of a layout (a designer leftover) leaves its control to the item that shows it.
            If _control Is Nothing OrElse LayoutOwner Is Nothing Then Return
            Dim mark As Object = Nothing
            If IsConcealed Then
                If Not HiddenByLayout.TryGetValue(_control, mark) Then
                    HiddenByLayout.Add(_control, Nothing)
                    _control.Visible = False
                End If
            ElseIf HiddenByLayout.Remove(_control) Then
                _control.Visible = True
            End If
        End Sub

        ''' <summary>Controls hidden because their item was (so showing the item again shows them).</summary>
        Private Shared ReadOnly HiddenByLayout As New Runtime.CompilerServices.ConditionalWeakTable(Of Control, Object)
    End Class

    Public Class EmptySpaceItem
        Inherits BaseLayoutItem
    End Class

    Public Class SimpleSeparator
        Inherits BaseLayoutItem
    End Class

    Public Class SimpleLabelItem
        Inherits BaseLayoutItem
    End Class

    Public Class SplitterItem
        Inherits BaseLayoutItem
    End Class

    Public Class LayoutItemCollection
        Inherits List(Of BaseLayoutItem)

        Private ReadOnly _group As LayoutControlGroup

        Friend Sub New(group As LayoutControlGroup)
            _group = group
        End Sub

        Public Overloads Sub AddRange(items As BaseLayoutItem())
            For Each i In items
                Add(i)
            Next
        End Sub

        Public Overloads Sub Add(item As BaseLayoutItem)
            If item Is Nothing Then Return
            MyBase.Add(item)
            item.Parent = _group
            item.UpdateControlVisibility()
        End Sub
    End Class

    Public Class LayoutControlGroup
        Inherits BaseLayoutItem

        Public Sub New()
            Items = New LayoutItemCollection(Me)
        End Sub

        Public ReadOnly Property Items As LayoutItemCollection
        Public ReadOnly Property AppearanceGroup As New AppearanceObject
        Public Property EnableIndentsWithoutBorders As DefaultBoolean = DefaultBoolean.Default
        Public Property GroupBordersVisible As Boolean = True

        Friend Overrides Sub Collect(all As List(Of BaseLayoutItem))
            all.Add(Me)
            For Each i In Items
                i.Collect(all)
            Next
        End Sub

        Friend Overrides Sub UpdateControlVisibility()
            For Each i In Items
                i.UpdateControlVisibility()
            Next
        End Sub
    End Class

    Public Class TabbedGroupPages
        Inherits List(Of LayoutControlGroup)

        Private ReadOnly _owner As TabbedControlGroup

        Friend Sub New(owner As TabbedControlGroup)
            _owner = owner
        End Sub

        Public Overloads Sub AddRange(pages As BaseLayoutItem())
            For Each p In pages.OfType(Of LayoutControlGroup)()
                Add(p)
            Next
        End Sub

        Public Overloads Sub Add(page As LayoutControlGroup)
            MyBase.Add(page)
            page.TabOwner = _owner
            _owner.UpdateControlVisibility()
        End Sub
    End Class

    ''' <summary>Tab pages (groups) of which only the selected one's controls are shown.</summary>
    Public Class TabbedControlGroup
        Inherits BaseLayoutItem

        Private _selected As LayoutControlGroup

        Public Sub New()
            TabPages = New TabbedGroupPages(Me)
        End Sub

        Public ReadOnly Property TabPages As TabbedGroupPages

        Public Property SelectedTabPage As LayoutControlGroup
            Get
                Return If(_selected, TabPages.FirstOrDefault())
            End Get
            Set(value As LayoutControlGroup)
                If _selected Is value Then Return
                _selected = value
                UpdateControlVisibility()
                LayoutOwner?.Invalidate()
            End Set
        End Property

        Public Property SelectedTabPageIndex As Integer
            Get
                Return TabPages.IndexOf(SelectedTabPage)
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < TabPages.Count Then SelectedTabPage = TabPages(value)
            End Set
        End Property

        Friend Overrides Sub Collect(all As List(Of BaseLayoutItem))
            all.Add(Me)
            For Each p In TabPages
                p.Collect(all)
            Next
        End Sub

        Friend Overrides Sub UpdateControlVisibility()
            ' Hide the other pages first, so a control shared by two pages ends up shown.
            For Each p In TabPages.Where(Function(x) x IsNot SelectedTabPage)
                p.UpdateControlVisibility()
            Next
            SelectedTabPage?.UpdateControlVisibility()
        End Sub

    End Class

End Namespace
