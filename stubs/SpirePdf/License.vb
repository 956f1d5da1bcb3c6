' Stands in for Spire.License (the licence loader of Spire.PDF): the file name is only stored; nothing is
' checked and no key is made.
Namespace Spire.License
    Public NotInheritable Class LicenseProvider
        Private Shared sFileName As String = ""
        Private Shared sLoaded As String = ""

        Public Shared Sub SetLicenseFileName(ByVal fileName As String)
            sFileName = fileName
        End Sub

        Public Shared Sub LoadLicense()
            sLoaded = sFileName
        End Sub
    End Class
End Namespace
