Imports DevExpress.XtraGrid.Views.Grid

''' <summary>What the tests of 002's screens share: its forms, the alerts a screen shows, grid rows, single values.</summary>
Friend Module ScreenKit

    Public ReadOnly Property Forms As NorriLia._0.My.MyProject.MyForms
        Get
            Return NorriLia._0.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Runs action and returns the text of each alert (the AlertControl stand-in's window) it showed, closing them.</summary>
    Public Function AlertsOf(action As Action) As List(Of String)
        Dim before = Application.OpenForms.Cast(Of Form).ToList()
        action()
        Dim shown As New List(Of String)
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Name = "AlertForm" AndAlso Not before.Contains(x)).ToList()
            shown.Add(f.Controls.OfType(Of Label).First().Text)
            f.Close()
        Next
        Return shown
    End Function

    ''' <summary>The grid's row handle of the row whose column holds value (-1 when none).</summary>
    Public Function RowOf(view As GridView, column As String, value As Object) As Integer
        For i = 0 To view.RowCount - 1
            If view.GetDataRow(i)(column).ToString() = value.ToString() Then Return i
        Next
        Return -1
    End Function

    ''' <summary>Presses a key in an editor as a user does (its KeyDown handlers).</summary>
    Public Sub Press(editor As Control, key As Keys)
        editor.GetType().GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(editor, {New KeyEventArgs(key)})
    End Sub

    ''' <summary>
    ''' Runs action; each modal window it opens goes to onDialog (not again while onDialog runs);
    ''' the messages shown are returned (answered with answer, if given).
    ''' </summary>
    Public Function Dialogs(action As Action, onDialog As Action(Of Form), Optional answer As DialogResult = DialogResult.None) As List(Of String)
        Dim busy As New HashSet(Of Form)
        Return MessagesOf(Sub() WithDialogs(action, Sub(f)
                                                         If Not busy.Add(f) Then Return
                                                         Try
                                                             onDialog(f)
                                                         Finally
                                                             busy.Remove(f)
                                                         End Try
                                                     End Sub), answer)
    End Function

    ''' <summary>Logs in through LoginScreen as a user does; the main window it shows.</summary>
    Public Function LogIn(user As String, password As String) As NorriLia._0.MDIForm
        Dim screen As New NorriLia._0.LoginScreen
        Invoke(screen, "LoadMethod", "", Nothing)
        screen.txtUserID.EditValue = user
        screen.txtPassword.EditValue = password
        MessagesOf(Sub() Invoke(screen, "btnLogin_Click", Nothing, EventArgs.Empty))
        Return Forms.MDIForm
    End Function

    ''' <summary>The first value of the first row sql returns, or Nothing.</summary>
    Public Function Scalar(sql As String) As Object
        Dim t = Query(sql)
        Return If(t.Rows.Count = 0, Nothing, t.Rows(0)(0))
    End Function
End Module
