' Stand-in for DevExpress.XtraEditors: each editor is the nearest WinForms control and keeps a real
' EditValue (text, number, date, the chosen row's key, the chosen item's value) and raises its events.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    Public Enum HighlightStyle
        [Default]
        Standard
        Skinned
    End Enum

    ''' <summary>Something that lends its look to editors (a LayoutControl).</summary>
    Public Interface IStyleController
    End Interface

    ''' <summary>What every editor does alike: Enter moving on, tooltips, the Properties events.</summary>
    Friend Module EditorSupport
        Friend ReadOnly SharedToolTip As New ToolTip

        ''' <summary>After the KeyDown handlers ran: Enter moves to the next control when the editor asks for it.</summary>
        Friend Sub AfterKeyDown(editor As Control, properties As RepositoryItem, enterMoveNext As Boolean, e As KeyEventArgs)
            If properties IsNot Nothing Then properties.RaiseKeyDown(editor, e)
            If e.Handled OrElse Not enterMoveNext OrElse e.KeyCode <> Keys.Enter OrElse e.Modifiers <> Keys.None Then Return
            Dim container As Control = editor.FindForm()
            If container Is Nothing Then container = editor.Parent
            If container Is Nothing Then Return
            container.SelectNextControl(editor, True, True, True, True)
            e.Handled = True
            e.SuppressKeyPress = True
        End Sub

        Friend Sub SetTip(c As Control, text As String)
            SharedToolTip.SetToolTip(c, If(text, ""))
        End Sub

        Friend Function SameValue(a As Object, b As Object) As Boolean
            Return Object.Equals(a, b)
        End Function
    End Module

    Public Class XtraForm
        Inherits Form
        Public Sub New()
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
            ExitPending = False
        End Sub

        ''' <summary>
        ''' Mono's Application.Exit raises FormClosing holding the lock on the open forms, which a
        ''' form's finalizer takes too: an End in a handler waits for the finalizers (System.Drawing's
        ''' ProcessExit handler does) and would wait for ever. The lock is let go once the process is
        ''' ending, before System.Drawing's handler runs.
        ''' </summary>
        Shared Sub New()
            Dim gdi = GetType(Drawing.Image).Assembly.GetType("System.Drawing.GDIPlus")
            Dim waits As EventHandler = Nothing
            If gdi IsNot Nothing Then
                ' Its static constructor adds its handler; it is moved behind this one.
                Runtime.CompilerServices.RuntimeHelpers.RunClassConstructor(gdi.TypeHandle)
                waits = DirectCast([Delegate].CreateDelegate(GetType(EventHandler), gdi.GetMethod("ProcessExit", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)), EventHandler)
                RemoveHandler AppDomain.CurrentDomain.ProcessExit, waits
            End If
            AddHandler AppDomain.CurrentDomain.ProcessExit, Sub()
                                                                Do While Threading.Monitor.IsEntered(Application.OpenForms)
                                                                    Threading.Monitor.Exit(Application.OpenForms)
                                                                Loop
                                                            End Sub
            AddHandler AppDomain.CurrentDomain.ProcessExit, waits
        End Sub
        Public ReadOnly Property Appearance As New AppearanceObject
        ''' <summary>
        ''' LookAndFeel and AllowFormSkin are only stored here. The form draws no skin from them,
        ''' unlike DevExpress, where they choose the skin the form is painted with.
        ''' </summary>
        Public ReadOnly Property LookAndFeel As New Global.DevExpress.LookAndFeel.UserLookAndFeel
        Public Property AllowFormSkin As Boolean = True

        Private _closing As Boolean

        ''' <summary>
        ''' A form whose Load ends the application (Application.Exit closed every form) would leave
        ''' Mono's message loop waiting for a form that is gone; the application ends here.
        ''' </summary>
        Protected Overrides Sub OnLoad(e As EventArgs)
            MyBase.OnLoad(e)
            If IsDisposed AndAlso Application.OpenForms.Count = 0 Then Environment.Exit(0)
            ExitPending = False
        End Sub
        ''' <summary>
        ''' A form that ends the application from its own FormClosing (Application.Exit) is closed
        ''' again by Exit; that second close doesn't raise FormClosing once more.
        ''' </summary>
        Protected Overrides Sub OnFormClosing(e As FormClosingEventArgs)
            If e.CloseReason = CloseReason.ApplicationExitCall Then _exitCalled = True
            If _closing Then Return
            _closing = True
            Try
                MyBase.OnFormClosing(e)
            Finally
                _closing = False
            End Try
            _closeRaised = Not e.Cancel
        End Sub

        Private _closeRaised As Boolean
        Private _exitCalled As Boolean

        ''' <summary>
        ''' Windows ends ShowDialog when the dialog is hidden (raising FormClosing); Mono's loop ends
        ''' without it and leaves the other windows disabled.
        ''' </summary>
        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            MyBase.OnVisibleChanged(e)
            If Visible Then
                _closeRaised = False
            ElseIf Modal AndAlso Not _closeRaised AndAlso Not IsDisposed Then
                DialogResult = DialogResult.Cancel
            End If
        End Sub

        ''' <summary>
        ''' True after an Application.Exit inside a dialog until a form loads or a new one is made: on
        ''' Windows the quit ends every message box shown meanwhile at once, where Mono's dialog loop keeps
        ''' the quit to itself.
        ''' </summary>
        Friend Shared ExitPending As Boolean

        Public Shadows Function ShowDialog(Optional owner As IWin32Window = Nothing) As DialogResult
            _exitCalled = False
            Dim result = MyBase.ShowDialog(owner)
            If _exitCalled Then ExitPending = True
            Return result
        End Function

        ''' <summary>
        ''' True while the form's Enabled changes. Nothing in the programs sets a form's Enabled: Mono does,
        ''' on the owner of a modal window, where Windows leaves it as it is.
        ''' </summary>
        Friend ChangingEnabled As Boolean
        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            ChangingEnabled = True
            Try
                MyBase.OnEnabledChanged(e)
            Finally
                ChangingEnabled = False
            End Try
        End Sub
    End Class

    ''' <summary>Message boxes: a WinForms MessageBox, whose answer is returned.</summary>
    Public NotInheritable Class XtraMessageBox
        Private Sub New()
        End Sub
        Public Shared Function Show(text As String) As DialogResult
            Return Shown(Function() MessageBox.Show(text))
        End Function
        Public Shared Function Show(text As String, caption As String) As DialogResult
            Return Shown(Function() MessageBox.Show(text, caption))
        End Function
        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons) As DialogResult
            Return Shown(Function() MessageBox.Show(text, caption, buttons))
        End Function
        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Return Shown(Function() MessageBox.Show(text, caption, buttons, icon))
        End Function
        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon, defaultButton As MessageBoxDefaultButton) As DialogResult
            Return Shown(Function() MessageBox.Show(text, caption, buttons, icon, defaultButton))
        End Function
        Public Shared Function Show(owner As IWin32Window, text As String) As DialogResult
            Return Shown(Function() MessageBox.Show(owner, text))
        End Function
        Public Shared Function Show(owner As IWin32Window, text As String, caption As String) As DialogResult
            Return Shown(Function() MessageBox.Show(owner, text, caption))
        End Function
        Public Shared Function Show(owner As IWin32Window, text As String, caption As String, buttons As MessageBoxButtons) As DialogResult
            Return Shown(Function() MessageBox.Show(owner, text, caption, buttons))
        End Function
        Public Shared Function Show(owner As IWin32Window, text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Return Shown(Function() MessageBox.Show(owner, text, caption, buttons, icon))
        End Function
        Public Shared Function Show(owner As IWin32Window, text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon, defaultButton As MessageBoxDefaultButton) As DialogResult
            Return Shown(Function() MessageBox.Show(owner, text, caption, buttons, icon, defaultButton))
        End Function

        ''' <summary>Shows the box, unless an application exit is pending (see XtraForm.ExitPending).</summary>
        Private Shared Function Shown(box As Func(Of DialogResult)) As DialogResult
            ' While ExitPending is set, no box appears and DialogResult.None is returned.
            ' DevExpress's XtraMessageBox always shows the box and returns the button pressed.
            Return If(XtraForm.ExitPending, DialogResult.None, box())
        End Function
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Public Sub New()
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub
        Public ReadOnly Property Appearance As New AppearanceObject
        ''' <summary>
        ''' Only stored: the panel keeps the border Panel draws, unlike DevExpress, where
        ''' BorderStyle changes the panel's drawn border.
        ''' </summary>
        Public Shadows Property BorderStyle As BorderStyles
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize
        Public Sub New()
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub
        Public ReadOnly Property Appearance As New AppearanceObject
        ''' <summary>
        ''' Only stored: no handler applies it, so the caption keeps the group box's own look,
        ''' unlike DevExpress, where this appearance styles the caption.
        ''' </summary>
        Public ReadOnly Property AppearanceCaption As New AppearanceObject
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class XtraScrollableControl
        Inherits Panel
        Public Sub New()
            AutoScroll = True
        End Sub
    End Class

    ''' <summary>A label that sizes itself to its text, as the library's does by default.</summary>
    Public Class LabelControl
        Inherits Label
        Public Sub New()
            AutoSize = True
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub
        Public ReadOnly Property Appearance As New AppearanceObject
        ''' <summary>
        ''' Only stored, here and on the other editors: no look is taken from the controller, unlike
        ''' DevExpress, where a style controller's appearance is applied to each control that names
        ''' it.
        ''' </summary>
        Public Property StyleController As IStyleController
    End Class

    Public Class SimpleButton
        Inherits Button

        Private _toolTip As String = ""
        Private _superTip As SuperToolTip

        Public Sub New()
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property StyleController As IStyleController

        ''' <summary>Mono's button draws no caption whose font is taller than the button leaves room for; it is drawn here then.</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Font.Height <= ClientSize.Height - 9 Then Return
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, If(Enabled, ForeColor, SystemColors.GrayText),
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoClipping Or TextFormatFlags.SingleLine)
        End Sub

        Public Property ToolTip As String
            Get
                Return _toolTip
            End Get
            Set(value As String)
                _toolTip = If(value, "")
                SetTip(Me, _toolTip)
            End Set
        End Property

        Public Property SuperTip As SuperToolTip
            Get
                Return _superTip
            End Get
            Set(value As SuperToolTip)
                _superTip = value
                SetTip(Me, If(value Is Nothing, _toolTip, value.ToString()))
            End Set
        End Property
    End Class

    ''' <summary>A text box whose EditValue is what was set, or what was typed (a Decimal under a numeric mask).</summary>
    Public Class TextEdit
        Inherits TextBox

        Private ReadOnly _properties As RepositoryItemTextEdit
        Private _editValue As Object
        Private _settingText As Integer
        Private _superTip As SuperToolTip

        Public Event EditValueChanged As EventHandler
        ''' <summary>Raised when the editor's Enabled changes, not when Mono disables its form for a modal window.</summary>
        Public Shadows Event EnabledChanged As EventHandler

        Public Sub New()
            Me.New(Nothing)
        End Sub

        ''' <summary>An editor working with the given settings (a repository item's CreateEditor).</summary>
        Friend Sub New(properties As RepositoryItem)
            _properties = TryCast(properties, RepositoryItemTextEdit)
            If _properties Is Nothing Then _properties = CreateProperties()
            AddHandler _properties.PropertiesChanged, Sub() ApplyProperties()
        End Sub

        Protected Overridable Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemTextEdit
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return _properties
            End Get
        End Property

        Public Property StyleController As IStyleController
        Public Property MenuManager As Object
        Public Property EnterMoveNextControl As Boolean

        Public Property SuperTip As SuperToolTip
            Get
                Return _superTip
            End Get
            Set(value As SuperToolTip)
                _superTip = value
                SetTip(Me, If(value Is Nothing, "", value.ToString()))
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(value As Object)
                SetEditValue(value, True)
            End Set
        End Property

        ''' <summary>True when the value is empty (Nothing, DBNull or no text).</summary>
        Public ReadOnly Property IsEditorEmpty As Boolean
            Get
                Return EditorValues.IsEmpty(_editValue) OrElse Text = ""
            End Get
        End Property

        Protected Sub SetEditValue(value As Object, showText As Boolean)
            Dim changed = Not SameValue(_editValue, value)
            _editValue = value
            If showText Then ShowValue()
            If changed Then OnEditValueChanged(EventArgs.Empty)
        End Sub

        ''' <summary>Shows the value as text (through the display format) without changing it.</summary>
        Protected Sub ShowValue()
            _settingText += 1
            Try
                Dim t = _properties.GetDisplayText(_editValue)
                If MyBase.Text <> t Then MyBase.Text = t
            Finally
                _settingText -= 1
            End Try
        End Sub

        Protected Overridable Sub OnEditValueChanged(e As EventArgs)
            RaiseEvent EditValueChanged(Me, e)
            _properties.RaiseEditValueChanged(Me, e)
        End Sub

        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            MyBase.OnEnabledChanged(e)
            Dim form = TryCast(FindForm(), XtraForm)
            If form Is Nothing OrElse Not form.ChangingEnabled Then RaiseEvent EnabledChanged(Me, e)
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            If _settingText = 0 Then TextTyped()
            MyBase.OnTextChanged(e)
        End Sub

        ''' <summary>The text was typed or set: the value becomes what it stands for.</summary>
        Protected Overridable Sub TextTyped()
            SetEditValue(_properties.ParseEditText(Text), False)
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            _properties.RaiseKeyPress(Me, e)
            If e.Handled OrElse Not _properties.IsNumericMask OrElse [ReadOnly] Then Return
            Dim c = e.KeyChar
            ' Under a numeric mask only single keys are filtered here (digits, '.', '-', ',', '%'
            ' and control keys), so "1-,%2" can still be typed. A DevExpress numeric mask keeps
            ' the text a valid number of its format.
            If Char.IsControl(c) OrElse Char.IsDigit(c) OrElse c = "."c OrElse c = "-"c OrElse c = ","c OrElse c = "%"c Then Return
            e.Handled = True
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            AfterKeyDown(Me, _properties, EnterMoveNextControl AndAlso Not Multiline, e)
        End Sub

        Protected Overrides Sub OnKeyUp(e As KeyEventArgs)
            MyBase.OnKeyUp(e)
            _properties.RaiseKeyUp(Me, e)
        End Sub

        Protected Overrides Sub OnEnter(e As EventArgs)
            MyBase.OnEnter(e)
            _properties.RaiseEnter(Me, e)
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            MyBase.OnLeave(e)
            _properties.RaiseLeave(Me, e)
            ' A typed number is shown again in the display format once the editor is left.
            If _properties.IsNumericMask AndAlso Not EditorValues.IsEmpty(_editValue) AndAlso Not TypeOf _editValue Is String Then ShowValue()
        End Sub

        ''' <summary>Puts the settings (read-only, password, casing, look, format) on the text box.</summary>
        Protected Overridable Sub ApplyProperties()
            MyBase.ReadOnly = _properties.ReadOnly
            PasswordChar = _properties.PasswordChar
            CharacterCasing = _properties.CharacterCasing
            ' A MaxLength of 0 gives TextBox's 32767-character limit here, where DevExpress takes
            ' 0 as no limit.
            MaxLength = If(_properties.MaxLength > 0, _properties.MaxLength, 32767)
            MyBase.BorderStyle = If(_properties.BorderStyle = BorderStyles.NoBorder, Windows.Forms.BorderStyle.None, Windows.Forms.BorderStyle.Fixed3D)
            _properties.Appearance.ApplyTo(Me)
            If Not EditorValues.IsEmpty(_editValue) AndAlso Not Focused Then ShowValue()
        End Sub
    End Class

    Public Class MemoEdit
        Inherits TextEdit
        Public Sub New()
            Me.New(Nothing)
        End Sub
        Friend Sub New(properties As RepositoryItem)
            MyBase.New(properties)
            Multiline = True
            AcceptsReturn = True
            ScrollBars = ScrollBars.Vertical
        End Sub
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemMemoEdit)
            End Get
        End Property
        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemMemoEdit
        End Function
        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            ScrollBars = Properties.ScrollBars
            WordWrap = Properties.WordWrap
        End Sub
    End Class

    ''' <summary>A text box with buttons at its right; a click raises ButtonPressed and ButtonClick.</summary>
    Public Class ButtonEdit
        Inherits TextEdit

        Private ReadOnly _shown As New List(Of Button)

        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event ButtonPressed As ButtonPressedEventHandler

        Public Sub New()
            Me.New(Nothing)
        End Sub
        Friend Sub New(properties As RepositoryItem)
            MyBase.New(properties)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemButtonEdit)
            End Get
        End Property
        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemButtonEdit
        End Function

        ''' <summary>Clicks button (the first one when Nothing), as the user does.</summary>
        Public Sub PerformClick(button As EditorButton)
            If button Is Nothing Then button = Properties.Buttons.FirstOrDefault()
            If button Is Nothing Then Return
            Dim e As New ButtonPressedEventArgs(button)
            OnButtonPressed(e)
            OnButtonClick(e)
        End Sub

        Protected Overridable Sub OnButtonPressed(e As ButtonPressedEventArgs)
            RaiseEvent ButtonPressed(Me, e)
            Properties.RaiseButtonPressed(Me, e)
        End Sub

        Protected Overridable Sub OnButtonClick(e As ButtonPressedEventArgs)
            RaiseEvent ButtonClick(Me, e)
            Properties.RaiseButtonClick(Me, e)
        End Sub

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            If Properties.TextEditStyle <> TextEditStyles.Standard Then MyBase.ReadOnly = True
            ShowButtons()
        End Sub

        ''' <summary>The buttons shown at the right, left to right.</summary>
        Protected Overridable Function ShownButtons() As IEnumerable(Of EditorButton)
            Return Properties.Buttons.Where(Function(x) x.Visible)
        End Function

        Private Sub ShowButtons()
            For Each b In _shown
                Controls.Remove(b)
                b.Dispose()
            Next
            _shown.Clear()
            For Each eb In ShownButtons().Reverse()
                Dim b As New EditorButtonControl With {.Text = eb.DisplayText(), .Image = eb.Image, .Enabled = eb.Enabled, .Dock = DockStyle.Right,
                                                       .Width = 20, .FlatStyle = FlatStyle.Flat, .TabStop = False, .Cursor = Cursors.Default,
                                                       .BackColor = SystemColors.Control}
                b.FlatAppearance.BorderSize = 0
                Dim target = eb
                AddHandler b.Click, Sub() PerformClick(target)
                _shown.Add(b)
                Controls.Add(b)
            Next
        End Sub
    End Class

    ''' <summary>
    ''' A button of a ButtonEdit. It takes no focus, so the editor keeps the keyboard (a grid's editor stays open).
    ''' Mono's button draws no caption taller than it leaves room for; it is drawn here then.
    ''' </summary>
    Friend Class EditorButtonControl
        Inherits Button
        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Image IsNot Nothing OrElse Font.Height <= ClientSize.Height - 9 Then Return
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, If(Enabled, ForeColor, SystemColors.GrayText),
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoClipping Or TextFormatFlags.SingleLine Or TextFormatFlags.NoPadding)
        End Sub
    End Class

    ''' <summary>A text box whose button drops down a PopupContainerControl (QueryPopUp, Popup, QueryCloseUp, CloseUp, Closed).</summary>
    Public Class PopupContainerEdit
        Inherits ButtonEdit

        Private _popupHome As Control
        Private _open As Boolean

        Public Event QueryPopUp As CancelEventHandler
        Public Event Popup As EventHandler
        Public Event QueryCloseUp As CancelEventHandler
        Public Event CloseUp As CloseUpEventHandler
        Public Event Closed As EventHandler

        Public Sub New()
            Me.New(Nothing)
        End Sub
        Friend Sub New(properties As RepositoryItem)
            MyBase.New(properties)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemPopupContainerEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemPopupContainerEdit)
            End Get
        End Property
        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemPopupContainerEdit
        End Function

        Public ReadOnly Property IsPopupOpen As Boolean
            Get
                Return _open
            End Get
        End Property

        Protected Overrides Sub OnButtonClick(e As ButtonPressedEventArgs)
            MyBase.OnButtonClick(e)
            If e.Button.Kind = ButtonPredefines.Combo OrElse e.Button.Kind = ButtonPredefines.Down Then
                If _open Then ClosePopup() Else ShowPopup()
            End If
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled Then Return
            If e.KeyData = Properties.CloseUpKey.Key OrElse e.KeyData = (Keys.Alt Or Keys.Down) Then
                If _open Then ClosePopup() Else ShowPopup()
                e.Handled = True
            ElseIf e.KeyCode = Keys.Escape AndAlso _open Then
                ClosePopup()
            End If
        End Sub

        ''' <summary>Asks QueryPopUp, then shows the popup control below the editor and raises Popup.</summary>
        Public Sub ShowPopup()
            If _open Then Return
            Dim q As New CancelEventArgs
            RaiseEvent QueryPopUp(Me, q)
            Properties.RaiseQueryPopUp(Me, q)
            If q.Cancel Then Return
            _open = True
            Dim pc = Properties.PopupControl
            If pc IsNot Nothing Then
                If Properties.PopupFormSize.Width > 0 AndAlso Properties.PopupFormSize.Height > 0 Then pc.Size = Properties.PopupFormSize
                ' Laid over the form below the editor: under Mono a drop-down window takes the keyboard
                ' from the editor after the first key typed.
                Dim form = FindForm()
                If form IsNot Nothing AndAlso IsHandleCreated AndAlso Visible AndAlso pc.Parent IsNot form Then
                    _popupHome = pc.Parent
                    form.Controls.Add(pc)
                End If
                If form IsNot Nothing AndAlso pc.Parent Is form Then pc.Location = form.PointToClient(PointToScreen(New Point(0, Height)))
                pc.Visible = True
                pc.BringToFront()
            End If
            RaiseEvent Popup(Me, EventArgs.Empty)
            Properties.RaisePopup(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Asks QueryCloseUp, then hides the popup and raises CloseUp (which may set the value) and Closed.</summary>
        Public Sub ClosePopup()
            If Not _open Then Return
            Dim q As New CancelEventArgs
            RaiseEvent QueryCloseUp(Me, q)
            Properties.RaiseQueryCloseUp(Me, q)
            If q.Cancel Then Return
            FinishClose()
        End Sub

        Public Sub CancelPopup()
            ' CancelPopup closes just as ClosePopup does: QueryCloseUp can stop it, and CloseUp is
            ' raised with AcceptValue true, so a value a handler puts there is taken. DevExpress's
            ' CancelPopup closes the popup discarding its changes.
            ClosePopup()
        End Sub

        Private Sub FinishClose()
            _open = False
            Dim pc = Properties.PopupControl
            If pc IsNot Nothing Then
                pc.Visible = False
                If _popupHome IsNot Nothing Then _popupHome.Controls.Add(pc)
                _popupHome = Nothing
            End If
            Dim e As New CloseUpEventArgs(EditValue, True)
            RaiseEvent CloseUp(Me, e)
            Properties.RaiseCloseUp(Me, e)
            If e.AcceptValue Then EditValue = e.Value
            RaiseEvent Closed(Me, EventArgs.Empty)
            Properties.RaiseClosed(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>The panel a PopupContainerEdit drops down; hidden until then.</summary>
    Public Class PopupContainerControl
        Inherits Panel
        Implements ISupportInitialize

        Public Sub New()
            Visible = False
            BorderStyle = Windows.Forms.BorderStyle.FixedSingle
        End Sub
        Public Property AllowTouchScroll As Boolean
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>An entry of a LookUpEdit's list: one row of the data source and its display text.</summary>
    Friend Class LookUpListItem
        Public Sub New(row As Object, text As String)
            Me.Row = row
            Me.Text = text
        End Sub
        Public ReadOnly Property Row As Object
        Public ReadOnly Property Text As String
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    ''' <summary>The list a LookUpEdit drops down. It takes no focus, so the editor keeps the keyboard.</summary>
    Friend Class LookUpPopupList
        Inherits ListBox
        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
            TabStop = False
            IntegralHeight = False
            BackColor = SystemColors.Window
            BorderStyle = Windows.Forms.BorderStyle.FixedSingle
            Visible = False
        End Sub
    End Class

    ''' <summary>
    ''' A text editor whose button drops down the rows of Properties.DataSource, showing their DisplayMember
    ''' field. EditValue is the ValueMember field of the chosen row (set it to choose the row with that key);
    ''' GetColumnValue and GetSelectedDataRow read that row. Typing an entry's whole text chooses it.
    ''' </summary>
    Public Class LookUpEdit
        Inherits ButtonEdit

        Private ReadOnly _list As New LookUpPopupList
        Private _open As Boolean

        Public Event QueryPopUp As CancelEventHandler
        Public Event Popup As EventHandler
        Public Event QueryCloseUp As CancelEventHandler
        Public Event CloseUp As CloseUpEventHandler
        Public Event Closed As EventHandler

        Public Sub New()
            Me.New(Nothing)
        End Sub
        Friend Sub New(properties As RepositoryItem)
            MyBase.New(properties)
            AddHandler Me.Properties.DataChanged, Sub() If Not Focused AndAlso Not EditorValues.IsEmpty(EditValue) Then ShowValue()
            AddHandler _list.MouseClick, AddressOf ListClicked
            If properties IsNot Nothing Then ApplyProperties()
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemLookUpEdit)
            End Get
        End Property
        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemLookUpEdit
        End Function

        ''' <summary>Without buttons of its own the editor shows the drop-down button.</summary>
        Protected Overrides Function ShownButtons() As IEnumerable(Of EditorButton)
            Dim shown = MyBase.ShownButtons()
            Return If(shown.Any(), shown, {New EditorButton(ButtonPredefines.Combo)})
        End Function

        Public ReadOnly Property IsPopupOpen As Boolean
            Get
                Return _open
            End Get
        End Property

        ''' <summary>The chosen row (a DataRowView for a DataTable), or Nothing.</summary>
        Public Function GetSelectedDataRow() As Object
            Return Properties.GetDataSourceRowByKeyValue(EditValue)
        End Function

        ''' <summary>The field fieldName of the chosen row, or Nothing.</summary>
        Public Function GetColumnValue(fieldName As String) As Object
            Return Properties.GetRowValue(GetSelectedDataRow(), fieldName)
        End Function

        Public Function GetColumnValue(column As LookUpColumnInfo) As Object
            Return GetColumnValue(column.FieldName)
        End Function

        ''' <summary>The row whose display text is text (ignoring case), or Nothing.</summary>
        Private Function RowOfText(text As String) As Object
            If String.IsNullOrEmpty(text) OrElse Properties Is Nothing Then Return Nothing
            Return Properties.GetRows().Cast(Of Object).FirstOrDefault(Function(r) String.Equals(Properties.GetRowDisplayText(r), text, StringComparison.OrdinalIgnoreCase))
        End Function

        ''' <summary>Setting the text of an entry chooses it; an empty text chooses none.</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                If value = MyBase.Text OrElse Properties Is Nothing Then
                    MyBase.Text = value
                    Return
                End If
                Dim row = RowOfText(value)
                If row IsNot Nothing Then
                    EditValue = Properties.GetKeyValue(row)
                ElseIf String.IsNullOrEmpty(value) Then
                    EditValue = Nothing
                ElseIf Properties.TextEditStyle = TextEditStyles.Standard Then
                    MyBase.Text = value
                End If
            End Set
        End Property

        ''' <summary>Fills the list from the data source again and shows the chosen row's text.</summary>
        Public Sub RefreshEditValue()
            If _open Then FillList()
            ShowValue()
        End Sub

        ''' <summary>Typed text is no value: the whole text of an entry chooses it, an open list marks the first entry it begins.</summary>
        Protected Overrides Sub TextTyped()
            If Not Focused OrElse Properties.TextEditStyle <> TextEditStyles.Standard Then Return
            Dim row = RowOfText(MyBase.Text)
            If row IsNot Nothing Then SetEditValue(Properties.GetKeyValue(row), False)
            If Not _open AndAlso Properties.ImmediatePopup AndAlso MyBase.Text <> "" Then ShowPopup()
            If Not _open Then Return
            For i = 0 To _list.Items.Count - 1
                If DirectCast(_list.Items(i), LookUpListItem).Text.StartsWith(MyBase.Text, StringComparison.OrdinalIgnoreCase) Then
                    _list.SelectedIndex = i
                    Exit For
                End If
            Next
        End Sub

        Protected Overrides Sub OnValidating(e As CancelEventArgs)
            MyBase.OnValidating(e)
            If Properties.TextEditStyle <> TextEditStyles.Standard Then Return
            Dim row = RowOfText(MyBase.Text)
            If row IsNot Nothing Then
                EditValue = Properties.GetKeyValue(row)
            ElseIf MyBase.Text = "" Then
                EditValue = Nothing
            Else
                ShowValue()
            End If
        End Sub

        Protected Overrides Sub OnButtonClick(e As ButtonPressedEventArgs)
            MyBase.OnButtonClick(e)
            If e.Button.Kind = ButtonPredefines.Combo OrElse e.Button.Kind = ButtonPredefines.Down Then TogglePopup()
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If Properties.TextEditStyle <> TextEditStyles.Standard Then TogglePopup()
        End Sub

        ''' <summary>An open list takes the arrows, Enter (choose) and Escape (close); F4 or Alt+Down opens or closes it.</summary>
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If e.KeyData = Properties.CloseUpKey.Key OrElse e.KeyData = (Keys.Alt Or Keys.Down) Then
                TogglePopup()
                e.Handled = True
                Return
            End If
            If _open Then
                Select Case e.KeyCode
                    Case Keys.Up, Keys.Down, Keys.PageUp, Keys.PageDown
                        Dim n = _list.Items.Count
                        Dim stepBy = If(e.KeyCode = Keys.Up, -1, If(e.KeyCode = Keys.Down, 1, If(e.KeyCode = Keys.PageUp, -7, 7)))
                        If n > 0 Then _list.SelectedIndex = Math.Max(0, Math.Min(n - 1, _list.SelectedIndex + stepBy))
                    Case Keys.Enter
                        ClosePopup(True)
                        e.SuppressKeyPress = True
                    Case Keys.Escape
                        ClosePopup(False)
                        e.SuppressKeyPress = True
                    Case Else
                        MyBase.OnKeyDown(e)
                        Return
                End Select
                e.Handled = True
                Return
            End If
            MyBase.OnKeyDown(e)
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            ClosePopup(False)
            MyBase.OnLeave(e)
        End Sub

        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            MyBase.OnVisibleChanged(e)
            If Not Visible Then ClosePopup(False)
        End Sub

        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            If Parent Is Nothing Then ClosePopup(False)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                HideList()
                _list.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private Sub ListClicked(sender As Object, e As MouseEventArgs)
            Dim i = _list.IndexFromPoint(e.Location)
            If i < 0 Then Return
            _list.SelectedIndex = i
            ClosePopup(True)
        End Sub

        Private Sub TogglePopup()
            If _open Then ClosePopup(False) Else ShowPopup()
        End Sub

        Private Sub FillList()
            _list.BeginUpdate()
            _list.Items.Clear()
            For Each row In Properties.GetRows()
                _list.Items.Add(New LookUpListItem(row, Properties.GetRowDisplayText(row)))
            Next
            _list.EndUpdate()
            Dim chosen = GetSelectedDataRow()
            For i = 0 To _list.Items.Count - 1
                If DirectCast(_list.Items(i), LookUpListItem).Row Is chosen Then _list.SelectedIndex = i
            Next
        End Sub

        ''' <summary>Asks QueryPopUp, then shows the list below the editor and raises Popup.</summary>
        Public Sub ShowPopup()
            If _open Then Return
            Dim q As New CancelEventArgs
            RaiseEvent QueryPopUp(Me, q)
            Properties.RaiseQueryPopUp(Me, q)
            If q.Cancel Then Return
            _open = True
            FillList()
            ' Laid over the form below the editor (above it, or further left, when there is no room), as PopupContainerEdit
            ' does: under Mono a drop-down window takes the keyboard from the editor.
            Dim form = FindForm()
            If form IsNot Nothing AndAlso IsHandleCreated AndAlso Visible Then
                _list.Font = Font
                Dim rows = Math.Max(1, Math.Min(_list.Items.Count, If(Properties.DropDownRows > 0, Properties.DropDownRows, 7)))
                _list.Size = New Size(Math.Max(Width, 120), rows * _list.ItemHeight + 4)
                Dim p = form.PointToClient(PointToScreen(New Point(0, Height)))
                If p.Y + _list.Height > form.ClientSize.Height Then p.Y = Math.Max(0, p.Y - Height - _list.Height)
                If p.X + _list.Width > form.ClientSize.Width Then p.X = Math.Max(0, form.ClientSize.Width - _list.Width)
                _list.Location = p
                form.Controls.Add(_list)
                _list.Visible = True
                _list.BringToFront()
            End If
            RaiseEvent Popup(Me, EventArgs.Empty)
            Properties.RaisePopup(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Closes the list; the value is that of the marked entry.</summary>
        Public Sub ClosePopup()
            ClosePopup(True)
        End Sub

        ''' <summary>Asks QueryCloseUp, hides the list, raises CloseUp (which may change the value to take) and Closed.</summary>
        Private Sub ClosePopup(accept As Boolean)
            If Not _open Then Return
            Dim q As New CancelEventArgs
            RaiseEvent QueryCloseUp(Me, q)
            Properties.RaiseQueryCloseUp(Me, q)
            If q.Cancel Then Return
            _open = False
            Dim item = TryCast(_list.SelectedItem, LookUpListItem)
            HideList()
            Dim c As New CloseUpEventArgs(If(accept AndAlso item IsNot Nothing, Properties.GetKeyValue(item.Row), EditValue), accept AndAlso item IsNot Nothing)
            RaiseEvent CloseUp(Me, c)
            Properties.RaiseCloseUp(Me, c)
            If c.AcceptValue Then EditValue = c.Value
            RaiseEvent Closed(Me, EventArgs.Empty)
            Properties.RaiseClosed(Me, EventArgs.Empty)
        End Sub

        Private Sub HideList()
            _list.Visible = False
            If _list.Parent IsNot Nothing Then _list.Parent.Controls.Remove(_list)
        End Sub
    End Class

    ''' <summary>A drop-down list of Properties.Items; EditValue is the Value of the chosen item.</summary>
    Public Class ImageComboBoxEdit
        Inherits ComboBox

        Private ReadOnly _properties As RepositoryItemImageComboBox
        Private _editValue As Object
        Private _internal As Integer
        Private _superTip As SuperToolTip

        Public Event EditValueChanged As EventHandler
        Public Shadows Event SelectedValueChanged As EventHandler

        Public Sub New()
            Me.New(Nothing)
        End Sub
        Friend Sub New(properties As RepositoryItem)
            _properties = TryCast(properties, RepositoryItemImageComboBox)
            If _properties Is Nothing Then _properties = New RepositoryItemImageComboBox
            DropDownStyle = ComboBoxStyle.DropDownList
            AddHandler _properties.PropertiesChanged, Sub() ApplyProperties()
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As RepositoryItemImageComboBox
            Get
                Return _properties
            End Get
        End Property

        Public Property StyleController As IStyleController
        Public Property MenuManager As Object
        Public Property EnterMoveNextControl As Boolean

        Public Property SuperTip As SuperToolTip
            Get
                Return _superTip
            End Get
            Set(value As SuperToolTip)
                _superTip = value
                SetTip(Me, If(value Is Nothing, "", value.ToString()))
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(value As Object)
                Dim changed = Not SameValue(_editValue, value)
                _editValue = value
                ShowValue()
                If changed Then OnEditValueChanged(EventArgs.Empty)
            End Set
        End Property

        Protected Overridable Sub OnEditValueChanged(e As EventArgs)
            RaiseEvent EditValueChanged(Me, e)
            _properties.RaiseEditValueChanged(Me, e)
            RaiseEvent SelectedValueChanged(Me, e)
        End Sub

        Private Sub ApplyProperties()
            _properties.Appearance.ApplyTo(Me)
            _internal += 1
            Try
                BeginUpdate()
                Items.Clear()
                For Each item In _properties.Items
                    Items.Add(item)
                Next
                EndUpdate()
            Finally
                _internal -= 1
            End Try
            ShowValue()
        End Sub

        Private Sub ShowValue()
            _internal += 1
            Try
                Dim index = -1
                If Not EditorValues.IsEmpty(_editValue) Then
                    For i = 0 To Items.Count - 1
                        If EditorValues.AreEqual(DirectCast(Items(i), ImageComboBoxItem).Value, _editValue) Then
                            index = i
                            Exit For
                        End If
                    Next
                End If
                If SelectedIndex <> index Then SelectedIndex = index
            Finally
                _internal -= 1
            End Try
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If _internal > 0 Then Return
            Dim item = TryCast(SelectedItem, ImageComboBoxItem)
            Dim value = If(item Is Nothing, Nothing, item.Value)
            If SameValue(_editValue, value) Then Return
            _editValue = value
            OnEditValueChanged(EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            AfterKeyDown(Me, _properties, EnterMoveNextControl AndAlso Not DroppedDown, e)
        End Sub

        Protected Overrides Sub OnKeyUp(e As KeyEventArgs)
            MyBase.OnKeyUp(e)
            _properties.RaiseKeyUp(Me, e)
        End Sub

        Public Sub ShowPopup()
            If IsHandleCreated Then DroppedDown = True
        End Sub

        Public Sub ClosePopup()
            If IsHandleCreated AndAlso DroppedDown Then DroppedDown = False
        End Sub
    End Class

    ''' <summary>A combo box of Properties.Items; EditValue is the chosen item, or the typed text.</summary>
    Public Class ComboBoxEdit
        Inherits ComboBox

        Private ReadOnly _properties As RepositoryItemComboBox
        Private _editValue As Object
        Private _internal As Integer

        Public Event EditValueChanged As EventHandler

        Public Sub New()
            _properties = New RepositoryItemComboBox(Items)
            AddHandler _properties.PropertiesChanged, Sub() ApplyProperties()
        End Sub

        ''' <summary>An editor working with the settings of a grid column or bar item (its items are copied).</summary>
        Friend Sub New(properties As RepositoryItemComboBox)
            _properties = properties
            For Each i In properties.Items
                Items.Add(i)
            Next
            ApplyProperties()
            AddHandler _properties.PropertiesChanged, Sub() ApplyProperties()
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return _properties
            End Get
        End Property
        Public Property StyleController As IStyleController
        Public Property MenuManager As Object
        Public Property EnterMoveNextControl As Boolean

        Public Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(value As Object)
                Dim changed = Not SameValue(_editValue, value)
                _editValue = value
                _internal += 1
                Try
                    Dim index = -1
                    For i = 0 To Items.Count - 1
                        If EditorValues.AreEqual(Items(i), value) Then index = i : Exit For
                    Next
                    SelectedIndex = index
                    If index < 0 AndAlso DropDownStyle <> ComboBoxStyle.DropDownList Then
                        Text = If(EditorValues.IsEmpty(value), "", value.ToString())
                    End If
                Finally
                    _internal -= 1
                End Try
                If changed Then OnEditValueChanged(EventArgs.Empty)
            End Set
        End Property

        Protected Overridable Sub OnEditValueChanged(e As EventArgs)
            RaiseEvent EditValueChanged(Me, e)
            Properties.RaiseEditValueChanged(Me, e)
        End Sub

        Private Sub ApplyProperties()
            DropDownStyle = If(Properties.TextEditStyle = TextEditStyles.Standard, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)
            Properties.Appearance.ApplyTo(Me)
        End Sub

        Private Sub UserChanged()
            If _internal > 0 Then Return
            Dim value As Object = If(SelectedIndex >= 0, SelectedItem, CObj(Text))
            If SameValue(_editValue, value) Then Return
            _editValue = value
            OnEditValueChanged(EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            UserChanged()
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If SelectedIndex < 0 Then UserChanged()
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            AfterKeyDown(Me, Properties, EnterMoveNextControl AndAlso Not DroppedDown, e)
        End Sub

        Public Sub ShowPopup()
            If IsHandleCreated Then DroppedDown = True
        End Sub

        Public Sub ClosePopup()
            If IsHandleCreated AndAlso DroppedDown Then DroppedDown = False
        End Sub
    End Class

    ''' <summary>A date picker whose EditValue is a Date, or Nothing (shown blank) until one is set or picked.</summary>
    Public Class DateEdit
        Inherits DateTimePicker

        Private ReadOnly _properties As RepositoryItemDateEdit
        Private _editValue As Object
        Private _internal As Integer

        Public Event EditValueChanged As EventHandler

        Public Sub New()
            Me.New(Nothing)
        End Sub
        Friend Sub New(properties As RepositoryItem)
            _properties = TryCast(properties, RepositoryItemDateEdit)
            If _properties Is Nothing Then _properties = New RepositoryItemDateEdit
            Format = DateTimePickerFormat.Custom
            ShowFormat()
            AddHandler _properties.PropertiesChanged, Sub() ApplyProperties()
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return _properties
            End Get
        End Property

        Public Property StyleController As IStyleController
        Public Property MenuManager As Object
        Public Property EnterMoveNextControl As Boolean

        Public Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(value As Object)
                If TypeOf value Is String AndAlso IsDate(value) Then value = CDate(value)
                Dim changed = Not SameValue(_editValue, value)
                _editValue = value
                If TypeOf value Is Date Then
                    _internal += 1
                    Try
                        Dim d = DirectCast(value, Date)
                        If d < MinDate Then d = MinDate
                        If d > MaxDate Then d = MaxDate
                        Me.Value = d
                    Finally
                        _internal -= 1
                    End Try
                End If
                ShowFormat()
                If changed Then OnEditValueChanged(EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The date chosen (DateTime.MinValue when none).</summary>
        Public Property DateTime As Date
            Get
                Return If(TypeOf _editValue Is Date, DirectCast(_editValue, Date), Date.MinValue)
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property

        Protected Overridable Sub OnEditValueChanged(e As EventArgs)
            RaiseEvent EditValueChanged(Me, e)
            _properties.RaiseEditValueChanged(Me, e)
        End Sub

        Private Sub ApplyProperties()
            _properties.Appearance.ApplyTo(Me)
            ShowFormat()
        End Sub

        Private Function HasTime() As Boolean
            Dim f = _properties.DateFormat()
            Return f.Contains("H") OrElse f.Contains("h") OrElse f.Contains("m")
        End Function

        ''' <summary>Shows the date in the editor's format, or blank when there is none.</summary>
        Private Sub ShowFormat()
            Dim f = If(TypeOf _editValue Is Date, _properties.DateFormat(), " ")
            ' A one-letter standard format such as "d" becomes the fixed pattern dd/MM/yyyy
            ' whatever the culture. In .NET and DevExpress, "d" gives the current culture's short
            ' date pattern.
            If f.Length = 1 AndAlso f <> " " Then f = "dd/MM/yyyy"
            If CustomFormat <> f Then CustomFormat = f
        End Sub

        Protected Overrides Sub OnValueChanged(e As EventArgs)
            MyBase.OnValueChanged(e)
            If _internal > 0 Then Return
            Dim d = If(HasTime(), Value, Value.Date)
            If SameValue(_editValue, d) Then Return
            _editValue = d
            ShowFormat()
            OnEditValueChanged(EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode = Keys.Delete AndAlso e.Modifiers = Keys.Control AndAlso Not _properties.ReadOnly Then EditValue = Nothing
            AfterKeyDown(Me, _properties, EnterMoveNextControl, e)
        End Sub

        Protected Overrides Sub OnKeyUp(e As KeyEventArgs)
            MyBase.OnKeyUp(e)
            _properties.RaiseKeyUp(Me, e)
        End Sub
    End Class

    ''' <summary>A check box; EditValue is Properties.ValueChecked or ValueUnchecked.</summary>
    Public Class CheckEdit
        Inherits CheckBox

        Private ReadOnly _properties As RepositoryItemCheckEdit

        Public Event EditValueChanged As EventHandler

        Public Sub New()
            Me.New(Nothing)
        End Sub
        Friend Sub New(properties As RepositoryItem)
            _properties = TryCast(properties, RepositoryItemCheckEdit)
            If _properties Is Nothing Then _properties = New RepositoryItemCheckEdit
            AddHandler _properties.PropertiesChanged, Sub() ApplyProperties()
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return _properties
            End Get
        End Property

        Public Property StyleController As IStyleController
        Public Property MenuManager As Object
        Public Property EnterMoveNextControl As Boolean

        Public Property EditValue As Object
            Get
                Return If(Checked, _properties.ValueChecked, _properties.ValueUnchecked)
            End Get
            Set(value As Object)
                Checked = _properties.IsChecked(value)
            End Set
        End Property

        Private Sub ApplyProperties()
            If Not String.IsNullOrEmpty(_properties.Caption) Then Text = _properties.Caption
            _properties.Appearance.ApplyTo(Me)
            AutoCheck = Not _properties.ReadOnly
        End Sub

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            MyBase.OnCheckedChanged(e)
            RaiseEvent EditValueChanged(Me, e)
            _properties.RaiseEditValueChanged(Me, e)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            AfterKeyDown(Me, _properties, EnterMoveNextControl, e)
        End Sub
    End Class

    ''' <summary>A set of radio buttons, one per Properties.Items entry; EditValue is the Value of the chosen one.</summary>
    Public Class RadioGroup
        Inherits Panel

        Private ReadOnly _properties As RepositoryItemRadioGroup
        Private ReadOnly _buttons As New List(Of RadioButton)
        Private _editValue As Object
        Private _internal As Integer

        Public Event EditValueChanged As EventHandler
        Public Event SelectedIndexChanged As EventHandler

        Public Sub New()
            Me.New(Nothing)
        End Sub
        Friend Sub New(properties As RepositoryItemRadioGroup)
            _properties = If(properties, New RepositoryItemRadioGroup)
            BorderStyle = Windows.Forms.BorderStyle.FixedSingle
            AddHandler _properties.PropertiesChanged, Sub() ApplyProperties()
            If properties IsNot Nothing Then ApplyProperties()
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As RepositoryItemRadioGroup
            Get
                Return _properties
            End Get
        End Property

        Public Property StyleController As IStyleController
        Public Property MenuManager As Object
        Public Property EnterMoveNextControl As Boolean

        Public Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(value As Object)
                Dim changed = Not SameValue(_editValue, value)
                Dim oldIndex = SelectedIndex
                _editValue = value
                ShowValue()
                If changed Then OnEditValueChanged(EventArgs.Empty)
                If oldIndex <> SelectedIndex Then RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>Index of the item whose value is EditValue; -1 when none.</summary>
        Public Property SelectedIndex As Integer
            Get
                Return _properties.Items.GetItemIndexByValue(_editValue)
            End Get
            Set(value As Integer)
                If value < 0 OrElse value >= _properties.Items.Count Then
                    EditValue = Nothing
                Else
                    EditValue = _properties.Items(value).Value
                End If
            End Set
        End Property

        Protected Overridable Sub OnEditValueChanged(e As EventArgs)
            RaiseEvent EditValueChanged(Me, e)
            _properties.RaiseEditValueChanged(Me, e)
        End Sub

        Private Sub ApplyProperties()
            _properties.Appearance.ApplyTo(Me)
            For Each b In _buttons
                Controls.Remove(b)
                b.Dispose()
            Next
            _buttons.Clear()
            For Each item In _properties.Items
                Dim b As New RadioButton With {.Text = item.Description, .Enabled = item.Enabled, .AutoCheck = Not _properties.ReadOnly, .Tag = item}
                AddHandler b.CheckedChanged, AddressOf ButtonCheckedChanged
                _buttons.Add(b)
                Controls.Add(b)
            Next
            ArrangeButtons()
            ShowValue()
        End Sub

        ''' <summary>
        ''' Lays the buttons out in Properties.Columns columns, or else in as many as fit their captions whole
        ''' side by side; each column is as wide as its widest caption, and the room left is shared out.
        ''' </summary>
        Private Sub ArrangeButtons()
            Dim n = _buttons.Count
            If n = 0 Then Return
            Dim area = ClientRectangle
            Dim room = area.Width - 4
            ' A caption's width and the round button's before it.
            Dim widths = _buttons.Select(Function(b) TextRenderer.MeasureText(b.Text, b.Font).Width + 22).ToArray()
            Dim columnWidths = Function(c As Integer) Enumerable.Range(0, c).Select(Function(col) Enumerable.Range(0, n).Where(Function(i) i Mod c = col).Max(Function(i) widths(i))).ToArray()
            Dim cols = If(_properties.Columns > 0, Math.Min(_properties.Columns, n), n)
            If _properties.Columns <= 0 Then
                Do While cols > 1 AndAlso columnWidths(cols).Sum() > room
                    cols -= 1
                Loop
            End If
            Dim rows = CInt(Math.Ceiling(n / cols))
            Dim w = columnWidths(cols)
            Dim extra = Math.Max(0, (room - w.Sum()) \ cols)
            Dim h = Math.Max(1, (area.Height - 2) \ rows)
            Dim x = 4
            For col = 0 To cols - 1
                For i = col To n - 1 Step cols
                    _buttons(i).Bounds = New Rectangle(x, 1 + (i \ cols) * h, w(col) + extra, h)
                Next
                x += w(col) + extra
            Next
        End Sub

        ''' <summary>Lays the buttons out at each layout, which comes after the form has scaled the group and its buttons.</summary>
        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            ArrangeButtons()
        End Sub

        Private Sub ShowValue()
            _internal += 1
            Try
                Dim index = SelectedIndex
                For i = 0 To _buttons.Count - 1
                    _buttons(i).Checked = (i = index)
                Next
            Finally
                _internal -= 1
            End Try
        End Sub

        Private Sub ButtonCheckedChanged(sender As Object, e As EventArgs)
            If _internal > 0 Then Return
            Dim b = DirectCast(sender, RadioButton)
            If b.Checked Then EditValue = DirectCast(b.Tag, RadioGroupItem).Value
        End Sub
    End Class

    ''' <summary>A number box; EditValue is a Decimal.</summary>
    Public Class SpinEdit
        Inherits NumericUpDown

        Public Event EditValueChanged As EventHandler

        Private ReadOnly _properties As RepositoryItemSpinEdit

        Public Sub New()
            Me.New(Nothing)
        End Sub
        Friend Sub New(properties As RepositoryItemSpinEdit)
            _properties = If(properties, New RepositoryItemSpinEdit)
            ' The range is fixed at ±999,999,999, and EditValue is clamped into it. The
            ' Properties' MinValue and MaxValue play no part, unlike DevExpress, where they set
            ' the range and 0 for both means no limit.
            Minimum = -999999999D
            Maximum = 999999999D
            AddHandler _properties.PropertiesChanged, Sub() _properties.Appearance.ApplyTo(Me)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As RepositoryItemSpinEdit
            Get
                Return _properties
            End Get
        End Property
        Public Property StyleController As IStyleController
        Public Property MenuManager As Object
        Public Property EnterMoveNextControl As Boolean

        Public Property EditValue As Object
            Get
                Return Value
            End Get
            Set(v As Object)
                Dim d As Decimal = If(EditorValues.IsEmpty(v), 0D, CDec(v))
                Value = Math.Min(Maximum, Math.Max(Minimum, d))
            End Set
        End Property

        Protected Overrides Sub OnValueChanged(e As EventArgs)
            MyBase.OnValueChanged(e)
            RaiseEvent EditValueChanged(Me, e)
            Properties.RaiseEditValueChanged(Me, e)
        End Sub
    End Class

    Public Class PictureEdit
        Inherits PictureBox

        Public Event EditValueChanged As EventHandler

        Public Sub New()
            SizeMode = PictureBoxSizeMode.Zoom
            AddHandler Properties.PropertiesChanged, Sub() ApplyProperties()
            ' The editor's right-click menu: "Load..." picks an image file.
            ContextMenuStrip = New ContextMenuStrip
            ' DevExpress's menu for this editor also offers Cut, Copy, Paste, Delete and Save;
            ' this one has only Load.
            ContextMenuStrip.Items.Add("Load...", Nothing, Sub() LoadImage())
        End Sub

        Private Sub LoadImage()
            Using dlg As New OpenFileDialog With {.Filter = "Images|*.bmp;*.jpg;*.jpeg;*.png;*.gif|All files|*.*"}
                If dlg.ShowDialog(FindForm()) = DialogResult.OK Then EditValue = IO.File.ReadAllBytes(dlg.FileName)
            End Using
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As New RepositoryItemPictureEdit
        Public Property StyleController As IStyleController
        Public Property MenuManager As Object

        Public Property EditValue As Object
            Get
                ' This gives back the Image even when a byte array was set, and EditValueChanged
                ' is raised on every set, even with the same value. DevExpress keeps the byte
                ' array as the EditValue and raises the event only on a change.
                Return Image
            End Get
            Set(value As Object)
                If TypeOf value Is Image Then
                    Image = value
                ElseIf TypeOf value Is Byte() AndAlso DirectCast(value, Byte()).Length > 0 Then
                    Image = Image.FromStream(New IO.MemoryStream(DirectCast(value, Byte())))
                Else
                    Image = Nothing
                End If
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Private Sub ApplyProperties()
            Select Case Properties.SizeMode
                Case PictureSizeMode.Clip : SizeMode = PictureBoxSizeMode.Normal
                Case PictureSizeMode.Zoom, PictureSizeMode.Squeeze : SizeMode = PictureBoxSizeMode.Zoom
                Case Else : SizeMode = PictureBoxSizeMode.StretchImage
            End Select
            MyBase.BorderStyle = If(Properties.BorderStyle = BorderStyles.NoBorder, Windows.Forms.BorderStyle.None, Windows.Forms.BorderStyle.FixedSingle)
            Properties.Appearance.ApplyTo(Me)
        End Sub
    End Class

    Public Class ProgressBarControl
        Inherits ProgressBar

        Public Sub New()
            AddHandler Properties.PropertiesChanged, Sub()
                                                         Minimum = Properties.Minimum
                                                         Maximum = Math.Max(Properties.Minimum, Properties.Maximum)
                                                     End Sub
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As New RepositoryItemProgressBar
        Public Property StyleController As IStyleController

        ''' <summary>The position; a value past the end moves the end.</summary>
        Public Property EditValue As Object
            Get
                Return Value
            End Get
            Set(v As Object)
                Dim n As Integer = If(EditorValues.IsEmpty(v), 0, CInt(v))
                ' DevExpress keeps Maximum and clamps the position to it instead.
                If n > Maximum Then Maximum = n
                Value = Math.Max(Minimum, n)
            End Set
        End Property
    End Class

    ''' <summary>A list box of Items (ImageListBoxItem).</summary>
    Public Class ImageListBoxControl
        Inherits ListBox
        Implements ISupportInitialize

        Public Sub New()
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
            AddHandler Items.CollectionChanged, Sub()
                                                     Dim index = SelectedIndex
                                                     MyBase.Items.Clear()
                                                     For Each i In Items
                                                         MyBase.Items.Add(i)
                                                     Next
                                                     If index < MyBase.Items.Count Then SelectedIndex = index
                                                 End Sub
        End Sub

        Public Shadows ReadOnly Property Items As New ImageListBoxItemCollection
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property StyleController As IStyleController
        ''' <summary>
        ''' Only stored: the list draws each item's text as ListBox does, with no images, unlike
        ''' DevExpress, where the item's image index picks its picture from this list.
        ''' </summary>
        Public Property ImageList As Object

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class SplitContainerControl
        Inherits SplitContainer

        Public Property Horizontal As Boolean
            Get
                Return Orientation = Orientation.Vertical
            End Get
            Set(value As Boolean)
                Orientation = If(value, Orientation.Vertical, Orientation.Horizontal)
            End Set
        End Property

        Public Property SplitterPosition As Integer
            Get
                Return SplitterDistance
            End Get
            Set(value As Integer)
                If value > 0 Then SplitterDistance = value
            End Set
        End Property
    End Class

End Namespace
