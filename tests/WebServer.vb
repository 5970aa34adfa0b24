Imports System.Net
Imports System.Threading

' A small HTTP server on 127.0.0.1 that serves the files it is given by their path; anything else
' is not found. A slow server sends in small pieces with pauses; a chunked one sends no length; a
' dropping one sends the length and half of the file, then drops the connection.
Public Class WebServer
    Implements IDisposable

    Private ReadOnly Listener As New HttpListener
    Public ReadOnly Address As String
    Public ReadOnly Files As New Dictionary(Of String, Byte())
    Public Slow, Chunked, Drops As Boolean

    Public Sub New()
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Address = "http://127.0.0.1:" & CType(probe.LocalEndpoint, IPEndPoint).Port & "/"
        probe.Stop()
        Listener.Prefixes.Add(Address)
        Listener.Start()
        Dim serving As New Thread(AddressOf Serve)
        serving.IsBackground = True
        serving.Start()
    End Sub

    Private Sub Serve()
        Try
            Do
                Dim context As HttpListenerContext = Listener.GetContext()
                Dim body() As Byte = Nothing
                If Not Files.TryGetValue(context.Request.RawUrl, body) Then
                    context.Response.StatusCode = 404
                    context.Response.Close()
                    Continue Do
                End If
                If Not Chunked Then context.Response.ContentLength64 = body.Length
                Try
                    For offset As Integer = 0 To If(Drops, body.Length \ 2, body.Length - 1) Step 4096
                        context.Response.OutputStream.Write(body, offset, Math.Min(4096, body.Length - offset))
                        If Slow Then Thread.Sleep(20)
                    Next
                    If Drops Then context.Response.Abort() Else context.Response.Close()
                Catch ex As Exception
                    ' The client went away.
                End Try
            Loop
        Catch ex As Exception
            ' The server was stopped.
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Listener.Close()
    End Sub
End Class
