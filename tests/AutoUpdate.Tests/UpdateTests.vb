' Drives the updater through its state file, updatelog.txt, whose fields are split by "|". State 0
' with a URL makes it download the package into update and write state 1 naming the zip and the
' program. State 1 unpacks over the program folder, writes state 2 and relaunches. A broken zip
' leaves the folder and state 1 as they were, and without a state file the updater exits with code
' 0. Each test builds a fresh folder with NewProgramFolder, writes the state, starts the updater
' and polls with WaitFor.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports Xunit

' The updater runs as its own program (mono AutoUpdate.exe) in a temp program folder: it needs an X
' display (run the tests under xvfb-run). A shell script named GALRETIX.exe marks the relaunch.
Public Class UpdateTests

    Private Shared Function NewProgramFolder() As String
        ' A GUID-named folder per test keeps state files and relaunch markers apart between tests.
        Dim dir As String = Path.Combine(Path.GetTempPath(), "au_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        ' The built program and its libraries lie beside this test assembly (CodeBase: also when shadow-copied).
        For Each f As String In Directory.GetFiles(Path.GetDirectoryName(New Uri(GetType(UpdateTests).Assembly.CodeBase).LocalPath))
            Dim n As String = Path.GetFileName(f)
            ' The StartsWith check also takes files such as AutoUpdate.exe.config; the test
            ' assemblies themselves are not copied.
            If n.StartsWith("AutoUpdate.exe") OrElse n = "Downloader.dll" OrElse n.StartsWith("ICSharpCode.") OrElse n.StartsWith("System.") Then
                File.Copy(f, Path.Combine(dir, n))
            End If
        Next
        Dim main As String = Path.Combine(dir, "GALRETIX.exe")
        ' The script touches relaunched.txt beside itself, so that file appearing proves the
        ' updater started it.
        File.WriteAllText(main, "#!/bin/sh" & vbLf & "touch ""$(dirname ""$0"")/relaunched.txt""" & vbLf)
        ' Waiting for chmod makes sure the script is executable before any updater can launch it.
        Process.Start("chmod", "+x """ & main & """").WaitForExit()
        Return dir
    End Function

    ' The state file as the program writes it: UTF-8, paths with "\".
    Private Shared Sub WriteState(dir As String, state As String)
        File.WriteAllText(Path.Combine(dir, "updatelog.txt"), state, System.Text.Encoding.UTF8)
    End Sub

    Private Shared Function ReadState(dir As String) As String
        Return File.ReadAllText(Path.Combine(dir, "updatelog.txt"), System.Text.Encoding.UTF8)
    End Function

    Private Shared Function WinPath(p As String) As String
        ' Expected states are built with "\" paths as on Windows, even when the tests run
        ' elsewhere.
        Return p.Replace("/", "\")
    End Function

    Private Shared Function StartUpdater(dir As String) As Process
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(dir, "AutoUpdate.exe") & """")
        psi.UseShellExecute = False
        psi.WorkingDirectory = dir
        ' MONO_IOMAP=all lets mono accept the "\" paths and case differences the program uses.
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        Return Process.Start(psi)
    End Function

    ''' <summary>
    ''' WaitFor polls every 5 ms until the condition holds or the time runs out. It then checks once
    ''' more, so a condition that turns true at the deadline still counts.
    ''' </summary>
    Private Shared Function WaitFor(condition As Func(Of Boolean), seconds As Integer) As Boolean
        Dim until As DateTime = DateTime.Now.AddSeconds(seconds)
        While DateTime.Now < until
            If condition() Then Return True
            Thread.Sleep(5)
        End While
        Return condition()
    End Function

    ' A zip holding readme.txt ("new") and Json\ver.txt ("2"), made by the program's own CZip.
    Private Shared Function MakePackage(zipFile As String) As Byte()
        Dim src As String = zipFile & ".src"
        Directory.CreateDirectory(Path.Combine(src, "Json"))
        File.WriteAllText(Path.Combine(src, "readme.txt"), "new")
        File.WriteAllText(Path.Combine(src, "Json", "ver.txt"), "2")
        ' Call is needed because a VB statement cannot begin with New; ZipDir's answer is
        ' discarded.
        Call New AutoUpdate.CZip().ZipDir(src, zipFile)
        ' Only the zip is kept; removing src leaves nothing else behind in the folder.
        Directory.Delete(src, True)
        Return File.ReadAllBytes(zipFile)
    End Function

    <Fact>
    Public Sub State0_DownloadsTheZipIntoUpdateAndWritesState1()
        Dim dir As String = NewProgramFolder()
        Dim zip As Byte() = MakePackage(Path.Combine(dir, "served.zip"))
        ' With the local copy gone, the updater can only get the package over HTTP; the bytes kept
        ' in zip are compared afterwards.
        File.Delete(Path.Combine(dir, "served.zip"))

        Dim port As Integer
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        ' Port 0 makes the OS pick a free port, which is released again for HttpListener to use.
        probe.Start() : port = CType(probe.LocalEndpoint, IPEndPoint).Port : probe.Stop()
        Dim server As New HttpListener()
        server.Prefixes.Add("http://127.0.0.1:" & port & "/")
        server.Start()
        ' The thread answers a single request. Only /pkg/v2.zip gets the package bytes, and any
        ' other path gets a 404. Exceptions, such as GetContext ending when the server stops, are
        ' dropped.
        Dim serving As New Thread(Sub()
                                      Try
                                          Dim ctx As HttpListenerContext = server.GetContext()
                                          If ctx.Request.Url.AbsolutePath = "/pkg/v2.zip" Then
                                              ctx.Response.ContentLength64 = zip.Length
                                              ctx.Response.OutputStream.Write(zip, 0, zip.Length)
                                          Else
                                              ctx.Response.StatusCode = 404
                                          End If
                                          ctx.Response.Close()
                                      Catch ex As Exception
                                      End Try
                                  End Sub)
        ' As a background thread it cannot keep the test process alive if no request ever comes.
        serving.IsBackground = True
        serving.Start()
        Try
            WriteState(dir, "0|http://127.0.0.1:" & port & "/pkg/v2.zip|0;0;0;升级|")
            ' State 1 as the updater should write it: the zip under update, an empty field, then
            ' the program file and its name.
            Dim expected As String = "1|" & WinPath(dir) & "\update\v2.zip||GALRETIX.exe|GALRETIX"
            Dim seen As Boolean = False
            Dim p As Process = StartUpdater(dir)
            ' Success restarts the program, which goes on with state 1 at once: watch for state 1 meanwhile.
            Assert.True(WaitFor(Function()
                                    Try
                                        If ReadState(dir) = expected Then seen = True
                                    Catch ex As IOException
                                    End Try
                                    ' Returning HasExited keeps polling until the updater ends,
                                    ' while each poll notes whether state 1 was seen. An
                                    ' IOException means the file was busy at that moment.
                                    Return p.HasExited
                                End Function, 60), "the updater did not end")
            Assert.Equal(zip, File.ReadAllBytes(Path.Combine(dir, "update", "v2.zip")))
            ' State 1 counts whether it was caught during the run or is still in the file at the
            ' end.
            Assert.True(seen OrElse ReadState(dir) = expected, "state 1 was not written")
            ' The result is not asserted; this only lets the relaunched script finish before the
            ' folder is deleted.
            WaitFor(Function() File.Exists(Path.Combine(dir, "relaunched.txt")), 30)
        Finally
            server.Stop()
            Directory.Delete(dir, True)
        End Try
    End Sub

    <Fact>
    Public Sub State1_UnpacksOverTheProgramFolderWritesState2AndRelaunches()
        Dim dir As String = NewProgramFolder()
        Try
            Directory.CreateDirectory(Path.Combine(dir, "update"))
            MakePackage(Path.Combine(dir, "update", "v2.zip"))
            ' readme.txt is in the package and must be replaced; keep.txt is not in it and must
            ' survive the unpacking.
            File.WriteAllText(Path.Combine(dir, "readme.txt"), "old")
            File.WriteAllText(Path.Combine(dir, "keep.txt"), "mine")
            Dim zipFile As String = WinPath(dir) & "\update\v2.zip"
            WriteState(dir, "1|" & zipFile & "||GALRETIX.exe|GALRETIX")

            Dim p As Process = StartUpdater(dir)
            Assert.True(p.WaitForExit(60000), "the updater did not end")

            Assert.Equal("new", File.ReadAllText(Path.Combine(dir, "readme.txt")))
            Assert.Equal("2", File.ReadAllText(Path.Combine(dir, "Json", "ver.txt")))
            Assert.Equal("mine", File.ReadAllText(Path.Combine(dir, "keep.txt")))
            ' The tmp folder is gone after unpacking, even though state 2 still records its path.
            Assert.False(Directory.Exists(Path.Combine(dir, "update", "tmp")))
            Assert.Equal("2|" & zipFile & "|" & WinPath(dir) & "\update\tmp", ReadState(dir))
            ' The relaunch may come after the updater has exited, so this waits for it.
            Assert.True(WaitFor(Function() File.Exists(Path.Combine(dir, "relaunched.txt")), 30), "GALRETIX.exe was not relaunched")
        Finally
            Directory.Delete(dir, True)
        End Try
    End Sub

    <Fact>
    Public Sub State1_WithABrokenZip_LeavesTheFolderAndState1ForTheNextRun()
        Dim dir As String = NewProgramFolder()
        Try
            Directory.CreateDirectory(Path.Combine(dir, "update"))
            ' A text file under the zip name makes unpacking fail.
            File.WriteAllText(Path.Combine(dir, "update", "v2.zip"), "not a zip")
            File.WriteAllText(Path.Combine(dir, "readme.txt"), "old")
            Dim state As String = "1|" & WinPath(dir) & "\update\v2.zip||GALRETIX.exe|GALRETIX"
            WriteState(dir, state)

            Dim p As Process = StartUpdater(dir)
            Assert.True(p.WaitForExit(60000), "the updater did not end")

            Assert.Equal("old", File.ReadAllText(Path.Combine(dir, "readme.txt")))
            Assert.False(Directory.Exists(Path.Combine(dir, "update", "tmp")))
            ' The state line is unchanged character for character, so the next run retries state
            ' 1.
            Assert.Equal(state, ReadState(dir))
            Assert.False(File.Exists(Path.Combine(dir, "relaunched.txt")))
        Finally
            Directory.Delete(dir, True)
        End Try
    End Sub

    <Fact>
    Public Sub WithoutUpdatelog_ExitsAtOnceAndTouchesNothing()
        Dim dir As String = NewProgramFolder()
        Try
            ' Counting entries before and after shows the updater created nothing, not even
            ' updatelog.txt.
            Dim before As Integer = Directory.GetFileSystemEntries(dir).Length
            Dim p As Process = StartUpdater(dir)
            Assert.True(p.WaitForExit(30000), "the updater did not exit")
            Assert.Equal(0, p.ExitCode)
            Assert.Equal(before, Directory.GetFileSystemEntries(dir).Length)
        Finally
            Directory.Delete(dir, True)
        End Try
    End Sub

End Class
