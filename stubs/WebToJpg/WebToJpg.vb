' Stand-in for WebToJpg (a web page snapshot component): there is no browser engine here, so the
' snapshot is the page's text, fetched from its address and drawn on a white page.
Imports System.Drawing
Imports System.Net
Imports System.Text.RegularExpressions

Public Class WebToJpg
    ''' <summary>Fetches sUrl and returns a picture of its text.</summary>
    Public Function StartSnap(ByVal sUrl As String) As Bitmap
        Dim sHtml As String
        Using wc As New WebClient With {.Encoding = System.Text.Encoding.UTF8}
            sHtml = wc.DownloadString(sUrl)
        End Using
        sHtml = Regex.Replace(sHtml, "<(script|style)[^>]*>.*?</\1>", "", RegexOptions.Singleline Or RegexOptions.IgnoreCase)
        sHtml = Regex.Replace(sHtml, "<br\s*/?>|</p>|</div>|</tr>|</h\d>", vbLf, RegexOptions.IgnoreCase)
        Dim sText As String = WebUtility.HtmlDecode(Regex.Replace(sHtml, "<[^>]+>", "")).Trim
        Dim bmp As New Bitmap(794, 1123)
        Using g As Graphics = Graphics.FromImage(bmp), f As New Font(FontFamily.GenericSansSerif, 11)
            g.Clear(Color.White)
            g.DrawString(sText, f, Brushes.Black, New RectangleF(40, 40, 714, 1043))
        End Using
        Return bmp
    End Function
End Class
