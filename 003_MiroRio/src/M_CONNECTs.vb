''' <summary>
''' The lock screen's database link; frmlock creates it and calls no member of it.
''' </summary>
Public Class M_CONNECTs
End Class
