' Stand-in for the vendor's licence database that SqlHelper reaches: it is not rebuilt and can't be
' reached, so every request is refused.
Public Class SqlHelper

    Private Shared Function Refused() As Exception
        Return New InvalidOperationException("The licence server can't be reached.")
    End Function

    Public Function GetOneRow(ByVal sql As String) As DataRow
        Throw Refused()
    End Function

    Public Function getOneValue(ByVal sql As String) As Object
        Throw Refused()
    End Function

    Public Function ExecuteNonQuery(ByVal sql As String) As Integer
        Throw Refused()
    End Function
End Class
