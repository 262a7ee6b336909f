''' <summary>
''' The "Tax Master" window that the main menu's Tax and Tax Header items opens. Its callers only show it.
''' </summary>
Public Class frmM_Taxmaster
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        Text = "Tax Master"
    End Sub
End Class
