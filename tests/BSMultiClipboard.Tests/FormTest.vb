' Opens Mainform as the program does (its default instance) with the tray icon on, the update
' check at start off and the window shown, and puts the user's settings back as they were when the test is done.
Public MustInherit Class FormTest
    Implements IDisposable

    Private ReadOnly saved As String() = {My.Settings.newitem, My.Settings.icon, My.Settings.autoup, My.Settings.visible, My.Settings.show}
    Protected ReadOnly main As Mainform

    Protected Sub New()
        My.Settings.newitem = "0"
        My.Settings.icon = "1"
        My.Settings.autoup = "0"
        My.Settings.visible = "0"
        main = My.MyProject.Forms.Mainform
        main.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        main.Dispose()
        ' Mono's NotifyIcon doesn't join the form's components, so the form leaves it (and a balloon) behind.
        main.NotifyIcon1.Dispose()
        My.Settings.newitem = saved(0)
        My.Settings.icon = saved(1)
        My.Settings.autoup = saved(2)
        My.Settings.visible = saved(3)
        My.Settings.show = saved(4)
        My.Settings.Save()
    End Sub

    ' Runs the message loop until the condition holds or the time is up.
    Protected Shared Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Double = 5) As Boolean
        Dim limit As DateTime = DateTime.Now.AddSeconds(seconds)
        Do Until condition() OrElse DateTime.Now > limit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return condition()
    End Function

    ' Answers the next modal message box with the given result; the list gets its caption.
    Protected Shared Function Answer(ByVal result As DialogResult) As List(Of String)
        Dim answered As New List(Of String)
        Dim timer As New Timer With {.Interval = 50, .Enabled = True}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If f.Modal Then
                                           answered.Add(f.Text)
                                           f.DialogResult = result
                                           timer.Dispose()
                                       End If
                                   Next
                               End Sub
        Return answered
    End Function

    Protected Shared Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

End Class
