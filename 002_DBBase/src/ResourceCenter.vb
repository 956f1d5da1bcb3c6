' Looks up user-facing message text in a TipMessage.xml file. The file is loaded into the shared
' xd, either through RefreshMessageXml or on the first read, and later lookups query that cached
' document. sysParams(3) gives the folder and sysParams(4) the language element under the root.
Imports System.Xml
Imports System.IO

Public NotInheritable Class ResourceCenter
    ' The TipMessage File Path, relative directory of _Cfg
	Private Const RES_ASSEMBLY_PATH As String = "_Cfg"

    ' The TipMessage name space
    Private Const RES_NAME_SPACE As String = "TipMessage"

    ' Default language
    Private Const DEFAULT_LANG As String = "GB"

    Private Shared xd As XmlDocument

    Private Sub New()
    End Sub

    Public Shared Sub RefreshMessageXml(ByVal sysParams As String())
        ' sysParams(3) is concatenated directly, so it must end with a path separator.
        Dim messageFile As String = sysParams(3) + "TipMessage.xml"
        If Not File.Exists(messageFile) Then
            Throw New Exception("The TipMessage file is not found!")
        Else
            xd = New XmlDocument()
            xd.Load(messageFile)
        End If

    End Sub

    Public Shared Function ReadErrorMessage(ByVal sysParams As String(), ByVal errorCode As String) As String
        Dim sRet As String = String.Empty

        ' Loads the file on first use; the cached document is reused until RefreshMessageXml is
        ' called again.
        If xd Is Nothing Then RefreshMessageXml(sysParams)

        ' With sysParams(4) "GB" and code "01.001.00008", the path is
        ' /TipMessage/GB/Msg_01.001.00008. A missing node or empty text returns the fallback
        ' message instead.
        Dim xn As XmlNode = xd.SelectSingleNode("/TipMessage/" + sysParams(4) + "/Msg_" & errorCode)
        If xn IsNot Nothing Then sRet = xn.InnerText

        If sRet Is Nothing Or sRet = "" Then
            Return "The TipMessage code is not fount!"
        End If
        Return sRet

    End Function

    Public Shared Function ReadWebErrorMessage(ByVal sysParams As String()) As String
        If xd Is Nothing Then RefreshMessageXml(sysParams)

        Dim xn As XmlNode
        Dim sKey As String = String.Empty
        Dim sVal As String = String.Empty
        Dim sBody As New Text.StringBuilder
        Dim sPre As String = "02.001."
        For I As Integer = 1 To 99
            ' Keys are built as "02.001." & "00000" & I, so I = 1 gives 02.001.000001 and I = 12
            ' gives 02.001.0000012. The loop stops at the first key that has no node.
            sKey = "00000" & CStr(I)
            sKey = sPre + sKey

            xn = xd.SelectSingleNode("/TipMessage/" + sysParams(4) + "/Msg_" & sKey)
            If xn Is Nothing Then Exit For

            sVal = xn.InnerText
            If sVal Is Nothing Or sVal = "" Then
                sVal = "The TipMessage code is not fount!"
            End If

            sBody.Append("var _ERROR_" + sKey)
        Next

        Return sBody.ToString()
    End Function

End Class
