' Stand-in for DevExpress.XtraBars.Ribbon (DevExpress WinForms suite, not served): the gallery over a WinForms
' ListView, the recent-items (start page) control over panels of labels, links and buttons, the radial menu
' as a popup menu.
Imports System.ComponentModel

Namespace DevExpress.XtraBars.Ribbon

    <Flags>
    Public Enum RibbonItemStyles
        [Default] = 0
        Large = 1
        SmallWithText = 2
        SmallWithoutText = 4
        All = 7
    End Enum

    ' ---- Gallery ----

    Public Class GalleryItem
        Public Sub New()
        End Sub
        Public Sub New(image As Image, caption As String, description As String)
            Me.Image = image
            Me.Caption = caption
            Me.Description = description
        End Sub
        Friend View As ListViewItem
        Public Property Image As Image
        Public Property Caption As String
        Public Property Description As String
        Public Property Tag As Object
        Public Property SuperTip As DevExpress.Utils.SuperToolTip
        Public Property Checked As Boolean
            Get
                ' Checked is the list view item's selection state here, so clicking an item checks
                ' it and clicking another item clears it unless MultiSelect is on. In DevExpress,
                ' checking is separate from clicking.
                Return View IsNot Nothing AndAlso View.Selected
            End Get
            Set(value As Boolean)
                If View IsNot Nothing Then View.Selected = value
            End Set
        End Property
    End Class

    Public Class GalleryItemCollection
        Inherits DevExpress.Utils.ChangeList(Of GalleryItem)
    End Class

    Public Class GalleryItemGroup
        Public Sub New()
        End Sub
        Public ReadOnly Property Items As New GalleryItemCollection()
        Public Property Caption As String = ""
        Public Property Visible As Boolean = True
        Public Property Tag As Object
        Public Property CaptionControl As Control
    End Class

    Public Class GalleryGroupCollection
        Inherits DevExpress.Utils.ChangeList(Of GalleryItemGroup)
    End Class

    Public Class GalleryItemClickEventArgs
        Inherits EventArgs
        Public Sub New(gallery As Object, item As GalleryItem)
            Me.Gallery = gallery
            Me.Item = item
        End Sub
        Public ReadOnly Property Gallery As Object
        Public ReadOnly Property Item As GalleryItem
    End Class

    Public Delegate Sub GalleryItemClickEventHandler(sender As Object, e As GalleryItemClickEventArgs)

    Public Class GalleryItemAppearances
        Public ReadOnly Property Normal As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property Hovered As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property Pressed As New DevExpress.Utils.AppearanceObject()
    End Class

    Public Class GalleryAppearances
        Public ReadOnly Property ItemCaptionAppearance As New GalleryItemAppearances()
    End Class

    ' The gallery of a GalleryControl: its groups and items shown in the control's list view.
    Public Class GalleryControlGallery
        Private ReadOnly mOwner As GalleryControl
        Private mUpdate As Integer
        Public Event ItemClick As GalleryItemClickEventHandler
        Public Event ItemDoubleClick As GalleryItemClickEventHandler

        Friend Sub New(owner As GalleryControl)
            mOwner = owner
            Groups.Changed = AddressOf Refresh
        End Sub

        Public ReadOnly Property Groups As New GalleryGroupCollection()
        Public ReadOnly Property Appearance As New GalleryAppearances()
        Public Property ImageSize As Size = New Size(32, 32)
        Public Property ShowItemText As Boolean
        Public Property ShowGroupCaption As Boolean = True
        Public Property ItemImageLayout As DevExpress.Utils.Drawing.ImageLayoutMode
        Public Property ShowScrollBar As DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar
        Public Property ScrollMode As DevExpress.XtraBars.Ribbon.Gallery.GalleryScrollMode
        Public Property AllowMarqueeSelection As Boolean
        Public Property ScrollSpeed As Single
        Public Property ClearSelectionOnClickEmptySpace As Boolean
        Public Property ItemCheckMode As DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode
            Get
                ' Only Multiple survives here, because the mode is kept as the list view's
                ' MultiSelect flag. Setting None, SingleRadio or the in-group modes reads back as
                ' SingleCheck, unlike DevExpress, which keeps the mode that was set.
                Return If(mOwner.List.MultiSelect, DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode.Multiple, DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode.SingleCheck)
            End Get
            Set(value As DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode)
                mOwner.List.MultiSelect = value = DevExpress.XtraBars.Ribbon.Gallery.ItemCheckMode.Multiple
            End Set
        End Property

        Public Sub BeginUpdate()
            mUpdate += 1
        End Sub
        Public Sub EndUpdate()
            mUpdate = Math.Max(mUpdate - 1, 0)
            Refresh()
        End Sub

        Public Function GetAllItems() As List(Of GalleryItem)
            Return Groups.SelectMany(Function(g) g.Items).ToList()
        End Function
        Public Function GetCheckedItems() As List(Of GalleryItem)
            Return GetAllItems().Where(Function(i) i.Checked).ToList()
        End Function

        Friend Sub RaiseClick(item As GalleryItem, twice As Boolean)
            Dim e As New GalleryItemClickEventArgs(Me, item)
            If twice Then RaiseEvent ItemDoubleClick(Me, e) Else RaiseEvent ItemClick(Me, e)
        End Sub

        ' Puts every group and item into the list view.
        Friend Sub Refresh()
            If mUpdate > 0 Then Return
            Dim lv = mOwner.List
            lv.BeginUpdate()
            lv.Items.Clear()
            lv.Groups.Clear()
            lv.LargeImageList.Images.Clear()
            lv.LargeImageList.ImageSize = New Size(Math.Max(1, Math.Min(ImageSize.Width, 256)), Math.Max(1, Math.Min(ImageSize.Height, 256)))
            lv.ShowGroups = ShowGroupCaption
            For Each g In Groups
                g.Items.Changed = AddressOf Refresh
                If Not g.Visible Then Continue For
                Dim lg As New ListViewGroup(g.Caption)
                lv.Groups.Add(lg)
                For Each it In g.Items
                    Dim v As New ListViewItem(If(ShowItemText, it.Caption, ""), lg)
                    If it.Image IsNot Nothing Then
                        lv.LargeImageList.Images.Add(it.Image)
                        v.ImageIndex = lv.LargeImageList.Images.Count - 1
                    End If
                    v.ToolTipText = it.Description
                    v.Tag = it
                    it.View = v
                    lv.Items.Add(v)
                Next
            Next
            lv.EndUpdate()
        End Sub
    End Class

    Public Class GalleryControl
        Inherits Panel
        Implements ISupportInitialize
        Friend ReadOnly List As New ListView() With {.Dock = DockStyle.Fill, .View = System.Windows.Forms.View.LargeIcon,
            .LargeImageList = New ImageList() With {.ColorDepth = ColorDepth.Depth32Bit}, .ShowItemToolTips = True, .HideSelection = False}

        Public Sub New()
            Gallery = New GalleryControlGallery(Me)
            Controls.Add(List)
            AddHandler List.MouseClick, Sub(s, e) ClickAt(e.Location, False)
            AddHandler List.MouseDoubleClick, Sub(s, e) ClickAt(e.Location, True)
        End Sub

        Private Sub ClickAt(p As Point, twice As Boolean)
            Dim hit = List.GetItemAt(p.X, p.Y)
            If hit IsNot Nothing Then Gallery.RaiseClick(DirectCast(hit.Tag, GalleryItem), twice)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Gallery As GalleryControlGallery
        ' The designer's client panel is not needed: the list view shows the gallery.
        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is GalleryControlClient Then e.Control.Visible = False
        End Sub
        Public Property DesignGalleryGroupIndex As Integer
        Public Property MenuManager As Object
        Public Property DesignGalleryItemIndex As Integer
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Gallery.Refresh()
        End Sub
    End Class

    Public Class GalleryControlClient
        Inherits Panel
        Public Property GalleryControl As GalleryControl
    End Class

    ' ---- Recent items (start page) ----

    Public Class RecentItemEventArgs
        Inherits EventArgs
        Public Sub New(item As RecentItemBase)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As RecentItemBase
    End Class

    Public Delegate Sub RecentItemEventHandler(sender As Object, e As RecentItemEventArgs)

    Public Class RecentItemAppearances
        Public ReadOnly Property ItemNormal As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property ItemHovered As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property ItemPressed As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property ItemSelected As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property DescriptionNormal As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property Title As New DevExpress.Utils.AppearanceObject()
    End Class

    Public Class RecentItemBase
        Inherits Component
        Private mCaption As String
        Friend Changed As Action
        Public Event ItemClick As RecentItemEventHandler
        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(value As String)
                mCaption = value
                If Changed IsNot Nothing Then Changed()
            End Set
        End Property
        Public Property Name As String
        Public Property Tag As Object
        Public Property Description As String
        Public Property Glyph As Image
        Public Property SuperTip As DevExpress.Utils.SuperToolTip
        Public Property Visible As Boolean = True
        Public ReadOnly Property Appearances As New RecentItemAppearances()
        Friend Overridable Sub PerformClick()
            RaiseEvent ItemClick(Me, New RecentItemEventArgs(Me))
        End Sub
    End Class

    Public Class RecentLabelItem
        Inherits RecentItemBase
    End Class

    Public Class RecentSeparatorItem
        Inherits RecentItemBase
    End Class

    Public Class RecentHyperlinkItem
        Inherits RecentItemBase
    End Class

    Public Class RecentPinItem
        Inherits RecentItemBase
    End Class

    Public Class RecentTabItem
        Inherits RecentItemBase
        Friend Owner As RecentItemControl
        Public Property TabPanel As RecentStackPanel
        Friend Overrides Sub PerformClick()
            If Owner IsNot Nothing Then Owner.SelectedTab = Me
            MyBase.PerformClick()
        End Sub
    End Class

    Public Class RecentControlContainerItem
        Inherits RecentItemBase
        Public Property ControlContainer As RecentControlItemControlContainer
        Public Property ClientHeight As Integer
    End Class

    Public Class RecentControlItemControlContainer
        Inherits Panel
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()
    End Class

    Public Class RecentItemCollection
        Inherits DevExpress.Utils.ChangeList(Of RecentItemBase)
    End Class

    Public Class RecentStackPanel
        Inherits Component
        Public Sub New()
        End Sub
        Public Property Caption As String
        Public Property Name As String
        Public Property SelectedItem As RecentItemBase
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property Items As New RecentItemCollection()
    End Class

    Public Class RecentControlAppearances
        Public ReadOnly Property Title As New DevExpress.Utils.AppearanceObject()
    End Class

    ' The main panel on the left (title, tabs, labels, links); the panel of the selected tab on the right.
    Public Class RecentItemControl
        Inherits Panel
        Implements ISupportInitialize
        Private mMain As RecentStackPanel
        Private mTab As RecentTabItem
        Private mInit As Boolean
        Private ReadOnly mLeft As New FlowLayoutPanel() With {.Dock = DockStyle.Left, .Width = 260, .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .AutoScroll = True}
        Private ReadOnly mRight As New FlowLayoutPanel() With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .AutoScroll = True}
        Private ReadOnly mTitle As New Label() With {.AutoSize = True, .Font = New Font(Control.DefaultFont.FontFamily, 14)}

        Public Sub New()
            Controls.Add(mRight)
            Controls.Add(mLeft)
        End Sub

        Public Property Title As String
            Get
                Return mTitle.Text
            End Get
            Set(value As String)
                mTitle.Text = value
            End Set
        End Property
        Public Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
        Public ReadOnly Property Appearances As New RecentControlAppearances()
        Public Property DefaultContentPanel As RecentStackPanel
        Public Property MainPanel As RecentStackPanel
            Get
                Return mMain
            End Get
            Set(value As RecentStackPanel)
                mMain = value
                Rebuild()
            End Set
        End Property
        Public Property SelectedTab As RecentTabItem
            Get
                Return mTab
            End Get
            Set(value As RecentTabItem)
                mTab = value
                Rebuild()
            End Set
        End Property

        Private Sub Rebuild()
            If mInit Then Return
            mLeft.SuspendLayout()
            mRight.SuspendLayout()
            mLeft.Controls.Clear()
            mRight.Controls.Clear()
            mLeft.Controls.Add(mTitle)
            If mMain IsNot Nothing Then Fill(mLeft, mMain)
            Dim content = If(mTab IsNot Nothing AndAlso mTab.TabPanel IsNot Nothing, mTab.TabPanel, DefaultContentPanel)
            If content IsNot Nothing Then Fill(mRight, content)
            mLeft.ResumeLayout()
            mRight.ResumeLayout()
        End Sub

        Private Sub Fill(host As FlowLayoutPanel, panel As RecentStackPanel)
            panel.Items.Changed = AddressOf Rebuild
            If Not String.IsNullOrEmpty(panel.Caption) Then
                host.Controls.Add(New Label() With {.Text = panel.Caption, .AutoSize = True, .Font = New Font(Control.DefaultFont.FontFamily, 12)})
            End If
            For Each it In panel.Items
                it.Changed = AddressOf Rebuild
                If Not it.Visible Then Continue For
                Dim item = it
                Dim c As Control
                If TypeOf it Is RecentControlContainerItem Then
                    Dim cc = DirectCast(it, RecentControlContainerItem).ControlContainer
                    If cc Is Nothing Then Continue For
                    If DirectCast(it, RecentControlContainerItem).ClientHeight > 0 Then cc.Height = DirectCast(it, RecentControlContainerItem).ClientHeight
                    c = cc
                ElseIf TypeOf it Is RecentSeparatorItem Then
                    c = New Label() With {.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D, .Height = 2, .Width = host.Width - 40}
                ElseIf TypeOf it Is RecentLabelItem Then
                    c = New Label() With {.Text = it.Caption, .AutoSize = True}
                ElseIf TypeOf it Is RecentHyperlinkItem Then
                    c = New LinkLabel() With {.Text = it.Caption, .AutoSize = True}
                Else
                    Dim text = it.Caption & If(String.IsNullOrEmpty(it.Description), "", vbCrLf & it.Description)
                    Dim b As New Button() With {.Text = text, .Image = it.Glyph, .FlatStyle = FlatStyle.Flat, .TextAlign = ContentAlignment.MiddleLeft,
                        .ImageAlign = ContentAlignment.MiddleLeft, .TextImageRelation = TextImageRelation.ImageBeforeText, .AutoSize = True, .MinimumSize = New Size(host.Width - 40, 0)}
                    If it Is mTab Then b.BackColor = SystemColors.Highlight : b.ForeColor = SystemColors.HighlightText
                    c = b
                End If
                If TypeOf it Is RecentTabItem Then DirectCast(it, RecentTabItem).Owner = Me
                AddHandler c.Click, Sub(s, e) item.PerformClick()
                host.Controls.Add(c)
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

    ' ---- Radial menu: shown as a popup menu of its links ----
    Public Class RadialMenu
        Inherits DevExpress.XtraBars.PopupMenu
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
        ''' <summary>
        ''' AutoExpand is only stored. The menu always opens as an ordinary popup list, not as the
        ''' ring of items that DevExpress draws.
        ''' </summary>
        Public Property AutoExpand As Boolean
        Public Property CloseOnOuterMouseClick As Boolean = True
        Public Property Glyph As Image
    End Class

End Namespace

Namespace DevExpress.XtraBars.Ribbon.Gallery
    Public Enum ShowScrollBar
        Auto = 0
        Show = 1
        Hide = 2
    End Enum
    Public Enum GalleryScrollMode
        [Default] = 0
        Smooth = 1
    End Enum
    Public Enum ItemCheckMode
        None = 0
        SingleCheck = 1
        SingleRadio = 2
        Multiple = 3
        SingleCheckInGroup = 4
        SingleRadioInGroup = 5
    End Enum
End Namespace
