' Stand-in for DevExpress.XtraCharts (DevExpress WinForms suite, not served): a ChartControl that draws
' the series and points it is given (bars, lines, areas, pies) on a plain Control, with legend, titles,
' annotations, point labels and point hot-tracking. Visual settings are stored properties.
Imports System.Data
Imports System.Drawing.Drawing2D
Imports System.Text.RegularExpressions
Imports DevExpress.Utils

Namespace DevExpress.XtraCharts

    Public Enum ViewType
        Bar
        Bar3D
        FullStackedBar
        FullStackedBar3D
        Pie
        Pie3D
        Doughnut
        Doughnut3D
        Funnel
        Funnel3D
        Point
        Bubble
        Line
        Line3D
        Area
        Area3D
        SplineArea
        FullStackedArea
        FullStackedArea3D
        FullStackedSplineArea
        FullStackedSplineArea3D
        RangeArea
        RangeArea3D
        RadarPoint
        RadarLine
        RadarArea
        Gantt
        SideBySideGantt
    End Enum

    Public Enum ScaleType
        Qualitative
        Numerical
        Auto
    End Enum

    Public Enum ChartAnimationMode
        OnLoad
        OnDataChanged
        WhenShown
    End Enum

    Public Enum PointView
        Values
        SeriesName
        ArgumentAndValues
    End Enum

    Public Enum NumericFormat
        General
        Percent
    End Enum

    Public Enum BarSeriesLabelPosition
        Top
        Center
        BottomInside
    End Enum

    Public Enum FillMode
        Solid
        Empty
    End Enum

    Public Enum ResolveOverlappingMode
        [Default]
    End Enum

    Public Enum AnnotationConnectorStyle
        None
    End Enum

    Public Enum ShapeKind
        Rectangle
    End Enum

    Public Enum LegendAlignmentHorizontal
        Right
        Left
    End Enum

    Public Enum LegendMarkerMode
        Marker
        MarkerAndCheckBox
    End Enum

    Public Class ChartElement
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class BorderOptions
        Public Property Visibility As DefaultBoolean = DefaultBoolean.Default
        Public Property Color As Color = Color.Empty
    End Class

    Public Class ShadowOptions
        Public Property Color As Color = Color.Gray
        Public Property Size As Integer
    End Class

    Public Class RectPadding
        Public Property Left As Integer
        Public Property Top As Integer
        Public Property Right As Integer
        Public Property Bottom As Integer
    End Class

    Public Class FillStyle
        Public Property FillMode As FillMode = FillMode.Solid
    End Class

    Public Class NumericOptions
        Public Property Format As NumericFormat = NumericFormat.General
        Public Property Precision As Integer = 2
    End Class

    Public Class PointOptions
        Public Property PointView As PointView = PointView.Values
        Public Property ValueNumericOptions As New NumericOptions
    End Class

    ' Series views: the view type decides how the series is drawn.
    Public Class SeriesViewBase
        Inherits ChartElement
        Friend Kind As ViewType
        Public Property Border As New BorderOptions
        Public Property Transparency As Byte
        Friend Sub New(k As ViewType)
            Kind = k
        End Sub
        Friend Shared Function Create(k As ViewType) As SeriesViewBase
            Select Case k
                ' Each 3D kind gets the same view class as its flat kind, and ChartControl draws
                ' it flat. DevExpress has separate 3D view classes and renders them in 3D.
                Case ViewType.Bar, ViewType.Bar3D : Return New SideBySideBarSeriesView With {.Kind = k}
                Case ViewType.FullStackedBar, ViewType.FullStackedBar3D : Return New FullStackedBarSeriesView With {.Kind = k}
                Case ViewType.Area, ViewType.Area3D : Return New AreaSeriesView With {.Kind = k}
                Case Else : Return New SeriesViewBase(k)
            End Select
        End Function
    End Class

    Public Class BarSeriesView
        Inherits SeriesViewBase
        Public Property ColorEach As Boolean
        Friend Sub New(k As ViewType)
            MyBase.New(k)
        End Sub
    End Class

    Public Class SideBySideBarSeriesView
        Inherits BarSeriesView
        Public Sub New()
            MyBase.New(ViewType.Bar)
        End Sub
    End Class

    Public Class FullStackedBarSeriesView
        Inherits BarSeriesView
        Public Sub New()
            MyBase.New(ViewType.FullStackedBar)
        End Sub
    End Class

    Public Class AreaSeriesView
        Inherits SeriesViewBase
        Public Sub New()
            MyBase.New(ViewType.Area)
        End Sub
    End Class

    ' Point labels.
    Public Class SeriesLabelBase
        Inherits ChartElement
        Public Property TextPattern As String = ""
        Public Property PointOptions As New PointOptions
        Public Property Border As New BorderOptions
        Public Property FillStyle As New FillStyle
        Public Property TextColor As Color = Color.Empty
        Public Property Indent As Integer
        Public Property EnableAntialiasing As DefaultBoolean = DefaultBoolean.Default
        Public Property ResolveOverlappingMode As ResolveOverlappingMode
        Friend Shared Function Create(k As ViewType) As SeriesLabelBase
            Select Case k
                Case ViewType.Bar, ViewType.Bar3D : Return New SideBySideBarSeriesLabel
                Case ViewType.FullStackedBar, ViewType.FullStackedBar3D : Return New FullStackedBarSeriesLabel
                Case Else : Return New PointSeriesLabel
            End Select
        End Function
    End Class

    Public Class PointSeriesLabel
        Inherits SeriesLabelBase
    End Class

    Public Class BarSeriesLabel
        Inherits SeriesLabelBase
        Public Property Position As BarSeriesLabelPosition = BarSeriesLabelPosition.Top
        Public Property ShowForZeroValues As Boolean
    End Class

    Public Class SideBySideBarSeriesLabel
        Inherits BarSeriesLabel
    End Class

    Public Class FullStackedBarSeriesLabel
        Inherits BarSeriesLabel
    End Class

    Public Class SeriesPoint
        Friend Property Argument As String
        Friend Property Values As Double()
        Public Property Tag As Object
        ''' <summary>
        ''' The argument is kept only as text, and ArgumentScaleType is never read. So numeric and
        ''' date arguments become categories, placed in order of first appearance. DevExpress keeps
        ''' numeric and date arguments and places them by scale.
        ''' </summary>
        Public Sub New(argument As Object, values As Double())
            Me.Argument = If(argument Is Nothing, "", argument.ToString)
            Me.Values = values
        End Sub
    End Class

    Public Class Series
        Inherits ChartElement
        Private mView As SeriesViewBase
        Private mLabel As SeriesLabelBase
        Friend Bound As List(Of SeriesPoint)

        Public Sub New()
            Me.New("", ViewType.Bar)
        End Sub
        Public Sub New(name As String, viewType As ViewType)
            Me.Name = name
            ChangeView(viewType)
        End Sub

        Public Property Name As String
        Public Property LegendText As String = ""
        Public Property DataSource As Object
        Public Property ArgumentDataMember As String = ""
        Public Property ValueDataMembers As New List(Of String)
        Public Property ArgumentScaleType As ScaleType = ScaleType.Auto
        Public Property ValueScaleType As ScaleType = ScaleType.Numerical
        Public Property LabelsVisibility As DefaultBoolean = DefaultBoolean.Default
        Public Property PointOptions As New PointOptions
        Public ReadOnly Property Points As New List(Of SeriesPoint)

        Public Property View As SeriesViewBase
            Get
                Return mView
            End Get
            Set(value As SeriesViewBase)
                mView = value
                If mLabel Is Nothing OrElse Not SeriesLabelBase.Create(value.Kind).GetType.IsInstanceOfType(mLabel) Then mLabel = SeriesLabelBase.Create(value.Kind)
            End Set
        End Property

        Public Property Label As SeriesLabelBase
            Get
                Return mLabel
            End Get
            Set(value As SeriesLabelBase)
                mLabel = value
            End Set
        End Property

        Public Sub ChangeView(viewType As ViewType)
            View = SeriesViewBase.Create(viewType)
        End Sub

        ' The points shown: those read from DataSource when the series is bound, else Points.
        Friend Function ShownPoints() As List(Of SeriesPoint)
            ' Only DataView and DataTable sources are read. Any other source falls back to Points,
            ' whereas DevExpress also binds lists. A field that is not numeric becomes 0 here.
            If DataSource Is Nothing OrElse ArgumentDataMember = "" OrElse ValueDataMembers.Count = 0 Then Return Points
            Dim dv As DataView = TryCast(DataSource, DataView)
            If dv Is Nothing AndAlso TypeOf DataSource Is DataTable Then dv = CType(DataSource, DataTable).DefaultView
            If dv Is Nothing Then Return Points
            Bound = New List(Of SeriesPoint)
            For Each drv As DataRowView In dv
                Dim vals As New List(Of Double)
                For Each m As String In ValueDataMembers
                    Dim o = drv(m)
                    vals.Add(If(IsNumeric(o), CDbl(o), 0.0))
                Next
                Bound.Add(New SeriesPoint(drv(ArgumentDataMember), vals.ToArray) With {.Tag = drv})
            Next
            Return Bound
        End Function
    End Class

    Public Class ChartTitle
        Public Property Text As String = ""
    End Class

    Public Class Legend
        Public Property Name As String = ""
        Public Property Visibility As DefaultBoolean = DefaultBoolean.Default
        Public Property AlignmentHorizontal As LegendAlignmentHorizontal = LegendAlignmentHorizontal.Right
        Public Property Font As Font
        ''' <summary>
        ''' Neither MarkerMode nor MarkerSize is read. Entries always get a 10 by 10 marker and no
        ''' check box, unlike DevExpress.
        ''' </summary>
        Public Property MarkerMode As LegendMarkerMode = LegendMarkerMode.Marker
        Public Property MarkerSize As Size = New Size(12, 12)
    End Class

    Public Class ChartAnchorPoint
        Public Property X As Integer
        Public Property Y As Integer
    End Class

    Public Class FreePosition
        Public Property InnerIndents As New RectPadding
    End Class

    ''' <summary>
    ''' Only a TextAnnotation's text is drawn, at AnchorPoint taken as client pixels. Size, border,
    ''' shadow, padding, shape and connector are stored but not drawn, unlike DevExpress.
    ''' </summary>
    Public Class Annotation
        Inherits ChartElement
        Public Property Name As String = ""
        Public Property AnchorPoint As ChartAnchorPoint
        Public Property AutoSize As Boolean = True
        Public Property Border As New BorderOptions
        Public Property ConnectorStyle As AnnotationConnectorStyle
        Public Property EnableAntialiasing As DefaultBoolean = DefaultBoolean.Default
        Public Property Width As Integer
        Public Property Height As Integer
        Public Property Padding As New RectPadding
        Public Property Shadow As New ShadowOptions
        Public Property ShapeKind As ShapeKind
        Public Property ShapePosition As Object
    End Class

    Public Class TextAnnotation
        Inherits Annotation
        Public Property Text As String = ""
    End Class

    ' Axes of an XY diagram.
    Public Class AxisLabelOptions
        Public Property Visibility As DefaultBoolean = DefaultBoolean.Default
    End Class
    Public Class GridLines
        Public Property Visible As Boolean
    End Class
    Public Class ResolveOverlappingOptions
        Public Property AllowHide As Boolean = True
        Public Property AllowRotate As Boolean = True
        Public Property AllowStagger As Boolean = True
    End Class
    Public Class AxisLabel
        Public Property EnableAntialiasing As DefaultBoolean = DefaultBoolean.Default
        Public Property ResolveOverlappingOptions As New ResolveOverlappingOptions
        Public Property TextColor As Color = Color.Empty
    End Class
    Public Class Tickmarks
        Public Property Visible As Boolean = True
        Public Property MinorVisible As Boolean = True
    End Class
    Public Class AxisRange
        Public Property Auto As Boolean = True
        Public Property AutoSideMargins As Boolean = True
        Public Property MinValueSerializable As String = ""
        Public Property MaxValueSerializable As String = ""
        Public Property SideMarginsValue As Double
    End Class
    Public Class Axis
        Public Property Visibility As DefaultBoolean = DefaultBoolean.Default
        Public Property CrosshairAxisLabelOptions As New AxisLabelOptions
        Public Property GridLines As New GridLines
        Public Property Label As New AxisLabel
        Public Property Tickmarks As New Tickmarks
        Public Property VisibleInPanesSerializable As String = ""
        Public Property VisualRange As New AxisRange
        Public Property WholeRange As New AxisRange
    End Class

    Public Class XYDiagram
        Inherits ChartElement
        ''' <summary>
        ''' Of the axis settings, the drawing reads only AxisY.Visibility. Ranges, grid-line flags,
        ''' tickmarks, margins, scrolling and zooming are stored only, and the value grid is always
        ''' drawn, unlike DevExpress.
        ''' </summary>
        Public Property AxisX As New Axis
        Public Property AxisY As New Axis With {.GridLines = New GridLines With {.Visible = True}}
        Public Property Margins As New RectPadding
        Public Property EnableAxisXScrolling As Boolean
        Public Property EnableAxisXZooming As Boolean
        Public Property EnableAxisYScrolling As Boolean
        Public Property EnableAxisYZooming As Boolean
    End Class

    Public Class ChartHitInfo
        Public Property SeriesPoint As SeriesPoint
        Friend Property Series As Series
    End Class

    Public Class HotTrackEventArgs
        Inherits EventArgs
        Public Property AdditionalObject As Object
        Public Property HitInfo As ChartHitInfo
    End Class

    Public Delegate Sub HotTrackEventHandler(sender As Object, e As HotTrackEventArgs)

    Public Class SeriesCollection
        Inherits System.Collections.ObjectModel.Collection(Of Series)
        Private ReadOnly mOwner As Control
        Friend Sub New(owner As Control)
            mOwner = owner
        End Sub
        Public Sub AddRange(items As Series())
            For Each s In items
                Add(s)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As Series)
            MyBase.InsertItem(index, item)
            mOwner.Invalidate()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            mOwner.Invalidate()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            mOwner.Invalidate()
        End Sub
    End Class

    Public Class ChartControl
        Inherits Control
        Implements ISupportInitialize

        Private Shared ReadOnly Palette As Color() = {Color.FromArgb(91, 155, 213), Color.FromArgb(237, 125, 49), Color.FromArgb(165, 165, 165), Color.FromArgb(255, 192, 0), Color.FromArgb(68, 114, 196), Color.FromArgb(112, 173, 71), Color.FromArgb(38, 68, 120), Color.FromArgb(158, 72, 14), Color.FromArgb(99, 99, 99), Color.FromArgb(153, 115, 0)}
        Private ReadOnly mSeries As SeriesCollection
        Private ReadOnly mHits As New List(Of KeyValuePair(Of GraphicsPath, ChartHitInfo))
        Private mHot As SeriesPoint
        Private mDiagram As Object = New XYDiagram

        Public Event ObjectHotTracked As HotTrackEventHandler

        Public Sub New()
            mSeries = New SeriesCollection(Me)
            DoubleBuffered = True
            BackColor = Color.White
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Public ReadOnly Property Series As SeriesCollection
            Get
                Return mSeries
            End Get
        End Property
        Public Property SeriesSerializable As Series()
            Get
                Return mSeries.ToArray
            End Get
            Set(value As Series())
                mSeries.Clear()
                mSeries.AddRange(value)
            End Set
        End Property
        Public Property SeriesTemplate As New Series
        Public Property Legend As New Legend
        Public ReadOnly Property Titles As New List(Of ChartTitle)
        Public ReadOnly Property AnnotationRepository As New List(Of Annotation)
        Public Property BorderOptions As New BorderOptions
        Public Shadows Property Padding As New RectPadding
        Public Shadows Property DataBindings As Object
        Public Property AnimationStartMode As ChartAnimationMode
        ''' <summary>
        ''' Stored only: this stub shows no crosshair and no tool tips, unlike DevExpress.
        ''' </summary>
        Public Property CrosshairEnabled As DefaultBoolean = DefaultBoolean.Default
        Public Property ToolTipController As ToolTipController
        Public Property Diagram As Object
            Get
                Return mDiagram
            End Get
            Set(value As Object)
                mDiagram = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        ' Redraws the chart with its current series.
        Public Sub Animate()
            ' AnimationStartMode is ignored and no animation plays, whereas in DevExpress Animate
            ' runs the series animation.
            Invalidate()
        End Sub

        Private Shared Function IsPie(k As ViewType) As Boolean
            Return k = ViewType.Pie OrElse k = ViewType.Pie3D OrElse k = ViewType.Doughnut OrElse k = ViewType.Doughnut3D OrElse k = ViewType.Funnel OrElse k = ViewType.Funnel3D
        End Function
        Private Shared Function IsBar(k As ViewType) As Boolean
            Return k = ViewType.Bar OrElse k = ViewType.Bar3D OrElse k = ViewType.FullStackedBar OrElse k = ViewType.FullStackedBar3D OrElse k = ViewType.Gantt OrElse k = ViewType.SideBySideGantt
        End Function
        Private Shared Function IsArea(k As ViewType) As Boolean
            Return k.ToString.Contains("Area")
        End Function
        Private Shared Function IsStacked(k As ViewType) As Boolean
            Return k.ToString.StartsWith("FullStacked")
        End Function

        Private Function LabelText(s As Series, p As SeriesPoint, total As Double) As String
            Dim v As Double = If(p.Values IsNot Nothing AndAlso p.Values.Length > 0, p.Values(0), 0)
            Dim lab = s.Label
            If lab IsNot Nothing AndAlso lab.TextPattern <> "" Then
                ' Only the {A}, {S}, {V} and {VP} placeholders are replaced, each with an optional
                ' .NET format after a colon; {VP} defaults to P0. Any other placeholder stays in
                ' the text as typed, whereas DevExpress knows more of them.
                Return Regex.Replace(lab.TextPattern, "\{(VP|V|A|S)(:([^}]*))?\}",
                    Function(m As Match) As String
                        Dim f = m.Groups(3).Value
                        Select Case m.Groups(1).Value
                            Case "A" : Return p.Argument
                            Case "S" : Return s.Name
                            Case "VP" : Return If(total = 0, 0.0, v / total).ToString(If(f = "", "P0", f))
                            Case Else : Return v.ToString(f)
                        End Select
                    End Function)
            End If
            Dim no = s.PointOptions.ValueNumericOptions
            Dim vs = v.ToString(If(no.Format = NumericFormat.Percent, "P", "N") & no.Precision.ToString)
            Select Case If(lab Is Nothing, PointView.Values, lab.PointOptions.PointView)
                Case PointView.SeriesName : Return s.Name
                Case PointView.ArgumentAndValues : Return p.Argument & ": " & vs
                Case Else : Return vs
            End Select
        End Function

        Private Sub AddHit(path As GraphicsPath, s As Series, p As SeriesPoint)
            mHits.Add(New KeyValuePair(Of GraphicsPath, ChartHitInfo)(path, New ChartHitInfo With {.Series = s, .SeriesPoint = p}))
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            mHits.Clear()
            Dim r = ClientRectangle
            r.Inflate(-8, -8)
            Dim txt As Brush = New SolidBrush(ForeColor)
            ' titles
            For Each t In Titles
                If t.Text <> "" Then
                    Using f As New Font(Font.FontFamily, Font.Size + 4, FontStyle.Bold)
                        Dim h = CInt(g.MeasureString(t.Text, f).Height)
                        g.DrawString(t.Text, f, txt, New RectangleF(r.X, r.Y, r.Width, h), New StringFormat With {.Alignment = StringAlignment.Center})
                        r = New Rectangle(r.X, r.Y + h, r.Width, r.Height - h)
                    End Using
                End If
            Next
            Dim shown = mSeries.Select(Function(s) New KeyValuePair(Of Series, List(Of SeriesPoint))(s, s.ShownPoints())).ToList
            Dim pieMode = shown.Count > 0 AndAlso IsPie(shown(0).Key.View.Kind)
            ' legend: one entry a series, or a point for pies and ColorEach bars
            If Legend.Visibility <> DefaultBoolean.False AndAlso shown.Count > 0 Then
                Dim entries As New List(Of KeyValuePair(Of String, Color))
                For i = 0 To shown.Count - 1
                    Dim s = shown(i).Key
                    Dim bv = TryCast(s.View, BarSeriesView)
                    If pieMode OrElse (bv IsNot Nothing AndAlso bv.ColorEach) Then
                        For j = 0 To shown(i).Value.Count - 1
                            entries.Add(New KeyValuePair(Of String, Color)(shown(i).Value(j).Argument, Palette(j Mod Palette.Length)))
                        Next
                    Else
                        entries.Add(New KeyValuePair(Of String, Color)(If(s.LegendText <> "", s.LegendText, s.Name), Palette(i Mod Palette.Length)))
                    End If
                Next
                Dim lf = If(Legend.Font, Font)
                Dim w = 0
                For Each en In entries
                    w = Math.Max(w, CInt(g.MeasureString(en.Key, lf).Width) + 20)
                Next
                w = Math.Min(w, r.Width \ 3)
                Dim lx = If(Legend.AlignmentHorizontal = LegendAlignmentHorizontal.Left, r.X, r.Right - w)
                Dim ly = r.Y
                For Each en In entries
                    Using b As New SolidBrush(en.Value)
                        g.FillRectangle(b, lx, ly + 3, 10, 10)
                    End Using
                    g.DrawString(en.Key, lf, txt, New RectangleF(lx + 14, ly, w - 14, lf.Height + 2))
                    ly += lf.Height + 4
                Next
                r = If(Legend.AlignmentHorizontal = LegendAlignmentHorizontal.Left, New Rectangle(r.X + w + 6, r.Y, r.Width - w - 6, r.Height), New Rectangle(r.X, r.Y, r.Width - w - 6, r.Height))
            End If
            If pieMode Then
                DrawPies(g, r, shown, txt)
            ElseIf shown.Count > 0 Then
                DrawXY(g, r, shown, txt)
            End If
            For Each a In AnnotationRepository
                Dim ta = TryCast(a, TextAnnotation)
                If ta IsNot Nothing AndAlso ta.AnchorPoint IsNot Nothing Then g.DrawString(ta.Text, Font, txt, ta.AnchorPoint.X, ta.AnchorPoint.Y)
            Next
            txt.Dispose()
        End Sub

        Private Sub DrawPies(g As Graphics, r As Rectangle, shown As List(Of KeyValuePair(Of Series, List(Of SeriesPoint))), txt As Brush)
            Dim n = shown.Count
            Dim cw = r.Width \ n
            For i = 0 To n - 1
                Dim s = shown(i).Key
                Dim pts = shown(i).Value
                Dim total = pts.Sum(Function(p) Math.Abs(p.Values(0)))
                Dim d = Math.Min(cw, r.Height) - 40
                If d < 10 OrElse total = 0 Then Continue For
                Dim pr As New Rectangle(r.X + i * cw + (cw - d) \ 2, r.Y + (r.Height - d) \ 2, d, d)
                Dim k = s.View.Kind
                If k = ViewType.Funnel OrElse k = ViewType.Funnel3D Then
                    ' funnel: centred bars, widest first
                    Dim h = d / Math.Max(1, pts.Count)
                    Dim mx = pts.Max(Function(p) Math.Abs(p.Values(0)))
                    For j = 0 To pts.Count - 1
                        Dim bw = CSng(If(mx = 0, 0, d * Math.Abs(pts(j).Values(0)) / mx))
                        Dim br As New RectangleF(pr.X + (d - bw) / 2, CSng(pr.Y + j * h), bw, CSng(h - 2))
                        Using b As New SolidBrush(Palette(j Mod Palette.Length))
                            g.FillRectangle(b, br)
                        End Using
                        Dim gp As New GraphicsPath
                        gp.AddRectangle(br)
                        AddHit(gp, s, pts(j))
                        If s.LabelsVisibility = DefaultBoolean.True Then g.DrawString(LabelText(s, pts(j), total), Font, txt, br.X + br.Width + 4, br.Y)
                    Next
                    Continue For
                End If
                Dim a0 As Single = -90
                For j = 0 To pts.Count - 1
                    Dim sw = CSng(360 * Math.Abs(pts(j).Values(0)) / total)
                    Using b As New SolidBrush(Palette(j Mod Palette.Length))
                        g.FillPie(b, pr, a0, sw)
                    End Using
                    g.DrawPie(Pens.White, pr, a0, sw)
                    Dim gp As New GraphicsPath
                    gp.AddPie(pr, a0, sw)
                    AddHit(gp, s, pts(j))
                    If s.LabelsVisibility = DefaultBoolean.True AndAlso sw > 0 Then
                        Dim am = (a0 + sw / 2) * Math.PI / 180
                        Dim lt = LabelText(s, pts(j), total)
                        Dim sz = g.MeasureString(lt, Font)
                        Dim lx = pr.X + d / 2 + Math.Cos(am) * (d / 2 + 4) - If(Math.Cos(am) < 0, sz.Width, 0)
                        Dim ly = pr.Y + d / 2 + Math.Sin(am) * (d / 2 + 4) - sz.Height / 2
                        g.DrawString(lt, Font, txt, CSng(lx), CSng(ly))
                    End If
                    a0 += sw
                Next
                If k = ViewType.Doughnut OrElse k = ViewType.Doughnut3D Then
                    Dim hole = pr
                    hole.Inflate(-d \ 4, -d \ 4)
                    Using b As New SolidBrush(BackColor)
                        g.FillEllipse(b, hole)
                    End Using
                End If
                If s.Name <> "" AndAlso n > 1 Then g.DrawString(s.Name, Font, txt, pr.X, pr.Bottom + 4)
            Next
        End Sub

        Private Sub DrawXY(g As Graphics, r As Rectangle, shown As List(Of KeyValuePair(Of Series, List(Of SeriesPoint))), txt As Brush)
            Dim xy = TryCast(mDiagram, XYDiagram)
            Dim showY = xy Is Nothing OrElse xy.AxisY.Visibility <> DefaultBoolean.False
            ' arguments in first-seen order
            Dim args As New List(Of String)
            For Each kv In shown
                For Each p In kv.Value
                    If Not args.Contains(p.Argument) Then args.Add(p.Argument)
                Next
            Next
            If args.Count = 0 Then Return
            ' totals per argument for full-stacked views
            Dim totals As New Dictionary(Of String, Double)
            For Each a In args
                totals(a) = 0
            Next
            For Each kv In shown
                If IsStacked(kv.Key.View.Kind) Then
                    For Each p In kv.Value
                        totals(p.Argument) += Math.Abs(p.Values(0))
                    Next
                End If
            Next
            Dim vmin As Double = 0, vmax As Double = 0
            For Each kv In shown
                For Each p In kv.Value
                    Dim v = If(IsStacked(kv.Key.View.Kind), If(totals(p.Argument) = 0, 0, Math.Abs(p.Values(0)) / totals(p.Argument)), p.Values(0))
                    vmin = Math.Min(vmin, v)
                    vmax = Math.Max(vmax, v)
                Next
            Next
            If shown.Any(Function(kv) IsStacked(kv.Key.View.Kind)) Then vmax = Math.Max(vmax, 1)
            If vmax = vmin Then vmax = vmin + 1
            Dim left = If(showY, 50, 10)
            Dim pa As New Rectangle(r.X + left, r.Y + 10, r.Width - left - 10, r.Height - 40)
            If pa.Width < 10 OrElse pa.Height < 10 Then Return
            Dim yOf = Function(v As Double) CSng(pa.Bottom - (v - vmin) / (vmax - vmin) * pa.Height)
            ' axes and value grid
            g.DrawLine(Pens.Gray, pa.Left, yOf(0), pa.Right, yOf(0))
            If showY Then
                g.DrawLine(Pens.Gray, pa.Left, pa.Top, pa.Left, pa.Bottom)
                For i = 0 To 5
                    Dim v = vmin + (vmax - vmin) * i / 5
                    Dim y = yOf(v)
                    g.DrawLine(Pens.Gainsboro, pa.Left + 1, y, pa.Right, y)
                    Dim vs = v.ToString("G4")
                    g.DrawString(vs, Font, txt, pa.Left - g.MeasureString(vs, Font).Width - 2, y - Font.Height / 2.0F)
                Next
            End If
            Dim slot = pa.Width / args.Count
            For i = 0 To args.Count - 1
                g.DrawString(args(i), Font, txt, New RectangleF(CSng(pa.Left + i * slot), pa.Bottom + 2, CSng(slot), Font.Height * 2), New StringFormat With {.Alignment = StringAlignment.Center})
            Next
            Dim bars = shown.Where(Function(kv) IsBar(kv.Key.View.Kind) AndAlso Not IsStacked(kv.Key.View.Kind)).Select(Function(kv) kv.Key).ToList
            Dim stackBase As New Dictionary(Of String, Double)
            For Each a In args
                stackBase(a) = 0
            Next
            For si = 0 To shown.Count - 1
                Dim s = shown(si).Key
                Dim pts = shown(si).Value
                Dim k = s.View.Kind
                Dim bv = TryCast(s.View, BarSeriesView)
                Dim alpha = 255 - s.View.Transparency
                Dim lines As New List(Of PointF)
                For Each p In pts
                    Dim ai = args.IndexOf(p.Argument)
                    Dim v = p.Values(0)
                    Dim col = Palette(If(bv IsNot Nothing AndAlso bv.ColorEach, ai, si) Mod Palette.Length)
                    Dim cx = CSng(pa.Left + (ai + 0.5) * slot)
                    Dim lr As RectangleF
                    ' Gantt kinds are drawn here as vertical bars from the first value. DevExpress
                    ' draws them as horizontal range bars from two values.
                    If IsBar(k) Then
                        Dim y0 As Single, y1 As Single, bx As Single, bw As Single
                        If IsStacked(k) Then
                            Dim f = If(totals(p.Argument) = 0, 0, Math.Abs(v) / totals(p.Argument))
                            y0 = yOf(stackBase(p.Argument)) : y1 = yOf(stackBase(p.Argument) + f)
                            stackBase(p.Argument) += f
                            bw = CSng(slot * 0.6) : bx = cx - bw / 2
                        Else
                            Dim n = Math.Max(1, bars.Count)
                            bw = CSng(slot * 0.7 / n) : bx = CSng(cx - slot * 0.35 + bars.IndexOf(s) * bw)
                            y0 = yOf(0) : y1 = yOf(v)
                        End If
                        lr = New RectangleF(bx, Math.Min(y0, y1), bw, Math.Abs(y0 - y1))
                        Using b As New SolidBrush(Color.FromArgb(alpha, col))
                            g.FillRectangle(b, lr)
                        End Using
                        Dim gp As New GraphicsPath
                        gp.AddRectangle(lr)
                        AddHit(gp, s, p)
                    Else
                        ' Radar kinds go on the same XY axes here, spline kinds get straight
                        ' segments, range areas use only the first value, and bubbles have a fixed
                        ' size. DevExpress draws each of these in its own way.
                        Dim pt As New PointF(cx, yOf(v))
                        lines.Add(pt)
                        lr = New RectangleF(pt.X - 4, pt.Y - 4, 8, 8)
                        Dim gp As New GraphicsPath
                        gp.AddEllipse(lr)
                        AddHit(gp, s, p)
                    End If
                    Dim bl = TryCast(s.Label, BarSeriesLabel)
                    If s.LabelsVisibility = DefaultBoolean.True AndAlso (v <> 0 OrElse bl Is Nothing OrElse bl.ShowForZeroValues) Then
                        Dim lt = LabelText(s, p, totals(p.Argument))
                        Dim sz = g.MeasureString(lt, Font)
                        Dim ly = lr.Y - sz.Height - 2
                        If bl IsNot Nothing AndAlso bl.Position = BarSeriesLabelPosition.Center Then ly = lr.Y + (lr.Height - sz.Height) / 2
                        If bl IsNot Nothing AndAlso bl.Position = BarSeriesLabelPosition.BottomInside Then ly = lr.Bottom - sz.Height - s.Label.Indent
                        Using b As New SolidBrush(If(s.Label.TextColor.IsEmpty, ForeColor, s.Label.TextColor))
                            g.DrawString(lt, Font, b, lr.X + (lr.Width - sz.Width) / 2, ly)
                        End Using
                    End If
                Next
                If lines.Count > 0 Then
                    Dim col = Palette(si Mod Palette.Length)
                    If IsArea(k) Then
                        Dim poly As New List(Of PointF)(lines)
                        poly.Add(New PointF(lines.Last.X, yOf(0)))
                        poly.Add(New PointF(lines.First.X, yOf(0)))
                        Using b As New SolidBrush(Color.FromArgb(Math.Min(alpha, 180), col))
                            g.FillPolygon(b, poly.ToArray)
                        End Using
                    End If
                    Using pn As New Pen(col, 2)
                        If lines.Count > 1 AndAlso k <> ViewType.Point AndAlso k <> ViewType.Bubble AndAlso k <> ViewType.RadarPoint Then g.DrawLines(pn, lines.ToArray)
                    End Using
                    Using b As New SolidBrush(col)
                        For Each pt In lines
                            g.FillEllipse(b, pt.X - 3, pt.Y - 3, 6, 6)
                        Next
                    End Using
                End If
            Next
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim hit As ChartHitInfo = Nothing
            ' Only series points are hit-tested, with the last drawn checked first. In DevExpress,
            ' hit info also covers the legend, axes and titles.
            For i = mHits.Count - 1 To 0 Step -1
                If mHits(i).Key.IsVisible(e.Location) Then
                    hit = mHits(i).Value
                    Exit For
                End If
            Next
            Dim pt = If(hit Is Nothing, Nothing, hit.SeriesPoint)
            If pt IsNot mHot Then
                mHot = pt
                RaiseEvent ObjectHotTracked(Me, New HotTrackEventArgs With {.AdditionalObject = pt, .HitInfo = If(hit, New ChartHitInfo)})
            End If
        End Sub
    End Class

End Namespace
