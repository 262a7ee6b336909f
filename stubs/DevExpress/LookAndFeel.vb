' Stand-in for DevExpress.LookAndFeel and DevExpress.Skins: the skin and style names are kept, WinForms draws as usual.
Namespace DevExpress.LookAndFeel

    Public Enum LookAndFeelStyle
        Flat
        UltraFlat
    End Enum

    ''' <summary>A look a control asks for: a named skin or a style; the application-wide one is Default.</summary>
    Public Class UserLookAndFeel
        Private Shared ReadOnly _default As New UserLookAndFeel
        Private _skinName As String = SkinManagerNames.DefaultSkin
        Private _style As LookAndFeelStyle
        Private _useDefault As Boolean = True

        Public Event StyleChanged As EventHandler

        Public Shared ReadOnly Property [Default] As UserLookAndFeel
            Get
                Return _default
            End Get
        End Property

        Public Property SkinName As String
            Get
                Return _skinName
            End Get
            Set(value As String)
                If String.IsNullOrEmpty(value) Then value = SkinManagerNames.DefaultSkin
                If value = _skinName Then Return
                _skinName = value
                OnStyleChanged()
            End Set
        End Property

        Public Property Style As LookAndFeelStyle
            Get
                Return _style
            End Get
            Set(value As LookAndFeelStyle)
                _style = value
                OnStyleChanged()
            End Set
        End Property

        Public Property UseDefaultLookAndFeel As Boolean
            Get
                Return _useDefault
            End Get
            Set(value As Boolean)
                _useDefault = value
                OnStyleChanged()
            End Set
        End Property

        Friend Sub OnStyleChanged()
            RaiseEvent StyleChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    Public NotInheritable Class LookAndFeelHelper
        Private Sub New()
        End Sub
        ''' <summary>Tells everything that follows the default look that it changed.</summary>
        Public Shared Sub ForceDefaultLookAndFeelChanged()
            UserLookAndFeel.Default.OnStyleChanged()
        End Sub
    End Class

    ''' <summary>The skin names the stand-in offers (those the parts name, and the usual default).</summary>
    Friend NotInheritable Class SkinManagerNames
        Private Sub New()
        End Sub
        Public Const DefaultSkin As String = "DevExpress Style"
        Public Shared ReadOnly Names As String() = {"DevExpress Style", "DevExpress Dark Style", "Metropolis"}
    End Class

End Namespace

Namespace DevExpress.Skins

    Public NotInheritable Class SkinManager
        Private Sub New()
        End Sub
        ''' <summary>Lets form title bars take the skin; WinForms keeps drawing its own title bars.</summary>
        Public Shared Sub EnableFormSkins()
        End Sub
    End Class

End Namespace
