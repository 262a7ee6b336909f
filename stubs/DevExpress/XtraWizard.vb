' Stand-in for DevExpress.XtraWizard: pages shown one at a time with Back, Next, Cancel and Finish.
Namespace DevExpress.XtraWizard

    Public Class BaseWizardPage
        Inherits Panel
        Public Sub New()
            Visible = False
            Dock = DockStyle.Fill
        End Sub
    End Class

    Public Class WizardPage
        Inherits BaseWizardPage
        ''' <summary>
        ''' The description is only stored and nothing draws it, unlike DevExpress, where an
        ''' interior wizard page shows it under its title in the page header.
        ''' </summary>
        Public Property DescriptionText As String
    End Class

    Public Class WelcomeWizardPage
        Inherits BaseWizardPage
        ''' <summary>
        ''' The introduction text is only stored here, while DevExpress shows it on the welcome page
        ''' itself.
        ''' </summary>
        Public Property IntroductionText As String
    End Class

    Public Class CompletionWizardPage
        Inherits BaseWizardPage
        ''' <summary>
        ''' The finish text is only stored here, while DevExpress shows it on the completion page.
        ''' </summary>
        Public Property FinishText As String
    End Class

    Public Class WizardCommandButtonClickEventArgs
        Inherits EventArgs
        Public Sub New(page As BaseWizardPage)
            Me.Page = page
        End Sub
        Public ReadOnly Property Page As BaseWizardPage
        Public Property Handled As Boolean
    End Class
    Public Delegate Sub WizardCommandButtonClickEventHandler(sender As Object, e As WizardCommandButtonClickEventArgs)

    Public Enum Direction
        Forward
        Backward
    End Enum

    Public Class WizardPageChangingEventArgs
        Inherits EventArgs
        Public Sub New(prevPage As BaseWizardPage, page As BaseWizardPage, direction As Direction)
            Me.PrevPage = prevPage
            Me.Page = page
            Me.Direction = direction
        End Sub
        Public ReadOnly Property PrevPage As BaseWizardPage
        Public Property Page As BaseWizardPage
        Public ReadOnly Property Direction As Direction
        Public Property Cancel As Boolean
    End Class
    Public Delegate Sub WizardPageChangingEventHandler(sender As Object, e As WizardPageChangingEventArgs)

    Public Class WizardAppearanceCollection
        Public ReadOnly Property PageTitle As New DevExpress.Utils.AppearanceObject
    End Class

    Public Class WizardControl
        Inherits Panel
        Implements ISupportInitialize

        Public ReadOnly Property Pages As New List(Of BaseWizardPage)
        Public ReadOnly Property Appearance As New WizardAppearanceCollection
        Public Property Image As Image
        Public ReadOnly BackButton As New Button With {.Text = "< Back"}
        Public ReadOnly NextButton As New Button With {.Text = "Next >"}
        Public ReadOnly CancelButton As New Button With {.Text = "Cancel"}
        Private ReadOnly title As New Label With {.Dock = DockStyle.Top, .Height = 24, .Font = New Font("Tahoma", 10.0!, FontStyle.Bold)}
        Private ReadOnly buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34, .FlowDirection = FlowDirection.RightToLeft}
        Private _selected As BaseWizardPage

        Public Event CancelClick As CancelEventHandler
        Public Event FinishClick As CancelEventHandler
        Public Event NextClick As WizardCommandButtonClickEventHandler
        Public Event PrevClick As WizardCommandButtonClickEventHandler
        Public Event SelectedPageChanging As WizardPageChangingEventHandler

        Public Sub New()
            AddHandler Appearance.PageTitle.Changed, Sub() Appearance.PageTitle.ApplyTo(title)
            buttons.Controls.AddRange(New Control() {CancelButton, NextButton, BackButton})
            Controls.Add(buttons)
            Controls.Add(title)
            AddHandler NextButton.Click, Sub() GoNext()
            AddHandler BackButton.Click, Sub() GoBack()
            AddHandler CancelButton.Click, Sub() RaiseEvent CancelClick(Me, New CancelEventArgs)
        End Sub

        Public Property SelectedPage As BaseWizardPage
            Get
                Return _selected
            End Get
            Set(value As BaseWizardPage)
                For Each p In Pages
                    p.Visible = p Is value
                Next
                _selected = value
                If value Is Nothing Then Return
                value.BringToFront()
                title.Text = value.Text
                Dim i = Pages.IndexOf(value)
                BackButton.Enabled = i > 0
                NextButton.Text = If(i = Pages.Count - 1, "Finish", "Next >")
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _selected Is Nothing AndAlso Pages.Count > 0 Then SelectedPage = Pages(0)
        End Sub

        Private Sub MoveTo(page As BaseWizardPage, dir As Direction)
            Dim e As New WizardPageChangingEventArgs(_selected, page, dir)
            RaiseEvent SelectedPageChanging(Me, e)
            If Not e.Cancel Then SelectedPage = e.Page
        End Sub

        Public Sub GoNext()
            Dim i = Pages.IndexOf(_selected)
            If i = Pages.Count - 1 Then
                RaiseEvent FinishClick(Me, New CancelEventArgs)
                Return
            End If
            Dim e As New WizardCommandButtonClickEventArgs(_selected)
            RaiseEvent NextClick(Me, e)
            If Not e.Handled Then MoveTo(Pages(i + 1), Direction.Forward)
        End Sub

        Public Sub GoBack()
            Dim i = Pages.IndexOf(_selected)
            If i <= 0 Then Return
            Dim e As New WizardCommandButtonClickEventArgs(_selected)
            RaiseEvent PrevClick(Me, e)
            If Not e.Handled Then MoveTo(Pages(i - 1), Direction.Backward)
        End Sub
    End Class

End Namespace
