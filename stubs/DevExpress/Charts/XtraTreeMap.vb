' Stand-in for DevExpress.XtraTreeMap (DevExpress WinForms suite, not served): a TreeMapControl that
' draws one rectangle a data row of its flat data adapter, sized by the value member and labelled by
' the label member, on a plain Control. Styles are stored properties.
Imports System.Data

Namespace DevExpress.XtraTreeMap

    Public Class Palette
        Friend Colors As Color()
        Public Shared ReadOnly Property PastelKitPalette As New Palette With {.Colors = {Color.FromArgb(166, 206, 227), Color.FromArgb(178, 223, 138), Color.FromArgb(251, 154, 153), Color.FromArgb(253, 191, 111), Color.FromArgb(202, 178, 214), Color.FromArgb(255, 255, 153), Color.FromArgb(141, 211, 199), Color.FromArgb(190, 186, 218)}}
    End Class

    Public Class TreeMapPaletteColorizer
        Public Property Palette As Palette = Palette.PastelKitPalette
    End Class

    Public Class TreeMapFlatDataAdapter
        Public Property DataSource As Object
        Public Property LabelDataMember As String = ""
        Public Property ValueDataMember As String = ""
    End Class

    Public Class TreeMapBorderOptions
        Public Property Color As Color = Color.White
    End Class

    Public Class TreeMapLeafStyle
        Public Property Font As Font
        Public Property TextColor As Color = Color.Black
        Public Property TextGlowColor As Color = Color.Transparent
    End Class

    Public Class TreeMapControl
        Inherits Control
        Implements ISupportInitialize
        Private mAdapter As TreeMapFlatDataAdapter

        Public Sub New()
            DoubleBuffered = True
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property BorderOptions As New TreeMapBorderOptions
        Public Property Colorizer As TreeMapPaletteColorizer
        Public Property LeafStyle As New TreeMapLeafStyle
        Public Property DataAdapter As TreeMapFlatDataAdapter
            Get
                Return mAdapter
            End Get
            Set(value As TreeMapFlatDataAdapter)
                mAdapter = value
                Invalidate()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If mAdapter Is Nothing OrElse mAdapter.DataSource Is Nothing Then Return
            Dim dv As DataView = TryCast(mAdapter.DataSource, DataView)
            If dv Is Nothing AndAlso TypeOf mAdapter.DataSource Is DataTable Then dv = CType(mAdapter.DataSource, DataTable).DefaultView
            ' Only a DataView or DataTable source is drawn here; DevExpress's flat data adapter
            ' also takes lists of objects.
            If dv Is Nothing Then Return
            Dim leaves As New List(Of KeyValuePair(Of String, Double))
            For Each drv As DataRowView In dv
                Dim v = drv(mAdapter.ValueDataMember)
                If IsNumeric(v) AndAlso CDbl(v) > 0 Then leaves.Add(New KeyValuePair(Of String, Double)(drv(mAdapter.LabelDataMember).ToString, CDbl(v)))
            Next
            Dim pal = If(Colorizer Is Nothing, Palette.PastelKitPalette, Colorizer.Palette).Colors
            Dim rects As New List(Of RectangleF)
            ' Leaves are placed by halving their total value along the longer side, in data order,
            ' rather than by the squarified layout DevExpress uses by default, so cells can come
            ' out long and thin.
            Split(leaves, 0, leaves.Count, New RectangleF(0, 0, ClientSize.Width, ClientSize.Height), rects)
            Dim f = If(LeafStyle.Font, Font)
            Using pn As New Pen(BorderOptions.Color), tb As New SolidBrush(LeafStyle.TextColor)
                For i = 0 To rects.Count - 1
                    Using b As New SolidBrush(pal(i Mod pal.Length))
                        e.Graphics.FillRectangle(b, rects(i))
                    End Using
                    e.Graphics.DrawRectangle(pn, rects(i).X, rects(i).Y, rects(i).Width, rects(i).Height)
                    ' No glow is drawn, because LeafStyle.TextGlowColor is ignored here.
                    e.Graphics.DrawString(leaves(i).Key & vbCrLf & leaves(i).Value.ToString, f, tb, rects(i))
                Next
            End Using
        End Sub

        ' Splits the items [a, b) into two halves of near-equal value along the longer side.
        Private Shared Sub Split(items As List(Of KeyValuePair(Of String, Double)), a As Integer, b As Integer, r As RectangleF, rects As List(Of RectangleF))
            If b - a <= 0 Then Return
            If b - a = 1 Then
                rects.Add(r)
                Return
            End If
            Dim total = 0.0
            For i = a To b - 1
                total += items(i).Value
            Next
            Dim acc = 0.0, m = a + 1
            For i = a To b - 2
                acc += items(i).Value
                m = i + 1
                If acc >= total / 2 Then Exit For
            Next
            Dim part = 0.0
            For i = a To m - 1
                part += items(i).Value
            Next
            Dim f = CSng(part / total)
            If r.Width >= r.Height Then
                Split(items, a, m, New RectangleF(r.X, r.Y, r.Width * f, r.Height), rects)
                Split(items, m, b, New RectangleF(r.X + r.Width * f, r.Y, r.Width * (1 - f), r.Height), rects)
            Else
                Split(items, a, m, New RectangleF(r.X, r.Y, r.Width, r.Height * f), rects)
                Split(items, m, b, New RectangleF(r.X, r.Y + r.Height * f, r.Width, r.Height * (1 - f)), rects)
            End If
        End Sub
    End Class

End Namespace
