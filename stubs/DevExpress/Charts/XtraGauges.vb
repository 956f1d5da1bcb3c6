' Stand-in for DevExpress.XtraGauges (DevExpress WinForms suite, not served): a GaugeControl that draws
' its circular gauges (arc scale, ranges, needle at the scale's Value, labels) and digital gauges (the
' Text in DigitCount cells) on a plain Control, and a style chooser dialog. Brushes and shapes are stored.
Imports System.Drawing.Drawing2D

Namespace DevExpress.XtraGauges.Base
    Public Interface IGauge
    End Interface
End Namespace

Namespace DevExpress.XtraGauges.Core.Base
    Public Structure PointF2D
        Public Property X As Single
        Public Property Y As Single
        Public Sub New(x As Single, y As Single)
            Me.X = x
            Me.Y = y
        End Sub
    End Structure

    Public Structure TextSpacing
        Public Property Left As Integer
        Public Property Top As Integer
        Public Property Right As Integer
        Public Property Bottom As Integer
        Public Sub New(left As Integer, top As Integer, right As Integer, bottom As Integer)
            Me.Left = left : Me.Top = top : Me.Right = right : Me.Bottom = bottom
        End Sub
    End Structure
End Namespace

Namespace DevExpress.XtraGauges.Core.Drawing
    Public Class SolidBrushObject
        Friend ReadOnly Property Color As Color
        ' Takes "Color:Name", "Color:#RRGGBB" or "Color:#AARRGGBB".
        Public Sub New(text As String)
            Dim s = If(text, "").Trim
            If s.StartsWith("Color:", StringComparison.OrdinalIgnoreCase) Then s = s.Substring(6)
            If s.StartsWith("#") Then
                Dim v = Convert.ToUInt32(s.Substring(1), 16)
                Color = If(s.Length = 7, Color.FromArgb(255, Color.FromArgb(CInt(v And &HFFFFFF))), Color.FromArgb(CInt(v - If(v > Integer.MaxValue, 4294967296L, 0))))
            Else
                Color = Color.FromName(s)
            End If
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGauges.Core.Model
    Public Enum BackgroundLayerShapeType
        CircularFull180
    End Enum
    Public Enum TickmarkShapeType
        Line16_22
        Line16_14
    End Enum
    Public Enum LabelOrientation
        AlongScaleRadius
    End Enum
    Public Enum NeedleShapeType
        CircularFull180_Style3
    End Enum
    Public Enum SpindleCapShapeType
        CircularStyle14
    End Enum
    Public Enum DigitalBackgroundShapeSetType
        Digital7Symbol2Shape9
        Digital7Symbol2Shape13
        Digital16Symbol3Shape2
    End Enum

    Public Interface IRange
    End Interface

    Public Class ArcScaleRange
        Implements IRange
        Public Property Name As String = ""
        Public Property StartValue As Single
        Public Property EndValue As Single
        Public Property StartThickness As Single
        Public Property EndThickness As Single
        Public Property ShapeOffset As Single
    End Class
End Namespace

Namespace DevExpress.XtraGauges.Core
    Public Class StyleChooser
        ' Lets the user pick a colour style for the gauge and applies it.
        Public Shared Function Show(gauge As Object) As DialogResult
            ' Only circular gauges get a dialog here, offering the three fixed colour styles; any
            ' other gauge returns Cancel without showing anything, whereas the DevExpress style
            ' chooser also offers styles for digital and other gauge kinds.
            Dim cg = TryCast(gauge, DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge)
            If cg Is Nothing Then Return DialogResult.Cancel
            Using f As New Form With {.Text = "Style", .Size = New Size(260, 240), .StartPosition = FormStartPosition.CenterParent, .FormBorderStyle = FormBorderStyle.FixedDialog, .MinimizeBox = False, .MaximizeBox = False}
                Dim lst As New ListBox With {.Dock = DockStyle.Fill}
                For Each st In DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge.Styles
                    lst.Items.Add(st.Key)
                Next
                lst.SelectedIndex = cg.StyleIndex
                Dim ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Dock = DockStyle.Bottom}
                f.Controls.Add(lst)
                f.Controls.Add(ok)
                f.AcceptButton = ok
                AddHandler lst.DoubleClick, Sub() f.DialogResult = DialogResult.OK
                Dim r = f.ShowDialog()
                If r = DialogResult.OK AndAlso lst.SelectedIndex >= 0 Then
                    cg.StyleIndex = lst.SelectedIndex
                    If cg.Owner IsNot Nothing Then cg.Owner.Invalidate()
                End If
                Return r
            End Using
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraGauges.Win.Base
    Public Class TextAppearance
        Public Property Font As Font
        Public Property TextBrush As DevExpress.XtraGauges.Core.Drawing.SolidBrushObject
    End Class

    Public Class LabelComponent
        Inherits DevExpress.XtraCharts.ChartElement
        Public Property Name As String = ""
        Public Property AppearanceText As New TextAppearance
        Public Property Position As DevExpress.XtraGauges.Core.Base.PointF2D
        Public Property Size As SizeF
        Public Property Text As String = ""
        Public Property ZOrder As Integer
    End Class
End Namespace

Namespace DevExpress.XtraGauges.Win
    Public Class GaugeCollection
        Inherits List(Of DevExpress.XtraGauges.Base.IGauge)
        Private ReadOnly mOwner As GaugeControl
        Friend Sub New(owner As GaugeControl)
            mOwner = owner
        End Sub
        Public Shadows Sub AddRange(gauges As DevExpress.XtraGauges.Base.IGauge())
            For Each g In gauges
                If TypeOf g Is DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge Then CType(g, DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge).Owner = mOwner
                If TypeOf g Is DevExpress.XtraGauges.Win.Gauges.Digital.DigitalGauge Then CType(g, DevExpress.XtraGauges.Win.Gauges.Digital.DigitalGauge).Owner = mOwner
                Add(g)
            Next
            mOwner.Invalidate()
        End Sub
    End Class

    Public Class GaugeControl
        Inherits Control
        Public ReadOnly Property Gauges As GaugeCollection
        Public Sub New()
            Gauges = New GaugeCollection(Me)
            DoubleBuffered = True
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
            Dim r = ClientRectangle
            r.Inflate(-6, -6)
            For Each g In Gauges
                If TypeOf g Is DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge Then CType(g, DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge).Paint(e.Graphics, If(Gauges.Count = 1, r, CType(g, DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge).Bounds))
                If TypeOf g Is DevExpress.XtraGauges.Win.Gauges.Digital.DigitalGauge Then CType(g, DevExpress.XtraGauges.Win.Gauges.Digital.DigitalGauge).Paint(e.Graphics, If(Gauges.Count = 1, r, CType(g, DevExpress.XtraGauges.Win.Gauges.Digital.DigitalGauge).Bounds))
            Next
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGauges.Win.Gauges.Circular
    Public Class TickmarkAppearance
        Public Property BorderBrush As DevExpress.XtraGauges.Core.Drawing.SolidBrushObject
        Public Property ContentBrush As DevExpress.XtraGauges.Core.Drawing.SolidBrushObject
    End Class

    Public Class Tickmark
        Public Property FormatString As String = "{0}"
        Public Property ShapeType As DevExpress.XtraGauges.Core.Model.TickmarkShapeType
        Public Property TextOffset As Single
        Public Property TextOrientation As DevExpress.XtraGauges.Core.Model.LabelOrientation
    End Class

    Public Class ArcScaleComponent
        Inherits DevExpress.XtraCharts.ChartElement
        Private mValue As Single
        Friend Owner As CircularGauge
        Public Property Name As String = ""
        Public Property AppearanceMajorTickmark As New TickmarkAppearance
        Public Property AppearanceMinorTickmark As New TickmarkAppearance
        Public Property AppearanceTickmarkText As New DevExpress.XtraGauges.Win.Base.TextAppearance
        Public Property Center As DevExpress.XtraGauges.Core.Base.PointF2D = New DevExpress.XtraGauges.Core.Base.PointF2D(125, 125)
        Public Property StartAngle As Single = -240
        Public Property EndAngle As Single = 60
        Public Property MaxValue As Single = 100
        Public Property MinorTickCount As Integer
        Public Property MajorTickmark As New Tickmark
        Public Property MinorTickmark As New Tickmark
        Public Property RadiusX As Single = 100
        Public Property RadiusY As Single = 100
        Public ReadOnly Property Ranges As New List(Of DevExpress.XtraGauges.Core.Model.IRange)
        Public Property Value As Single
            Get
                Return mValue
            End Get
            Set(v As Single)
                mValue = v
                If Owner IsNot Nothing AndAlso Owner.Owner IsNot Nothing Then Owner.Owner.Invalidate()
            End Set
        End Property
    End Class

    Public Class ArcScaleBackgroundLayerComponent
        Inherits DevExpress.XtraCharts.ChartElement
        Public Property Name As String = ""
        Public Property ArcScale As ArcScaleComponent
        Public Property ScaleCenterPos As DevExpress.XtraGauges.Core.Base.PointF2D
        Public Property ShapeType As DevExpress.XtraGauges.Core.Model.BackgroundLayerShapeType
        Public Property Size As SizeF
        Public Property ZOrder As Integer
    End Class

    Public Class ArcScaleNeedleComponent
        Inherits DevExpress.XtraCharts.ChartElement
        Public Property Name As String = ""
        Public Property ArcScale As ArcScaleComponent
        Public Property StartOffset As Single
        Public Property EndOffset As Single
        Public Property ShapeType As DevExpress.XtraGauges.Core.Model.NeedleShapeType
        Public Property ZOrder As Integer
    End Class

    Public Class ArcScaleSpindleCapComponent
        Inherits DevExpress.XtraCharts.ChartElement
        Public Property Name As String = ""
        Public Property ArcScale As ArcScaleComponent
        Public Property ShapeType As DevExpress.XtraGauges.Core.Model.SpindleCapShapeType
        Public Property Size As SizeF
        Public Property ZOrder As Integer
    End Class

    Public Class ScaleCollection
        Inherits List(Of ArcScaleComponent)
        Private ReadOnly mGauge As CircularGauge
        Friend Sub New(g As CircularGauge)
            mGauge = g
        End Sub
        Public Shadows Sub AddRange(items As ArcScaleComponent())
            For Each s In items
                s.Owner = mGauge
                Add(s)
            Next
        End Sub
    End Class

    Public Class CircularGauge
        Inherits DevExpress.XtraCharts.ChartElement
        Implements DevExpress.XtraGauges.Base.IGauge
        Friend Owner As Control
        ' (name, background, face) colour styles offered by StyleChooser
        Friend Shared ReadOnly Styles As KeyValuePair(Of String, Color())() = {
            New KeyValuePair(Of String, Color())("Dark", {Color.FromArgb(52, 58, 73), Color.OrangeRed}),
            New KeyValuePair(Of String, Color())("Blue", {Color.FromArgb(30, 80, 150), Color.Gold}),
            New KeyValuePair(Of String, Color())("Green", {Color.FromArgb(30, 110, 70), Color.White})}
        Friend StyleIndex As Integer
        Private Shared ReadOnly RangeColors As Color() = {Color.FromArgb(120, 200, 80), Color.FromArgb(250, 200, 50), Color.FromArgb(230, 80, 60)}

        Public Sub New()
            Scales = New ScaleCollection(Me)
        End Sub
        Public Property Name As String = ""
        Public Property Bounds As Rectangle
        Public ReadOnly Property BackgroundLayers As New List(Of ArcScaleBackgroundLayerComponent)
        Public ReadOnly Property Labels As New List(Of DevExpress.XtraGauges.Win.Base.LabelComponent)
        Public ReadOnly Property Needles As New List(Of ArcScaleNeedleComponent)
        Public ReadOnly Property Scales As ScaleCollection
        Public ReadOnly Property SpindleCaps As New List(Of ArcScaleSpindleCapComponent)

        ' Draws in model units (the background layer's box, else the scale's circle) fitted to r.
        Friend Sub Paint(g As Graphics, r As Rectangle)
            If Scales.Count = 0 OrElse r.Width < 4 OrElse r.Height < 4 Then Return
            Dim sc = Scales(0)
            Dim box As RectangleF
            If BackgroundLayers.Count > 0 Then
                Dim bl = BackgroundLayers(0)
                box = New RectangleF(sc.Center.X - bl.Size.Width * bl.ScaleCenterPos.X, sc.Center.Y - bl.Size.Height * bl.ScaleCenterPos.Y, bl.Size.Width, bl.Size.Height)
            Else
                box = New RectangleF(sc.Center.X - sc.RadiusX - 10, sc.Center.Y - sc.RadiusY - 10, sc.RadiusX * 2 + 20, sc.RadiusY * 2 + 20)
            End If
            Dim z = Math.Min(r.Width / box.Width, r.Height / box.Height)
            Dim st = g.Save()
            g.SetClip(r)
            g.TranslateTransform(r.X + (r.Width - box.Width * z) / 2, r.Y + (r.Height - box.Height * z) / 2)
            g.ScaleTransform(z, z)
            g.TranslateTransform(-box.X, -box.Y)
            ' The background is a plain rectangle filled with the chosen style's first colour, and
            ' the background layer's ShapeType is ignored, unlike DevExpress, which draws the
            ' layer shape that ShapeType selects.
            Using b As New SolidBrush(Styles(StyleIndex).Value(0))
                g.FillRectangle(b, box)
            End Using
            Dim c As New PointF(sc.Center.X, sc.Center.Y)
            Dim span = sc.EndAngle - sc.StartAngle
            ' Values map from 0 to MaxValue and are clamped to that span, because this stub has no
            ' MinValue; the DevExpress ArcScale maps values between its own MinValue and MaxValue.
            Dim angleOf = Function(v As Double) CSng(sc.StartAngle + span * Math.Max(0, Math.Min(1, v / If(sc.MaxValue = 0, 1, sc.MaxValue))))
            Dim onArc = Function(a As Single, rad As Single) New PointF(CSng(c.X + rad * Math.Cos(a * Math.PI / 180)), CSng(c.Y + rad * Math.Sin(a * Math.PI / 180)))
            Dim i = 0
            For Each ir In sc.Ranges
                Dim rg = TryCast(ir, DevExpress.XtraGauges.Core.Model.ArcScaleRange)
                If rg Is Nothing Then Continue For
                Dim rad = sc.RadiusX + rg.ShapeOffset - rg.StartThickness / 2
                ' Each range takes the next colour from the fixed RangeColors list and is drawn at
                ' the constant StartThickness, ignoring EndThickness; DevExpress ranges take their
                ' colour from their own appearance and taper from StartThickness to EndThickness.
                Using p As New Pen(RangeColors(i Mod RangeColors.Length), Math.Max(1, rg.StartThickness))
                    g.DrawArc(p, c.X - rad, c.Y - rad, rad * 2, rad * 2, angleOf(rg.StartValue), angleOf(rg.EndValue) - angleOf(rg.StartValue))
                End Using
                i += 1
            Next
            Dim tickCol = If(sc.AppearanceMajorTickmark.ContentBrush Is Nothing, Color.White, sc.AppearanceMajorTickmark.ContentBrush.Color)
            Dim txtCol = If(sc.AppearanceTickmarkText.TextBrush Is Nothing, Color.White, sc.AppearanceTickmarkText.TextBrush.Color)
            Dim tf0 = If(sc.AppearanceTickmarkText.Font, SystemFonts.DefaultFont)
            Using p As New Pen(tickCol, 2), tb As New SolidBrush(txtCol), tf As New Font(tf0.FontFamily, tf0.Size * 0.7F, tf0.Style)
                ' The number of major intervals is fixed at 10 and every tick is a straight line
                ' whatever the tickmark ShapeType, whereas the DevExpress ArcScale has its own
                ' major tick count and draws the selected tickmark shapes.
                Dim majors = 10
                For m = 0 To majors * (sc.MinorTickCount + 1)
                    Dim v = sc.MaxValue * m / (majors * (sc.MinorTickCount + 1))
                    Dim a = angleOf(v)
                    Dim isMajor = m Mod (sc.MinorTickCount + 1) = 0
                    g.DrawLine(p, onArc(a, sc.RadiusX - If(isMajor, 16, 8)), onArc(a, sc.RadiusX))
                    If isMajor Then
                        Dim s = String.Format(sc.MajorTickmark.FormatString, v)
                        Dim sz = g.MeasureString(s, tf)
                        Dim tp = onArc(a, sc.RadiusX - 22 - sc.MajorTickmark.TextOffset / 2)
                        g.DrawString(s, tf, tb, tp.X - sz.Width / 2, tp.Y - sz.Height / 2)
                    End If
                Next
            End Using
            For Each n In Needles
                Dim ns = If(n.ArcScale, sc)
                Dim a = angleOf(ns.Value)
                ' The needle is always a 4-pixel line with a triangle cap in the style's second
                ' colour, ignoring the needle's ShapeType, which in DevExpress picks the drawn
                ' needle shape.
                Using p As New Pen(Styles(StyleIndex).Value(1), 4)
                    p.EndCap = LineCap.Triangle
                    g.DrawLine(p, onArc(a, n.StartOffset), onArc(a, ns.RadiusX + n.EndOffset))
                End Using
            Next
            For Each sp In SpindleCaps
                ' Spindle caps are plain filled ellipses in the style colour; their ShapeType is
                ' ignored.
                Using b As New SolidBrush(Styles(StyleIndex).Value(1))
                    g.FillEllipse(b, c.X - sp.Size.Width / 2, c.Y - sp.Size.Height / 2, sp.Size.Width, sp.Size.Height)
                End Using
            Next
            ' Labels are drawn in list order, so ZOrder has no effect here, unlike DevExpress,
            ' which layers elements by ZOrder.
            For Each l In Labels
                If l.Text = "" Then Continue For
                Dim pos = If(l.Position.X = 0 AndAlso l.Position.Y = 0, New PointF(box.X + box.Width / 2, box.Y + box.Height / 2), New PointF(l.Position.X, l.Position.Y))
                Dim lf = If(l.AppearanceText.Font, SystemFonts.DefaultFont)
                Using b As New SolidBrush(If(l.AppearanceText.TextBrush Is Nothing, Color.White, l.AppearanceText.TextBrush.Color))
                    g.DrawString(l.Text, lf, b, New RectangleF(pos.X - l.Size.Width / 2, pos.Y - l.Size.Height / 2, l.Size.Width, l.Size.Height), New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center})
                End Using
            Next
            g.Restore(st)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGauges.Win.Gauges.Digital
    Public Class DigitalAppearance
        Public Property ContentBrush As DevExpress.XtraGauges.Core.Drawing.SolidBrushObject
    End Class

    Public Class DigitalBackgroundLayerComponent
        Inherits DevExpress.XtraCharts.ChartElement
        Public Property Name As String = ""
        Public Property TopLeft As DevExpress.XtraGauges.Core.Base.PointF2D
        Public Property BottomRight As DevExpress.XtraGauges.Core.Base.PointF2D
        Public Property ShapeType As DevExpress.XtraGauges.Core.Model.DigitalBackgroundShapeSetType
        Public Property ZOrder As Integer
    End Class

    Public Class DigitalGauge
        Inherits DevExpress.XtraCharts.ChartElement
        Implements DevExpress.XtraGauges.Base.IGauge
        Friend Owner As Control
        Private mText As String = "0"
        Public Property Name As String = ""
        Public Property Bounds As Rectangle
        Public Property DigitCount As Integer = 5
        Public Property Padding As DevExpress.XtraGauges.Core.Base.TextSpacing
        Public Property AppearanceOn As New DigitalAppearance
        Public Property AppearanceOff As New DigitalAppearance
        Public ReadOnly Property BackgroundLayers As New List(Of DigitalBackgroundLayerComponent)
        Public Property Text As String
            Get
                Return mText
            End Get
            Set(value As String)
                mText = value
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property

        ' Draws Text right-aligned in DigitCount cells, unlit cells in the Off colour.
        Friend Sub Paint(g As Graphics, r As Rectangle)
            If r.Width < 4 OrElse r.Height < 4 Then Return
            Dim onC = If(AppearanceOn.ContentBrush Is Nothing, Color.Black, AppearanceOn.ContentBrush.Color)
            Dim offC = If(AppearanceOff.ContentBrush Is Nothing, Color.Transparent, AppearanceOff.ContentBrush.Color)
            Using b As New SolidBrush(If(onC.GetBrightness > 0.5, Color.FromArgb(40, 44, 52), Color.FromArgb(235, 235, 235)))
                g.FillRectangle(b, r)
            End Using
            Dim n = Math.Max(DigitCount, 1)
            Dim t = If(mText, "")
            If t.Length < n Then t = t.PadLeft(n)
            Dim cw = r.Width / CSng(t.Length)
            ' Digits are monospace font glyphs over a dim "8" placeholder rather than the segment
            ' shapes a DevExpress digital gauge draws; Padding, the background layers and their
            ' ShapeType are all ignored.
            Using f As New Font(FontFamily.GenericMonospace, Math.Max(4, Math.Min(r.Height * 0.6F, cw * 1.2F)), FontStyle.Bold, GraphicsUnit.Pixel),
                  bOn As New SolidBrush(onC), bOff As New SolidBrush(Color.FromArgb(If(offC.A = 0, 0, 60), offC))
                Dim sf As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
                For i = 0 To t.Length - 1
                    Dim cr As New RectangleF(r.X + i * cw, r.Y, cw, r.Height)
                    g.DrawString("8", f, bOff, cr, sf)
                    g.DrawString(t(i).ToString, f, bOn, cr, sf)
                Next
            End Using
        End Sub
    End Class
End Namespace
