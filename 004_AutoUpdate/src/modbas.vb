Module modbas
    Public G_STARTPATH As String = ""

    'Sub To Dir .子過程將一個資料夾的所有檔案複製到另一個地方
    Public Sub CopyDirectory(ByVal sourceDirectory As String, ByVal targetDirectory As String)
        Dim diSource As New IO.DirectoryInfo(sourceDirectory)
        Dim diTarget As New IO.DirectoryInfo(targetDirectory)

        CopyAll(diSource, diTarget)
    End Sub

    ''' <summary>
    ''' Recursive copy. The target is created when missing, files already there are overwritten, and
    ''' files found only in the target are left in place.
    ''' </summary>
    Private Sub CopyAll(ByVal source As System.IO.DirectoryInfo, ByVal target As System.IO.DirectoryInfo)
        'Check if the target directory exists, if not, create it.
        If IO.Directory.Exists(target.FullName) = False Then
            IO.Directory.CreateDirectory(target.FullName)
        End If

        'Copy each file into it's new directory.
        Dim fi As System.IO.FileInfo
        For Each fi In source.GetFiles
            fi.CopyTo(System.IO.Path.Combine(target.ToString, fi.Name), True)
        Next

        'Copy each subdirectory using recursion.
        Dim diSourceSubDir As System.IO.DirectoryInfo
        Dim nextTargetSubDir As System.IO.DirectoryInfo
        For Each diSourceSubDir In source.GetDirectories
            ' CreateSubdirectory returns the existing folder when it is already there, so copying
            ' onto an existing tree does not fail.
            nextTargetSubDir = target.CreateSubdirectory(diSourceSubDir.Name)
            CopyAll(diSourceSubDir, nextTargetSubDir)
        Next
    End Sub 'CopyAll

End Module
