' Stand-in for DevExpress.XtraLayout (DevExpress WinForms suite, not served): LayoutControl places the
' control of each LayoutControlItem at the item's place in its groups (widths follow the control's width),
' paints the captions and group frames, and lets code add and move items at run time.
Imports DevExpress.XtraLayout.Utils

Namespace DevExpress.XtraLayout.Utils
    Public Enum LayoutVisibility
        Always = 0
        Never = 1
        OnlyInCustomization = 2
        OnlyInRuntime = 3
    End Enum

    Public Enum InsertType
        Left = 0
        Right = 1
        Top = 2
        Bottom = 3
    End Enum

    Public Structure Padding
        Public Sub New(all As Integer)
            Me.New(all, all, all, all)
        End Sub
        Public Sub New(left As Integer, right As Integer, top As Integer, bottom As Integer)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
        End Sub
        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
    End Structure
End Namespace

Namespace DevExpress.XtraLayout
    Public Enum SizeConstraintsType
        [Default] = 0
        SupportHorzAlignment = 1
        Custom = 2
    End Enum

    Public Class OptionsItemText
        Public Property TextToControlDistance As Integer = 5
        Public Property TextAlignMode As Integer
    End Class

    Public Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String
        Public Property Text As String = ""
        Public Property CustomizationFormText As String
        Public Property Location As Point
        Public Property Size As Size
        Public Property TextSize As Size
        Public Overridable Property TextVisible As Boolean = True
        Public Property TextLocation As DevExpress.Utils.Locations
        Public Property Tag As Object
        Private mVisibility As LayoutVisibility
        Private mEnabled As Boolean = True
        Public Property Visibility As LayoutVisibility
            Get
                Return mVisibility
            End Get
            Set(value As LayoutVisibility)
                mVisibility = value
                Owner?.PerformLayout()
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return mEnabled
            End Get
            Set(value As Boolean)
                mEnabled = value
                Owner?.PerformLayout()
            End Set
        End Property
        ''' <summary>
        ''' MinSize, MaxSize, SizeConstraintsType, Padding and Spacing are stored but never read by
        ''' this stub's layout, while DevExpress sizes items by them.
        ''' </summary>
        Public Property MinSize As Size
        Public Property MaxSize As Size
        Public Property SizeConstraintsType As SizeConstraintsType
        Public Property AllowHotTrack As Boolean = True
        Public Property Padding As Padding
        Public Property Spacing As Padding
        Public ReadOnly Property AppearanceItemCaption As New DevExpress.Utils.AppearanceObject
        Public Property Image As Image
        Public Property Parent As LayoutControlGroup

        Public ReadOnly Property Owner As LayoutControl
            Get
                Dim g = If(TypeOf Me Is LayoutControlGroup, CType(Me, LayoutControlGroup), Parent)
                While g IsNot Nothing AndAlso g.Parent IsNot Nothing
                    g = g.Parent
                End While
                Return If(g Is Nothing, Nothing, g.RootOf)
            End Get
        End Property

        Public Property Width As Integer
            Get
                Return Size.Width
            End Get
            Set(value As Integer)
                Size = New Size(value, Size.Height)
            End Set
        End Property

        Public Property Height As Integer
            Get
                Return Size.Height
            End Get
            Set(value As Integer)
                Size = New Size(Size.Width, value)
            End Set
        End Property

        ' Moves this item beside the target, which gives up half of its room.
        Public Sub Move(target As BaseLayoutItem, type As InsertType)
            Dim g = target.Parent
            If Parent IsNot Nothing Then
                Dim old = Parent
                Dim alone = Not old.Items.Any(Function(i) i IsNot Me AndAlso i.Location.Y < Location.Y + Height AndAlso i.Location.Y + i.Height > Location.Y)
                old.Items.Remove(Me)
                If alone Then
                    For Each i In old.Items.Where(Function(x) x.Location.Y >= Location.Y + Height).ToList()
                        i.Location = New Point(i.Location.X, i.Location.Y - Height)
                    Next
                End If
            End If
            Dim r As New Rectangle(target.Location, target.Size)
            Select Case type
                Case InsertType.Right
                    target.Size = New Size(r.Width \ 2, r.Height)
                    Location = New Point(r.X + r.Width \ 2, r.Y)
                    Size = New Size(r.Width - r.Width \ 2, r.Height)
                Case InsertType.Left
                    Location = r.Location
                    Size = New Size(r.Width \ 2, r.Height)
                    target.Location = New Point(r.X + r.Width \ 2, r.Y)
                    target.Size = New Size(r.Width - r.Width \ 2, r.Height)
                Case InsertType.Bottom
                    target.Size = New Size(r.Width, r.Height \ 2)
                    Location = New Point(r.X, r.Y + r.Height \ 2)
                    Size = New Size(r.Width, r.Height - r.Height \ 2)
                Case Else
                    Location = r.Location
                    Size = New Size(r.Width, r.Height \ 2)
                    target.Location = New Point(r.X, r.Y + r.Height \ 2)
                    target.Size = New Size(r.Width, r.Height - r.Height \ 2)
            End Select
            g.Items.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Owner?.PerformLayout()
        End Sub
    End Class

    Public Class LayoutControlItem
        Inherits BaseLayoutItem
        Private mControl As Control
        Public Property Control As Control
            Get
                Return mControl
            End Get
            Set(value As Control)
                mControl = value
                Dim o = Owner
                If o IsNot Nothing AndAlso value IsNot Nothing AndAlso Not o.Controls.Contains(value) Then o.Controls.Add(value)
                o?.PerformLayout()
            End Set
        End Property
    End Class

    Public Class EmptySpaceItem
        Inherits BaseLayoutItem
        Public Sub New()
            TextVisible = False
        End Sub
    End Class

    Public Class SimpleSeparator
        Inherits BaseLayoutItem
        Public Sub New()
            TextVisible = False
        End Sub
    End Class

    Public Class LayoutItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of BaseLayoutItem)
        Private ReadOnly mGroup As LayoutControlGroup
        Friend Sub New(group As LayoutControlGroup)
            mGroup = group
        End Sub
        Public Sub AddRange(items As BaseLayoutItem())
            For Each i In items
                Add(i)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As BaseLayoutItem)
            MyBase.InsertItem(index, item)
            item.Parent = mGroup
            Dim ci = TryCast(item, LayoutControlItem)
            Dim o = mGroup.Owner
            If o IsNot Nothing AndAlso ci IsNot Nothing AndAlso ci.Control IsNot Nothing AndAlso Not o.Controls.Contains(ci.Control) Then o.Controls.Add(ci.Control)
            o?.PerformLayout()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Parent = Nothing
            MyBase.RemoveItem(index)
            mGroup.Owner?.PerformLayout()
        End Sub
        Protected Overrides Sub ClearItems()
            For Each i In Me
                i.Parent = Nothing
            Next
            MyBase.ClearItems()
            mGroup.Owner?.PerformLayout()
        End Sub
    End Class

    Public Class LayoutControlGroup
        Inherits BaseLayoutItem
        Public Sub New()
            Items = New LayoutItemCollection(Me)
        End Sub
        Public ReadOnly Property Items As LayoutItemCollection
        Public Property GroupBordersVisible As Boolean = True
        Public Property EnableIndentsWithoutBorders As DevExpress.Utils.DefaultBoolean
        Public ReadOnly Property OptionsItemText As New OptionsItemText
        Public Property HeaderButtonsLocation As DevExpress.Utils.GroupElementLocation
        Friend Property RootOf As LayoutControl

        ' Adds an item under the others, as wide as the group.
        Public Function AddItem() As LayoutControlItem
            Dim item As New LayoutControlItem
            Dim bottom = If(Items.Count = 0, 0, Items.Max(Function(i) i.Location.Y + i.Height))
            Dim w = If(Size.Width > 0, Size.Width, If(Owner Is Nothing, 300, Owner.ClientSize.Width))
            item.Location = New Point(0, bottom)
            item.Size = New Size(w, 26)
            Items.Add(item)
            Return item
        End Function

        Public Sub Clear()
            Items.Clear()
        End Sub
    End Class

    Public Class OptionsCustomizationForm
        Public Property DesignTimeCustomizationFormPositionAndSize As Rectangle?
    End Class

    Public Class LayoutControl
        Inherits Panel
        Implements ISupportInitialize
        Private mRoot As LayoutControlGroup
        Private ReadOnly mCaptions As New List(Of Tuple(Of String, Rectangle, BaseLayoutItem))
        Private ReadOnly mFrames As New List(Of Tuple(Of String, Rectangle, BaseLayoutItem))
        ' Controls that a disabled item or group turned off, so that only these come back on with it.
        Private ReadOnly mLayoutOff As New HashSet(Of Control)

        Public Sub New()
            Root = New LayoutControlGroup With {.GroupBordersVisible = False, .TextVisible = False}
            AutoScroll = True
            DoubleBuffered = True
        End Sub
        Public ReadOnly Property OptionsCustomizationForm As New OptionsCustomizationForm
        Public ReadOnly Property HiddenItems As New List(Of BaseLayoutItem)

        Public Property Root As LayoutControlGroup
            Get
                Return mRoot
            End Get
            Set(value As LayoutControlGroup)
                If mRoot IsNot Nothing Then mRoot.RootOf = Nothing
                mRoot = value
                If value IsNot Nothing Then value.RootOf = Me
                PerformLayout()
            End Set
        End Property

        ' Every item of the control: the root group first, then the items of each group in turn.
        Public ReadOnly Property Items As List(Of BaseLayoutItem)
            Get
                Dim all As New List(Of BaseLayoutItem)
                If mRoot IsNot Nothing Then Collect(mRoot, all)
                Return all
            End Get
        End Property
        Private Shared Sub Collect(g As LayoutControlGroup, all As List(Of BaseLayoutItem))
            all.Add(g)
            For Each i In g.Items
                If TypeOf i Is LayoutControlGroup Then Collect(CType(i, LayoutControlGroup), all) Else all.Add(i)
            Next
        End Sub

        Public Function AddItem() As LayoutControlItem
            Return mRoot.AddItem()
        End Function

        Public Sub Clear()
            mRoot.Clear()
        End Sub

        Public Overrides Sub Refresh()
            PerformLayout()
            MyBase.Refresh()
        End Sub

        ''' <summary>
        ''' Empty in this stub, so each change made between BeginInit and EndInit still lays the
        ''' control out at once; DevExpress holds the layout until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            PerformLayout()
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            If mRoot Is Nothing Then Return
            mCaptions.Clear()
            mFrames.Clear()
            Dim content = Extent(mRoot)
            Dim sx = If(content.Width > 0 AndAlso ClientSize.Width > 0, Math.Max(ClientSize.Width, 1) / CDbl(Math.Max(content.Width, mRoot.Size.Width)), 1.0)
            Arrange(mRoot, New Point(AutoScrollPosition.X, AutoScrollPosition.Y), sx, True)
            Invalidate()
        End Sub

        Private Shared Function Extent(g As LayoutControlGroup) As Size
            If g.Items.Count = 0 Then Return Size.Empty
            Return New Size(g.Items.Max(Function(i) i.Location.X + i.Width), g.Items.Max(Function(i) i.Location.Y + i.Height))
        End Function

        Private Sub Arrange(g As LayoutControlGroup, origin As Point, sx As Double, visible As Boolean)
            Dim dist = g.OptionsItemText.TextToControlDistance
            Dim autoText = 0
            For Each i In g.Items.OfType(Of LayoutControlItem)()
                If i.TextVisible AndAlso i.TextSize.Width = 0 AndAlso Not String.IsNullOrEmpty(i.Text) Then autoText = Math.Max(autoText, TextRenderer.MeasureText(i.Text, Font).Width)
            Next
            ' A hidden item alone in its row gives its height to the items below it.
            Dim gaps = g.Items.Where(Function(i) i.Visibility = LayoutVisibility.Never AndAlso Not g.Items.Any(Function(o) o IsNot i AndAlso o.Visibility <> LayoutVisibility.Never AndAlso o.Location.Y < i.Location.Y + i.Height AndAlso o.Location.Y + o.Height > i.Location.Y)).ToList()
            For Each item In g.Items
                Dim shift = gaps.Where(Function(h) h.Location.Y + h.Height <= item.Location.Y).Sum(Function(h) h.Height)
                Dim r As New Rectangle(origin.X + CInt(item.Location.X * sx), origin.Y + item.Location.Y - shift, CInt(item.Width * sx), item.Height)
                ' Only Never hides an item in this stub: OnlyInCustomization items stay visible at
                ' run time, while DevExpress shows them only while the layout is being customized.
                Dim shown = visible AndAlso item.Visibility <> LayoutVisibility.Never
                Dim sub_ = TryCast(item, LayoutControlGroup)
                If sub_ IsNot Nothing Then
                    Dim inner = r
                    If sub_.GroupBordersVisible Then
                        Dim ext = Extent(sub_)
                        Dim padX = Math.Max(0, (sub_.Width - ext.Width) \ 2)
                        Dim padTop = Math.Max(0, sub_.Height - ext.Height - padX)
                        inner = New Rectangle(r.X + CInt(padX * sx), r.Y + padTop, r.Width, r.Height)
                        If shown Then mFrames.Add(Tuple.Create(If(sub_.TextVisible, sub_.Text, ""), r, item))
                    End If
                    Arrange(sub_, inner.Location, sx, shown)
                    Continue For
                End If
                Dim ci = TryCast(item, LayoutControlItem)
                If ci Is Nothing OrElse ci.Control Is Nothing Then Continue For
                Dim cr = Rectangle.Inflate(r, -2, -2)
                If ci.TextVisible AndAlso Not String.IsNullOrEmpty(ci.Text) Then
                    If ci.TextLocation = DevExpress.Utils.Locations.Top Then
                        Dim h = If(ci.TextSize.Height > 0, ci.TextSize.Height, Font.Height)
                        mCaptions.Add(Tuple.Create(ci.Text, New Rectangle(cr.X, cr.Y, cr.Width, h), item))
                        cr = New Rectangle(cr.X, cr.Y + h + dist, cr.Width, Math.Max(1, cr.Height - h - dist))
                    Else
                        ' The caption keeps its set width unless that would leave the control less than 60% of a narrow item.
                        Dim w = CInt(If(ci.TextSize.Width > 0, ci.TextSize.Width, autoText) * Math.Min(1.0, sx))
                        w = Math.Min(w, Math.Max(TextRenderer.MeasureText(ci.Text, Font).Width + 2, CInt(cr.Width * 0.4)))
                        mCaptions.Add(Tuple.Create(ci.Text, New Rectangle(cr.X, cr.Y, w, cr.Height), item))
                        cr = New Rectangle(cr.X + w + dist, cr.Y, Math.Max(1, cr.Width - w - dist), cr.Height)
                    End If
                End If
                If ci.Control.Parent IsNot Me Then Controls.Add(ci.Control)
                ci.Control.Dock = DockStyle.None
                ci.Control.Bounds = cr
                ci.Control.Visible = shown
                If Not (ci.Enabled AndAlso g.Enabled) Then
                    If ci.Control.Enabled Then mLayoutOff.Add(ci.Control) : ci.Control.Enabled = False
                ElseIf mLayoutOff.Remove(ci.Control) Then
                    ci.Control.Enabled = True
                End If
            Next
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each f In mFrames
                Dim r = f.Item2
                e.Graphics.DrawRectangle(SystemPens.ControlDark, r.X, r.Y + 8, r.Width - 1, r.Height - 9)
                If f.Item1 <> "" Then TextRenderer.DrawText(e.Graphics, " " & f.Item1 & " ", Font, New Point(r.X + 8, r.Y + 1), ForeColor, BackColor)
            Next
            For Each c In mCaptions
                If c.Item3.Visibility = LayoutVisibility.Never OrElse Not IsShown(c.Item3) Then Continue For
                Dim color = If(c.Item3.AppearanceItemCaption.ForeColor.IsEmpty, ForeColor, c.Item3.AppearanceItemCaption.ForeColor)
                Dim align = If(c.Item3.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far, TextFormatFlags.Right, TextFormatFlags.Left)
                TextRenderer.DrawText(e.Graphics, c.Item1, If(c.Item3.AppearanceItemCaption.Font, Font), c.Item2, color, TextFormatFlags.VerticalCenter Or align Or TextFormatFlags.EndEllipsis)
            Next
        End Sub

        Private Shared Function IsShown(item As BaseLayoutItem) As Boolean
            Dim p = item.Parent
            While p IsNot Nothing
                If p.Visibility = LayoutVisibility.Never Then Return False
                p = p.Parent
            End While
            Return True
        End Function
    End Class
End Namespace
