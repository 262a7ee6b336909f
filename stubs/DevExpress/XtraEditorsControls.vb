' Stand-in for DevExpress.XtraEditors.Controls and DevExpress.XtraEditors.Mask: editor buttons, items, lookup columns, enums, event args, masks.
Imports System.Collections.ObjectModel
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors.Controls

    ''' <summary>
    ''' Holds editor settings, buttons, list entries, lookup columns, event data and mask options;
    ''' the members hold values, and the logic is in the collections, the value matching and the
    ''' button text. NotifyingCollection raises CollectionChanged after every insert, remove,
    ''' replace and clear, while AddRange adds straight to Items and raises it once per batch, or
    ''' not at all for Nothing. Lookup columns are found by field name ignoring case, giving the
    ''' first match or Nothing. Image combo items and radio items are matched by value through
    ''' EditorValues.AreEqual. That method treats Nothing and DBNull as equal to each other, then
    ''' tries Equals. Next it compares non-string numbers as Decimal, so 1 equals 1.0D, and finally
    ''' it compares ToString text ordinally, so 1 equals "1". EditorButton.DisplayText shows the
    ''' caption, or a symbol for the button kind when the caption is empty.
    ''' </summary>
    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
        Flat
        HotFlat
        UltraFlat
        Style3D
        Office2003
    End Enum

    Public Enum ButtonPredefines
        Glyph
        Combo
        Ellipsis
        Delete
        OK
        Plus
        Minus
        Redo
        Undo
        Down
        Up
        Left
        Right
        Search
        Clear
    End Enum

    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum

    Public Enum PopupBorderStyles
        [Default]
        Simple
        Flat
        Style3D
        NoBorder
    End Enum

    Public Enum BestFitMode
        None
        BestFit
        BestFitResizePopup
    End Enum

    Public Enum ResizeMode
        [Default]
        FrameResize
        LiveResize
    End Enum

    Public Enum SearchMode
        OnlyInPopup
        AutoComplete
        AutoFilter
    End Enum

    Public Enum EditValueChangedFiringMode
        [Default]
        Buffered
    End Enum

    Public Enum StyleIndeterminate
        Grayed
        Unchecked
        Inactive
    End Enum

    Public Enum PictureSizeMode
        Clip
        Stretch
        Zoom
        StretchHorizontal
        StretchVertical
        Squeeze
    End Enum

    Public Enum ExceptionMode
        [Default]
        DisplayError
        ThrowException
        NoAction
        Ignore
    End Enum

    ''' <summary>A list whose owner hears of every change (to redraw its buttons or items).</summary>
    Public Class NotifyingCollection(Of T)
        Inherits Collection(Of T)

        Public Event CollectionChanged As EventHandler

        Public Sub AddRange(range As IEnumerable(Of T))
            If range Is Nothing Then Return
            For Each i In range
                Items.Add(i)
            Next
            OnChanged()
        End Sub

        Protected Sub OnChanged()
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            OnChanged()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            OnChanged()
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As T)
            MyBase.SetItem(index, item)
            OnChanged()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            OnChanged()
        End Sub
    End Class

    Public Class EditorButton
        Public Sub New()
            Me.New(ButtonPredefines.Ellipsis)
        End Sub
        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
        Public Sub New(kind As ButtonPredefines, caption As String)
            Me.Kind = kind
            Me.Caption = caption
        End Sub
        Public Property Kind As ButtonPredefines
        Public Property Caption As String = ""
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property Tag As Object
        Public Property ToolTip As String = ""
        Public Property Image As Image

        ''' <summary>The text a WinForms button shows for this kind.</summary>
        Friend Function DisplayText() As String
            If Not String.IsNullOrEmpty(Caption) Then Return Caption
            Select Case Kind
                Case ButtonPredefines.Combo, ButtonPredefines.Down : Return "▼"
                Case ButtonPredefines.Up : Return "▲"
                Case ButtonPredefines.Left : Return "◄"
                Case ButtonPredefines.Right : Return "►"
                Case ButtonPredefines.Plus : Return "+"
                Case ButtonPredefines.Minus : Return "-"
                Case ButtonPredefines.Delete, ButtonPredefines.Clear : Return "×"
                Case ButtonPredefines.OK : Return "OK"
                Case ButtonPredefines.Search : Return "?"
                Case ButtonPredefines.Glyph : Return ""
                Case Else : Return "..."
            End Select
        End Function
    End Class

    Public Class EditorButtonCollection
        Inherits NotifyingCollection(Of EditorButton)
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As EditorButton
    End Class
    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)

    Public Enum PopupCloseMode
        Normal
        Cancel
        Immediate
        ButtonClick
        CloseUpKey
    End Enum

    Public Class CloseUpEventArgs
        Inherits EventArgs
        Public Sub New(value As Object)
            Me.New(value, True)
        End Sub
        Public Sub New(value As Object, acceptValue As Boolean)
            Me.New(value, acceptValue, PopupCloseMode.Normal)
        End Sub
        Public Sub New(value As Object, acceptValue As Boolean, closeMode As PopupCloseMode)
            Me.Value = value
            Me.AcceptValue = acceptValue
            Me.CloseMode = closeMode
        End Sub
        Public Property Value As Object
        Public Property AcceptValue As Boolean
        Public ReadOnly Property CloseMode As PopupCloseMode
    End Class
    Public Delegate Sub CloseUpEventHandler(sender As Object, e As CloseUpEventArgs)

    ''' <summary>A column of a lookup's drop-down list.</summary>
    Public Class LookUpColumnInfo
        Public Sub New()
        End Sub
        Public Sub New(fieldName As String)
            Me.New(fieldName, fieldName)
        End Sub
        Public Sub New(fieldName As String, caption As String)
            Me.FieldName = fieldName
            Me.Caption = caption
        End Sub
        Public Sub New(fieldName As String, width As Integer)
            Me.New(fieldName, fieldName)
            Me.Width = width
        End Sub
        Public Sub New(fieldName As String, width As Integer, caption As String)
            Me.New(fieldName, caption)
            Me.Width = width
        End Sub
        Public Sub New(fieldName As String, caption As String, width As Integer)
            Me.New(fieldName, caption)
            Me.Width = width
        End Sub
        Public Sub New(fieldName As String, caption As String, width As Integer, formatType As FormatType,
                       formatString As String, visible As Boolean, alignment As HorzAlignment)
            Me.New(fieldName, caption, width)
            Me.FormatType = formatType
            Me.FormatString = formatString
            Me.Visible = visible
            Me.Alignment = alignment
        End Sub
        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Property Width As Integer = 20
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""
        Public Property Visible As Boolean = True
        Public Property Alignment As HorzAlignment
    End Class

    Public Class LookUpColumnInfoCollection
        Inherits NotifyingCollection(Of LookUpColumnInfo)
        Default Public Overloads ReadOnly Property Item(fieldName As String) As LookUpColumnInfo
            Get
                Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

    ''' <summary>An entry of an image combo box: the text shown, the value it stands for and its image.</summary>
    Public Class ImageComboBoxItem
        Public Sub New()
            Me.New("", Nothing, -1)
        End Sub
        Public Sub New(description As String)
            Me.New(description, description, -1)
        End Sub
        Public Sub New(description As String, value As Object)
            Me.New(description, value, -1)
        End Sub
        Public Sub New(description As String, value As Object, imageIndex As Integer)
            Me.Description = description
            Me.Value = value
            Me.ImageIndex = imageIndex
        End Sub
        Public Property Description As String
        Public Property Value As Object
        Public Property ImageIndex As Integer
        Public Overrides Function ToString() As String
            Return If(Description, If(Value Is Nothing, "", Value.ToString()))
        End Function
    End Class

    Public Class ImageComboBoxItemCollection
        Inherits NotifyingCollection(Of ImageComboBoxItem)
        ''' <summary>Adds an item for value, described by its own text.</summary>
        Public Overloads Sub Add(value As Object)
            If TypeOf value Is ImageComboBoxItem Then
                MyBase.Add(DirectCast(value, ImageComboBoxItem))
            Else
                MyBase.Add(New ImageComboBoxItem(If(value Is Nothing, "", value.ToString()), value))
            End If
        End Sub
        Public Function GetItem(value As Object) As ImageComboBoxItem
            Return Me.FirstOrDefault(Function(i) EditorValues.AreEqual(i.Value, value))
        End Function
    End Class

    ''' <summary>A choice of a radio group: the value it stands for and its text.</summary>
    Public Class RadioGroupItem
        Public Sub New()
            Me.New(Nothing, "")
        End Sub
        Public Sub New(value As Object, description As String)
            Me.Value = value
            Me.Description = description
        End Sub
        Public Sub New(value As Object, description As String, enabled As Boolean)
            Me.New(value, description)
            Me.Enabled = enabled
        End Sub
        Public Property Value As Object
        Public Property Description As String
        Public Property Enabled As Boolean = True
        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class

    Public Class RadioGroupItemCollection
        Inherits NotifyingCollection(Of RadioGroupItem)
        Public Function GetItemIndexByValue(value As Object) As Integer
            For i = 0 To Count - 1
                If EditorValues.AreEqual(Me(i).Value, value) Then Return i
            Next
            Return -1
        End Function
    End Class

    ''' <summary>An entry of an image list box.</summary>
    Public Class ImageListBoxItem
        Public Sub New()
        End Sub
        Public Sub New(value As Object)
            Me.Value = value
        End Sub
        Public Sub New(value As Object, imageIndex As Integer)
            Me.Value = value
            Me.ImageIndex = imageIndex
        End Sub
        Public Property Value As Object
        Public Property ImageIndex As Integer = -1
        Public Property Description As String
        Public Overrides Function ToString() As String
            If Not String.IsNullOrEmpty(Description) Then Return Description
            Return If(Value Is Nothing, "", Value.ToString())
        End Function
    End Class

    Public Class ImageListBoxItemCollection
        Inherits NotifyingCollection(Of ImageListBoxItem)
    End Class

    ''' <summary>How editor values are compared: equal objects, or the same text (1 and "1", "A" and "A"c).</summary>
    Public NotInheritable Class EditorValues
        Private Sub New()
        End Sub
        Public Shared Function IsEmpty(value As Object) As Boolean
            Return value Is Nothing OrElse IsDBNull(value)
        End Function
        Public Shared Function AreEqual(a As Object, b As Object) As Boolean
            If IsEmpty(a) OrElse IsEmpty(b) Then Return IsEmpty(a) AndAlso IsEmpty(b)
            If a.Equals(b) Then Return True
            If IsNumeric(a) AndAlso IsNumeric(b) AndAlso Not TypeOf a Is String AndAlso Not TypeOf b Is String Then
                Return CDec(a) = CDec(b)
            End If
            Return String.Equals(a.ToString(), b.ToString(), StringComparison.Ordinal)
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Mask

    Public Enum MaskType
        None
        DateTime
        DateTimeAdvancingCaret
        Numeric
        RegEx
        Regular
        Simple
        Custom
    End Enum

    ''' <summary>What an editor accepts and, with UseMaskAsDisplayFormat, how it shows its value.</summary>
    Public Class MaskProperties
        Public Property EditMask As String = ""
        Public Property MaskType As MaskType
        Public Property BeepOnError As Boolean
        Public Property UseMaskAsDisplayFormat As Boolean
        Public Property IgnoreMaskBlank As Boolean = True
        Public Property SaveLiteral As Boolean = True
        Public Property ShowPlaceHolders As Boolean = True
        Public Property PlaceHolder As Char = "_"c
    End Class

End Namespace
