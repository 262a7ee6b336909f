' Stand-in for DevExpress.XtraTab: a WinForms TabControl whose pages are XtraTabPage.
Namespace DevExpress.XtraTab

    Public Class XtraTabPage
        Inherits TabPage
        Public Sub New()
            UseVisualStyleBackColor = True
        End Sub
        Public Sub New(text As String)
            MyBase.New(text)
        End Sub
        ''' <summary>
        ''' PageVisible is only stored here: setting it to False leaves the page and its tab on
        ''' screen, unlike DevExpress, where a page that is not visible has no tab.
        ''' </summary>
        Public Property PageVisible As Boolean = True
    End Class

    Public Class TabPageChangedEventArgs
        Inherits EventArgs
        Public Sub New(prevPage As XtraTabPage, page As XtraTabPage)
            Me.PrevPage = prevPage
            Me.Page = page
        End Sub
        Public ReadOnly Property PrevPage As XtraTabPage
        Public ReadOnly Property Page As XtraTabPage
    End Class
    Public Delegate Sub TabPageChangedEventHandler(sender As Object, e As TabPageChangedEventArgs)

    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Private _previous As XtraTabPage

        Public Event SelectedPageChanged As TabPageChangedEventHandler

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                SelectedTab = value
            End Set
        End Property

        Public Property SelectedTabPageIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(value As Integer)
                SelectedIndex = value
            End Set
        End Property

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            Dim page = SelectedTabPage
            RaiseEvent SelectedPageChanged(Me, New TabPageChangedEventArgs(_previous, page))
            _previous = page
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _previous = SelectedTabPage
        End Sub
    End Class

End Namespace
