' Stand-in for the COM library IWshRuntimeLibrary (Windows Script Host), which this machine lacks:
' WshShell.CreateShortcut and the shortcut's properties; Save writes the shortcut as a desktop entry
' file at the path it was created for.
Public Interface IWshShortcut
    Property TargetPath As String
    Property Arguments As String
    Property Description As String
    Property WorkingDirectory As String
    Property IconLocation As String
    Property WindowStyle As Integer
    Sub Save()
End Interface

Public Class WshShell
    Public Function CreateShortcut(ByVal PathLink As String) As Object
        Return New WshShortcut(PathLink)
    End Function
End Class

Friend Class WshShortcut
    Implements IWshShortcut

    Private ReadOnly mPath As String

    Public Sub New(ByVal sPath As String)
        mPath = sPath
    End Sub

    Public Property TargetPath As String = "" Implements IWshShortcut.TargetPath
    Public Property Arguments As String = "" Implements IWshShortcut.Arguments
    Public Property Description As String = "" Implements IWshShortcut.Description
    Public Property WorkingDirectory As String = "" Implements IWshShortcut.WorkingDirectory
    Public Property IconLocation As String = "" Implements IWshShortcut.IconLocation
    Public Property WindowStyle As Integer = 1 Implements IWshShortcut.WindowStyle

    ''' <summary>
    ''' WindowStyle is not written and any icon index after the comma is dropped; Windows Script
    ''' Host stores both in the .lnk file it saves.
    ''' </summary>
    Public Sub Save() Implements IWshShortcut.Save
        Dim sDir As String = System.IO.Path.GetDirectoryName(mPath)
        If sDir <> "" AndAlso Not System.IO.Directory.Exists(sDir) Then System.IO.Directory.CreateDirectory(sDir)
        Dim lines() As String = {"[Desktop Entry]", "Type=Application",
            "Name=" & System.IO.Path.GetFileNameWithoutExtension(mPath), "Comment=" & Description,
            "Exec=mono """ & TargetPath & """ " & Arguments, "Path=" & WorkingDirectory,
            "Icon=" & IconLocation.Split(","c)(0)}
        System.IO.File.WriteAllLines(mPath, lines)
    End Sub
End Class
