' Stand-in for DevExpress.XtraBars.Docking (dock panels are captioned WinForms panels) and XtraBars.Docking2010 (plain components).
Namespace DevExpress.XtraBars.Docking

    Public Enum DockingStyle
        Float
        Left
        Right
        Fill
    End Enum

    Public Enum AutoHiddenPanelCaptionShowMode
        ShowForAllPanels
        Never
    End Enum

    Public Class DockingOptions
        Public Property ShowCloseButton As Boolean = True
    End Class

    ''' <summary>
    ''' These flags are stored, but nothing in this file reads them. The stub's caption is a plain
    ''' label with no buttons, whereas DevExpress draws close, maximize and auto-hide buttons in the
    ''' panel caption, and these options switch those buttons on or off.
    ''' </summary>
    Public Class DockPanelOptions
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowMaximizeButton As Boolean = True
        Public Property ShowAutoHideButton As Boolean = True
    End Class

    ''' <summary>Keeps the form's dock panels; the panels themselves sit on the form as the designer put them.</summary>
    Public Class DockManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Form As ContainerControl
        Public Property MenuManager As Object
        Public Property DockMode As Helpers.DockMode
        Public Property AutoHiddenPanelCaptionShowMode As AutoHiddenPanelCaptionShowMode
        Public ReadOnly Property DockingOptions As New DockingOptions
        Public ReadOnly Property RootPanels As New List(Of DockPanel)
        Public ReadOnly Property TopZIndexControls As New List(Of String)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' A panel docked to a side of the form with its caption on top. A Tabbed panel holds other dock panels and shows
    ''' one at a time (ActiveChild), with a button per panel to switch.
    ''' </summary>
    Public Class DockPanel
        Inherits Panel

        Private ReadOnly _caption As New Label With {.Dock = DockStyle.Top, .Height = 20, .TextAlign = ContentAlignment.MiddleLeft,
            .BackColor = SystemColors.ActiveCaption, .ForeColor = SystemColors.ActiveCaptionText}
        Private ReadOnly _tabBar As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden, .Visible = False}
        Private _dock As DockingStyle
        Private _tabbed As Boolean
        Private _activeChild As DockPanel

        Public Sub New()
            Controls.Add(_tabBar)
            Controls.Add(_caption)
        End Sub

        Public Property ID As Guid
        Public Property OriginalSize As Size
        Public Property FloatSize As Size
        Public Property FloatVertical As Boolean
        Public ReadOnly Property Options As New DockPanelOptions

        Public Shadows Property Dock As DockingStyle
            Get
                Return _dock
            End Get
            Set(value As DockingStyle)
                _dock = value
                Select Case value
                    Case DockingStyle.Left : MyBase.Dock = DockStyle.Left
                    Case DockingStyle.Right : MyBase.Dock = DockStyle.Right
                    Case DockingStyle.Fill : MyBase.Dock = DockStyle.Fill
                    ' Float leaves the panel undocked where it sits on its parent. DevExpress
                    ' instead moves a floating panel out into a window of its own, sized by
                    ' FloatSize.
                    Case Else : MyBase.Dock = DockStyle.None
                End Select
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                _caption.Text = value
                Dim p = TryCast(Parent, DockPanel)
                If p IsNot Nothing Then p.UpdateTabs()
            End Set
        End Property

        Public Property Tabbed As Boolean
            Get
                Return _tabbed
            End Get
            Set(value As Boolean)
                _tabbed = value
                UpdateTabs()
            End Set
        End Property

        Public Property ActiveChild As DockPanel
            Get
                Return _activeChild
            End Get
            Set(value As DockPanel)
                _activeChild = value
                UpdateTabs()
            End Set
        End Property

        Private ReadOnly Property ChildPanels As List(Of DockPanel)
            Get
                Return Controls.OfType(Of DockPanel).ToList()
            End Get
        End Property

        ''' <summary>In a tabbed panel only the active child shows; the tab bar lists the children.</summary>
        Friend Sub UpdateTabs()
            Dim kids = ChildPanels
            _tabBar.Items.Clear()
            _tabBar.Visible = _tabbed AndAlso kids.Count > 0
            _caption.Visible = Not _tabbed OrElse kids.Count = 0
            If Not _tabbed Then Return
            If (_activeChild Is Nothing OrElse Not kids.Contains(_activeChild)) AndAlso kids.Count > 0 Then _activeChild = kids(kids.Count - 1)
            For Each k In kids
                k.Visible = k Is _activeChild
            Next
            ' The designer adds the panels last to first.
            For i = kids.Count - 1 To 0 Step -1
                Dim k = kids(i)
                Dim b As New ToolStripButton(k.Text) With {.Checked = k Is _activeChild}
                AddHandler b.Click, Sub() ActiveChild = k
                _tabBar.Items.Add(b)
            Next
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If e.Control Is _caption OrElse e.Control Is _tabBar Then Return
            ' Caption and tab bar dock first so the contents fill what is left.
            _tabBar.SendToBack()
            _caption.SendToBack()
            If TypeOf e.Control Is DockPanel Then UpdateTabs()
        End Sub

        Protected Overrides Sub OnControlRemoved(e As ControlEventArgs)
            MyBase.OnControlRemoved(e)
            If TypeOf e.Control Is DockPanel Then UpdateTabs()
        End Sub

        ''' <summary>Shows the panel, bringing it forward in the tabbed panel that holds it.</summary>
        Public Shadows Sub Show()
            Dim p = TryCast(Parent, DockPanel)
            If p IsNot Nothing Then
                If p.Tabbed Then p.ActiveChild = Me
                p.Show()
            End If
            MyBase.Show()
        End Sub

        ''' <summary>Shows an auto-hidden panel; here panels are never hidden away, so this just shows it.</summary>
        Public Sub ShowSliding()
            Show()
        End Sub
    End Class

    ''' <summary>The client area of a dock panel.</summary>
    Public Class ControlContainer
        Inherits Panel
        Public Sub New()
            Dock = DockStyle.Fill
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Docking.Helpers

    Public Enum DockMode
        VS2005 = 1
    End Enum

End Namespace

Namespace DevExpress.XtraBars.Docking2010

    ''' <summary>Shows an MDI parent's children as documents; here they stay ordinary MDI children.</summary>
    Public Class DocumentManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property MdiParent As Form
        Public Property MenuManager As Object
        Public Property View As Views.BaseView
        Public ReadOnly Property ViewCollection As New List(Of Views.BaseView)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Docking2010.Views

    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Docking2010.Views.Tabbed

    Public Class TabbedView
        Inherits BaseView
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

End Namespace
