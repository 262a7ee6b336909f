' Stand-in for DevExpress.XtraBars.Ribbon: the ribbon is a tab per page of ToolStrip groups, the backstage a panel of tabs.
Namespace DevExpress.XtraBars.Ribbon

    <Flags>
    Public Enum RibbonItemStyles
        All = 7
    End Enum

    Public Enum RibbonControlColorScheme
        Yellow = 1
    End Enum

    ''' <summary>A form with a ribbon on top and a ribbon status bar below.</summary>
    Public Class RibbonForm
        Inherits XtraEditors.XtraForm

        Public Property Ribbon As RibbonControl
        Public Property StatusBar As RibbonStatusBar
        Public Property AllowMdiBar As Boolean

        ''' <summary>Docks the ribbon and status bar before anything that fills the form, so nothing covers them.</summary>
        Protected Overrides Sub OnLoad(e As EventArgs)
            If StatusBar IsNot Nothing AndAlso StatusBar.Parent Is Me Then StatusBar.SendToBack()
            If Ribbon IsNot Nothing AndAlso Ribbon.Parent Is Me Then Ribbon.SendToBack()
            MyBase.OnLoad(e)
        End Sub
    End Class

    Public Class RibbonQuickAccessToolbar
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
    End Class

    ''' <summary>
    ''' The ribbon: a quick access ToolStrip, then a TabControl with a tab per page; each page shows its groups as
    ''' group boxes holding a ToolStrip of the group's items.
    ''' </summary>
    Public Class RibbonControl
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly _quickBar As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden}
        Private ReadOnly _tabs As New TabControl With {.Dock = DockStyle.Fill}

        Public Sub New()
            Dock = DockStyle.Top
            Height = 144
            Controls.Add(_tabs)
            Controls.Add(_quickBar)
            Pages.Added = Sub(p) _tabs.TabPages.Add(p.TabPage)
            Toolbar.ItemLinks.Added = Sub(l) BarStrips.Append(_quickBar.Items, l, LinkPlace.Toolbar)
        End Sub

        Public ReadOnly Property Pages As New OwnedCollection(Of RibbonPage)
        Public ReadOnly Property Items As New BarItemCollection
        Public ReadOnly Property Toolbar As New RibbonQuickAccessToolbar
        ''' <summary>
        ''' Never added to the quick access bar or to any tab, so it collapses nothing, unlike
        ''' DevExpress, where this item is the ribbon's own minimize button.
        ''' </summary>
        Public ReadOnly Property ExpandCollapseItem As New BarButtonItem
        Public Property MaxItemId As Integer
        Public Property StatusBar As RibbonStatusBar

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A ribbon tab.</summary>
    Public Class RibbonPage
        Inherits Component

        Friend ReadOnly TabPage As New TabPage
        Private ReadOnly _body As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False, .AutoScroll = True}

        Public Sub New()
            TabPage.Controls.Add(_body)
            Groups.Added = Sub(g) _body.Controls.Add(g.Box)
        End Sub

        Public ReadOnly Property Groups As New OwnedCollection(Of RibbonPageGroup)

        Public Property Name As String
            Get
                Return TabPage.Name
            End Get
            Set(value As String)
                TabPage.Name = value
            End Set
        End Property

        Public Property Text As String
            Get
                Return TabPage.Text
            End Get
            Set(value As String)
                TabPage.Text = value
            End Set
        End Property
    End Class

    ''' <summary>A captioned group of a ribbon tab: a group box around a ToolStrip of its item links.</summary>
    Public Class RibbonPageGroup
        Inherits Component

        Friend ReadOnly Box As New GroupBox With {.Margin = New Padding(2)}
        Private ReadOnly _strip As New ToolStrip With {.Dock = DockStyle.None, .GripStyle = ToolStripGripStyle.Hidden, .AutoSize = True, .CanOverflow = False, .Location = New Point(3, 16), .BackColor = Color.Transparent}

        Public Sub New()
            Box.Controls.Add(_strip)
            ItemLinks.Added = Sub(l) BarStrips.Append(_strip.Items, l, LinkPlace.Ribbon)
            AddHandler _strip.SizeChanged, Sub() FitBox()
            FitBox()
        End Sub

        Private Sub FitBox()
            Dim capW = TextRenderer.MeasureText(If(Box.Text, ""), Box.Font).Width + 12
            Box.Size = New Size(Math.Max(_strip.Width, capW) + 8, _strip.Height + 22)
        End Sub

        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        ''' <summary>
        ''' This is only stored, and no button is drawn in the group box caption, unlike DevExpress,
        ''' where this flag, true by default, shows a small button in the group's caption.
        ''' </summary>
        Public Property ShowCaptionButton As Boolean = True
        Public Property Glyph As Image

        Public Property Name As String
            Get
                Return Box.Name
            End Get
            Set(value As String)
                Box.Name = value
            End Set
        End Property

        Public Property Text As String
            Get
                Return Box.Text
            End Get
            Set(value As String)
                Box.Text = value
                FitBox()
            End Set
        End Property
    End Class

    ''' <summary>The status bar under a ribbon form: a StatusStrip of its item links.</summary>
    Public Class RibbonStatusBar
        Inherits StatusStrip

        Public Sub New()
            SizingGrip = False
            ItemLinks.Added = Sub(l) BarStrips.Append(Items, l, LinkPlace.Status)
        End Sub

        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Public Property Ribbon As RibbonControl
    End Class

    ''' <summary>The drop-down of a gallery item; RibbonGalleryBarItem lists its choices itself.</summary>
    Public Class GalleryDropDown
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Name As String
        Public Property Ribbon As RibbonControl

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class BackstageViewItemEventArgs
        Inherits EventArgs
        Public Sub New(item As BackstageViewItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As BackstageViewItem
    End Class
    Public Delegate Sub BackstageViewItemEventHandler(sender As Object, e As BackstageViewItemEventArgs)

    ''' <summary>An entry in the backstage view's list on the left.</summary>
    Public Class BackstageViewItem
        Inherits Component

        Private _caption As String = ""
        Private _visible As Boolean = True
        Friend Owner As BackstageViewControl

        Public Property Name As String

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                If Owner IsNot Nothing Then Owner.RefreshNav()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If Owner IsNot Nothing Then Owner.RefreshNav()
            End Set
        End Property
    End Class

    ''' <summary>A backstage tab: choosing it shows its ContentControl and raises SelectedChanged.</summary>
    Public Class BackstageViewTabItem
        Inherits BackstageViewItem

        Private _selected As Boolean
        Public Event SelectedChanged As BackstageViewItemEventHandler

        Public Property ContentControl As BackstageViewClientControl

        Public Property Selected As Boolean
            Get
                Return _selected
            End Get
            Set(value As Boolean)
                If Owner Is Nothing Then
                    _selected = value
                ElseIf value Then
                    Owner.SelectedTab = Me
                ElseIf Owner.SelectedTab Is Me Then
                    Owner.SelectedTab = Nothing
                End If
            End Set
        End Property

        Friend Sub SetSelected(value As Boolean, raise As Boolean)
            If value = _selected Then Return
            _selected = value
            If raise Then RaiseSelectedChanged()
        End Sub

        Friend Sub RaiseSelectedChanged()
            RaiseEvent SelectedChanged(Me, New BackstageViewItemEventArgs(Me))
        End Sub
    End Class

    ''' <summary>The page a backstage tab shows.</summary>
    Public Class BackstageViewClientControl
        Inherits Panel
    End Class

    ''' <summary>
    ''' The backstage view: a list of tabs on the left (a vertical ToolStrip) and the chosen tab's client control.
    ''' Tab changes raise SelectedChanged once the view is on screen; showing the view raises it for the chosen tab.
    ''' </summary>
    Public Class BackstageViewControl
        Inherits Panel

        Private ReadOnly _nav As New ToolStrip With {.Dock = DockStyle.Left, .AutoSize = False, .Width = 136,
            .LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow, .GripStyle = ToolStripGripStyle.Hidden}
        Private _selected As BackstageViewTabItem

        Public Sub New()
            Controls.Add(_nav)
            Items.Added = Sub(i)
                              i.Owner = Me
                              Dim t = TryCast(i, BackstageViewTabItem)
                              If t IsNot Nothing AndAlso t.Selected AndAlso _selected Is Nothing Then SelectedTab = t
                              RefreshNav()
                          End Sub
        End Sub

        Public ReadOnly Property Items As New OwnedCollection(Of BackstageViewItem)
        ''' <summary>
        ''' This is only stored and never changes the colors of the tab list or the client controls,
        ''' unlike DevExpress, where it sets the backstage view's color scheme.
        ''' </summary>
        Public Property ColorScheme As RibbonControlColorScheme

        Private ReadOnly Property Tabs As List(Of BackstageViewTabItem)
            Get
                Return Items.OfType(Of BackstageViewTabItem).ToList()
            End Get
        End Property

        Public Property SelectedTab As BackstageViewTabItem
            Get
                Return _selected
            End Get
            Set(value As BackstageViewTabItem)
                If value Is _selected Then Return
                Dim old = _selected
                _selected = value
                Dim live = IsHandleCreated AndAlso Visible
                If old IsNot Nothing Then old.SetSelected(False, live)
                If value IsNot Nothing Then value.SetSelected(True, live)
                ShowContent()
                RefreshNav()
            End Set
        End Property

        Public Property SelectedTabIndex As Integer
            Get
                Return Tabs.IndexOf(_selected)
            End Get
            Set(value As Integer)
                Dim t = Tabs
                If value >= 0 AndAlso value < t.Count Then SelectedTab = t(value)
            End Set
        End Property

        Friend Sub RefreshNav()
            _nav.Items.Clear()
            For Each i In Items
                Dim item = i
                Dim b As New ToolStripButton(item.Caption) With {.Visible = item.Visible, .TextAlign = ContentAlignment.MiddleLeft,
                    .Checked = item Is _selected, .Tag = item}
                AddHandler b.Click, Sub() If TypeOf item Is BackstageViewTabItem Then SelectedTab = DirectCast(item, BackstageViewTabItem)
                _nav.Items.Add(b)
            Next
        End Sub

        Private Sub ShowContent()
            Dim shown = If(_selected Is Nothing, Nothing, _selected.ContentControl)
            For Each c In Controls.OfType(Of BackstageViewClientControl)()
                c.Visible = c Is shown
            Next
            If shown IsNot Nothing Then shown.BringToFront()
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is BackstageViewClientControl Then
                e.Control.Dock = DockStyle.Fill
                ' The tab list docks first so the client fills what is left.
                _nav.SendToBack()
                ShowContent()
            End If
        End Sub

        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            MyBase.OnVisibleChanged(e)
            If Not Visible Then Return
            BringToFront()
            ShowContent()
            If _selected IsNot Nothing Then _selected.RaiseSelectedChanged()
        End Sub
    End Class

End Namespace
