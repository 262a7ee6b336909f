Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Management
Public Class Printing

    ''' <summary>
    ''' Add any further setup after InitializeComponent, which must stay first here.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

End Class
