' Stand-in for DevExpress.XtraDiagram and DevExpress.Diagram.Core (DevExpress WinForms suite, not
' served): a DiagramControl on a plain Control that holds shapes, containers and connectors, draws them,
' selects them by mouse (moves those that may move), saves and loads them as plain XML, and a designer
' form to add, connect, edit, delete, open and save items. View and behaviour options are stored.
Imports System.Drawing.Drawing2D
Imports System.Xml

Namespace DevExpress.Diagram.Core
    Public Class StencilCollection
        Inherits List(Of String)
        Public Sub New(names As String())
            MyBase.New(names)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraDiagram

    Public Class DiagramAppearance
        Private mFore As Color = Color.Black
        Private mBack As Color = Color.FromArgb(91, 155, 213)
        Private mFont As Font = Control.DefaultFont
        Friend Item As DiagramItem
        Public Property ForeColor As Color
            Get
                Return mFore
            End Get
            Set(value As Color)
                mFore = value
                Item.Changed()
            End Set
        End Property
        Public Property BackColor As Color
            Get
                Return mBack
            End Get
            Set(value As Color)
                mBack = value
                Item.Changed()
            End Set
        End Property
        Public Property Font As Font
            Get
                Return mFont
            End Get
            Set(value As Font)
                mFont = value
                Item.Changed()
            End Set
        End Property
    End Class

    Public MustInherit Class DiagramItem
        Friend Owner As Control
        Public Sub New()
            Appearance = New DiagramAppearance With {.Item = Me}
        End Sub
        ' Redraws the diagram that shows this item.
        Friend Sub Changed()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
        Public Property Tag As Object
        Public Property Position As PointF
        Public Property Width As Single = 100
        Public Property Height As Single = 60
        Public ReadOnly Property Appearance As DiagramAppearance
        Public Property CanDelete As Boolean = True
        Public Property CanMove As Boolean = True
        Public Property CanCopy As Boolean = True
        Public Property CanRotate As Boolean = True
        Public Property CanResize As Boolean = True
        Public Property CanEdit As Boolean = True
        Friend ReadOnly Property Bounds As RectangleF
            Get
                Return New RectangleF(Position, New SizeF(Width, Height))
            End Get
        End Property
    End Class

    ''' <summary>
    ''' In this stub, the shape kind is a Friend string, and only "Ellipse" draws differently; any
    ''' other value draws as a rectangle. In DevExpress, DiagramShape.Shape is a public
    ''' ShapeDescription.
    ''' </summary>
    Public Class DiagramShape
        Inherits DiagramItem
        ' "Rectangle" or "Ellipse"
        Friend Property Shape As String = "Rectangle"
        Private mContent As String = ""
        Public Property Content As String
            Get
                Return mContent
            End Get
            Set(value As String)
                mContent = value
                Changed()
            End Set
        End Property
    End Class

    Public Class DiagramContainer
        Inherits DiagramItem
        Public Sub New()
            Appearance.BackColor = Color.FromArgb(235, 240, 248)
        End Sub
        Private mHeader As String = ""
        Public Property Header As String
            Get
                Return mHeader
            End Get
            Set(value As String)
                mHeader = value
                Changed()
            End Set
        End Property
        Public Property ItemsCanAttachConnectorBeginPoint As Boolean = True
        Public Property ItemsCanAttachConnectorEndPoint As Boolean = True
        Public Property ItemsCanChangeParent As Boolean = True
        Public Property ItemsCanCopyWithoutParent As Boolean = True
        Public Property ItemsCanDeleteWithoutParent As Boolean = True
        Public Property ItemsCanEdit As Boolean = True
        Public Property ItemsCanMove As Boolean = True
        Public Property ItemsCanResize As Boolean = True
        Public Property ItemsCanRotate As Boolean = True
        Public Property ItemsCanSelect As Boolean = True
        Public Property ItemsCanSnapToOtherItems As Boolean = True
        Public Property ItemsCanSnapToThisItem As Boolean = True
    End Class

    Public Class DiagramConnector
        Inherits DiagramItem
        Public Sub New()
            Appearance.BackColor = Color.Black
        End Sub
        Public Property BeginItem As DiagramItem
        Public Property EndItem As DiagramItem
        Friend Property Content As String = ""
    End Class

    Public Class DiagramItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of DiagramItem)
        Private ReadOnly mOwner As Control
        Friend Sub New(owner As Control)
            mOwner = owner
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As DiagramItem)
            MyBase.InsertItem(index, item)
            item.Owner = mOwner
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
        ' Takes the given items in place of the present ones.
        Friend Sub Reset(items As IEnumerable(Of DiagramItem))
            Dim l = items.ToList
            Clear()
            For Each i In l
                Add(i)
            Next
        End Sub
    End Class

    Public Class DiagramSelectionChangedEventArgs
        Inherits EventArgs
    End Class

    Public Class DiagramOptionsBehavior
        Public Property SelectedStencils As DevExpress.Diagram.Core.StencilCollection
        Public Property SnapToGrid As Boolean = True
        Public Property SnapToItems As Boolean = True
    End Class

    Public Class DiagramOptionsView
        Public Property ShowGrid As Boolean = True
        Public Property ShowRulers As Boolean = True
        Public Property ShowPageBreaks As Boolean = True
        Public Property AllowShapeShadows As Boolean
        Public Property PaperKind As System.Drawing.Printing.PaperKind = System.Drawing.Printing.PaperKind.Letter
    End Class

    Public Class DiagramControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly mItems As DiagramItemCollection
        Private ReadOnly mSelected As New List(Of DiagramItem)
        Private mZoom As Single = 1
        Private mOffset As PointF
        Private mDrag As DiagramItem
        Private mDragFrom As PointF

        Public Event SelectionChanged As EventHandler(Of DiagramSelectionChangedEventArgs)

        Public Sub New()
            mItems = New DiagramItemCollection(Me)
            DoubleBuffered = True
            BackColor = Color.White
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property OptionsBehavior As New DiagramOptionsBehavior
        Public Property OptionsView As New DiagramOptionsView
        ''' <summary>
        ''' DocumentSource is only a stored value in this stub, and setting it loads nothing. In
        ''' DevExpress, assigning a file path or stream to DocumentSource loads that document into
        ''' the control.
        ''' </summary>
        Public Property DocumentSource As Object = ""

        Public ReadOnly Property Items As DiagramItemCollection
            Get
                Return mItems
            End Get
        End Property

        Public ReadOnly Property SelectedItems As List(Of DiagramItem)
            Get
                Return mSelected
            End Get
        End Property

        Public ReadOnly Property PrimarySelection As DiagramItem
            Get
                Return If(mSelected.Count > 0, mSelected(0), Nothing)
            End Get
        End Property

        ''' <summary>
        ''' BeginInit and EndInit do nothing here, so changes made during initialization redraw at
        ''' once.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Friend Sub SelectItem(item As DiagramItem)
            mSelected.Clear()
            If item IsNot Nothing Then mSelected.Add(item)
            Invalidate()
            RaiseEvent SelectionChanged(Me, New DiagramSelectionChangedEventArgs)
        End Sub

        Public Sub ClearSelection()
            If mSelected.Count = 0 Then Return
            SelectItem(Nothing)
        End Sub

        ' Scales and moves the view so that every item fits the control.
        Public Sub FitToPage()
            Dim shapes = mItems.Where(Function(i) Not TypeOf i Is DiagramConnector).ToList
            If shapes.Count = 0 OrElse ClientSize.Width < 20 OrElse ClientSize.Height < 20 Then
                mZoom = 1 : mOffset = PointF.Empty
            Else
                Dim b = shapes(0).Bounds
                For Each i In shapes
                    b = RectangleF.Union(b, i.Bounds)
                Next
                b.Inflate(10, 10)
                mZoom = Math.Min(1.5F, Math.Min(ClientSize.Width / b.Width, ClientSize.Height / b.Height))
                mOffset = New PointF(-b.X + (ClientSize.Width / mZoom - b.Width) / 2, -b.Y + (ClientSize.Height / mZoom - b.Height) / 2)
            End If
            Invalidate()
        End Sub

        ' Asks for a diagram file and loads it; DocumentSource then holds its path.
        Public Sub OpenFile()
            Using d As New OpenFileDialog With {.Filter = "Diagram (*.xml)|*.xml|All files (*.*)|*.*"}
                If d.ShowDialog() = DialogResult.OK Then LoadDocument(d.FileName)
            End Using
        End Sub

        ''' <summary>
        ''' The XML this stub writes and reads is its own format, not the DevExpress diagram
        ''' document format. It has a Diagram root with Shape, Container and Connector elements, and
        ''' each connector names its ends by their index in Items.
        ''' </summary>
        Public Sub SaveDocument(path As String)
            Dim doc As New XmlDocument
            Dim root = doc.AppendChild(doc.CreateElement("Diagram"))
            For Each i In mItems
                Dim el = doc.CreateElement(If(TypeOf i Is DiagramShape, "Shape", If(TypeOf i Is DiagramContainer, "Container", "Connector")))
                el.SetAttribute("Id", mItems.IndexOf(i).ToString)
                el.SetAttribute("X", i.Position.X.ToString(Globalization.CultureInfo.InvariantCulture))
                el.SetAttribute("Y", i.Position.Y.ToString(Globalization.CultureInfo.InvariantCulture))
                el.SetAttribute("Width", i.Width.ToString(Globalization.CultureInfo.InvariantCulture))
                el.SetAttribute("Height", i.Height.ToString(Globalization.CultureInfo.InvariantCulture))
                If i.Tag IsNot Nothing Then el.SetAttribute("Tag", i.Tag.ToString)
                el.SetAttribute("ForeColor", ColorTranslator.ToHtml(i.Appearance.ForeColor))
                el.SetAttribute("BackColor", ColorTranslator.ToHtml(i.Appearance.BackColor))
                el.SetAttribute("Font", New FontConverter().ConvertToInvariantString(i.Appearance.Font))
                If TypeOf i Is DiagramShape Then
                    el.SetAttribute("Shape", CType(i, DiagramShape).Shape)
                    el.SetAttribute("Content", CType(i, DiagramShape).Content)
                ElseIf TypeOf i Is DiagramContainer Then
                    el.SetAttribute("Header", CType(i, DiagramContainer).Header)
                Else
                    Dim c = CType(i, DiagramConnector)
                    el.SetAttribute("Begin", mItems.IndexOf(c.BeginItem).ToString)
                    el.SetAttribute("End", mItems.IndexOf(c.EndItem).ToString)
                    el.SetAttribute("Content", c.Content)
                End If
                root.AppendChild(el)
            Next
            doc.Save(path)
        End Sub

        Public Sub LoadDocument(path As String)
            Dim doc As New XmlDocument
            doc.Load(path)
            Dim loaded As New List(Of DiagramItem)
            Dim inv = Globalization.CultureInfo.InvariantCulture
            For Each el As XmlElement In doc.DocumentElement.ChildNodes.OfType(Of XmlElement)()
                Dim i As DiagramItem
                Select Case el.Name
                    Case "Shape" : i = New DiagramShape With {.Shape = el.GetAttribute("Shape"), .Content = el.GetAttribute("Content")}
                    Case "Container" : i = New DiagramContainer With {.Header = el.GetAttribute("Header")}
                    Case Else : i = New DiagramConnector With {.Content = el.GetAttribute("Content")}
                End Select
                i.Position = New PointF(Single.Parse(el.GetAttribute("X"), inv), Single.Parse(el.GetAttribute("Y"), inv))
                i.Width = Single.Parse(el.GetAttribute("Width"), inv)
                i.Height = Single.Parse(el.GetAttribute("Height"), inv)
                If el.HasAttribute("Tag") Then i.Tag = el.GetAttribute("Tag")
                i.Appearance.ForeColor = ColorTranslator.FromHtml(el.GetAttribute("ForeColor"))
                i.Appearance.BackColor = ColorTranslator.FromHtml(el.GetAttribute("BackColor"))
                i.Appearance.Font = CType(New FontConverter().ConvertFromInvariantString(el.GetAttribute("Font")), Font)
                loaded.Add(i)
            Next
            Dim k = 0
            For Each el As XmlElement In doc.DocumentElement.ChildNodes.OfType(Of XmlElement)()
                If TypeOf loaded(k) Is DiagramConnector Then
                    Dim c = CType(loaded(k), DiagramConnector)
                    Dim b = CInt(el.GetAttribute("Begin")), en = CInt(el.GetAttribute("End"))
                    If b >= 0 AndAlso b < loaded.Count Then c.BeginItem = loaded(b)
                    If en >= 0 AndAlso en < loaded.Count Then c.EndItem = loaded(en)
                End If
                k += 1
            Next
            mSelected.Clear()
            mItems.Reset(loaded)
            DocumentSource = path
        End Sub

        Private Function ToModel(p As Point) As PointF
            Return New PointF(p.X / mZoom - mOffset.X, p.Y / mZoom - mOffset.Y)
        End Function

        Private Shared Function Center(i As DiagramItem) As PointF
            Return New PointF(i.Position.X + i.Width / 2, i.Position.Y + i.Height / 2)
        End Function

        Friend Function HitTest(p As Point) As DiagramItem
            Dim m = ToModel(p)
            ' shapes over containers; connectors by distance to their line
            For k = mItems.Count - 1 To 0 Step -1
                If TypeOf mItems(k) Is DiagramShape AndAlso mItems(k).Bounds.Contains(m) Then Return mItems(k)
            Next
            For Each c In mItems.OfType(Of DiagramConnector)()
                If c.BeginItem Is Nothing OrElse c.EndItem Is Nothing Then Continue For
                Dim a = Center(c.BeginItem), b = Center(c.EndItem)
                Dim dx = b.X - a.X, dy = b.Y - a.Y
                Dim len2 = dx * dx + dy * dy
                Dim t = If(len2 = 0, 0, Math.Max(0, Math.Min(1, ((m.X - a.X) * dx + (m.Y - a.Y) * dy) / len2)))
                Dim px = a.X + t * dx - m.X, py = a.Y + t * dy - m.Y
                If px * px + py * py <= 25 Then Return c
            Next
            For k = mItems.Count - 1 To 0 Step -1
                If TypeOf mItems(k) Is DiagramContainer AndAlso mItems(k).Bounds.Contains(m) Then Return mItems(k)
            Next
            Return Nothing
        End Function

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Focus()
            Dim hit = HitTest(e.Location)
            If hit IsNot PrimarySelection Then SelectItem(hit)
            mDrag = If(e.Button = MouseButtons.Left AndAlso hit IsNot Nothing AndAlso hit.CanMove AndAlso Not TypeOf hit Is DiagramConnector, hit, Nothing)
            mDragFrom = ToModel(e.Location)
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If mDrag Is Nothing OrElse e.Button <> MouseButtons.Left Then Return
            Dim m = ToModel(e.Location)
            mDrag.Position = New PointF(mDrag.Position.X + m.X - mDragFrom.X, mDrag.Position.Y + m.Y - mDragFrom.Y)
            mDragFrom = m
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            mDrag = Nothing
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            g.ScaleTransform(mZoom, mZoom)
            g.TranslateTransform(mOffset.X, mOffset.Y)
            Dim sf As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
            For Each c In mItems.OfType(Of DiagramContainer)()
                Using b As New SolidBrush(c.Appearance.BackColor), tb As New SolidBrush(c.Appearance.ForeColor)
                    g.FillRectangle(b, c.Bounds)
                    g.DrawRectangle(Pens.SlateGray, c.Position.X, c.Position.Y, c.Width, c.Height)
                    g.DrawString(c.Header, c.Appearance.Font, tb, New RectangleF(c.Position.X, c.Position.Y, c.Width, c.Appearance.Font.Height * 3), sf)
                End Using
            Next
            For Each c In mItems.OfType(Of DiagramConnector)()
                If c.BeginItem Is Nothing OrElse c.EndItem Is Nothing Then Continue For
                Using p As New Pen(c.Appearance.BackColor, 1.5F)
                    p.CustomEndCap = New AdjustableArrowCap(4, 5)
                    Dim a = Center(c.BeginItem), b = Center(c.EndItem)
                    ' stop at the end shape's border
                    Dim r = c.EndItem.Bounds
                    Dim dx = a.X - b.X, dy = a.Y - b.Y
                    Dim t = Math.Min(If(dx = 0, Single.MaxValue, Math.Abs(r.Width / 2 / dx)), If(dy = 0, Single.MaxValue, Math.Abs(r.Height / 2 / dy)))
                    If t < 1 Then b = New PointF(b.X + dx * t, b.Y + dy * t)
                    g.DrawLine(p, a, b)
                    If c.Content <> "" Then g.DrawString(c.Content, c.Appearance.Font, Brushes.Black, (a.X + b.X) / 2, (a.Y + b.Y) / 2)
                End Using
            Next
            For Each s In mItems.OfType(Of DiagramShape)()
                If OptionsView.AllowShapeShadows Then
                    Using b As New SolidBrush(Color.FromArgb(50, Color.Black))
                        g.FillRectangle(b, s.Position.X + 3, s.Position.Y + 3, s.Width, s.Height)
                    End Using
                End If
                Using b As New SolidBrush(s.Appearance.BackColor), tb As New SolidBrush(s.Appearance.ForeColor)
                    If s.Shape = "Ellipse" Then
                        g.FillEllipse(b, s.Bounds)
                    Else
                        g.FillRectangle(b, s.Bounds)
                    End If
                    g.DrawString(s.Content, s.Appearance.Font, tb, s.Bounds, sf)
                End Using
            Next
            For Each i In mSelected
                Using p As New Pen(Color.OrangeRed, 2) With {.DashStyle = DashStyle.Dash}
                    Dim c = TryCast(i, DiagramConnector)
                    If c Is Nothing Then
                        g.DrawRectangle(p, i.Position.X - 2, i.Position.Y - 2, i.Width + 4, i.Height + 4)
                    ElseIf c.BeginItem IsNot Nothing AndAlso c.EndItem IsNot Nothing Then
                        g.DrawLine(p, Center(c.BeginItem), Center(c.EndItem))
                    End If
                End Using
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraDiagram.Designer
    ' The designer: edits the items of a DiagramControl and opens or saves diagram files.
    Public Class DiagramDesignerForm
        Inherits Form
        Friend ReadOnly Diagram As New DevExpress.XtraDiagram.DiagramControl With {.Dock = DockStyle.Fill}

        Public Sub New()
            Text = "Diagram Designer"
            Size = New Size(1000, 700)
            Dim bar As New ToolStrip
            bar.Items.Add("Rectangle", Nothing, Sub() AddShape("Rectangle"))
            bar.Items.Add("Ellipse", Nothing, Sub() AddShape("Ellipse"))
            bar.Items.Add("Container", Nothing, Sub() AddItem(New DevExpress.XtraDiagram.DiagramContainer With {.Header = "Container", .Width = 240, .Height = 160}))
            bar.Items.Add("Connect", Nothing, AddressOf ConnectClick)
            bar.Items.Add("Text", Nothing, AddressOf TextClick)
            bar.Items.Add("Delete", Nothing, AddressOf DeleteClick)
            bar.Items.Add(New ToolStripSeparator)
            bar.Items.Add("Open", Nothing, Sub() Diagram.OpenFile())
            bar.Items.Add("Save", Nothing, AddressOf SaveClick)
            Controls.Add(bar)
            Controls.Add(Diagram)
            Diagram.BringToFront()
            AddHandler Diagram.SelectionChanged, Sub()
                                                     ' the first selected shape is kept so that Connect can join it to the next one
                                                     If Diagram.PrimarySelection IsNot Nothing AndAlso Not TypeOf Diagram.PrimarySelection Is DevExpress.XtraDiagram.DiagramConnector Then
                                                         If mLast IsNot Diagram.PrimarySelection Then mPrev = mLast
                                                         mLast = Diagram.PrimarySelection
                                                     End If
                                                 End Sub
            AddHandler Diagram.MouseDoubleClick, Sub() TextClick(Nothing, EventArgs.Empty)
        End Sub

        Private mPrev, mLast As DevExpress.XtraDiagram.DiagramItem

        Private Sub AddShape(kind As String)
            AddItem(New DevExpress.XtraDiagram.DiagramShape With {.Shape = kind, .Content = kind})
        End Sub

        Private Sub AddItem(i As DevExpress.XtraDiagram.DiagramItem)
            Dim n = Diagram.Items.Count
            i.Position = New PointF(20 + (n Mod 6) * 130, 20 + (n \ 6) * 90)
            Diagram.Items.Add(i)
            Diagram.SelectItem(i)
        End Sub

        ' Joins the previously selected item to the selected one.
        Private Sub ConnectClick(sender As Object, e As EventArgs)
            If mPrev Is Nothing OrElse mLast Is Nothing OrElse mPrev Is mLast OrElse Not Diagram.Items.Contains(mPrev) Then
                MessageBox.Show(Me, "Select the first item, then the second, then Connect.", Text)
                Return
            End If
            Dim c As New DevExpress.XtraDiagram.DiagramConnector With {.BeginItem = mPrev, .EndItem = mLast}
            Diagram.Items.Add(c)
            Diagram.SelectItem(c)
        End Sub

        Private Sub TextClick(sender As Object, e As EventArgs)
            Dim i = Diagram.PrimarySelection
            If i Is Nothing OrElse Not i.CanEdit Then Return
            Dim s = TryCast(i, DevExpress.XtraDiagram.DiagramShape), c = TryCast(i, DevExpress.XtraDiagram.DiagramContainer), k = TryCast(i, DevExpress.XtraDiagram.DiagramConnector)
            Dim cur = If(s IsNot Nothing, s.Content, If(c IsNot Nothing, c.Header, k.Content))
            Dim v = Microsoft.VisualBasic.Interaction.InputBox("Text", Text, cur)
            If v = "" AndAlso cur <> "" Then Return
            If s IsNot Nothing Then s.Content = v
            If c IsNot Nothing Then c.Header = v
            If k IsNot Nothing Then k.Content = v
            Diagram.Invalidate()
        End Sub

        Private Sub DeleteClick(sender As Object, e As EventArgs)
            Dim i = Diagram.PrimarySelection
            If i Is Nothing OrElse Not i.CanDelete Then Return
            Diagram.Items.Remove(i)
            For Each x In Diagram.Items.OfType(Of DevExpress.XtraDiagram.DiagramConnector)().Where(Function(c) c.BeginItem Is i OrElse c.EndItem Is i).ToList
                Diagram.Items.Remove(x)
            Next
            Diagram.ClearSelection()
            Diagram.Invalidate()
        End Sub

        Private Sub SaveClick(sender As Object, e As EventArgs)
            Using d As New SaveFileDialog With {.Filter = "Diagram (*.xml)|*.xml", .DefaultExt = "xml"}
                If d.ShowDialog(Me) = DialogResult.OK Then
                    Diagram.SaveDocument(d.FileName)
                    Diagram.DocumentSource = d.FileName
                End If
            End Using
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraDiagram.Utils
    Public Class DiagramDesignerUtils
        ' Shows the designer on the diagram's own items; what the designer leaves is what the diagram shows.
        Public Shared Sub RunDesigner(diagram As DevExpress.XtraDiagram.DiagramControl, form As DevExpress.XtraDiagram.Designer.DiagramDesignerForm, owner As IWin32Window)
            form.Diagram.Items.Reset(diagram.Items)
            form.Diagram.DocumentSource = diagram.DocumentSource
            form.ShowDialog(owner)
            diagram.ClearSelection()
            diagram.Items.Reset(form.Diagram.Items)
            diagram.DocumentSource = form.Diagram.DocumentSource
            diagram.ClearSelection()
            diagram.FitToPage()
        End Sub
    End Class
End Namespace
