' The loopback HTTP listener the stand-in servers share (WebService, Sms, Ocr and CaService link this
' file): it takes each request on a pool thread and hands it to the server's Handle.
Imports System.Net
Imports System.Threading

Public MustInherit Class HttpServer
    Private ReadOnly mListener As New HttpListener

    ''' <summary>The base address it listens at.</summary>
    Public ReadOnly Property Url As String

    ''' <summary>prefix: the base address, e.g. "http://127.0.0.1:8084/".</summary>
    Protected Sub New(ByVal prefix As String)
        Url = prefix
        mListener.Prefixes.Add(prefix)
    End Sub

    Public Sub Start()
        mListener.Start()
        Dim t As New Thread(AddressOf Listen) With {.IsBackground = True}
        t.Start()
    End Sub

    Public Sub [Stop]()
        mListener.Stop()
        mListener.Close()
    End Sub

    Private Sub Listen()
        While mListener.IsListening
            Try
                Dim ctx As HttpListenerContext = mListener.GetContext()
                ThreadPool.QueueUserWorkItem(Sub() Handle(ctx))
            Catch
                Exit While
            End Try
        End While
    End Sub

    Protected MustOverride Sub Handle(ByVal ctx As HttpListenerContext)
End Class
