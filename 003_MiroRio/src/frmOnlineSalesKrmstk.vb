''' <summary>
''' The online-sales window that frmlock opens once the licence is verified.
''' </summary>
Public Class frmOnlineSalesKrmstk
    Inherits DevExpress.XtraEditors.XtraForm
End Class
