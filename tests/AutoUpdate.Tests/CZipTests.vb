' Checks the updater's CZip: zipping a folder and unzipping it gives back a text file and a binary
' file in a subfolder, each call answering "Success", and zipping a missing folder throws with a
' fixed message.
Imports System.IO
Imports Xunit

Public Class CZipTests

    <Fact>
    Public Sub ZipDirThenUnZipFile_GivesBackTheTree()
        Dim root As String = Path.Combine(Path.GetTempPath(), "czip_" & Guid.NewGuid().ToString("N"))
        Try
            Directory.CreateDirectory(Path.Combine(root, "src", "sub"))
            File.WriteAllText(Path.Combine(root, "src", "a.txt"), "alpha")
            ' The 0 and 255 bytes show the binary file comes back byte for byte.
            File.WriteAllBytes(Path.Combine(root, "src", "sub", "b.bin"), New Byte() {0, 1, 2, 255})
            Dim czip As New AutoUpdate.CZip()

            Assert.Equal("Success", czip.ZipDir(Path.Combine(root, "src"), Path.Combine(root, "t.zip")))
            ' Entries are relative to src, so out holds a.txt and sub directly, with no src folder
            ' inside.
            Assert.Equal("Success", czip.UnZipFile(Path.Combine(root, "t.zip"), Path.Combine(root, "out")))

            Assert.Equal("alpha", File.ReadAllText(Path.Combine(root, "out", "a.txt")))
            Assert.Equal(New Byte() {0, 1, 2, 255}, File.ReadAllBytes(Path.Combine(root, "out", "sub", "b.bin")))
        Finally
            Directory.Delete(root, True)
        End Try
    End Sub

    <Fact>
    Public Sub ZipDir_OfAMissingFolder_FailsWithItsMessage()
        Dim ex As Exception = Assert.Throws(Of Exception)(Function() New AutoUpdate.CZip().ZipDir(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N")), Path.Combine(Path.GetTempPath(), "never.zip")))
        ' The message is compared exactly, so the text ZipDir throws must stay the same.
        Assert.Equal("資料夾不存在!!", ex.Message)
    End Sub

End Class
