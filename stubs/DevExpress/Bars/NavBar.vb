' Stand-in for DevExpress.XtraNavBar (DevExpress WinForms suite, not served): a navigation pane over a WinForms
' panel. Each visible group has a header button; the active group shows its control container or its item links.
Imports System.ComponentModel

Namespace DevExpress.XtraNavBar

    Public Enum NavBarGroupStyle
        [Default] = 0
        LargeIconsList = 1
        SmallIconsList = 2
        LargeIconsText = 3
        SmallIconsText = 4
        ControlContainer = 5
    End Enum

    Public Enum NavBarViewKind
        [Default] = 0
        ExplorerBar = 1
        SideBar = 2
        NavigationPane = 3
    End Enum

    Public Class NavBarGroupEventArgs
        Inherits EventArgs
        Public Sub New(group As NavBarGroup)
            Me.Group = group
        End Sub
        Public ReadOnly Property Group As NavBarGroup
    End Class

    Public Class NavBarLinkEventArgs
        Inherits EventArgs
        Public Sub New(link As NavBarItemLink)
            Me.Link = link
        End Sub
        Public ReadOnly Property Link As NavBarItemLink
    End Class

    Public Delegate Sub NavBarGroupEventHandler(sender As Object, e As NavBarGroupEventArgs)
    Public Delegate Sub NavBarLinkEventHandler(sender As Object, e As NavBarLinkEventArgs)

    Public Class NavElement
        Inherits Component
        Private mCaption As String = ""
        Private mVisible As Boolean = True
        Friend Changed As Action
        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(value As String)
                mCaption = value
                If Changed IsNot Nothing Then Changed()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                If Changed IsNot Nothing Then Changed()
            End Set
        End Property
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property LargeImage As Image
    End Class

    Public Class NavBarItem
        Inherits NavElement
        Public Event LinkClicked As NavBarLinkEventHandler
        Public Sub New()
        End Sub
        Public Sub New(caption As String)
            Me.Caption = caption
        End Sub
        Friend Sub RaiseLinkClicked(e As NavBarLinkEventArgs)
            RaiseEvent LinkClicked(Me, e)
        End Sub
    End Class

    Public Class NavBarItemLink
        Public Sub New(item As NavBarItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As NavBarItem
        Public Property Group As NavBarGroup
    End Class

    Public Class NavBarGroup
        Inherits NavElement
        Private mExpanded As Boolean
        Friend Owner As NavBarControl
        Public Sub New()
            ItemLinks.Changed = Sub() If Changed IsNot Nothing Then Changed()
        End Sub
        Public Sub New(caption As String)
            Me.New()
            Me.Caption = caption
        End Sub
        Public ReadOnly Property ItemLinks As New DevExpress.Utils.ChangeList(Of NavBarItemLink)
        Public Property GroupStyle As NavBarGroupStyle
        Public Property GroupClientHeight As Integer
        Public Property ControlContainer As NavBarGroupControlContainer
        Public Property SelectedLinkIndex As Integer = -1
        Public Property NavigationPaneVisible As Boolean = True
        Public Property Expanded As Boolean
            Get
                Return mExpanded
            End Get
            Set(value As Boolean)
                If mExpanded = value Then Return
                mExpanded = value
                If value AndAlso Owner IsNot Nothing Then Owner.ActiveGroup = Me
            End Set
        End Property
    End Class

    Public Class NavBarGroupControlContainer
        Inherits Panel
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()
    End Class

    Public Class NavPaneOptions
        Public Property ShowOverflowPanel As Boolean = True
        Public Property ShowOverflowButton As Boolean = True
        Public Property ShowSplitter As Boolean = True
        Public Property ShowExpandButton As Boolean = True
        Public Property ShowGroupImageInHeader As Boolean
        Public Property ExpandedWidth As Integer
    End Class

    Public Class NavBarAppearances
        Public ReadOnly Property GroupHeader As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property NavigationPaneHeader As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property Item As New DevExpress.Utils.AppearanceObject()
    End Class

    Public Class NavBarControl
        Inherits Panel
        Implements ISupportInitialize

        Private Const HeaderHeight As Integer = 26
        Private mActive As NavBarGroup
        Private mInit As Boolean
        Private ReadOnly mHeaders As New Dictionary(Of NavBarGroup, Button)
        Private ReadOnly mLists As New Dictionary(Of NavBarGroup, FlowLayoutPanel)
        Public Event GroupExpanded As NavBarGroupEventHandler
        Public Event LinkClicked As NavBarLinkEventHandler

        Public Sub New()
            Groups.Changed = AddressOf Rebuild
            Items.Changed = AddressOf Rebuild
        End Sub

        Public ReadOnly Property Groups As New DevExpress.Utils.ChangeList(Of NavBarGroup)
        Public ReadOnly Property Items As New DevExpress.Utils.ChangeList(Of NavBarItem)
        Public ReadOnly Property OptionsNavPane As New NavPaneOptions()
        Public ReadOnly Property Appearance As New NavBarAppearances()
        ''' <summary>
        ''' This value is only stored, and the layout is always the same stack of group headers. In
        ''' DevExpress the view kind changes how the whole bar is drawn and how it behaves.
        ''' </summary>
        Public Property PaintStyleKind As NavBarViewKind
        Public Property View As Object
        Public Property ShowGroupHint As Boolean = True
        Public Property ShowLinkHint As Boolean = True
        Public Property ShowIcons As DevExpress.Utils.DefaultBoolean
        Public Property HideGroupCaptions As Boolean
        Public Property ExplorerBarShowGroupButtons As Boolean = True
        Public Property NavigationPaneGroupClientHeight As Integer

        Public Property ActiveGroup As NavBarGroup
            Get
                Return mActive
            End Get
            Set(value As NavBarGroup)
                If value Is mActive Then Return
                ' Activating one group here always collapses the one before it. In the real
                ' ExplorerBar view several groups can stay expanded at the same time.
                If mActive IsNot Nothing Then mActive.Expanded = False
                mActive = value
                If value IsNot Nothing Then value.Expanded = True
                PerformLayout()
                If value IsNot Nothing AndAlso Not mInit Then RaiseEvent GroupExpanded(Me, New NavBarGroupEventArgs(value))
            End Set
        End Property

        ' Makes a header button and (for item groups) a list of links for each group.
        Private Sub Rebuild()
            For Each g In Groups
                g.Owner = Me
                g.Changed = AddressOf Rebuild
                If Not mHeaders.ContainsKey(g) Then
                    Dim group = g
                    Dim b As New Button() With {.FlatStyle = FlatStyle.Flat, .Height = HeaderHeight}
                    AddHandler b.Click, Sub(s, e) ActiveGroup = group
                    mHeaders(g) = b
                    Controls.Add(b)
                End If
                mHeaders(g).Text = g.Caption
                If g.ControlContainer Is Nothing Then
                    If Not mLists.ContainsKey(g) Then
                        mLists(g) = New FlowLayoutPanel() With {.FlowDirection = FlowDirection.TopDown, .WrapContents = False, .AutoScroll = True}
                        Controls.Add(mLists(g))
                    End If
                    Dim list = mLists(g)
                    list.Controls.Clear()
                    For Each l In g.ItemLinks
                        Dim link = l
                        link.Group = g
                        ' Links always appear as buttons with the large image above the text, and
                        ' the group's GroupStyle is ignored. DevExpress uses GroupStyle to choose
                        ' between small or large icons, with or without text.
                        Dim ib As New Button() With {.FlatStyle = FlatStyle.Flat, .Text = link.Item.Caption, .Visible = link.Item.Visible,
                            .Image = link.Item.LargeImage, .TextImageRelation = TextImageRelation.ImageAboveText, .AutoSize = True}
                        AddHandler ib.Click, Sub(s, e)
                                                 Dim args As New NavBarLinkEventArgs(link)
                                                 link.Item.RaiseLinkClicked(args)
                                                 RaiseEvent LinkClicked(Me, args)
                                             End Sub
                        list.Controls.Add(ib)
                    Next
                End If
            Next
            For Each it In Items
                it.Changed = AddressOf Rebuild
            Next
            If mActive Is Nothing OrElse Not mActive.Visible Then mActive = Groups.FirstOrDefault(Function(x) x.Visible)
            PerformLayout()
        End Sub

        ' Headers of the visible groups stacked from the top; the active group's content below its header.
        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim shown = Groups.Where(Function(g) g.Visible).ToList()
            Dim y = 0
            Dim rest = ClientSize.Height - shown.Count * HeaderHeight
            For Each g In Groups
                If mLists.ContainsKey(g) AndAlso g.ControlContainer IsNot Nothing Then mLists(g).Visible = False
                Dim content As Control = If(g.ControlContainer, CType(If(mLists.ContainsKey(g), mLists(g), Nothing), Control))
                If mHeaders.ContainsKey(g) Then
                    Dim b = mHeaders(g)
                    b.Visible = g.Visible
                    If b.Visible Then b.SetBounds(0, y, ClientSize.Width, HeaderHeight) : y += HeaderHeight
                End If
                If content IsNot Nothing Then
                    ' Only the active group's content is ever visible, and it fills all the height
                    ' the headers leave free. The real ExplorerBar view shows every expanded
                    ' group's content, one after another.
                    content.Visible = g.Visible AndAlso g Is mActive
                    If content.Visible Then
                        content.Dock = DockStyle.None
                        content.SetBounds(0, y, ClientSize.Width, Math.Max(rest, 0))
                        y += Math.Max(rest, 0)
                    End If
                End If
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInit = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mInit = False
            Rebuild()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraNavBar.ViewInfo
    Public Class SkinNavigationPaneViewInfoRegistrator
    End Class
End Namespace
