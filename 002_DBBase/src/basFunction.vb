' basFunction and computeMD5andSHA1: DBBase's shared helpers (not in the tree; written from the calls
' in MailEngine and GALRETIX, whose modFunction hands on to them).
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Both encryption functions get their cipher from getAes, so the same sKey always yields the same
''' AES key and IV, and only text encrypted here decrypts here.
''' </summary>
Public Module basFunction

    ''' <summary>新的主键：32位十六进制，不带横线</summary>
    Public Function GetNewGUID() As String
        Return Guid.NewGuid.ToString("N")
    End Function

    ''' <summary>
    ''' The key is the 32-byte SHA-256 hash of the UTF-8 key text and the IV is its 16-byte MD5
    ''' hash, so any key length gives valid sizes. A Nothing key is hashed as "".
    ''' </summary>
    Private Function getAes(ByVal sKey As String) As Aes
        Dim aes As Aes = Aes.Create()
        Dim b() As Byte = Encoding.UTF8.GetBytes(If(sKey, ""))
        aes.Key = SHA256.Create().ComputeHash(b)
        aes.IV = MD5.Create().ComputeHash(b)
        Return aes
    End Function

    ''' <summary>用密钥加密文本，返回 Base64</summary>
    Public Function EncryptContent(ByVal sContent As String, ByVal sKey As String) As String
        Using aes As Aes = getAes(sKey)
            Dim b() As Byte = Encoding.UTF8.GetBytes(If(sContent, ""))
            ' Aes.Create defaults to CBC with PKCS7 padding; the ciphertext goes out as Base64,
            ' which is what DecryptContent expects.
            Return Convert.ToBase64String(aes.CreateEncryptor().TransformFinalBlock(b, 0, b.Length))
        End Using
    End Function

    ''' <summary>用密钥解密 Base64 文本；密钥或内容不对时返回提示文字（含“不正确”）</summary>
    Public Function DecryptContent(ByVal sContent As String, ByVal sKey As String) As String
        ' Empty or Nothing input returns "" before any decoding, so it never yields the error
        ' text.
        If sContent Is Nothing OrElse sContent = "" Then Return ""
        Try
            Using aes As Aes = getAes(sKey)
                Dim b() As Byte = Convert.FromBase64String(sContent)
                Return Encoding.UTF8.GetString(aes.CreateDecryptor().TransformFinalBlock(b, 0, b.Length))
            End Using
        Catch ex As Exception
            Return "解密内容或密钥不正确"
        End Try
    End Function

    ''' <summary>取两个标记之间的文字（booInclude 时连同标记），找不到返回空</summary>
    Public Function getMidStringTrue(ByVal sContent As String, ByVal sStart As String, ByVal sEnd As String, Optional ByVal booInclude As Boolean = False) As String
        If sContent Is Nothing Then Return ""
        Dim i As Integer = sContent.IndexOf(sStart)
        If i = -1 Then Return ""
        ' The end marker is searched only after the start marker. For "a[x]b" with "[" and "]": i
        ' = 1 and j = 3, giving "x", or "[x]" with booInclude.
        Dim j As Integer = sContent.IndexOf(sEnd, i + sStart.Length)
        If j = -1 Then Return ""
        If booInclude Then Return sContent.Substring(i, j + sEnd.Length - i)
        Return sContent.Substring(i + sStart.Length, j - i - sStart.Length)
    End Function

    ''' <summary>把邮件 MessageID 之类的文字变成可作文件夹名的文字</summary>
    Public Function getPathValue(ByVal sValue As String) As String
        Dim sb As New StringBuilder
        For Each c As Char In If(sValue, "")
            ' Besides the platform's invalid file-name characters, it always drops angle brackets
            ' and both slashes, so "<abc@host>" becomes "abc@host".
            If Array.IndexOf(Path.GetInvalidFileNameChars(), c) = -1 AndAlso c <> "<"c AndAlso c <> ">"c AndAlso c <> "\"c AndAlso c <> "/"c Then sb.Append(c)
        Next
        ' Surrounding spaces and dots are trimmed; if nothing is left, a fresh GUID keeps the name
        ' non-empty, and two such calls get different folders.
        Dim s As String = sb.ToString.Trim.Trim("."c)
        If s = "" Then s = GetNewGUID()
        Return s
    End Function
End Module

Public Class computeMD5andSHA1

    ''' <summary>文件的 SHA1（大写十六进制）</summary>
    Public Shared Function SHA1File(ByVal sFile As String) As String
        Using fs As FileStream = File.OpenRead(sFile), sha As SHA1 = SHA1.Create()
            ' BitConverter gives upper-case hex pairs joined by dashes. Removing the dashes leaves
            ' 40 characters, and a missing file throws from OpenRead.
            Return BitConverter.ToString(sha.ComputeHash(fs)).Replace("-", "")
        End Using
    End Function
End Class
