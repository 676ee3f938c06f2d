Imports System.Net

''' <summary>
''' Sends bug reports through the report form with the default web proxy pointed at a local port.
''' ReportSite, running on that port, writes each posted report to a temporary file. A port with no
''' listener makes the post fail.
''' </summary>
Public Class reportformTests
    Inherits FormTest

    ''' <summary>
    ''' Binding port 0 lets the system pick a free port. The listener is then stopped so that the
    ''' port can be used again.
    ''' </summary>
    Private Shared Function FreePort() As Integer
        Dim listener As New Sockets.TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        FreePort = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
    End Function

    ' Sends the text as the user does, answering the message box that follows.
    Private Function Send(ByVal text As String, ByRef answered As List(Of String)) As reportform
        main.ReportABugToolStripMenuItem.PerformClick()
        Dim form As reportform = OpenForm(Of reportform)()
        form.TextBox1.Text = text
        ' Armed before clicking, because the result message box is modal and the click returns
        ' only once it is answered.
        answered = Answer(DialogResult.OK)
        form.Button1.PerformClick()
        Return form
    End Function

    <Fact>
    Public Sub ReportArrivesAtTheSite()
        Dim port As Integer = FreePort()
        Dim received As String = IO.Path.GetTempFileName()
        Dim site As New Threading.Thread(Sub() ReportSite.Main({port.ToString(), received})) With {.IsBackground = True}
        site.Start()
        ' Starting the thread doesn't mean the listener is up, so this waits until the port
        ' accepts connections.
        Assert.True(WaitFor(Function() NetworkInformation.IPGlobalProperties.GetIPGlobalProperties().GetActiveTcpListeners().Any(Function(p) p.Port = port)))
        ' WebClient takes the default proxy, so the report goes to ReportSite.
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & port)
        Dim text As String = "report " & Guid.NewGuid().ToString()
        Dim answered As List(Of String) = Nothing
        Dim form As reportform = Send(text, answered)
        Assert.Single(answered)
        Assert.True(form.IsDisposed)
        Assert.Contains(text, IO.File.ReadAllText(received))
    End Sub

    <Fact>
    Public Sub FailedPostKeepsTheFormOpenWithTheText()
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & FreePort())
        Dim answered As List(Of String) = Nothing
        Dim form As reportform = Send("kept report", answered)
        Assert.Single(answered)
        Assert.False(form.IsDisposed)
        Assert.Equal("kept report", form.TextBox1.Text)
    End Sub

End Class
