''' <summary>
''' Shows a watched file's text in a label: the caller sets mPath and mFileName, then calls
''' startWatch, and each change to a matching .txt file replaces the label's text.
''' </summary>
Public Class TipsFromFile
#Region "文件监视"
    ' PATH:监控目录
    Public mPath As String = ""
    Public mFileName As String = ""

#End Region

    Private Sub FileSystemWatcher1_Changed(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs) Handles FileSystemWatcher1.Changed

        Dim changedPath As String = e.FullPath
        If e.FullPath.Contains(mFileName) = True Then
            Try
                Application.DoEvents()
                LabelControl1.Text = My.Computer.FileSystem.ReadAllText(changedPath, System.Text.Encoding.UTF8)
            Catch ex As Exception

            End Try
        End If
    End Sub
    Public Sub startWatch()
        FileSystemWatcher1.Filter = "*.txt"
        FileSystemWatcher1.Path = mPath
    End Sub
End Class
