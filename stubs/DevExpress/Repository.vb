' Stand-in for DevExpress.XtraEditors.Repository: each editor's settings (Properties), also used alone as grid and bar editors.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask

Namespace DevExpress.XtraEditors.Repository

    Public Enum GridLookUpViewType
        [Default]
        GridView
        CardView
        BandedView
    End Enum

    ''' <summary>Editor settings; the designer brackets their changes with BeginInit/EndInit.</summary>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Private _initCount As Integer
        Private _readOnly As Boolean
        Private _borderStyle As BorderStyles

        ''' <summary>Raised when a setting the editor shows has changed (after EndInit, or at once outside it).</summary>
        Friend Event PropertiesChanged As EventHandler

        Public Event EditValueChanged As EventHandler
        Public Event KeyDown As KeyEventHandler
        Public Event KeyUp As KeyEventHandler
        Public Event KeyPress As KeyPressEventHandler
        Public Event Enter As EventHandler
        Public Event Leave As EventHandler

        Public Sub New()
            AddHandler Appearance.Changed, Sub() OnPropertiesChanged()
        End Sub

        Public Property Name As String = ""
        Public Property AutoHeight As Boolean = True
        Public Property AllowFocused As Boolean = True
        Public Property NullText As String = ""
        Public Property Tag As Object
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject
        Public ReadOnly Property AppearanceFocused As New AppearanceObject
        Public ReadOnly Property AppearanceReadOnly As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New Global.DevExpress.LookAndFeel.UserLookAndFeel

        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property BorderStyle As BorderStyles
            Get
                Return _borderStyle
            End Get
            Set(value As BorderStyles)
                _borderStyle = value
                OnPropertiesChanged()
            End Set
        End Property

        Protected ReadOnly Property IsLoading As Boolean
            Get
                Return _initCount > 0
            End Get
        End Property

        Protected Sub OnPropertiesChanged()
            If _initCount = 0 Then RaiseEvent PropertiesChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initCount += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _initCount > 0 Then _initCount -= 1
            OnPropertiesChanged()
        End Sub

        ''' <summary>The text this editor shows for value.</summary>
        Public Overridable Function GetDisplayText(value As Object) As String
            If EditorValues.IsEmpty(value) Then Return ""
            Return value.ToString()
        End Function

        ''' <summary>A new editor control working with these settings (for a grid cell or a bar).</summary>
        Public Overridable Function CreateEditor() As Control
            Return New TextEdit(Me)
        End Function

        ' The editor that uses these settings (on a form, in a grid cell or a bar) raises their events.
        Public Sub RaiseEditValueChanged(sender As Object, e As EventArgs)
            RaiseEvent EditValueChanged(sender, e)
        End Sub
        Public Sub RaiseKeyDown(sender As Object, e As KeyEventArgs)
            RaiseEvent KeyDown(sender, e)
        End Sub
        Public Sub RaiseKeyUp(sender As Object, e As KeyEventArgs)
            RaiseEvent KeyUp(sender, e)
        End Sub
        Public Sub RaiseKeyPress(sender As Object, e As KeyPressEventArgs)
            RaiseEvent KeyPress(sender, e)
        End Sub
        Public Sub RaiseEnter(sender As Object, e As EventArgs)
            RaiseEvent Enter(sender, e)
        End Sub
        Public Sub RaiseLeave(sender As Object, e As EventArgs)
            RaiseEvent Leave(sender, e)
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem

        Private _passwordChar As Char
        Private _casing As CharacterCasing = CharacterCasing.Normal
        Private _maxLength As Integer

        Public ReadOnly Property Mask As New MaskProperties
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property EditFormat As New FormatInfo
        Public Property NullValuePrompt As String = ""
        Public Property NullValuePromptShowForEmptyValue As Boolean
        Public Property EditValueChangedFiringMode As EditValueChangedFiringMode
        Public Property EditValueChangedDelay As Integer
        Public Property ValidateOnEnterKey As Boolean

        Public Property PasswordChar As Char
            Get
                Return _passwordChar
            End Get
            Set(value As Char)
                _passwordChar = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property CharacterCasing As CharacterCasing
            Get
                Return _casing
            End Get
            Set(value As CharacterCasing)
                _casing = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property MaxLength As Integer
            Get
                Return _maxLength
            End Get
            Set(value As Integer)
                _maxLength = value
                OnPropertiesChanged()
            End Set
        End Property

        ''' <summary>True when typed text is a number (a numeric mask).</summary>
        Public ReadOnly Property IsNumericMask As Boolean
            Get
                Return Mask.MaskType = MaskType.Numeric
            End Get
        End Property

        ''' <summary>True when the mask formats the value shown (it then comes before a grid column's display format).</summary>
        Public ReadOnly Property MaskIsDisplayFormat As Boolean
            Get
                Return Mask.UseMaskAsDisplayFormat AndAlso Not String.IsNullOrEmpty(Mask.EditMask) AndAlso
                       (Mask.MaskType = MaskType.Numeric OrElse Mask.MaskType = MaskType.DateTime OrElse Mask.MaskType = MaskType.DateTimeAdvancingCaret)
            End Get
        End Property

        ''' <summary>The value as text: through the mask when it is the display format, else the display format.</summary>
        Public Overrides Function GetDisplayText(value As Object) As String
            If EditorValues.IsEmpty(value) Then Return ""
            If MaskIsDisplayFormat Then
                ' The mask "P" shows the value as it is with a percent sign (5 is "5.00 %"), where .NET's P format multiplies by 100.
                If IsNumericMask AndAlso Mask.EditMask.StartsWith("P", StringComparison.Ordinal) AndAlso IsNumeric(value) Then value = CDec(value) / 100D
                Return FormatInfo.FormatValue(value, Mask.EditMask)
            End If
            If Not String.IsNullOrEmpty(DisplayFormat.FormatString) Then Return FormatInfo.FormatValue(value, DisplayFormat.FormatString)
            Return value.ToString()
        End Function

        ''' <summary>The value typed text stands for: a Decimal under a numeric mask (Nothing when empty), else the text.</summary>
        Public Overridable Function ParseEditText(text As String) As Object
            If Not IsNumericMask Then Return text
            Dim t = If(text, "").Replace("%", "").Trim()
            If t = "" Then Return Nothing
            Dim d As Decimal
            If Not Decimal.TryParse(t, Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, d) Then Return text
            ' The mask "p" shows the value times 100, so what is typed is a hundredth of the value; "P" keeps it as typed.
            If Mask.EditMask.StartsWith("p", StringComparison.Ordinal) Then d /= 100D
            Return d
        End Function
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
        Public Property ScrollBars As ScrollBars = ScrollBars.Vertical
        Public Property WordWrap As Boolean = True
        Public Overrides Function CreateEditor() As Control
            Return New MemoEdit(Me)
        End Function
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit

        Private _textEditStyle As TextEditStyles

        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event ButtonPressed As ButtonPressedEventHandler

        Public Sub New()
            AddHandler Buttons.CollectionChanged, Sub() OnPropertiesChanged()
        End Sub

        Public ReadOnly Property Buttons As New EditorButtonCollection

        Public Property TextEditStyle As TextEditStyles
            Get
                Return _textEditStyle
            End Get
            Set(value As TextEditStyles)
                _textEditStyle = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Sub RaiseButtonClick(sender As Object, e As ButtonPressedEventArgs)
            RaiseEvent ButtonClick(sender, e)
        End Sub
        Public Sub RaiseButtonPressed(sender As Object, e As ButtonPressedEventArgs)
            RaiseEvent ButtonPressed(sender, e)
        End Sub

        Public Overrides Function CreateEditor() As Control
            Return New ButtonEdit(Me)
        End Function
    End Class

    ''' <summary>Settings of editors with a drop-down part.</summary>
    Public Class RepositoryItemPopupBase
        Inherits RepositoryItemButtonEdit

        Public Event QueryPopUp As CancelEventHandler
        Public Event Popup As EventHandler
        Public Event QueryCloseUp As CancelEventHandler
        Public Event CloseUp As CloseUpEventHandler
        Public Event Closed As EventHandler

        Public Property CloseUpKey As KeyShortcut = New KeyShortcut(Keys.F4)
        Public Property PopupBorderStyle As PopupBorderStyles
        Public Property PopupResizeMode As ResizeMode
        Public Property PopupSizeable As Boolean = True
        Public Property PopupFormSize As Size
        Public Property ImmediatePopup As Boolean
        Public Property ShowPopupCloseButton As Boolean = True

        Public Sub RaiseQueryPopUp(sender As Object, e As CancelEventArgs)
            RaiseEvent QueryPopUp(sender, e)
        End Sub
        Public Sub RaisePopup(sender As Object, e As EventArgs)
            RaiseEvent Popup(sender, e)
        End Sub
        Public Sub RaiseQueryCloseUp(sender As Object, e As CancelEventArgs)
            RaiseEvent QueryCloseUp(sender, e)
        End Sub
        Public Sub RaiseCloseUp(sender As Object, e As CloseUpEventArgs)
            RaiseEvent CloseUp(sender, e)
        End Sub
        Public Sub RaiseClosed(sender As Object, e As EventArgs)
            RaiseEvent Closed(sender, e)
        End Sub
    End Class

    Public Class RepositoryItemPopupContainerEdit
        Inherits RepositoryItemPopupBase
        Public Property PopupControl As PopupContainerControl
        Public Overrides Function CreateEditor() As Control
            Return New PopupContainerEdit(Me)
        End Function
    End Class

    ''' <summary>
    ''' This class makes no editor of its own, so a grid cell or bar gets the ButtonEdit that
    ''' RepositoryItemButtonEdit creates, carrying only the numeric mask set below. DevExpress drops
    ''' down a calculator for this editor.
    ''' </summary>
    Public Class RepositoryItemCalcEdit
        Inherits RepositoryItemPopupBase
        Public Sub New()
            Mask.MaskType = MaskType.Numeric
        End Sub
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemPopupBase

        Public Sub New()
            Me.New(New ComboBox().Items)
        End Sub
        Friend Sub New(items As ComboBox.ObjectCollection)
            Me.Items = items
        End Sub
        ''' <summary>The drop-down list; for an editor on a form, the ComboBox's own items.</summary>
        Public ReadOnly Property Items As ComboBox.ObjectCollection
        Public Overrides Function CreateEditor() As Control
            Return New ComboBoxEdit(Me)
        End Function
    End Class

    ''' <summary>
    ''' This class makes no editor of its own, so a grid cell or bar gets the ButtonEdit of
    ''' RepositoryItemButtonEdit, a single text box. DevExpress drops down a list with a check box
    ''' per item and joins the checked ones with SeparatorChar.
    ''' </summary>
    Public Class RepositoryItemCheckedComboBoxEdit
        Inherits RepositoryItemPopupBase
        Public Property SeparatorChar As Char = ","c
    End Class

    ''' <summary>An image combo box's settings: its items (text, value, image).</summary>
    Public Class RepositoryItemImageComboBox
        Inherits RepositoryItemPopupBase

        Public Sub New()
            AddHandler Items.CollectionChanged, Sub() OnPropertiesChanged()
        End Sub

        Public ReadOnly Property Items As New ImageComboBoxItemCollection
        Public Property SmallImages As Object
        Public Property LargeImages As Object
        Public Property HighlightedItemStyle As HighlightStyle
        Public Property DropDownRows As Integer = 7

        Public Overrides Function GetDisplayText(value As Object) As String
            Dim item = Items.GetItem(value)
            If item IsNot Nothing Then Return item.Description
            Return MyBase.GetDisplayText(value)
        End Function

        Public Overrides Function CreateEditor() As Control
            Return New ImageComboBoxEdit(Me)
        End Function
    End Class

    ''' <summary>Settings of editors that pick a row of a data source: the value is the ValueMember field of
    ''' the row, the text its DisplayMember field.</summary>
    Public Class RepositoryItemLookUpEditBase
        Inherits RepositoryItemPopupBase

        Private _dataSource As Object
        Private _displayMember As String = ""
        Private _valueMember As String = ""
        Private _boundList As IBindingList

        ''' <summary>Raised when the rows of the data source change.</summary>
        Friend Event DataChanged As EventHandler

        Public Property BestFitMode As BestFitMode
        Public Property DropDownRows As Integer = 7

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                If _boundList IsNot Nothing Then RemoveHandler _boundList.ListChanged, AddressOf OnListChanged
                _dataSource = value
                _boundList = TryCast(If(value Is Nothing, Nothing, ListBindingHelper.GetList(value)), IBindingList)
                If _boundList IsNot Nothing Then AddHandler _boundList.ListChanged, AddressOf OnListChanged
                OnPropertiesChanged()
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return _displayMember
            End Get
            Set(value As String)
                _displayMember = If(value, "")
                OnPropertiesChanged()
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return _valueMember
            End Get
            Set(value As String)
                _valueMember = If(value, "")
                OnPropertiesChanged()
            End Set
        End Property

        Private Sub OnListChanged(sender As Object, e As ListChangedEventArgs)
            RaiseEvent DataChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>The rows of the data source (DataRowView for a DataTable or DataView).</summary>
        Public Function GetRows() As IList
            If _dataSource Is Nothing Then Return New List(Of Object)
            Dim list = ListBindingHelper.GetList(_dataSource)
            If TypeOf list Is IList Then Return DirectCast(list, IList)
            If TypeOf list Is IEnumerable Then Return DirectCast(list, IEnumerable).Cast(Of Object).ToList()
            Return New List(Of Object)
        End Function

        ''' <summary>The value of field in row (the row itself when field is empty).</summary>
        Public Function GetRowValue(row As Object, fieldName As String) As Object
            If row Is Nothing Then Return Nothing
            If String.IsNullOrEmpty(fieldName) Then Return row
            Dim drv = TryCast(row, DataRowView)
            If drv IsNot Nothing Then
                If drv.Row.Table.Columns.Contains(fieldName) Then Return drv(fieldName)
                Return Nothing
            End If
            Dim dr = TryCast(row, DataRow)
            If dr IsNot Nothing Then Return If(dr.Table.Columns.Contains(fieldName), dr(fieldName), Nothing)
            Dim prop = TypeDescriptor.GetProperties(row).Find(fieldName, True)
            Return If(prop Is Nothing, Nothing, prop.GetValue(row))
        End Function

        Public Function GetKeyValue(row As Object) As Object
            Return GetRowValue(row, ValueMember)
        End Function

        Public Function GetRowDisplayText(row As Object) As String
            Dim field = If(DisplayMember <> "", DisplayMember, ValueMember)
            Dim v = GetRowValue(row, field)
            Return If(EditorValues.IsEmpty(v), "", v.ToString())
        End Function

        ''' <summary>The row whose ValueMember field equals keyValue, or Nothing.</summary>
        Public Function GetDataSourceRowByKeyValue(keyValue As Object) As Object
            If EditorValues.IsEmpty(keyValue) Then Return Nothing
            For Each row In GetRows()
                If EditorValues.AreEqual(GetKeyValue(row), keyValue) Then Return row
            Next
            Return Nothing
        End Function

        Public Function GetDataSourceValue(fieldName As String, rowIndex As Integer) As Object
            Dim rows = GetRows()
            If rowIndex < 0 OrElse rowIndex >= rows.Count Then Return Nothing
            Return GetRowValue(rows(rowIndex), fieldName)
        End Function

        ''' <summary>The key of the first row whose display text is text (ignoring case), or Nothing.</summary>
        Public Function GetKeyValueByDisplayText(text As String) As Object
            For Each row In GetRows()
                If String.Equals(GetRowDisplayText(row), text, StringComparison.OrdinalIgnoreCase) Then Return GetKeyValue(row)
            Next
            Return Nothing
        End Function

        Public Overrides Function GetDisplayText(value As Object) As String
            Dim row = GetDataSourceRowByKeyValue(value)
            If row IsNot Nothing Then Return GetRowDisplayText(row)
            Return ""
        End Function

        ''' <summary>A LookUpEdit over the same rows whose events are raised as this item's.</summary>
        Public Overrides Function CreateEditor() As Control
            Dim ed As New LookUpEdit
            ed.Properties.ValueMember = ValueMember
            ed.Properties.DisplayMember = DisplayMember
            ed.Properties.DataSource = DataSource
            ed.Properties.TextEditStyle = TextEditStyle
            AddHandler ed.EditValueChanged, Sub(s, e) RaiseEditValueChanged(s, e)
            AddHandler ed.KeyDown, Sub(s, e) RaiseKeyDown(s, e)
            AddHandler ed.KeyUp, Sub(s, e) RaiseKeyUp(s, e)
            Return ed
        End Function
    End Class

    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemLookUpEditBase

        Public Sub New()
            AddHandler AppearanceDropDown.Changed, Sub() OnPropertiesChanged()
        End Sub

        Public ReadOnly Property Columns As New LookUpColumnInfoCollection
        Public ReadOnly Property AppearanceDropDown As New AppearanceObject
        Public Property AutoSearchColumnIndex As Integer
        Public Property DropDownItemHeight As Integer
        Public Property SearchMode As SearchMode
        Public Property ShowFooter As Boolean = True
        Public Property ShowHeader As Boolean = True

        Public Overrides Function CreateEditor() As Control
            Return New LookUpEdit(Me)
        End Function
    End Class

    Public Class RepositoryItemSearchLookUpEdit
        Inherits RepositoryItemLookUpEditBase
        ''' <summary>
        ''' The View is kept, but nothing here builds a grid from it. The editor that CreateEditor
        ''' of the base class makes is a plain LookUpEdit, whereas DevExpress drops down this grid
        ''' view with a search box above its rows.
        ''' </summary>
        Public Property View As XtraGrid.Views.Grid.GridView
        Public Property ViewType As GridLookUpViewType
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemPopupBase

        Public Sub New()
            CalendarTimeProperties = New RepositoryItemTimeEdit
        End Sub

        ''' <summary>Settings of the time part of the calendar.</summary>
        Public ReadOnly Property CalendarTimeProperties As RepositoryItemTimeEdit

        ''' <summary>The .NET format the date is shown in.</summary>
        Public Function DateFormat() As String
            If Mask.UseMaskAsDisplayFormat AndAlso Mask.EditMask <> "" AndAlso Mask.EditMask.Length > 1 Then Return Mask.EditMask
            If DisplayFormat.FormatString <> "" Then Return DisplayFormat.FormatString.Replace("{0:", "").Replace("}", "")
            If Mask.EditMask <> "" AndAlso Mask.EditMask.Length > 1 Then Return Mask.EditMask
            ' With no mask or display format set, this stub shows dd/MM/yyyy whatever the culture.
            ' DevExpress falls back to the current culture's short date pattern.
            Return "dd/MM/yyyy"
        End Function

        Public Overrides Function GetDisplayText(value As Object) As String
            If EditorValues.IsEmpty(value) Then Return ""
            If TypeOf value Is Date Then Return DirectCast(value, Date).ToString(DateFormat())
            Return value.ToString()
        End Function

        Public Overrides Function CreateEditor() As Control
            Return New DateEdit(Me)
        End Function
    End Class

    ''' <summary>
    ''' This class adds nothing, so a grid cell or bar gets the ButtonEdit of
    ''' RepositoryItemButtonEdit. DevExpress edits a time of day here, with spin buttons and a time
    ''' mask.
    ''' </summary>
    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemPopupBase
    End Class

    ''' <summary>Check box settings: the values that stand for checked, unchecked and grayed.</summary>
    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        Private _caption As String = ""

        Public Property ValueChecked As Object = True
        Public Property ValueUnchecked As Object = False
        Public Property ValueGrayed As Object
        Public Property NullStyle As StyleIndeterminate
        Public Property AllowGrayed As Boolean

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                OnPropertiesChanged()
            End Set
        End Property

        ''' <summary>True when value stands for checked.</summary>
        Public Function IsChecked(value As Object) As Boolean
            ' ValueGrayed and AllowGrayed play no part here: any value other than the checked one
            ' counts as unchecked. DevExpress shows ValueGrayed as the third, grayed state when
            ' AllowGrayed is on.
            If EditorValues.AreEqual(value, ValueChecked) Then Return True
            If TypeOf value Is Boolean AndAlso TypeOf ValueChecked Is Boolean Then Return CBool(value) = CBool(ValueChecked)
            Return False
        End Function

        Public Overrides Function GetDisplayText(value As Object) As String
            Return If(IsChecked(value), "Checked", "Unchecked")
        End Function

        Public Overrides Function CreateEditor() As Control
            Return New CheckEdit(Me)
        End Function
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem

        Public Sub New()
            AddHandler Items.CollectionChanged, Sub() OnPropertiesChanged()
        End Sub

        Public ReadOnly Property Items As New RadioGroupItemCollection
        Public Property Columns As Integer

        Public Overrides Function CreateEditor() As Control
            Return New RadioGroup(Me)
        End Function

        Public Overrides Function GetDisplayText(value As Object) As String
            Dim i = Items.GetItemIndexByValue(value)
            Return If(i >= 0, Items(i).Description, MyBase.GetDisplayText(value))
        End Function
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit
        Public Property MinValue As Decimal
        Public Property MaxValue As Decimal
        Public Property Increment As Decimal = 1D
        Public Property IsFloatValue As Boolean = True
        Public Overrides Function CreateEditor() As Control
            Return New SpinEdit(Me)
        End Function
    End Class

    ''' <summary>
    ''' This class has no CreateEditor of its own, so a grid cell or bar gets the TextEdit of
    ''' RepositoryItem, which shows the value as text. DevExpress shows the picture itself, laid out
    ''' by SizeMode.
    ''' </summary>
    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem

        Private _sizeMode As PictureSizeMode

        Public Property SizeMode As PictureSizeMode
            Get
                Return _sizeMode
            End Get
            Set(value As PictureSizeMode)
                _sizeMode = value
                OnPropertiesChanged()
            End Set
        End Property
    End Class

    ''' <summary>
    ''' This class has no CreateEditor of its own, so a grid cell or bar gets the TextEdit of
    ''' RepositoryItem, which shows the number as text. DevExpress draws a bar filled in proportion
    ''' to the value between Minimum and Maximum.
    ''' </summary>
    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem
        Public Property Minimum As Integer
        Public Property Maximum As Integer = 100
        Public Property [Step] As Integer = 10
        Public Property ShowTitle As Boolean
    End Class

End Namespace
