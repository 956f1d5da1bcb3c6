' Stand-in for the mail provider's SMTP and POP3 servers. A small mail server for loopback: SMTP takes
' mail (AUTH PLAIN/LOGIN checked against the accounts it is told of) and files a copy in the mailbox of
' each recipient (<folder>/<address>/*.eml); POP3 logs a told account in (USER/PASS) and serves its
' mailbox: STAT, LIST, UIDL, TOP, RETR, DELE (removed at QUIT), RSET, NOOP.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Class MailServer
    Private ReadOnly mAccounts As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly mFolder As String
    Private mSmtp As TcpListener
    Private mPop3 As TcpListener
    Private ReadOnly mLock As New Object

    ''' <summary>folder: where the mailboxes are kept (created if missing).</summary>
    Public Sub New(ByVal folder As String)
        mFolder = Path.GetFullPath(folder)
        Directory.CreateDirectory(mFolder)
    End Sub

    ''' <summary>Tells the server of an account (mail address and password).</summary>
    Public Sub AddAccount(ByVal user As String, ByVal password As String)
        mAccounts(user.Trim) = password
    End Sub

    Public ReadOnly Property SmtpPort As Integer
        Get
            Return CType(mSmtp.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property
    Public ReadOnly Property Pop3Port As Integer
        Get
            Return CType(mPop3.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    ''' <summary>Starts listening; port 0 takes a free port (see SmtpPort/Pop3Port).</summary>
    Public Sub Start(ByVal address As IPAddress, ByVal smtpPort As Integer, ByVal pop3Port As Integer)
        mSmtp = New TcpListener(address, smtpPort) : mSmtp.Start()
        mPop3 = New TcpListener(address, pop3Port) : mPop3.Start()
        StartLoop(mSmtp, AddressOf ServeSmtp)
        StartLoop(mPop3, AddressOf ServePop3)
    End Sub

    Public Sub [Stop]()
        If mSmtp IsNot Nothing Then mSmtp.Stop()
        If mPop3 IsNot Nothing Then mPop3.Stop()
    End Sub

    ''' <summary>The files of one mailbox, oldest first.</summary>
    Public Function MailboxFiles(ByVal address As String) As String()
        Dim dir As String = MailboxFolder(address)
        If Not Directory.Exists(dir) Then Return New String() {}
        Return Directory.GetFiles(dir, "*.eml").OrderBy(Function(f) f, StringComparer.Ordinal).ToArray()
    End Function

    Private Function MailboxFolder(ByVal address As String) As String
        Dim name As String = address.Trim.Trim("<"c, ">"c).ToLowerInvariant()
        For Each c As Char In Path.GetInvalidFileNameChars() : name = name.Replace(c, "_"c) : Next
        Return Path.Combine(mFolder, name.Replace("..", "_"))
    End Function

    Private Sub StartLoop(ByVal listener As TcpListener, ByVal serve As Action(Of TcpClient))
        Dim t As New Thread(Sub()
                                Try
                                    While True
                                        Dim client As TcpClient = listener.AcceptTcpClient()
                                        Dim w As New Thread(Sub()
                                                                Try
                                                                    serve(client)
                                                                Catch ex As Exception
                                                                Finally
                                                                    client.Close()
                                                                End Try
                                                            End Sub)
                                        w.IsBackground = True
                                        w.Start()
                                    End While
                                Catch ex As Exception
                                    ' listener stopped
                                End Try
                            End Sub)
        t.IsBackground = True
        t.Start()
    End Sub

    Private Function CheckLogin(ByVal user As String, ByVal password As String) As Boolean
        Dim pwd As String = Nothing
        Return user IsNot Nothing AndAlso mAccounts.TryGetValue(user.Trim, pwd) AndAlso pwd = password
    End Function

    ' ---------------- SMTP ----------------
    Private Sub ServeSmtp(ByVal client As TcpClient)
        Dim ns As NetworkStream = client.GetStream()
        Dim rd As New StreamReader(ns, New UTF8Encoding(False))
        Dim wr As New StreamWriter(ns, New UTF8Encoding(False)) With {.NewLine = vbCrLf, .AutoFlush = True}
        wr.WriteLine("220 localhost ESMTP mail stand-in ready")
        Dim from As String = Nothing
        Dim rcpts As New List(Of String)
        Dim authed As String = Nothing
        While True
            Dim line As String = rd.ReadLine()
            If line Is Nothing Then Exit While
            Dim cmd As String = line.Split(" "c)(0).ToUpperInvariant()
            Dim arg As String = If(line.Length > cmd.Length, line.Substring(cmd.Length).Trim, "")
            Select Case cmd
                Case "EHLO"
                    wr.WriteLine("250-localhost")
                    wr.WriteLine("250-AUTH PLAIN LOGIN")
                    wr.WriteLine("250-8BITMIME")
                    ' SIZE is advertised, but DATA never checks the message against it. An ESMTP
                    ' server that advertises SIZE can refuse larger mail with a 552 reply.
                    wr.WriteLine("250 SIZE 52428800")
                Case "HELO"
                    wr.WriteLine("250 localhost")
                Case "AUTH"
                    Dim parts() As String = arg.Split(" "c)
                    Dim user As String = Nothing, pwd As String = Nothing
                    If parts(0).ToUpperInvariant() = "PLAIN" Then
                        Dim b64 As String = If(parts.Length > 1, parts(1), Nothing)
                        If b64 Is Nothing Then wr.WriteLine("334 ") : b64 = rd.ReadLine()
                        Dim f() As String = Encoding.UTF8.GetString(Convert.FromBase64String(b64)).Split(ChrW(0))
                        If f.Length = 3 Then user = f(1) : pwd = f(2)
                    ElseIf parts(0).ToUpperInvariant() = "LOGIN" Then
                        If parts.Length > 1 Then
                            user = Encoding.UTF8.GetString(Convert.FromBase64String(parts(1)))
                        Else
                            wr.WriteLine("334 VXNlcm5hbWU6") : user = Encoding.UTF8.GetString(Convert.FromBase64String(rd.ReadLine()))
                        End If
                        wr.WriteLine("334 UGFzc3dvcmQ6") : pwd = Encoding.UTF8.GetString(Convert.FromBase64String(rd.ReadLine()))
                    Else
                        wr.WriteLine("504 Unrecognized authentication type") : Continue While
                    End If
                    If CheckLogin(user, pwd) Then
                        authed = user : wr.WriteLine("235 Authentication successful")
                    Else
                        wr.WriteLine("535 Authentication failed: wrong user name or password")
                    End If
                Case "MAIL"
                    from = Between(arg, "<", ">") : rcpts.Clear()
                    wr.WriteLine("250 OK")
                Case "RCPT"
                    If from Is Nothing Then wr.WriteLine("503 MAIL first") : Continue While
                    Dim addr As String = Between(arg, "<", ">")
                    If addr.IndexOf("@"c) < 1 Then
                        wr.WriteLine("550 No such mailbox: " & addr)
                    Else
                        rcpts.Add(addr) : wr.WriteLine("250 OK")
                    End If
                Case "DATA"
                    If rcpts.Count = 0 Then wr.WriteLine("554 No valid recipients") : Continue While
                    wr.WriteLine("354 End data with <CR><LF>.<CR><LF>")
                    Dim sb As New StringBuilder
                    While True
                        Dim l As String = rd.ReadLine()
                        If l Is Nothing OrElse l = "." Then Exit While
                        If l.StartsWith("..") Then l = l.Substring(1)
                        sb.Append(l).Append(vbCrLf)
                    End While
                    ' The data is filed exactly as received, with no Received or Return-Path
                    ' header added, and the envelope sender is not kept. An SMTP server that
                    ' delivers mail normally adds these trace headers.
                    Deliver(rcpts, sb.ToString())
                    wr.WriteLine("250 OK queued")
                    from = Nothing : rcpts.Clear()
                Case "RSET"
                    from = Nothing : rcpts.Clear() : wr.WriteLine("250 OK")
                Case "NOOP"
                    wr.WriteLine("250 OK")
                Case "QUIT"
                    wr.WriteLine("221 Bye") : Exit While
                Case Else
                    wr.WriteLine("502 Command not implemented")
            End Select
        End While
    End Sub

    Private Sub Deliver(ByVal rcpts As List(Of String), ByVal data As String)
        SyncLock mLock
            For Each r As String In rcpts.Distinct(StringComparer.OrdinalIgnoreCase)
                Dim dir As String = MailboxFolder(r)
                Directory.CreateDirectory(dir)
                Dim name As String = DateTime.UtcNow.ToString("yyyyMMddHHmmssfffffff") & "_" & Guid.NewGuid.ToString("N") & ".eml"
                File.WriteAllText(Path.Combine(dir, name), data, New UTF8Encoding(False))
            Next
        End SyncLock
    End Sub

    Private Shared Function Between(ByVal s As String, ByVal a As String, ByVal b As String) As String
        Dim i As Integer = s.IndexOf(a)
        Dim j As Integer = s.IndexOf(b, i + 1)
        If i < 0 OrElse j < 0 Then Return s.Substring(s.IndexOf(":"c) + 1).Trim
        Return s.Substring(i + 1, j - i - 1).Trim
    End Function

    ' ---------------- POP3 ----------------
    Private Sub ServePop3(ByVal client As TcpClient)
        Dim ns As NetworkStream = client.GetStream()
        Dim rd As New StreamReader(ns, New UTF8Encoding(False))
        Dim wr As New StreamWriter(ns, New UTF8Encoding(False)) With {.NewLine = vbCrLf, .AutoFlush = True}
        wr.WriteLine("+OK POP3 mail stand-in ready")
        Dim user As String = Nothing
        Dim files() As String = Nothing
        Dim deleted As New HashSet(Of Integer)
        While True
            Dim line As String = rd.ReadLine()
            If line Is Nothing Then Exit While
            Dim parts() As String = line.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            If parts.Length = 0 Then wr.WriteLine("-ERR empty command") : Continue While
            Dim cmd As String = parts(0).ToUpperInvariant()
            If files Is Nothing AndAlso Not {"USER", "PASS", "CAPA", "QUIT", "NOOP"}.Contains(cmd) Then
                wr.WriteLine("-ERR log in first") : Continue While
            End If
            Select Case cmd
                Case "CAPA"
                    wr.WriteLine("+OK Capability list follows")
                    wr.WriteLine("USER") : wr.WriteLine("TOP") : wr.WriteLine("UIDL") : wr.WriteLine(".")
                Case "USER"
                    user = If(parts.Length > 1, line.Substring(5).Trim, "") : wr.WriteLine("+OK")
                Case "PASS"
                    Dim pwd As String = If(line.Length > 5, line.Substring(5), "")
                    If files IsNot Nothing Then
                        wr.WriteLine("-ERR already logged in")
                    ElseIf CheckLogin(user, pwd) Then
                        files = MailboxFiles(user)
                        wr.WriteLine("+OK " & files.Length & " messages")
                    Else
                        wr.WriteLine("-ERR [AUTH] Authentication failed: wrong user name or password")
                    End If
                Case "STAT"
                    Dim n As Integer = 0, size As Long = 0
                    For i As Integer = 1 To files.Length
                        If Not deleted.Contains(i) Then n += 1 : size += New FileInfo(files(i - 1)).Length
                    Next
                    wr.WriteLine("+OK " & n & " " & size)
                Case "LIST", "UIDL"
                    If parts.Length > 1 Then
                        Dim i As Integer = MsgNo(parts(1), files, deleted)
                        If i = 0 Then wr.WriteLine("-ERR no such message") : Continue While
                        wr.WriteLine("+OK " & i & " " & ListValue(cmd, files(i - 1)))
                    Else
                        wr.WriteLine("+OK")
                        For i As Integer = 1 To files.Length
                            If Not deleted.Contains(i) Then wr.WriteLine(i & " " & ListValue(cmd, files(i - 1)))
                        Next
                        wr.WriteLine(".")
                    End If
                Case "RETR", "TOP"
                    Dim i As Integer = If(parts.Length > 1, MsgNo(parts(1), files, deleted), 0)
                    If i = 0 Then wr.WriteLine("-ERR no such message") : Continue While
                    Dim bodyLines As Integer = Integer.MaxValue
                    If cmd = "TOP" Then
                        If parts.Length < 3 OrElse Not Integer.TryParse(parts(2), bodyLines) Then wr.WriteLine("-ERR TOP needs a line count") : Continue While
                    End If
                    wr.WriteLine("+OK")
                    Dim inBody As Boolean = False, sent As Integer = 0
                    For Each l As String In File.ReadAllText(files(i - 1), Encoding.UTF8).Replace(vbCrLf, vbLf).Split(ChrW(10))
                        If inBody Then
                            If sent >= bodyLines Then Exit For
                            sent += 1
                        ElseIf l = "" Then
                            inBody = True
                        End If
                        wr.WriteLine(If(l.StartsWith("."), "." & l, l))
                    Next
                    wr.WriteLine(".")
                Case "DELE"
                    Dim i As Integer = If(parts.Length > 1, MsgNo(parts(1), files, deleted), 0)
                    If i = 0 Then wr.WriteLine("-ERR no such message") : Continue While
                    deleted.Add(i) : wr.WriteLine("+OK message " & i & " deleted")
                Case "RSET"
                    deleted.Clear() : wr.WriteLine("+OK")
                Case "NOOP"
                    wr.WriteLine("+OK")
                Case "QUIT"
                    If files IsNot Nothing Then
                        SyncLock mLock
                            For Each i As Integer In deleted
                                If File.Exists(files(i - 1)) Then File.Delete(files(i - 1))
                            Next
                        End SyncLock
                    End If
                    wr.WriteLine("+OK Bye") : Exit While
                Case Else
                    wr.WriteLine("-ERR unknown command")
            End Select
        End While
    End Sub

    Private Shared Function MsgNo(ByVal s As String, ByVal files() As String, ByVal deleted As HashSet(Of Integer)) As Integer
        Dim i As Integer
        If Integer.TryParse(s, i) AndAlso i >= 1 AndAlso i <= files.Length AndAlso Not deleted.Contains(i) Then Return i
        Return 0
    End Function

    Private Shared Function ListValue(ByVal cmd As String, ByVal file As String) As String
        If cmd = "UIDL" Then Return Path.GetFileNameWithoutExtension(file)
        Return New FileInfo(file).Length.ToString()
    End Function
End Class

''' <summary>MailServer.exe [--address 127.0.0.1] [--smtp 2525] [--pop3 1110] [--dir mailboxes]
''' [--account user@domain=password ...]</summary>
Public Module Program
    Public Sub Main(ByVal args() As String)
        Dim addr As IPAddress = IPAddress.Loopback
        Dim smtp As Integer = 2525, pop3 As Integer = 1110
        Dim dir As String = "mailboxes"
        Dim accounts As New List(Of String)
        For i As Integer = 0 To args.Length - 2
            Select Case args(i)
                Case "--address" : addr = IPAddress.Parse(args(i + 1))
                Case "--smtp" : smtp = CInt(args(i + 1))
                Case "--pop3" : pop3 = CInt(args(i + 1))
                Case "--dir" : dir = args(i + 1)
                Case "--account" : accounts.Add(args(i + 1))
            End Select
        Next
        Dim server As New MailServer(dir)
        For Each a As String In accounts
            Dim k As Integer = a.IndexOf("="c)
            If k > 0 Then server.AddAccount(a.Substring(0, k), a.Substring(k + 1))
        Next
        server.Start(addr, smtp, pop3)
        Console.WriteLine("mail stand-in: SMTP " & addr.ToString & ":" & server.SmtpPort & ", POP3 " & addr.ToString & ":" & server.Pop3Port & ", mailboxes in " & Path.GetFullPath(dir))
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Module
