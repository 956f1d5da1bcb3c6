''' <summary>
''' Globals shared by every form. sysParams is handed to each DBBase, MailEngine and DREngine call:
''' (0) site, (1) user id, (2) connection string, (3) file root, (4) language, (5) soft type,
''' (6) "0" local database else the data service, (7) data service address, (8) "1", (9) CA user.
''' </summary>
Public Module modBas
    Public sysParams() As String = {"S0001", "", "", "", "GB", "HS_PUBLIC", "1", "", "1", "N"}
    Public G_Main As frmMain
    Public G_StartPath As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("\"c, "/"c) & "\"
    Public G_PathUserDocument As String = ""
    Public G_WS As DBBase.localhost.WebService = Nothing

    Public G_USER_MOBILE As String = ""
    Public G_USER_NAME As String = ""
    Public G_USER_NAME_REAL As String = ""
    Public G_USER_CODE As String = ""
    Public G_USER_WX As String = ""
    Public G_USER_TYPE As String = ""
    Public G_USER_LOGIN As String = ""
    Public G_Version As String = ""
    Public G_SoftType As String = ""
    Public G_SPLIT_CHAR As String = "▓"
    Public G_ADMIN As Boolean = False
    Public G_USER_ADMIN As Boolean = False
    Public G_Debug As Boolean = False
    ''' <summary>Remaining CA signatures, -1 for no limit.</summary>
    Public G_CA_Count As Integer = 0
End Module
