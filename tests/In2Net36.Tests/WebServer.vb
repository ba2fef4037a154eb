' Serves fixed responses from memory over HTTP. Add stores a body and content type under a path
' and returns its full address; Serve answers each request by looking up the request's path in
' that table. Accepting runs as a chain of BeginGetContext calls on thread-pool threads, so the
' table is locked on both sides.
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

''' <summary>
''' Serves the test's pages on 127.0.0.1 at a free port; any other path answers 404.
''' </summary>
Public Class WebServer
    Implements IDisposable

    Private ReadOnly listener As New HttpListener()
    Private ReadOnly pages As New Dictionary(Of String, KeyValuePair(Of String, Byte()))
    Public ReadOnly Port As Integer
    ''' <summary>Paths answered without a Content-Length (chunked).</summary>
    Public ReadOnly Unsized As New HashSet(Of String)

    Public Sub New()
        ' Binding to port 0 lets the system pick a free port, which is read back and then released
        ' for HttpListener to take.
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        listener.Prefixes.Add("http://127.0.0.1:" & Port & "/")
        listener.Start()
        listener.BeginGetContext(AddressOf Serve, Nothing)
    End Sub

    Public Function Url(path As String) As String
        Return "http://127.0.0.1:" & Port & path
    End Function

    Public Function Add(path As String, html As String, Optional type As String = "text/html") As String
        Return Add(path, Encoding.UTF8.GetBytes(html), type)
    End Function

    Public Function Add(path As String, body As Byte(), type As String) As String
        SyncLock pages
            ' Adding a path again replaces its body and type.
            pages(path) = New KeyValuePair(Of String, Byte())(type, body)
        End SyncLock
        Return Url(path)
    End Function

    Private Sub Serve(result As IAsyncResult)
        Dim context As HttpListenerContext
        Try
            context = listener.EndGetContext(result)
            ' The next accept starts before this request is handled, so requests can be served in
            ' parallel.
            listener.BeginGetContext(AddressOf Serve, Nothing)
        Catch ex As Exception
            ' EndGetContext fails once Dispose has closed the listener, which ends the chain.
            Return
        End Try
        Dim page As KeyValuePair(Of String, Byte()) = Nothing
        Dim found As Boolean
        SyncLock pages
            found = pages.TryGetValue(context.Request.Url.AbsolutePath, page)
        End SyncLock
        Try
            If found Then
                context.Response.ContentType = page.Key
                If Unsized.Contains(context.Request.Url.AbsolutePath) Then context.Response.SendChunked = True Else context.Response.ContentLength64 = page.Value.Length
                context.Response.OutputStream.Write(page.Value, 0, page.Value.Length)
            Else
                context.Response.StatusCode = 404
            End If
            ' Errors while writing, such as from a client that has gone away, are dropped, and the
            ' chain of accepts goes on.
            context.Response.Close()
        Catch ex As Exception
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        listener.Close()
    End Sub
End Class
