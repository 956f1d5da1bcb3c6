' Draws one character centred in a square practice grid and caches the picture as a JPG in the
' user's document folder. The grid has a solid border and dashed diagonal and centre lines. A
' cached file is returned as it is, so the colour, font and size arguments take effect only the
' first time a given content is drawn.
Imports System.IO
Imports System.Drawing.Drawing2D
Public Class HanZitoImage
    ''' <summary>
    ''' Horizontal text centre as a fraction of the width. The default 0.46 places the centre at
    ''' x=46 when w=100.
    ''' </summary>
    Private hor As Single = 0.46
    ''' <summary>
    ''' Shared across instances and set only when a new image is drawn.
    ''' </summary>
    Public Shared src As String = Nothing
    Public Sub setting(ByVal z() As Single)
        ' Only the sixth entry of z is used.
        hor = z(5)
    End Sub
    Public Function CreateImage(ByVal lf As String, ByVal content As String, ByVal w As Integer, ByVal gezi As Color, ByVal bg As Color, ByVal ziti_a As Color, ByVal ziti_b As Color, ByVal ziti As String, ByVal flag_b As Boolean) As Image
        CreateImage = Nothing
        If Not Directory.Exists(G_PathUserDocument + "HanZi\") Then
            Directory.CreateDirectory(G_PathUserDocument + "HanZi\")
        End If
        ' The file name is the content itself, so each distinct content has one cached image.
        Dim path As String = G_PathUserDocument + "HanZi\" + content + ".jpg"
        If File.Exists(path) Then
            CreateImage = Image.FromFile(path)
        Else
            Dim bit As New Bitmap(w, w)
            Dim updFont As Font
            Dim g As Graphics = Graphics.FromImage(bit)
            Try
                g.Clear(bg)
                If flag_b = False Then
                    ' The font size is 65% of the side, for example 65 when w=100.
                    updFont = New Font(ziti, w * 0.65F)
                Else
                    updFont = New Font(ziti, w * 0.65F, FontStyle.Bold)
                End If
                Dim lgb As New LinearGradientBrush(New Rectangle(0, 0, bit.Width, bit.Height), ziti_a, ziti_b, 4, True)
                ' The square is inset by 3% on each side, which for w=100 puts it at (3,3) with a
                ' size of 94×94.
                g.DrawRectangle(New Pen(gezi, w * 0.007F), w * 0.03F, w * 0.03F, w * 0.94F, w * 0.94F)
                Dim pen As New Pen(gezi, w * 0.007F)
                pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Custom
                pen.DashPattern = New Single() {w * 0.012F, w * 0.008F}
                g.DrawLine(pen, w * 0.03F, w * 0.03F, w * 0.97F, w * 0.97F)
                g.DrawLine(pen, w * 0.97F, w * 0.03F, w * 0.03F, w * 0.97F)
                g.DrawLine(pen, w * 0.03F, w * 0.5F, w * 0.97F, w * 0.5F)
                g.DrawLine(pen, w * 0.5F, w * 0.03F, w * 0.5F, w * 0.97F)
                Dim StringFormat As StringFormat = New StringFormat
                StringFormat.Alignment = StringAlignment.Center
                StringFormat.LineAlignment = StringAlignment.Center
                ' The text is centred on (w·hor, 0.63·w), which is slightly left of and below the
                ' middle by default.
                g.DrawString(content, updFont, lgb, w * hor, w * 0.63F, StringFormat)
                src = lf + content + ".jpg"
                bit.Save(path)
                ' The returned image is loaded back from the saved file, because the bitmap is
                ' disposed in the Finally block.
                CreateImage = Image.FromFile(path)
            Finally
                g.Dispose()
                bit.Dispose()
            End Try
        End If
    End Function
End Class
