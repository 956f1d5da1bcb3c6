' Wraps SharpZipLib to zip a whole folder, zip a single file, or unpack an archive into a folder,
' each returning "Success" or throwing. Folder zipping and extraction go through FastZip, while
' single-file zipping writes one entry through a ZipOutputStream, using oFile to split the source
' path into name, extension and folder. Each method wraps any failure in a new Exception carrying
' only the original message.
Imports ICSharpCode.SharpZipLib.Zip.Compression.Streams
Imports ICSharpCode.SharpZipLib.Zip
Imports System.IO

Public Class CZip

    Public Function ZipDir(ByVal SourceDir As String, ByVal TargetFile As String) As String
        Dim fz As FastZip = New FastZip()
        Try
            If My.Computer.FileSystem.DirectoryExists(SourceDir) = False Then
                Throw New Exception("資料夾不存在!!")
            End If

            ' Recursion is on, so files in subfolders are included in the archive as well.
            fz.CreateZip(TargetFile, SourceDir, True, "")

            Return "Success"
        Catch ex As Exception
            ' Re-throwing by message keeps the text but drops the original exception type and
            ' stack trace.
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Function ZipFile(ByVal SourceFile As String, ByVal TargetFile As String) As String
        Try
            If My.Computer.FileSystem.FileExists(SourceFile) = False Then
                Throw New Exception("要壓縮的檔案【" + SourceFile + "】不存在")
            End If

            Dim oZipStream As ZipOutputStream = New ZipOutputStream(File.Create(TargetFile))
            oZipStream.SetLevel(9)

            Dim objFil As oFile = New oFile(SourceFile)
            Dim objFileStream As FileStream = File.OpenRead(SourceFile)
            ' The upper bound is Length - 1, so the buffer holds exactly Length bytes, and an
            ' empty file gives a zero-length array.
            Dim objBuf(objFileStream.Length() - 1) As Byte
            objFileStream.Read(objBuf, 0, objBuf.Length)
            ' The entry name is rebuilt from oFile's parts, so only the file name goes into the
            ' archive, not its folder.
            Dim objFileEntry As ZipEntry = New ZipEntry(objFil.FileName + "." + objFil.Exten)

            objFileEntry.DateTime = DateTime.Now
            objFileEntry.Size = objFileStream.Length
            objFileStream.Close()
            oZipStream.PutNextEntry(objFileEntry)

            oZipStream.Write(objBuf, 0, objBuf.Length)
            ' Finish completes the archive's trailing directory before the stream is closed.
            oZipStream.Finish()
            oZipStream.Close()

            Return "Success"
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Function UnZipFile(ByVal SourceFile As String, ByVal TargetDir As String) As String
        Dim fz As FastZip = New FastZip()
        Try
            If My.Computer.FileSystem.FileExists(SourceFile) = False Then
                Throw New Exception("要解壓縮的檔案【" + SourceFile + "】不存在，無法執行")
            End If

            fz.ExtractZip(SourceFile, TargetDir, "")
            Return "Success"
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
'文件資料表
Public Class oFile
    Private m_FileName As String
    Private m_Path As String
    Private m_Exten As String

    Public Property FileName() As String
        Get
            Return m_FileName
        End Get
        Set(ByVal value As String)
            m_FileName = value
        End Set
    End Property
    Public Property Path() As String
        Get
            Return m_Path
        End Get
        Set(ByVal value As String)
            m_Path = value
        End Set
    End Property
    Public Property Exten() As String
        Get
            Return m_Exten
        End Get
        Set(ByVal value As String)
            m_Exten = value
        End Set
    End Property
    Public ReadOnly Property FullFileName() As String
        Get
            ' Rejoins the three parts with a backslash and a dot, the reverse of the splitting
            ' constructor.
            Return m_Path + "\" + m_FileName + "." + m_Exten
        End Get
    End Property
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Splits on backslashes, then dots: for C:\a\b.txt the last segment b.txt gives Exten "txt",
    ''' FileName "b" and Path "C:\a". Only the text between the first and second dot becomes Exten,
    ''' and a name with no dot makes the index 1 lookup throw.
    ''' </summary>
    Public Sub New(ByVal thisFullFileName As String)
        Dim thisFile() As String = Split(thisFullFileName, "\")
        Dim thisFileName As String = thisFile(thisFile.Length - 1)
        Dim thisFileExten() As String = Split(thisFileName, ".")

        m_Exten = thisFileExten(1)
        m_FileName = Replace(thisFileName, "." + m_Exten, "")
        m_Path = Replace(thisFullFileName, "\" + thisFileName, "")
    End Sub
End Class
