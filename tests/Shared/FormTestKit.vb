Imports System.Reflection
Imports Microsoft.Win32

' The forms share one UI thread's state (default instances, the registry), so tests run one at a time.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: the installer's registry values, the connection file beside the
''' program, and the message boxes a form shows (recorded and closed so the test goes on).
''' </summary>
Public Module FormTestKit

    Public ReadOnly ConnectionString As String = If(Environment.GetEnvironmentVariable("POS_TEST_CONN"),
        "Server=127.0.0.1;Port=3306;Database=posdb;User ID=pos;Password=pos;AllowUserVariables=true;ConvertZeroDateTime=true")

    Public ReadOnly LogDir As String = IO.Path.Combine(IO.Path.GetTempPath(), "pos-tests-log")

    ''' <summary>Sets HKCU\SOFTWARE\POSAPP as the installer does and writes M_CONNECT.dll.</summary>
    Public Sub Install(webId As String)
        IO.Directory.CreateDirectory(LogDir)
        Using key = Registry.CurrentUser.CreateSubKey("SOFTWARE\POSAPP")
            key.SetValue("LogPath", LogDir)
            key.SetValue("WebId", If(webId, ""))
            key.SetValue("Conn", ConnectionString)
        End Using
        ' Written only when it differs from the connection string.
        For Each folder In {Application.StartupPath, AppDomain.CurrentDomain.BaseDirectory}
            Dim file = IO.Path.Combine(folder, "M_CONNECT.dll")
            If Not IO.File.Exists(file) OrElse IO.File.ReadAllText(file).Trim() <> ConnectionString Then
                IO.File.WriteAllText(file, ConnectionString & Environment.NewLine)
            End If
        Next
    End Sub

    ''' <summary>
    ''' A form that ended the application (Application.Exit) leaves a quit behind that would end the
    ''' next dialog at once; a short-lived window's loop takes it up.
    ''' </summary>
    Private Sub TakeUpQuit()
        For i = 1 To 10
            Dim byTimer = False
            Using f As New Form With {.ShowInTaskbar = False}
                Using t As New Timer With {.Interval = 1}
                    AddHandler t.Tick, Sub()
                                           byTimer = True
                                           f.Close()
                                       End Sub
                    t.Start()
                    f.ShowDialog()
                End Using
            End Using
            If byTimer Then Exit For
        Next
    End Sub

    ''' <summary>Runs action and returns the text of each message box it showed, closing them (with answer, if given).</summary>
    Public Function MessagesOf(action As Action, Optional answer As DialogResult = DialogResult.None) As List(Of String)
        TakeUpQuit()
        Dim shown As New List(Of String)
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                        If f.GetType().Name = "MessageBoxForm" Then
                            Dim field = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                            shown.Add(CStr(field.GetValue(f)))
                            If answer <> DialogResult.None Then f.DialogResult = answer Else f.Close()
                        End If
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return shown
    End Function

    ''' <summary>
    ''' Runs action; each modal window it opens (other than a message box) is handed to onDialog,
    ''' and closed unless onDialog already did.
    ''' </summary>
    Public Sub WithDialogs(action As Action, onDialog As Action(Of Form))
        ' A failed assertion inside onDialog (a timer's tick) is thrown again once action returns.
        Dim failed As Exception = Nothing
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                        If f.Modal AndAlso f.GetType().Name <> "MessageBoxForm" AndAlso f.Visible Then
                            Try
                                onDialog(f)
                            Catch ex As Exception
                                If failed Is Nothing Then failed = ex
                            End Try
                            If f.Visible Then f.Close()
                        End If
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        If failed IsNot Nothing Then Throw New Exception("In a dialog: " & failed.Message, failed)
    End Sub

    ''' <summary>Calls a form's own (private) handler or method by name.</summary>
    Public Function Invoke(target As Object, method As String, ParamArray args As Object()) As Object
        Dim m = target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
        Return m.Invoke(target, args)
    End Function

    ''' <summary>Shows a form and lets it finish loading.</summary>
    Public Function Opened(Of T As Form)(form As T) As T
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Clicks a grid's cell with the mouse (its table's button messages), as a user does.</summary>
    Public Sub ClickCell(grid As DevExpress.XtraGrid.GridControl, rowHandle As Integer, column As DevExpress.XtraGrid.Columns.GridColumn)
        Dim table = grid.Controls.OfType(Of DataGridView)().First()
        Dim index = table.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.Tag Is column).Index
        Dim r = table.GetCellDisplayRectangle(index, rowHandle, False)
        Dim at = New IntPtr(((r.Y + r.Height \ 2) << 16) Or (r.X + r.Width \ 2))
        Dim wndProc = GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)
        For Each msg In {&H201, &H202}
            wndProc.Invoke(table, {Message.Create(table.Handle, msg, New IntPtr(If(msg = &H201, 1, 0)), at)})
        Next
        Application.DoEvents()
    End Sub

    Public Function Query(sql As String) As DataTable
        Using conn As New MySqlConnector.MySqlConnection(ConnectionString)
            Dim table As New DataTable
            Using da As New MySqlConnector.MySqlDataAdapter(sql, conn)
                da.Fill(table)
            End Using
            Return table
        End Using
    End Function
End Module
