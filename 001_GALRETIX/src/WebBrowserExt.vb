' Extends the WinForms WebBrowser to raise managed BeforeNavigate and BeforeNewWindow events from
' the underlying ActiveX control's BeforeNavigate2 and NewWindow3 notifications. CreateSink
' connects a private WebBrowserExtEvents sink through a COM connection point, and DetachSink
' disconnects it. The sink forwards each COM call to OnBeforeNavigate or OnBeforeNewWindow. Those
' methods wrap the URL and frame in NavEventArgsExt, raise the event, and copy the handlers'
' Cancel flag back to the control so a handler can block the navigation or popup.
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Public Class WebBrowserExt

    Inherits WebBrowser
    ''' <summary>
    ''' Set in CreateSink and cleared in DetachSink; while set, the sink below receives the
    ''' control's events.
    ''' </summary>
    Private cookie As AxHost.ConnectionPointCookie
    Private events As WebBrowserExtEvents

    Protected Overrides Sub CreateSink()
        MyBase.CreateSink()

        '  Make an event sink. 
        events = New WebBrowserExtEvents(Me)

        '  Hook up the events of the WebBrowser's 
        '  underlying ActiveX control. 
        cookie = New AxHost.ConnectionPointCookie(Me.ActiveXInstance,
              events, GetType(DWebBrowserEvents2))
    End Sub

    Protected Overrides Sub DetachSink()
        ' Disconnecting before the base detaches stops further calls into the sink, and clearing
        ' the field makes a repeated DetachSink do nothing.
        If Nothing IsNot cookie Then
            cookie.Disconnect()
            cookie = Nothing
        End If
        MyBase.DetachSink()
    End Sub
    Protected Sub OnDocumentCompletedCore(ByVal e As WebBrowserDocumentCompletedEventArgs)

        Try

            Dim iconPathString As String = "http://" & e.Url.Host & "/favicon.ico"

            Dim favicon = System.Net.WebRequest.Create(iconPathString)

            Dim response As System.Net.WebResponse = favicon.GetResponse

            Dim stream As System.IO.Stream = response.GetResponseStream

        Catch
        End Try
    End Sub

    Public Event BeforeNavigate(ByVal sender As Object, ByVal e As NavEventArgsExt)
    Public Event BeforeNewWindow(ByVal sender As Object, ByVal e As NavEventArgsExt)

    ''' <summary>
    ''' Frame is passed as Nothing because NewWindow3 supplies no target frame; Cancel is read after
    ''' every handler has run.
    ''' </summary>
    Protected Sub OnBeforeNewWindow(ByVal url As String, ByRef cancel As Boolean)
        Dim navEvents As New NavEventArgsExt(url, Nothing)
        RaiseEvent BeforeNewWindow(Me, navEvents)
        cancel = navEvents.Cancel
    End Sub

    Protected Sub OnBeforeNavigate(ByVal url As String,
                                ByVal frame As String,
                                ByRef cancel As Boolean)

        Dim navEvents As New NavEventArgsExt(url, frame)
        RaiseEvent BeforeNavigate(Me, navEvents)
        cancel = navEvents.Cancel
    End Sub

    ''' <summary>
    ''' Cancel starts False, so the navigation or new window proceeds unless a handler sets it to
    ''' True.
    ''' </summary>
    Public Class NavEventArgsExt

        Inherits CancelEventArgs
        Sub New(ByVal url As String, ByVal frame As String)
            _Url = url
            _Frame = frame
        End Sub
        Public ReadOnly Property Url As String
        Public ReadOnly Property Frame As String
    End Class

    ''' <summary>
    ''' COM routes calls by these exact Guid and DispId values, so they must match the control's
    ''' event interface or no events arrive.
    ''' </summary>
    <ComImport(),
     Guid("34A715A0-6587-11D0-924A-0020AFC7AC4D"),
     InterfaceType(ComInterfaceType.InterfaceIsIDispatch),
     TypeLibType(TypeLibTypeFlags.FHidden)>
    Public Interface DWebBrowserEvents2

        <DispId(250)>
        Sub BeforeNavigate2(
            <[In](), MarshalAs(UnmanagedType.IDispatch)> ByVal pDisp As Object,
            <[In]()> ByRef url As Object,
            <[In]()> ByRef flags As Object,
            <[In]()> ByRef targetFrameName As Object,
            <[In]()> ByRef postData As Object,
            <[In]()> ByRef headers As Object,
            <[In](), Out()> ByRef cancel As Boolean)

        <DispId(273)>
        Sub NewWindow3(
            <[In](), MarshalAs(UnmanagedType.IDispatch)> ByVal pDisp As Object,
            <[In](), Out()> ByRef cancel As Boolean,
            <[In]()> ByRef flags As Object,
            <[In]()> ByRef URLContext As Object,
            <[In]()> ByRef URL As Object)


    End Interface

    Private Class WebBrowserExtEvents

        Inherits StandardOleMarshalObject
        Implements DWebBrowserEvents2

        Private _browser As WebBrowserExt

        ''' <summary>
        ''' DirectCast throws for any browser that is not a WebBrowserExt; CreateSink always passes
        ''' Me.
        ''' </summary>
        Sub New(ByVal browser As WebBrowser)
            _browser = DirectCast(browser, WebBrowserExt)
        End Sub

        Public Sub BeforeNavigate2(
            ByVal pDisp As Object, ByRef url As Object,
            ByRef flags As Object, ByRef targetFrameName As Object,
            ByRef postData As Object, ByRef headers As Object,
            ByRef cancel As Boolean) _
        Implements DWebBrowserEvents2.BeforeNavigate2
            ' CStr unwraps the Variant-typed COM arguments, and the ByRef cancel carries the
            ' handler's decision back to the control.
            _browser.OnBeforeNavigate(CStr(url), CStr(targetFrameName), cancel)
        End Sub
        Public Sub NewWindow3(
            ByVal pDisp As Object,
            ByRef cancel As Boolean,
            ByRef flags As Object,
            ByRef URLContext As Object,
            ByRef URL As Object) _
        Implements DWebBrowserEvents2.NewWindow3
            _browser.OnBeforeNewWindow(CStr(URL), cancel)
        End Sub
    End Class

End Class
