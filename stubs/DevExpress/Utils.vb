' Stand-in for DevExpress.Utils (appearance, format and option types the parts set in their designers,
' image collections, super tooltips and the wait dialog).
Imports System.Collections.ObjectModel
Imports System.Drawing.Drawing2D

Namespace DevExpress.Utils

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum VertAlignment
        [Default]
        Top
        Center
        Bottom
    End Enum

    Public Enum WordWrap
        [Default]
        Wrap
        NoWrap
    End Enum

    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum

    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum

    Public Enum Locations
        [Default]
        Left
        Top
        Right
        Bottom
    End Enum

    ''' <summary>How a value is turned into text: a .NET format string ("n2", "dd/MM/yyyy" or "{0:n2}").</summary>
    Public Class FormatInfo
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""

        ''' <summary>The value as text in this format (its plain text when no format is set).</summary>
        Public Function GetDisplayText(value As Object) As String
            ' FormatType is not consulted, so a FormatString applies even when FormatType is None.
            ' In DevExpress, FormatType.None leaves the value unformatted.
            Return FormatValue(value, FormatString)
        End Function

        ''' <summary>Formats value with a .NET format string; numbers held as text are formatted as numbers.</summary>
        Public Shared Function FormatValue(value As Object, format As String) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If String.IsNullOrEmpty(format) Then Return value.ToString()
            Try
                If TypeOf value Is String Then
                    Dim d As Decimal
                    If Decimal.TryParse(DirectCast(value, String), d) Then value = d Else Return DirectCast(value, String)
                End If
                If format.Contains("{0") Then Return String.Format(format, value)
                Dim f = TryCast(value, IFormattable)
                If f IsNot Nothing Then Return f.ToString(format, Nothing)
            Catch ex As FormatException
            End Try
            Return value.ToString()
        End Function
    End Class

    Public Class TextOptions
        Private _h As HorzAlignment
        Private _v As VertAlignment
        Private _wrap As WordWrap
        Friend Event Changed As EventHandler
        Public Property HAlignment As HorzAlignment
            Get
                Return _h
            End Get
            Set(value As HorzAlignment)
                _h = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property VAlignment As VertAlignment
            Get
                Return _v
            End Get
            Set(value As VertAlignment)
                _v = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property WordWrap As WordWrap
            Get
                Return _wrap
            End Get
            Set(value As WordWrap)
                _wrap = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    ''' <summary>Colours and font a control or part of it is drawn with; the owner applies them.</summary>
    Public Class AppearanceObject
        Public Event Changed As EventHandler
        Private _backColor As Color = Color.Empty
        Private _foreColor As Color = Color.Empty
        Private _font As Font
        Private ReadOnly _textOptions As New TextOptions

        Public Sub New()
            AddHandler _textOptions.Changed, Sub(s, e) RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As TextOptions
            Get
                Return _textOptions
            End Get
        End Property
        ''' <summary>
        ''' BackColor2 and GradientMode are kept but nothing reads them, so no gradient is ever
        ''' painted. In DevExpress, a non-empty BackColor2 with GradientMode fills the background
        ''' with a gradient from BackColor.
        ''' </summary>
        Public Property BackColor2 As Color = Color.Empty
        Public Property GradientMode As LinearGradientMode
        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(value As Color)
                _foreColor = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(value As Font)
                _font = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>Copies the colours, font and horizontal alignment that are set onto a WinForms control.</summary>
        Public Sub ApplyTo(c As Control)
            ' Options (UseBackColor, UseForeColor, UseFont, UseTextOptions) is ignored here: any
            ' non-empty colour or non-null font is copied. In DevExpress, those flags decide
            ' whether each setting is used at all.
            If _backColor <> Color.Empty Then c.BackColor = _backColor
            If _foreColor <> Color.Empty Then c.ForeColor = _foreColor
            If _font IsNot Nothing Then c.Font = _font
            ' Only the horizontal alignment reaches the control. VAlignment and WordWrap are
            ' stored but never applied, whereas DevExpress controls draw their text with all
            ' three.
            If _textOptions.HAlignment = HorzAlignment.Default Then Return
            Dim h = If(_textOptions.HAlignment = HorzAlignment.Far, HorizontalAlignment.Right,
                       If(_textOptions.HAlignment = HorzAlignment.Center, HorizontalAlignment.Center, HorizontalAlignment.Left))
            If TypeOf c Is TextBox Then
                DirectCast(c, TextBox).TextAlign = h
            ElseIf TypeOf c Is Label Then
                DirectCast(c, Label).TextAlign = If(h = HorizontalAlignment.Right, ContentAlignment.MiddleRight,
                                                   If(h = HorizontalAlignment.Center, ContentAlignment.MiddleCenter, ContentAlignment.MiddleLeft))
            End If
        End Sub
    End Class

    ''' <summary>A point in report units.</summary>
    Public Structure PointFloat
        Public Sub New(x As Single, y As Single)
            Me.X = x
            Me.Y = y
        End Sub
        Public Property X As Single
        Public Property Y As Single
        Public Function ToPoint() As Point
            Return New Point(CInt(X), CInt(Y))
        End Function
    End Structure

    ''' <summary>A key combination that triggers a command.</summary>
    Public Class KeyShortcut
        Public Sub New()
            Me.New(Keys.None)
        End Sub
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
        Public ReadOnly Property Key As Keys
        Public Shared ReadOnly Property Empty As New KeyShortcut(Keys.None)
        Public Overrides Function ToString() As String
            Return If(Key = Keys.None, "", New KeysConverter().ConvertToString(Key))
        End Function
    End Class

    ''' <summary>The serialized images of an image collection; the parts' resources carry none, so it holds what it is given.</summary>
    <Serializable>
    Public Class ImageCollectionStreamer
        Public ReadOnly Property Images As New List(Of Image)
    End Class

    ''' <summary>The images of an ImageCollection, each with an optional key name.</summary>
    Public Class ImageCollectionImages
        Inherits Collection(Of Image)

        Private ReadOnly _keys As New Dictionary(Of Integer, String)
        Private ReadOnly _owner As ImageCollection

        Friend Sub New(owner As ImageCollection)
            _owner = owner
        End Sub

        ''' <summary>The image at index; a blank placeholder where the art is missing.</summary>
        Default Public Overloads ReadOnly Property Item(index As Integer) As Image
            Get
                If index < 0 Then Return Nothing
                Fill(index)
                Return MyBase.Item(index)
            End Get
        End Property

        Default Public Overloads ReadOnly Property Item(key As String) As Image
            Get
                For Each kv In _keys
                    If String.Equals(kv.Value, key, StringComparison.OrdinalIgnoreCase) Then Return Item(kv.Key)
                Next
                Return Nothing
            End Get
        End Property

        ''' <summary>Names the image at index (adding blank placeholders up to it when the art is missing).</summary>
        Public Sub SetKeyName(index As Integer, keyName As String)
            Fill(index)
            _keys(index) = keyName
        End Sub

        Private Sub Fill(index As Integer)
            While Count <= index
                Add(_owner.Placeholder())
            End While
        End Sub
    End Class

    ''' <summary>A list of images for editors, buttons and menus.</summary>
    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize

        Private _stream As ImageCollectionStreamer

        Public Sub New()
            Images = New ImageCollectionImages(Me)
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Images As ImageCollectionImages
        Public Property ImageSize As Size = New Size(16, 16)

        Public Property ImageStream As ImageCollectionStreamer
            Get
                Return _stream
            End Get
            Set(value As ImageCollectionStreamer)
                _stream = value
                If value IsNot Nothing Then
                    For Each img In value.Images
                        Images.Add(img)
                    Next
                End If
            End Set
        End Property

        Friend Function Placeholder() As Image
            Return New Bitmap(Math.Max(1, ImageSize.Width), Math.Max(1, ImageSize.Height))
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public MustInherit Class BaseToolTipItem
        Public Property Text As String = ""
    End Class

    Public Class ToolTipItem
        Inherits BaseToolTipItem
        Public Property LeftIndent As Integer
    End Class

    Public Class ToolTipTitleItem
        Inherits BaseToolTipItem
    End Class

    Public Class ToolTipSeparatorItem
        Inherits BaseToolTipItem
    End Class

    ''' <summary>A tooltip of several parts; shown as its joined text.</summary>
    Public Class SuperToolTip
        Public ReadOnly Property Items As New List(Of BaseToolTipItem)
        Public Overrides Function ToString() As String
            Return String.Join(Environment.NewLine, Items.Where(Function(i) Not String.IsNullOrEmpty(i.Text)).Select(Function(i) i.Text))
        End Function
    End Class

    ''' <summary>A small "please wait" window that shows itself when made; Close takes it away.</summary>
    Public Class WaitDialogForm
        Inherits Form

        Private ReadOnly _label As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}

        Public Sub New()
            Me.New("Loading Data. Please Wait...")
        End Sub
        Public Sub New(caption As String)
            Me.New(caption, "")
        End Sub
        Public Sub New(caption As String, title As String)
            FormBorderStyle = FormBorderStyle.FixedToolWindow
            StartPosition = FormStartPosition.CenterScreen
            ShowInTaskbar = False
            ControlBox = False
            TopMost = True
            ClientSize = New Size(260, 60)
            Text = title
            Controls.Add(_label)
            Me.Caption = caption
            Show()
            Refresh()
        End Sub

        Public Property Caption As String
            Get
                Return _label.Text
            End Get
            Set(value As String)
                _label.Text = value
                _label.Refresh()
            End Set
        End Property

        Public Sub SetCaption(newCaption As String)
            Caption = newCaption
        End Sub
    End Class

End Namespace
