''' <summary>
''' The "Category Master" window that the main menu's Sub Category item opens. Its callers only show it.
''' </summary>
Public Class Category
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        Text = "Category Master"
    End Sub
End Class
