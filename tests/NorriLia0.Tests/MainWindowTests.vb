Imports DevExpress.XtraBars
Imports NorriLia._0

''' <summary>002's main window after a login: its ribbon items open their screens.</summary>
Public Class MainWindowTests

    <Fact>
    Public Sub Every_ribbon_item_opens_its_screen()
        Install("1")
        Dim main = LogIn("admin", "admin")
        ' Screens other tests left open would not open again.
        MessagesOf(Sub()
                       For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x IsNot main AndAlso Not TypeOf x Is LoginScreen).ToList()
                           f.Close()
                       Next
                   End Sub)
        Dim silent As New List(Of String)
        Dim handlers = GetType(BarItem).GetField("ItemClickEvent", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        For Each item In main.RibbonControl.Items.OfType(Of BarButtonItem)().Where(Function(i) i.Enabled AndAlso handlers.GetValue(i) IsNot Nothing).ToList()
            Dim before = Application.OpenForms.Cast(Of Form).ToList()
            Dim dialogs As Integer = 0
            Dim shown = MessagesOf(Sub() WithDialogs(AddressOf item.PerformClick, Sub(f) dialogs += 1))
            Dim opened = Application.OpenForms.Cast(Of Form).Where(Function(f) Not before.Contains(f)).ToList()
            If dialogs = 0 AndAlso opened.Count = 0 AndAlso shown.Count = 0 Then silent.Add(item.Caption)
            For Each f In opened
                f.Close()
            Next
            Application.DoEvents()
        Next
        ' The backstage toggle, the second-monitor display and the backup open no screen of their own.
        Assert.Equal({"bmyposbtn", "DualScreen", "BackUp"}, silent)
    End Sub
End Class
