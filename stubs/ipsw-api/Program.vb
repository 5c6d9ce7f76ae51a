' Stand-in for the firmware web API (api.ipsw.me), which can't be had here. The program reaches it as its
' http_proxy, so each request carries the real address; every answer is computed from firmware.tsv.
' It also serves a placeholder body at each firmware url (the firmware itself can't be had), and the update
' engine stand-in, built beside it, at http://author-blog.example/update-check.exe.
' Usage: mono ipsw-api.exe PORT
Imports System.IO
Imports System.Net
Imports System.Text

Module Program
    Private ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory
    Private Columns As String()
    Private Entries As String()()

    Sub Main(ByVal args As String())
        Dim lines As String() = File.ReadAllLines(Path.Combine(Folder, "firmware.tsv"))
        Columns = lines(0).Split(ControlChars.Tab)
        Entries = (From line In lines.Skip(1) Select line.Split(ControlChars.Tab)).ToArray()
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://*:" & args(0) & "/")
        listener.Start()
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Answer(context.Request.Url, context.Response)
            context.Response.Close()
        Loop
    End Sub

    ' GET http://api.ipsw.me/v2/<identifier>/latest/<field>: that field of the identifier's entry with the highest
    ' version; .../latest/<field>/dl and .../latest/download redirect to the entry's url. Anything else is 404.
    Private Sub Answer(ByVal url As Uri, ByVal response As HttpListenerResponse)
        Dim at As Integer = url.AbsolutePath.IndexOf("/latest/")
        Dim address As String = "http://" & url.Host & url.AbsolutePath ' Mono puts the listener's own port in url
        If address = "http://author-blog.example/update-check.exe" Then
            Send(response, File.ReadAllBytes(Path.Combine(Folder, "update-check.exe")))
        ElseIf Entries.Any(Function(entry) entry(5) = address) Then
            Send(response, Placeholder(address))
        ElseIf url.Host = "api.ipsw.me" AndAlso url.AbsolutePath.StartsWith("/v2/") AndAlso at >= 4 Then
            Dim identifier As String = Uri.UnescapeDataString(url.AbsolutePath.Substring(4, at - 4))
            Dim asked As String() = url.AbsolutePath.Substring(at + 8).Split("/"c)
            Dim newest As String() = (From entry In Entries Where String.Equals(entry(0), identifier, StringComparison.OrdinalIgnoreCase)
                                      Order By New Version(entry(1)) Descending).FirstOrDefault()
            Dim value As String = If(newest Is Nothing, Nothing, Field(newest, asked(0)))
            If value Is Nothing OrElse asked.Length > 2 OrElse asked.Length = 2 AndAlso asked(1) <> "dl" Then
                response.StatusCode = 404
            ElseIf asked(0) = "download" OrElse asked.Length = 2 Then
                response.Redirect(newest(5))
            Else
                Send(response, Encoding.UTF8.GetBytes(value))
            End If
        Else
            response.StatusCode = 404
        End If
    End Sub

    Private Function Field(ByVal entry As String(), ByVal name As String) As String
        Dim url As String = entry(5)
        Select Case name
            Case "filename"
                Return Path.GetFileName(url)
            Case "filesize"
                Return Placeholder(url).Length.ToString()
            Case "download"
                Return url
        End Select
        Dim column As Integer = Array.IndexOf(Columns, name)
        Return If(column > 0, entry(column), Nothing)
    End Function

    Private Function Placeholder(ByVal url As String) As Byte()
        Return Encoding.UTF8.GetBytes("Placeholder for " & Path.GetFileName(url) & ": the firmware itself can't be had here." & vbLf)
    End Function

    Private Sub Send(ByVal response As HttpListenerResponse, ByVal body As Byte())
        response.ContentLength64 = body.Length
        response.OutputStream.Write(body, 0, body.Length)
    End Sub
End Module
