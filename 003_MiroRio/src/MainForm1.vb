''' <summary>
''' Declares the MainForm1 class; this part adds no members.
''' </summary>
Public Class MainForm1

End Class
