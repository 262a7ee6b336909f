''' <summary>
''' Keeps a message string and a boolean status in public shared fields and wraps each one in a
''' private instance property. Every instance, and any outside code, therefore reads and writes the
''' same two values. The class also owns an eventlogs instance.
''' </summary>
Public Class WebCrmLevel
    Private eLog As New eventlogs
    Private errMsg As String
    Private Rest_id As String
    Public Shared R_Msgstring As String
    Private Property _Msgstring As String
        Get
            Return R_Msgstring
        End Get
        Set(ByVal value As String)
            R_Msgstring = value
        End Set
    End Property

    Public Shared R_BooleanStatus As Boolean
    Private Property _BooleanStatus As Boolean
        Get
            Return R_BooleanStatus
        End Get
        Set(ByVal value As Boolean)
            R_BooleanStatus = value
        End Set
    End Property

End Class
