' Stand-in for DevExpress.XtraBars: bars are WinForms ToolStrips, bar items are ToolStrip items that raise ItemClick.
Imports System.Collections.ObjectModel
Imports DevExpress.Utils

Namespace DevExpress.XtraBars

    Public Enum BarItemVisibility
        Always
        Never
    End Enum

    Public Enum BarItemPaintStyle
        CaptionGlyph = 1
        CaptionInMenu = 2
    End Enum

    <Flags>
    Public Enum BarLinkUserDefines
        Caption = 1
        PaintStyle = 2
        KeyTip = 4
    End Enum

    Public Enum BarDockStyle
        Top = 1
        Bottom = 2
        Standalone = 3
    End Enum

    <Flags>
    Public Enum BarCanDockStyle
        Bottom = 2
        Standalone = 16
    End Enum

    Public Enum BarItemLinkAlignment
        Right = 2
    End Enum

    ''' <summary>The key combination that clicks an item while its form is active.</summary>
    Public Class BarShortcut
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
        Public ReadOnly Property Key As Keys
        Public Overrides Function ToString() As String
            Return New KeysConverter().ConvertToString(Key)
        End Function
    End Class

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public Sub New(item As BarItem, link As BarItemLink)
            Me.Item = item
            Me.Link = link
        End Sub
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property Link As BarItemLink
    End Class
    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    ''' <summary>How the designer records one link of a bar or menu to an item.</summary>
    Public Class LinkPersistInfo
        Public Sub New()
        End Sub
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub
        ''' <summary>
        ''' The designer's key tip is dropped by this constructor, so only caption and paint style
        ''' can be overridden per link.
        ''' </summary>
        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, paintStyle As BarItemPaintStyle)
            Me.UserDefine = userDefine
            Me.Item = item
            Me.PaintStyle = paintStyle
        End Sub
        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, caption As String, beginGroup As Boolean,
                       visible As Boolean, mostRecentlyUsed As Boolean, width As Integer, userGlyph As Image,
                       paintStyle As BarItemPaintStyle)
            ' width, userGlyph, mostRecentlyUsed and dropDownKeyTip are not kept, so a link never
            ' gets its own glyph or width. In DevExpress these take effect when UserDefine holds
            ' the matching flags.
            Me.New(userDefine, item, caption, beginGroup, visible, mostRecentlyUsed, width, userGlyph, paintStyle, "", "")
        End Sub
        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, caption As String, beginGroup As Boolean,
                       visible As Boolean, mostRecentlyUsed As Boolean, width As Integer, userGlyph As Image,
                       paintStyle As BarItemPaintStyle, keyTip As String, dropDownKeyTip As String)
            Me.UserDefine = userDefine
            Me.Item = item
            Me.Caption = caption
            Me.BeginGroup = beginGroup
            Me.Visible = visible
            Me.PaintStyle = paintStyle
            Me.KeyTip = keyTip
        End Sub
        Public Property Item As BarItem
        Public Property BeginGroup As Boolean
        Public Property UserDefine As BarLinkUserDefines
        Public Property Caption As String
        Public Property Visible As Boolean = True
        Public Property PaintStyle As BarItemPaintStyle
        Public Property KeyTip As String
    End Class

    ''' <summary>One appearance of an item on a bar, menu, ribbon group or status bar.</summary>
    Public Class BarItemLink
        Friend Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub
        Friend Sub New(info As LinkPersistInfo)
            Me.New(info.Item, info.BeginGroup)
            If (info.UserDefine And BarLinkUserDefines.Caption) <> 0 Then UserCaption = info.Caption
            If (info.UserDefine And BarLinkUserDefines.PaintStyle) <> 0 Then UserPaintStyle = info.PaintStyle
            Visible = info.Visible
        End Sub
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property BeginGroup As Boolean
        Friend UserCaption As String
        Friend UserPaintStyle As BarItemPaintStyle?
        Friend Visible As Boolean = True

        ''' <summary>The link's own caption when it has one, otherwise the item's.</summary>
        Public ReadOnly Property Caption As String
            Get
                Return If(String.IsNullOrEmpty(UserCaption), Item.Caption, UserCaption)
            End Get
        End Property

        Friend ReadOnly Property PaintStyle As BarItemPaintStyle
            Get
                Return If(UserPaintStyle, Item.PaintStyle)
            End Get
        End Property
    End Class

    ''' <summary>A list that tells its owner about each added entry; the designer fills it with AddRange.</summary>
    Public Class OwnedCollection(Of T)
        Inherits Collection(Of T)
        Friend Added As Action(Of T)
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            If Added IsNot Nothing Then Added(item)
        End Sub
        Public Sub AddRange(items As IEnumerable(Of T))
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class

    Public Class LinksInfo
        Inherits OwnedCollection(Of LinkPersistInfo)
        Friend Function ToLinks() As List(Of BarItemLink)
            Return (From i In Me Where i IsNot Nothing AndAlso i.Item IsNot Nothing Select New BarItemLink(i)).ToList()
        End Function
    End Class

    Public Class BarItemCollection
        Inherits OwnedCollection(Of BarItem)
    End Class

    ''' <summary>The links of a ribbon group, quick access toolbar or status bar.</summary>
    Public Class BarItemLinkCollection
        Inherits OwnedCollection(Of BarItemLink)
        Public Overloads Function Add(item As BarItem) As BarItemLink
            Return Add(item, False)
        End Function
        Public Overloads Function Add(item As BarItem, beginGroup As Boolean) As BarItemLink
            Dim link As New BarItemLink(item, beginGroup)
            MyBase.Add(link)
            Return link
        End Function
        Public Overloads Function Add(item As BarItem, beginGroup As Boolean, keyTip As String, dropDownKeyTip As String, visible As Boolean) As BarItemLink
            ' keyTip and dropDownKeyTip are ignored and only visibility is set on the new link. In
            ' DevExpress they are the letters shown for keyboard access in a ribbon.
            Dim link = Add(item, beginGroup)
            link.Visible = visible
            Return link
        End Function
    End Class

    ''' <summary>Colours and font per state (only the normal state is drawn).</summary>
    Public Class StateAppearances
        Public ReadOnly Property Normal As New AppearanceObject
        Public ReadOnly Property Hovered As New AppearanceObject
    End Class

    Friend Enum LinkPlace
        Toolbar
        Menu
        Ribbon
        Status
    End Enum

    ''' <summary>What a ToolStrip item made for a link carries in its Tag.</summary>
    Friend Class LinkView
        Public Sub New(link As BarItemLink, place As LinkPlace)
            Me.Link = link
            Me.Place = place
        End Sub
        Public ReadOnly Link As BarItemLink
        Public ReadOnly Place As LinkPlace
    End Class

    ''' <summary>Fills ToolStrip item lists with the views of links and forgets views that are taken away.</summary>
    Friend Module BarStrips
        Public Sub Fill(items As ToolStripItemCollection, links As IEnumerable(Of BarItemLink), place As LinkPlace)
            Clear(items)
            For Each l In links
                Append(items, l, place)
            Next
        End Sub

        Public Sub Append(items As ToolStripItemCollection, link As BarItemLink, place As LinkPlace)
            If link Is Nothing OrElse link.Item Is Nothing Then Return
            If link.BeginGroup AndAlso items.Count > 0 Then items.Add(New ToolStripSeparator)
            Dim edit = TryCast(link.Item, BarEditItem)
            If edit IsNot Nothing Then items.Add(edit.CreateCaptionView(link, place))
            items.Add(link.Item.CreateView(link, place))
        End Sub

        Public Sub Clear(items As ToolStripItemCollection)
            For Each v In items.Cast(Of ToolStripItem).ToArray()
                Forget(v)
            Next
            items.Clear()
        End Sub

        Private Sub Forget(v As ToolStripItem)
            Dim dd = TryCast(v, ToolStripDropDownItem)
            If dd IsNot Nothing Then Clear(dd.DropDownItems)
            Dim lv = TryCast(v.Tag, LinkView)
            If lv IsNot Nothing Then lv.Link.Item.Views.Remove(v)
        End Sub
    End Module

    ''' <summary>
    ''' Something that can sit on a bar, menu, ribbon group or status bar. Each place it is linked to gets its own
    ''' ToolStrip item (a view); property changes are copied to every view and clicking a view raises ItemClick.
    ''' </summary>
    Public Class BarItem
        Inherits Component

        Friend ReadOnly Views As New List(Of ToolStripItem)
        Private _caption As String = ""
        Private _enabled As Boolean = True
        Private _glyph As Image
        Private _largeGlyph As Image
        Private _visibility As BarItemVisibility
        Private _paintStyle As BarItemPaintStyle
        Private _alignment As BarItemLinkAlignment
        Private _shortcutDisplay As String
        Private _superTip As SuperToolTip

        Public Event ItemClick As ItemClickEventHandler

        Public Sub New()
            AddHandler ItemAppearance.Normal.Changed, Sub() RefreshViews()
        End Sub

        Public Property Id As Integer
        Public Property Name As String
        Public Property ItemShortcut As BarShortcut
        Public Property RibbonStyle As Ribbon.RibbonItemStyles
        Public Property Description As String
        Public ReadOnly Property ItemAppearance As New StateAppearances

        ''' <summary>The manager whose Items hold this item (set by BarManager.Items).</summary>
        Friend Property Manager As BarManager

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                RefreshViews()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                RefreshViews()
            End Set
        End Property

        Public Property Glyph As Image
            Get
                Return _glyph
            End Get
            Set(value As Image)
                _glyph = value
                RefreshViews()
            End Set
        End Property

        Public Property LargeGlyph As Image
            Get
                Return _largeGlyph
            End Get
            Set(value As Image)
                _largeGlyph = value
                RefreshViews()
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return _visibility
            End Get
            Set(value As BarItemVisibility)
                _visibility = value
                RefreshViews()
            End Set
        End Property

        Public Property PaintStyle As BarItemPaintStyle
            Get
                Return _paintStyle
            End Get
            Set(value As BarItemPaintStyle)
                _paintStyle = value
                RefreshViews()
            End Set
        End Property

        Public Property Alignment As BarItemLinkAlignment
            Get
                Return _alignment
            End Get
            Set(value As BarItemLinkAlignment)
                _alignment = value
                RefreshViews()
            End Set
        End Property

        Public Property ShortcutKeyDisplayString As String
            Get
                Return _shortcutDisplay
            End Get
            Set(value As String)
                _shortcutDisplay = value
                RefreshViews()
            End Set
        End Property

        Public Property SuperTip As SuperToolTip
            Get
                Return _superTip
            End Get
            Set(value As SuperToolTip)
                _superTip = value
                RefreshViews()
            End Set
        End Property

        ''' <summary>Clicks the item as a user would: nothing happens while it is disabled.</summary>
        Public Sub PerformClick()
            If Not _enabled Then Return
            OnClick(Nothing)
        End Sub

        Friend Overridable Sub OnClick(link As BarItemLink)
            RaiseItemClick(link)
        End Sub

        Protected Sub RaiseItemClick(link As BarItemLink)
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me, link))
        End Sub

        ''' <summary>Makes the ToolStrip item that shows this item at one link.</summary>
        Friend Function CreateView(link As BarItemLink, place As LinkPlace) As ToolStripItem
            Dim v = NewView(link, place)
            v.Tag = New LinkView(link, place)
            Views.Add(v)
            ApplyTo(v)
            Return v
        End Function

        ''' <summary>A button in bars, a menu item in menus; a click raises ItemClick.</summary>
        Friend Overridable Function NewView(link As BarItemLink, place As LinkPlace) As ToolStripItem
            Dim v As ToolStripItem = If(place = LinkPlace.Menu, New ToolStripMenuItem, CType(New ToolStripButton, ToolStripItem))
            AddHandler v.Click, Sub() If _enabled Then OnClick(link)
            Return v
        End Function

        Protected Sub RefreshViews()
            For Each v In Views.ToArray()
                ApplyTo(v)
            Next
        End Sub

        ''' <summary>Copies caption, image, state and look onto one view.</summary>
        Friend Overridable Sub ApplyTo(v As ToolStripItem)
            Dim lv = DirectCast(v.Tag, LinkView)
            Dim big = lv.Place = LinkPlace.Ribbon AndAlso _largeGlyph IsNot Nothing
            Dim img = If(big, _largeGlyph, _glyph)
            Dim text = lv.Link.Caption
            ' A link whose own caption is blank shows just its image; without one it falls back to the item's caption.
            If text = "" AndAlso img Is Nothing Then text = _caption
            v.Text = text
            v.Image = img
            v.ImageScaling = If(big, ToolStripItemImageScaling.None, ToolStripItemImageScaling.SizeToFit)
            v.TextImageRelation = If(big, TextImageRelation.ImageAboveText, TextImageRelation.ImageBeforeText)
            If img Is Nothing Then
                v.DisplayStyle = ToolStripItemDisplayStyle.Text
            ElseIf text = "" OrElse (lv.Place = LinkPlace.Toolbar AndAlso lv.Link.PaintStyle = 0 AndAlso _caption = "") Then
                v.DisplayStyle = ToolStripItemDisplayStyle.Image
            Else
                v.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            End If
            v.Enabled = _enabled
            v.Visible = _visibility <> BarItemVisibility.Never AndAlso lv.Link.Visible
            v.Alignment = If(_alignment = BarItemLinkAlignment.Right, ToolStripItemAlignment.Right, ToolStripItemAlignment.Left)
            v.ToolTipText = TipText()
            Dim n = ItemAppearance.Normal
            If n.Font IsNot Nothing Then v.Font = n.Font
            If n.ForeColor <> Color.Empty Then v.ForeColor = n.ForeColor
            Dim mi = TryCast(v, ToolStripMenuItem)
            If mi IsNot Nothing Then
                mi.ShortcutKeyDisplayString = If(_shortcutDisplay, If(ItemShortcut Is Nothing, Nothing, ItemShortcut.ToString()))
            End If
        End Sub

        Private Function TipText() As String
            Return If(_superTip Is Nothing, Nothing, _superTip.ToString())
        End Function
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    ''' <summary>A button that stays pressed: a click flips Checked (raising CheckedChanged), then raises ItemClick.</summary>
    Public Class BarCheckItem
        Inherits BarItem

        Private _checked As Boolean
        Public Event CheckedChanged As ItemClickEventHandler

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                SetChecked(value, Nothing)
            End Set
        End Property

        Private Sub SetChecked(value As Boolean, link As BarItemLink)
            If value = _checked Then Return
            _checked = value
            RefreshViews()
            RaiseEvent CheckedChanged(Me, New ItemClickEventArgs(Me, link))
        End Sub

        Friend Overrides Sub OnClick(link As BarItemLink)
            SetChecked(Not _checked, link)
            RaiseItemClick(link)
        End Sub

        Friend Overrides Sub ApplyTo(v As ToolStripItem)
            MyBase.ApplyTo(v)
            If TypeOf v Is ToolStripButton Then DirectCast(v, ToolStripButton).Checked = _checked
            If TypeOf v Is ToolStripMenuItem Then DirectCast(v, ToolStripMenuItem).Checked = _checked
        End Sub
    End Class

    ''' <summary>A caption (status text); the designer's TextAlignment lines it up.</summary>
    Public Class BarStaticItem
        Inherits BarItem

        Private _alignment As StringAlignment
        Public Property TextAlignment As StringAlignment
            Get
                Return _alignment
            End Get
            Set(value As StringAlignment)
                _alignment = value
                RefreshViews()
            End Set
        End Property

        Friend Overrides Function NewView(link As BarItemLink, place As LinkPlace) As ToolStripItem
            Dim v As ToolStripItem = If(place = LinkPlace.Status, New ToolStripStatusLabel, New ToolStripLabel)
            AddHandler v.Click, Sub() If Enabled Then OnClick(link)
            Return v
        End Function

        Friend Overrides Sub ApplyTo(v As ToolStripItem)
            MyBase.ApplyTo(v)
            v.TextAlign = If(_alignment = StringAlignment.Far, ContentAlignment.MiddleRight,
                          If(_alignment = StringAlignment.Center, ContentAlignment.MiddleCenter, ContentAlignment.MiddleLeft))
        End Sub
    End Class

    ''' <summary>An item whose links open as a drop-down menu.</summary>
    Public Class BarSubItem
        Inherits BarItem

        Public Sub New()
            LinksPersistInfo.Added = Sub(i) RefillDropDowns()
        End Sub

        Public ReadOnly Property LinksPersistInfo As New LinksInfo

        Protected Function HasLinks() As Boolean
            Return LinksPersistInfo.Any(Function(i) i IsNot Nothing AndAlso i.Item IsNot Nothing)
        End Function

        Friend Overrides Function NewView(link As BarItemLink, place As LinkPlace) As ToolStripItem
            Dim v As ToolStripDropDownItem = If(place = LinkPlace.Menu, New ToolStripMenuItem, CType(New ToolStripDropDownButton, ToolStripDropDownItem))
            BarStrips.Fill(v.DropDownItems, LinksPersistInfo.ToLinks(), LinkPlace.Menu)
            Return v
        End Function

        Protected Sub RefillDropDowns()
            For Each v In Views.ToArray()
                Dim dd = TryCast(v, ToolStripDropDownItem)
                If dd IsNot Nothing Then BarStrips.Fill(dd.DropDownItems, LinksPersistInfo.ToLinks(), LinkPlace.Menu)
            Next
        End Sub
    End Class

    ''' <summary>
    ''' A group of links. With links it is a split button (the button part raises ItemClick, the arrow lists the
    ''' links); without links it is a plain button.
    ''' </summary>
    Public Class BarLinkContainerItem
        Inherits BarSubItem

        Friend Overrides Function NewView(link As BarItemLink, place As LinkPlace) As ToolStripItem
            If Not HasLinks() Then Return NewViewAsButton(link, place)
            If place = LinkPlace.Menu Then Return MyBase.NewView(link, place)
            Dim v As New ToolStripSplitButton
            AddHandler v.ButtonClick, Sub() If Enabled Then OnClick(link)
            BarStrips.Fill(v.DropDownItems, LinksPersistInfo.ToLinks(), LinkPlace.Menu)
            Return v
        End Function

        Private Function NewViewAsButton(link As BarItemLink, place As LinkPlace) As ToolStripItem
            Dim v As ToolStripItem = If(place = LinkPlace.Menu, New ToolStripMenuItem, CType(New ToolStripButton, ToolStripItem))
            AddHandler v.Click, Sub() If Enabled Then OnClick(link)
            Return v
        End Function
    End Class

    ''' <summary>
    ''' An editor on a bar: its caption, then the editor the repository item in Edit makes (a DateEdit for date
    ''' settings, a ButtonEdit for button settings, ...), which raises the repository item's events. EditValue is
    ''' the value typed or picked.
    ''' </summary>
    Public Class BarEditItem
        Inherits BarItem

        Private _editValue As Object
        Private _width As Integer = 100
        Private ReadOnly _editors As New List(Of Control)
        Private _syncing As Boolean

        Public Event ShownEditor As ItemClickEventHandler

        ''' <summary>The settings of the editor shown on the bar; it makes the editor (CreateEditor) and gets its events.</summary>
        Public Property Edit As XtraEditors.Repository.RepositoryItem

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value
                RefreshViews()
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(value As Object)
                _editValue = value
                _syncing = True
                Try
                    For Each ed In _editors
                        ShowValue(ed)
                    Next
                Finally
                    _syncing = False
                End Try
            End Set
        End Property

        ' The editors (TextEdit, ButtonEdit, DateEdit, ...) share no base type; each has EditValue.
        Private Sub ShowValue(ed As Object)
            Try
                ed.EditValue = _editValue
            Catch ex As MissingMemberException
                ed.Text = If(_editValue Is Nothing OrElse IsDBNull(_editValue), "", _editValue.ToString())
            End Try
        End Sub

        Private Shared Function ValueOf(ed As Object) As Object
            Try
                Return ed.EditValue
            Catch ex As MissingMemberException
                Return ed.Text
            End Try
        End Function

        ''' <summary>The repository item's editor (a text edit when there is none); what is typed or picked becomes EditValue.</summary>
        Private Function NewEditor(link As BarItemLink) As Control
            Dim ed As Control = If(Edit Is Nothing, New XtraEditors.TextEdit(), Edit.CreateEditor())
            Dim changed = ed.GetType().GetEvent("EditValueChanged")
            Dim take As EventHandler = Sub() If Not _syncing Then _editValue = ValueOf(ed)
            If changed IsNot Nothing Then
                changed.AddEventHandler(ed, take)
            Else
                AddHandler ed.TextChanged, take
            End If
            AddHandler ed.Enter, Sub()
                                     If Manager IsNot Nothing Then Manager.ActiveEditor = ed
                                     RaiseEvent ShownEditor(Me, New ItemClickEventArgs(Me, link))
                                 End Sub
            _syncing = True
            Try
                ShowValue(ed)
            Finally
                _syncing = False
            End Try
            _editors.Add(ed)
            Return ed
        End Function

        Friend Overrides Function NewView(link As BarItemLink, place As LinkPlace) As ToolStripItem
            Return New EditorHost(NewEditor(link))
        End Function

        ''' <summary>The caption before the editor: a label that is one more view of the item.</summary>
        Friend Function CreateCaptionView(link As BarItemLink, place As LinkPlace) As ToolStripItem
            Dim v As New ToolStripLabel With {.Tag = New LinkView(link, place)}
            Views.Add(v)
            ApplyTo(v)
            Return v
        End Function

        Friend Overrides Sub ApplyTo(v As ToolStripItem)
            Dim lv = DirectCast(v.Tag, LinkView)
            Dim shown = Visibility <> BarItemVisibility.Never AndAlso lv.Link.Visible
            If TypeOf v Is EditorHost Then
                Dim host = DirectCast(v, EditorHost)
                host.Width = _width
                host.Control.Width = _width
                v.Enabled = Enabled
                v.Visible = shown
            Else
                v.Text = lv.Link.Caption
                v.Enabled = Enabled
                v.Visible = shown AndAlso v.Text <> ""
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Holds a bar edit item's editor on a ToolStrip. It is not finalized: Mono's host would dispose its control
    ''' from the finalizer thread after the display is gone.
    ''' </summary>
    Friend Class EditorHost
        Inherits ToolStripControlHost
        Public Sub New(c As Control)
            MyBase.New(c)
            AutoSize = False
            GC.SuppressFinalize(Me)
        End Sub

        ''' <summary>The bar edit item's Width (Mono's ToolStrip lays hosts out at their preferred size).</summary>
        Public Shadows Property Width As Integer = 100

        Public Overrides Function GetPreferredSize(constrainingSize As Size) As Size
            Return New Size(Width, Math.Max(Control.Height, 20))
        End Function
    End Class

    ''' <summary>Look of a bar's ToolStrip.</summary>
    Public Class BarOptions
        ''' <summary>
        ''' Of these options, only DrawDragBorder is read, and only to hide the strip's grip. In
        ''' DevExpress, MultiLine wraps links onto more rows and UseWholeRow stretches the bar
        ''' across its dock row; here both have no effect.
        ''' </summary>
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DrawDragBorder As Boolean = True
        Public Property MultiLine As Boolean
        Public Property RotateWhenVertical As Boolean = True
        Public Property UseWholeRow As Boolean
    End Class

    ''' <summary>A toolbar, main menu or status bar of a BarManager; it is shown as a ToolStrip in a dock control.</summary>
    Public Class Bar
        Private _strip As ToolStrip
        Private _place As LinkPlace

        Public Sub New()
            LinksPersistInfo.Added = Sub(i) If _strip IsNot Nothing Then BarStrips.Fill(_strip.Items, LinksPersistInfo.ToLinks(), _place)
        End Sub

        Public Property BarName As String
        Public Property Text As String
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle = BarDockStyle.Top
        ''' <summary>
        ''' CanDockStyle and FloatLocation are stored only. A bar is never floated or moved to
        ''' another side here, whereas DevExpress lets the user drag a bar loose or to any side
        ''' CanDockStyle allows.
        ''' </summary>
        Public Property CanDockStyle As BarCanDockStyle
        Public Property FloatLocation As Point
        Public Property StandaloneBarDockControl As StandaloneBarDockControl
        Public ReadOnly Property OptionsBar As New BarOptions
        Public ReadOnly Property BarAppearance As New StateAppearances
        Public ReadOnly Property LinksPersistInfo As New LinksInfo

        ''' <summary>The ToolStrip that shows this bar (a StatusStrip for the status bar).</summary>
        Friend Function CreateStrip(isMainMenu As Boolean, isStatusBar As Boolean) As ToolStrip
            If _strip IsNot Nothing Then BarStrips.Clear(_strip.Items)
            _place = If(isStatusBar, LinkPlace.Status, LinkPlace.Toolbar)
            _strip = If(isStatusBar, New StatusStrip With {.SizingGrip = False}, New ToolStrip With {.CanOverflow = True})
            _strip.Text = Text
            _strip.Name = BarName
            _strip.GripStyle = If(isMainMenu OrElse isStatusBar OrElse Not OptionsBar.DrawDragBorder, ToolStripGripStyle.Hidden, ToolStripGripStyle.Visible)
            Dim n = BarAppearance.Normal
            If n.BackColor <> Color.Empty Then _strip.BackColor = n.BackColor
            If n.ForeColor <> Color.Empty Then _strip.ForeColor = n.ForeColor
            If n.Font IsNot Nothing Then _strip.Font = n.Font
            BarStrips.Fill(_strip.Items, LinksPersistInfo.ToLinks(), _place)
            Return _strip
        End Function
    End Class

    ''' <summary>The strip of form edge that holds the bars docked there (a panel as tall as its bars).</summary>
    Public Class BarDockControl
        Inherits Panel

        Friend Sub AddStrip(strip As ToolStrip)
            strip.Dock = DockStyle.Top
            Controls.Add(strip)
            ' Bars added later go below the earlier ones.
            strip.BringToFront()
            AddHandler strip.SizeChanged, Sub() FitStrips()
            FitStrips()
        End Sub

        Friend Sub ClearStrips()
            For Each s In Controls.OfType(Of ToolStrip).ToArray()
                BarStrips.Clear(s.Items)
                Controls.Remove(s)
            Next
            FitStrips()
        End Sub

        Protected Overridable Sub FitStrips()
            If Dock = DockStyle.Left OrElse Dock = DockStyle.Right Then Return
            Height = Controls.OfType(Of ToolStrip).Sum(Function(s) s.Height)
        End Sub
    End Class

    ''' <summary>A bar dock control placed anywhere on the form (say inside a layout) for a Standalone bar.</summary>
    Public Class StandaloneBarDockControl
        Inherits BarDockControl

        Protected Overrides Sub FitStrips()
            Dim h = Controls.OfType(Of ToolStrip).Sum(Function(s) s.Height)
            If h > Height Then Height = h
        End Sub
    End Class

    ''' <summary>
    ''' Holds a form's bars and items. When it is initialised (EndInit, or the form's handle is made) each bar
    ''' becomes a ToolStrip in the dock control for its side; item shortcuts click the item while the form is active.
    ''' </summary>
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Private _form As Control
        Private _initializing As Boolean
        Private _built As Boolean

        Public Sub New()
            Items.Added = Sub(i) If i IsNot Nothing Then i.Manager = Me
            Bars.Added = Sub(b) If _built Then Build()
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Bars As New OwnedCollection(Of Bar)
        Public ReadOnly Property Items As New BarItemCollection
        Public ReadOnly Property DockControls As New List(Of BarDockControl)
        Public ReadOnly Property RepositoryItems As New List(Of XtraEditors.Repository.RepositoryItem)
        Public Property DockManager As Docking.DockManager
        Public Property MainMenu As Bar
        Public Property StatusBar As Bar
        Public Property MaxItemId As Integer

        ''' <summary>The editor of a bar edit item that last got the focus.</summary>
        Public Property ActiveEditor As Object

        Public Property Form As Control
            Get
                Return _form
            End Get
            Set(value As Control)
                _form = value
                If value Is Nothing Then Return
                BarShortcutFilter.Register(Me)
                AddHandler value.HandleCreated, Sub() If Not _built Then Build()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            Build()
        End Sub

        ''' <summary>Puts each bar's ToolStrip into the dock control for its side, in DockRow/DockCol order.</summary>
        Private Sub Build()
            If _initializing Then Return
            _built = True
            For Each dc In DockControls
                dc.ClearStrips()
            Next
            For Each b In Bars.Where(Function(x) x IsNot Nothing).OrderBy(Function(x) x.DockRow).ThenBy(Function(x) x.DockCol)
                Dim strip = b.CreateStrip(b Is MainMenu, b Is StatusBar)
                Dim target As BarDockControl
                Select Case b.DockStyle
                    Case BarDockStyle.Standalone
                        target = b.StandaloneBarDockControl
                    Case BarDockStyle.Bottom
                        target = DockControls.FirstOrDefault(Function(d) Not TypeOf d Is StandaloneBarDockControl AndAlso d.Dock = DockStyle.Bottom)
                    Case Else
                        target = DockControls.FirstOrDefault(Function(d) Not TypeOf d Is StandaloneBarDockControl AndAlso d.Dock = DockStyle.Top)
                End Select
                If target IsNot Nothing Then
                    target.AddStrip(strip)
                ElseIf _form IsNot Nothing Then
                    strip.Dock = If(b.DockStyle = BarDockStyle.Bottom, DockStyle.Bottom, DockStyle.Top)
                    _form.Controls.Add(strip)
                End If
            Next
        End Sub

        ''' <summary>Clicks the enabled, visible item whose shortcut is these keys.</summary>
        Friend Function ProcessShortcut(keys As Keys) As Boolean
            For Each i In Items
                If i IsNot Nothing AndAlso i.ItemShortcut IsNot Nothing AndAlso i.ItemShortcut.Key = keys AndAlso
                   i.Enabled AndAlso i.Visibility <> BarItemVisibility.Never Then
                    i.PerformClick()
                    Return True
                End If
            Next
            Return False
        End Function
    End Class

    ''' <summary>Watches key presses in the application and hands them to the bar managers of the form they are for.</summary>
    Friend NotInheritable Class BarShortcutFilter
        Implements IMessageFilter

        Private Const WM_KEYDOWN As Integer = &H100
        Private Const WM_SYSKEYDOWN As Integer = &H104
        Private Shared ReadOnly Managers As New List(Of WeakReference)
        Private Shared _installed As Boolean

        Public Shared Sub Register(m As BarManager)
            SyncLock Managers
                Managers.RemoveAll(Function(w) Not w.IsAlive)
                Managers.Add(New WeakReference(m))
                If _installed Then Return
                _installed = True
            End SyncLock
            Application.AddMessageFilter(New BarShortcutFilter)
        End Sub

        Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
            If m.Msg <> WM_KEYDOWN AndAlso m.Msg <> WM_SYSKEYDOWN Then Return False
            Dim code = CType(CInt(m.WParam.ToInt64() And &HFFFF), Keys)
            If code = Keys.ControlKey OrElse code = Keys.ShiftKey OrElse code = Keys.Menu Then Return False
            Dim c = Control.FromChildHandle(m.HWnd)
            Dim f = If(c Is Nothing, Nothing, c.FindForm())
            If f Is Nothing Then Return False
            Dim pressed = code Or Control.ModifierKeys
            Dim live As BarManager()
            SyncLock Managers
                live = Managers.Select(Function(w) TryCast(w.Target, BarManager)).Where(Function(x) x IsNot Nothing).ToArray()
            End SyncLock
            For Each mgr In live
                If mgr.Form Is f AndAlso mgr.ProcessShortcut(pressed) Then Return True
            Next
            Return False
        End Function
    End Class

    ''' <summary>A gallery (here: a drop-down list) of choices, filled with the skins by SkinHelper.</summary>
    Public Class RibbonGalleryBarItem
        Inherits BarItem

        Friend ReadOnly Choices As New List(Of String)
        Friend Choose As Action(Of String)
        Friend Current As Func(Of String)

        Public Property GalleryDropDown As Ribbon.GalleryDropDown
        Public Property RememberLastCommand As Boolean

        Friend Overrides Function NewView(link As BarItemLink, place As LinkPlace) As ToolStripItem
            Dim v As ToolStripDropDownItem = If(place = LinkPlace.Menu, New ToolStripMenuItem, CType(New ToolStripDropDownButton, ToolStripDropDownItem))
            AddHandler v.DropDownOpening, Sub() FillChoices(v)
            FillChoices(v)
            Return v
        End Function

        Friend Sub RefreshChoices()
            For Each v In Views.OfType(Of ToolStripDropDownItem)()
                FillChoices(v)
            Next
            RefreshViews()
        End Sub

        Friend Overrides Sub ApplyTo(v As ToolStripItem)
            MyBase.ApplyTo(v)
            ' Once filled, the gallery shows the current choice (the skin in use) as its text.
            Dim cur = If(Current Is Nothing, Nothing, Current())
            If Not String.IsNullOrEmpty(cur) Then
                v.Text = cur
                If v.Image Is Nothing Then v.DisplayStyle = ToolStripItemDisplayStyle.Text
            End If
        End Sub

        Private Sub FillChoices(v As ToolStripDropDownItem)
            v.DropDownItems.Clear()
            Dim cur = If(Current Is Nothing, Nothing, Current())
            For Each c In Choices
                Dim name = c
                Dim mi As New ToolStripMenuItem(name) With {.Checked = name = cur}
                AddHandler mi.Click, Sub()
                                         If Choose IsNot Nothing Then Choose(name)
                                         RefreshViews()
                                         RaiseItemClick(Nothing)
                                     End Sub
                v.DropDownItems.Add(mi)
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Helpers

    Public NotInheritable Class SkinHelper
        Private Sub New()
        End Sub
        ''' <summary>Lists the skins in the gallery; choosing one makes it the default look and feel.</summary>
        Public Shared Sub InitSkinGallery(gallery As RibbonGalleryBarItem, useDefaultCustomization As Boolean)
            gallery.Choices.Clear()
            gallery.Choices.AddRange(LookAndFeel.SkinManagerNames.Names)
            gallery.Choose = Sub(n) LookAndFeel.UserLookAndFeel.Default.SkinName = n
            gallery.Current = Function() LookAndFeel.UserLookAndFeel.Default.SkinName
            AddHandler LookAndFeel.UserLookAndFeel.Default.StyleChanged, Sub() gallery.RefreshChoices()
            gallery.RefreshChoices()
        End Sub
    End Class

End Namespace
