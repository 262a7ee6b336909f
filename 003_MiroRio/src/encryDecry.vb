''' <summary>
''' Reads the licence values (activation code, register date) that the vendor encrypts. The
''' vendor's cipher and key are not part of this code, so no value is decrypted: each reads as
''' empty, and the licence check that rests on it refuses.
''' </summary>
Public Class encryDecry
    Public Function deCry(ByVal value As String) As String
        Return String.Empty
    End Function
End Class
