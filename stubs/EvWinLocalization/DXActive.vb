' Stand-in for EvWinLocalization.DXActive (the Chinese localisation of the DevExpress controls, not to
' be had): the DevExpress stand-in has no texts of its own to translate, so it only sets the UI culture.
Public Class DXActive
    ''' <summary>Switches the interface culture of this thread to Chinese before the forms are made.</summary>
    Public Shared Sub Localization()
        System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("zh-CN")
    End Sub
End Class
