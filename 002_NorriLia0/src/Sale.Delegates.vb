' Gives the Sale form a delegate type for methods that take one string and return nothing.
Partial Public Class Sale
    Inherits DevExpress.XtraEditors.XtraForm

    Public Delegate Sub SetTextCallback(ByVal text As String)

End Class
