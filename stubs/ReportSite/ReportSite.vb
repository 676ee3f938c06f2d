' Stand-in for the maker's site, http://updates.example/, which can't be had here.
' It answers as the HTTP proxy for that site: start it with
'   mono ReportSite.exe PORT FILE
' and point the program at it with http_proxy=http://127.0.0.1:PORT.
' Each bug report posted to /report is appended to FILE and answered 200; anything else is answered 404.
Imports System.IO
Imports System.Net

Public Module ReportSite

    Public Sub Main(ByVal args() As String)
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://*:" & args(0) & "/")
        listener.Start()
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            If context.Request.HttpMethod = "POST" AndAlso context.Request.Url.AbsolutePath = "/report" Then
                Using reader As New StreamReader(context.Request.InputStream, context.Request.ContentEncoding)
                    File.AppendAllText(args(1), reader.ReadToEnd() & Environment.NewLine)
                End Using
                context.Response.StatusCode = 200
            Else
                context.Response.StatusCode = 404
            End If
            context.Response.Close()
        Loop
    End Sub

End Module
