' Stand-in for DevExpress.XtraBars (DevExpress WinForms suite, not served): BarManager, bars, bar items and
' popup menus over System.Windows.Forms ToolStrip / ContextMenuStrip. Each link of an item shows as a ToolStrip item.
Imports System.ComponentModel

Namespace DevExpress.XtraBars

    Public Enum BarItemVisibility
        Always = 0
        Never = 1
        OnlyInCustomizing = 2
        OnlyInRuntime = 3
    End Enum

    Public Enum BarItemLinkAlignment
        [Default] = 0
        Left = 1
        Right = 2
        Near = 3
        Far = 4
    End Enum

    Public Enum BarItemPaintStyle
        Standard = 0
        Caption = 1
        CaptionInMenu = 2
        CaptionGlyph = 3
    End Enum

    <Flags>
    Public Enum BarLinkUserDefines
        None = 0
        Caption = 1
        PaintStyle = 2
        Width = 4
        KeyTip = 8
    End Enum

    Public Enum BarDockStyle
        None = 0
        Left = 1
        Top = 2
        Right = 3
        Bottom = 4
        Standalone = 5
    End Enum

    <Flags>
    Public Enum BarCanDockStyle
        Floating = 1
        Left = 2
        Top = 4
        Right = 8
        Bottom = 16
        Standalone = 32
        All = 63
    End Enum

    Public Enum CheckBoxVisibility
        None = 0
        BeforeText = 1
        AfterText = 2
    End Enum

    Public Enum BarItemContentAlignment
        [Default] = 0
        Near = 1
        Center = 2
        Far = 3
    End Enum

    Public Enum BarButtonStyle
        [Default] = 0
        Check = 1
        DropDown = 2
        CheckDropDown = 3
    End Enum

    Public Enum BarMdiMenuMergeStyle
        Always = 0
        WhenChildActivated = 1
        OnlyWhenChildMaximized = 2
        Never = 3
    End Enum

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public Sub New(item As BarItem, link As BarItemLink)
            Me.Item = item
            Me.Link = link
        End Sub
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property Link As BarItemLink
    End Class

    Public Class BarItemImageOptions
        Private mImage As Image
        Friend Owner As BarItem
        Public Property Image As Image
            Get
                Return mImage
            End Get
            Set(value As Image)
                mImage = value
                If Owner IsNot Nothing Then Owner.UpdateViews()
            End Set
        End Property
        Public Property LargeImage As Image
        Public Property ImageIndex As Integer = -1
        Public ReadOnly Property ImageUri As New DevExpress.Utils.DxImageUri()
    End Class

    ' A link of an item in a bar, a sub-item or a popup menu.
    Public Class BarItemLink
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As BarItem
        Public Property BeginGroup As Boolean
        Public Property Caption As String
        Public Property PaintStyle As BarItemPaintStyle
        Public Property Width As Integer
        Public Property Visible As Boolean = True
        Public Property KeyTip As String = ""
    End Class

    Public Class LinkPersistInfo
        Public Sub New()
        End Sub
        Public Sub New(item As BarItem)
            Me.New(item, False)
        End Sub
        Public Sub New(item As BarItem, beginGroup As Boolean)
            Link = New BarItemLink(item)
            Link.BeginGroup = beginGroup
        End Sub
        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, paintStyle As BarItemPaintStyle)
            Me.New(item, False)
            Me.UserDefine = userDefine
            Link.PaintStyle = paintStyle
        End Sub
        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, caption As String, beginGroup As Boolean, mostRecentlyUsed As Boolean, visible As Boolean, width As Integer, Optional glyph As Image = Nothing, Optional paintStyle As BarItemPaintStyle = BarItemPaintStyle.Standard, Optional keyTip As String = "", Optional dropDownKeyTip As String = "")
            Me.New(item, beginGroup)
            Me.UserDefine = userDefine
            Link.Caption = caption
            Link.Visible = visible
            Link.Width = width
            Link.PaintStyle = paintStyle
            Link.KeyTip = keyTip
        End Sub
        Public Property UserDefine As BarLinkUserDefines
        Public Property Link As BarItemLink
        Public ReadOnly Property Item As BarItem
            Get
                Return If(Link Is Nothing, Nothing, Link.Item)
            End Get
        End Property
    End Class

    ' The links of a bar, sub-item or popup menu; the holder shows them again when they change.
    Public Class LinksInfo
        Inherits DevExpress.Utils.ChangeList(Of LinkPersistInfo)

        ' Puts a view of each link into target, replacing the views that were there.
        Friend Sub Fill(target As ToolStripItemCollection, inMenu As Boolean)
            Forget(target)
            target.Clear()
            For Each info In Me
                If info.Link Is Nothing OrElse info.Item Is Nothing Then Continue For
                If info.Link.BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator())
                target.Add(info.Item.MakeView(info.Link, inMenu))
            Next
        End Sub

        ' Drops the views in items (and their sub-menus) from their items' lists.
        Private Shared Sub Forget(items As ToolStripItemCollection)
            For Each old As ToolStripItem In items
                Dim l = TryCast(old.Tag, BarItemLink)
                If l IsNot Nothing Then l.Item.Views.Remove(old)
                If TypeOf old Is ToolStripDropDownItem Then Forget(DirectCast(old, ToolStripDropDownItem).DropDownItems)
            Next
        End Sub
    End Class

    Public Class BarItem
        Inherits Component

        Private mCaption As String = ""
        Private mVisibility As BarItemVisibility = BarItemVisibility.Always
        Private mEnabled As Boolean = True
        Friend Views As New List(Of ToolStripItem)

        Public Event ItemClick As ItemClickEventHandler

        Public Sub New()
            ImageOptions = New BarItemImageOptions()
            ImageOptions.Owner = Me
        End Sub

        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(value As String)
                mCaption = If(value, "")
                UpdateViews()
            End Set
        End Property
        Public Property Visibility As BarItemVisibility
            Get
                Return mVisibility
            End Get
            Set(value As BarItemVisibility)
                mVisibility = value
                UpdateViews()
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return mEnabled
            End Get
            Set(value As Boolean)
                mEnabled = value
                UpdateViews()
            End Set
        End Property
        Public Property Name As String = ""
        Public Property Id As Integer
        Public Property Tag As Object
        Public Property Description As String = ""
        Public Property Alignment As BarItemLinkAlignment
        Public Property PaintStyle As BarItemPaintStyle
        Public Property ImageOptions As BarItemImageOptions
        ''' <summary>
        ''' The index is only stored: views take their picture from ImageOptions.Image alone,
        ''' whereas DevExpress shows the image at this index from the manager's Images collection.
        ''' </summary>
        Public Property ImageIndex As Integer = -1
        Public ReadOnly Property ImageUri As DevExpress.Utils.DxImageUri
            Get
                Return ImageOptions.ImageUri
            End Get
        End Property
        Public Property AllowHtmlText As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        ''' <summary>
        ''' Stored only, and no view shows it, whereas DevExpress shows the super tooltip when the
        ''' pointer rests on the item.
        ''' </summary>
        Public Property SuperTip As DevExpress.Utils.SuperToolTip
        Public Property RibbonStyle As DevExpress.XtraBars.Ribbon.RibbonItemStyles
        Public Property ItemAppearance As New BarItemAppearances()
        Public Property Manager As BarManager

        Friend Overridable Sub OnClick(link As BarItemLink)
            Dim e As New ItemClickEventArgs(Me, link)
            RaiseEvent ItemClick(Me, e)
        End Sub

        Protected Overridable Function CreateView(inMenu As Boolean) As ToolStripItem
            If inMenu Then Return New ToolStripMenuItem()
            Return New ToolStripButton()
        End Function

        Friend Function MakeView(link As BarItemLink, inMenu As Boolean) As ToolStripItem
            Dim v = CreateView(inMenu)
            v.Tag = link
            If TypeOf v IsNot ToolStripSeparator AndAlso TypeOf v IsNot ToolStripControlHost Then
                AddHandler v.Click, Sub(s, e) OnClick(link)
            End If
            Views.Add(v)
            UpdateView(v)
            Return v
        End Function

        Friend Sub UpdateViews()
            For Each v In Views
                UpdateView(v)
            Next
        End Sub

        Protected Overridable Sub UpdateView(v As ToolStripItem)
            Dim link = DirectCast(v.Tag, BarItemLink)
            v.Text = If(String.IsNullOrEmpty(link.Caption), mCaption, link.Caption)
            ' Tags are removed from the shown text, so their formatting is lost, whereas
            ' DevExpress draws its supported HTML tags (such as bold) as formatting.
            If AllowHtmlText = DevExpress.Utils.DefaultBoolean.True Then v.Text = System.Text.RegularExpressions.Regex.Replace(v.Text, "<[^>]*>", "")
            v.Visible = link.Visible AndAlso (mVisibility = BarItemVisibility.Always OrElse mVisibility = BarItemVisibility.OnlyInRuntime)
            v.Enabled = mEnabled
            v.Image = ImageOptions.Image
            If Alignment = BarItemLinkAlignment.Right OrElse Alignment = BarItemLinkAlignment.Far Then v.Alignment = ToolStripItemAlignment.Right
            Dim style = If(link.PaintStyle <> BarItemPaintStyle.Standard, link.PaintStyle, PaintStyle)
            If TypeOf v.Owner Is ToolStripDropDown OrElse TypeOf v Is ToolStripMenuItem Then
                v.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            ElseIf style = BarItemPaintStyle.Caption OrElse style = BarItemPaintStyle.CaptionInMenu OrElse v.Image Is Nothing Then
                v.DisplayStyle = ToolStripItemDisplayStyle.Text
            ElseIf style = BarItemPaintStyle.CaptionGlyph Then
                v.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            Else
                v.DisplayStyle = ToolStripItemDisplayStyle.Image
            End If
            If link.Width > 0 Then v.AutoSize = False : v.Width = link.Width
        End Sub
    End Class

    Public Class BarItemAppearances
        Public ReadOnly Property Normal As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property Hovered As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property Pressed As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property Disabled As New DevExpress.Utils.AppearanceObject()
    End Class

    Public Class BarButtonItem
        Inherits BarItem
        Public Sub New()
        End Sub
        Public Sub New(manager As BarManager, caption As String, Optional imageIndex As Integer = -1)
            Me.Manager = manager
            Me.Caption = caption
            Me.ImageIndex = imageIndex
            If manager IsNot Nothing Then manager.Items.Add(Me)
        End Sub
        Public Property ButtonStyle As BarButtonStyle
    End Class

    Public Class BarCheckItem
        Inherits BarItem
        Private mChecked As Boolean
        Public Event CheckedChanged As ItemClickEventHandler
        Public Property Checked As Boolean
            Get
                Return mChecked
            End Get
            Set(value As Boolean)
                If mChecked = value Then Return
                mChecked = value
                UpdateViews()
                RaiseEvent CheckedChanged(Me, New ItemClickEventArgs(Me, Nothing))
            End Set
        End Property
        Public Property BindableChecked As Boolean
            Get
                Return Checked
            End Get
            Set(value As Boolean)
                Checked = value
            End Set
        End Property
        Public Property CheckBoxVisibility As CheckBoxVisibility
        Friend Overrides Sub OnClick(link As BarItemLink)
            Checked = Not Checked
            MyBase.OnClick(link)
        End Sub
        Protected Overrides Sub UpdateView(v As ToolStripItem)
            MyBase.UpdateView(v)
            If TypeOf v Is ToolStripButton Then DirectCast(v, ToolStripButton).Checked = mChecked
            If TypeOf v Is ToolStripMenuItem Then DirectCast(v, ToolStripMenuItem).Checked = mChecked
        End Sub
    End Class

    Public Class BarStaticItem
        Inherits BarItem
        Public Property TextAlignment As System.Drawing.StringAlignment
        Public Property Border As Object
        Protected Overrides Function CreateView(inMenu As Boolean) As ToolStripItem
            If inMenu Then Return New ToolStripMenuItem()
            Return New ToolStripLabel()
        End Function
    End Class

    Public Class BarHeaderItem
        Inherits BarItem
        Public Property ContentHorizontalAlignment As BarItemContentAlignment
        Protected Overrides Function CreateView(inMenu As Boolean) As ToolStripItem
            Return New ToolStripLabel() With {.Font = New Font(Control.DefaultFont, FontStyle.Bold)}
        End Function
    End Class

    ' Edits a value in a bar: a text box that shows EditValue and takes what the user types.
    Public Class BarEditItem
        Inherits BarItem
        Private mValue As Object
        Public Event EditValueChanged As EventHandler
        ''' <summary>
        ''' The repository item is ignored: every view is a plain text box, and a typed value comes
        ''' back as a String. DevExpress instead builds the editor that Edit describes (combo box,
        ''' check box and so on) and hands back the value that editor produces.
        ''' </summary>
        Public Property Edit As DevExpress.XtraEditors.Repository.RepositoryItem
        Public Property EditWidth As Integer
        Public Property EditValue As Object
            Get
                Return mValue
            End Get
            Set(value As Object)
                If Object.Equals(mValue, value) Then Return
                mValue = value
                For Each v In Views
                    Dim t = CStr(If(mValue Is Nothing, "", mValue.ToString()))
                    If TypeOf v Is ToolStripTextBox AndAlso v.Text <> t Then v.Text = t
                Next
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Size As Size
        Protected Overrides Function CreateView(inMenu As Boolean) As ToolStripItem
            Dim box As New ToolStripTextBox()
            If EditWidth > 0 Then box.Width = EditWidth
            box.Text = If(mValue Is Nothing, "", mValue.ToString())
            AddHandler box.TextChanged, Sub(s, e) EditValue = box.Text
            Return box
        End Function
        Protected Overrides Sub UpdateView(v As ToolStripItem)
            Dim t = v.Text
            MyBase.UpdateView(v)
            v.Text = t
            v.ToolTipText = Caption
        End Sub
    End Class

    ' Shows its own links as a drop-down (in a bar) or a sub-menu (in a menu).
    Public Class BarSubItem
        Inherits BarItem
        Public Sub New()
            LinksPersistInfo.Changed = AddressOf RefreshViews
        End Sub
        Public ReadOnly Property LinksPersistInfo As New LinksInfo()
        Public Function AddItem(item As BarItem) As BarItemLink
            Dim info As New LinkPersistInfo(item)
            LinksPersistInfo.Add(info)
            Return info.Link
        End Function
        Public Sub ClearLinks()
            LinksPersistInfo.Clear()
        End Sub
        Friend Overrides Sub OnClick(link As BarItemLink)
        End Sub
        Protected Overrides Function CreateView(inMenu As Boolean) As ToolStripItem
            Dim v As ToolStripDropDownItem = If(inMenu, New ToolStripMenuItem(), CType(New ToolStripDropDownButton(), ToolStripDropDownItem))
            LinksPersistInfo.Fill(v.DropDownItems, True)
            Return v
        End Function
        Private Sub RefreshViews()
            For Each v As ToolStripDropDownItem In Views
                LinksPersistInfo.Fill(v.DropDownItems, True)
            Next
        End Sub
    End Class

    Public Class BarLinkContainerItem
        Inherits BarSubItem
    End Class

    ' Lists the skins this stand-in knows; a click makes one the default look (UserLookAndFeel.Default.SkinName), checked when current.
    Public Class SkinBarSubItem
        Inherits BarSubItem
        ''' <summary>
        ''' Only these four names are offered, unlike DevExpress, which lists each skin registered
        ''' in the application.
        ''' </summary>
        Private Shared ReadOnly SkinNames As String() = {"DevExpress Style", "VS2010", "Office 2019 Colorful", "The Bezier"}
        Protected Overrides Function CreateView(inMenu As Boolean) As ToolStripItem
            Dim v = DirectCast(MyBase.CreateView(inMenu), ToolStripDropDownItem)
            AddHandler v.DropDownOpening, Sub(s, e)
                                              v.DropDownItems.Clear()
                                              For Each n In SkinNames
                                                  Dim skin = n
                                                  Dim it = DirectCast(v.DropDownItems.Add(skin, Nothing, Sub(s2, e2) DevExpress.LookAndFeel.UserLookAndFeel.Default.SetSkinStyle(skin)), ToolStripMenuItem)
                                                  it.Checked = (skin = DevExpress.LookAndFeel.UserLookAndFeel.Default.SkinName)
                                              Next
                                          End Sub
            v.DropDownItems.Add(New ToolStripSeparator())
            Return v
        End Function
    End Class

    ''' <summary>
    ''' No list behaviour: it shows as a plain button, whereas DevExpress expands it into one link
    ''' per string of its list.
    ''' </summary>
    Public Class BarListItem
        Inherits BarItem
    End Class

    ''' <summary>
    ''' Shows as a plain button, whereas DevExpress expands it into a list of the manager's bars,
    ''' with checks to show or hide them.
    ''' </summary>
    Public Class BarToolbarsListItem
        Inherits BarItem
    End Class

    ' Lists the MDI children of the manager's form; a click activates one.
    Public Class BarMdiChildrenListItem
        Inherits BarSubItem
        Protected Overrides Function CreateView(inMenu As Boolean) As ToolStripItem
            Dim v = DirectCast(MyBase.CreateView(inMenu), ToolStripDropDownItem)
            AddHandler v.DropDownOpening, Sub(s, e)
                                              v.DropDownItems.Clear()
                                              Dim f = TryCast(If(Manager Is Nothing, Nothing, Manager.Form), Form)
                                              If f Is Nothing Then Return
                                              For Each c In f.MdiChildren
                                                  Dim child = c
                                                  v.DropDownItems.Add(child.Text, Nothing, Sub(s2, e2) child.Activate())
                                              Next
                                          End Sub
            v.DropDownItems.Add(New ToolStripSeparator())
            Return v
        End Function
    End Class

    Public Class OptionsBar
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DrawBorder As Boolean = True
        Public Property DrawDragBorder As Boolean = True
        Public Property UseWholeRow As Boolean
        Public Property MultiLine As Boolean
        Public Property AllowCollapse As Boolean
    End Class

    ' A toolbar of a BarManager: a ToolStrip that the manager puts into the dock control of its DockStyle.
    Public Class Bar
        Inherits ToolStrip
        Public Sub New()
            MyBase.New()
            LinksPersistInfo.Changed = AddressOf RefreshLinks
            GripStyle = ToolStripGripStyle.Hidden
            Stretch = True
            MinimumSize = New Size(0, Control.DefaultFont.Height * 2)
        End Sub
        Public Property BarName As String = ""
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle = BarDockStyle.Top
        ''' <summary>
        ''' Bars here cannot be dragged, floated or redocked, and the grip is hidden, so this and
        ''' FloatLocation are stored only. DevExpress lets the user move bars to the places
        ''' CanDockStyle allows.
        ''' </summary>
        Public Property CanDockStyle As BarCanDockStyle = BarCanDockStyle.All
        Public Property FloatLocation As Point
        Public Property StandaloneBarDockControl As StandaloneBarDockControl
        Public Property BarAppearance As New BarItemAppearances()
        Public ReadOnly Property OptionsBar As New OptionsBar()
        Public Property Manager As BarManager
        Public ReadOnly Property LinksPersistInfo As New LinksInfo()
        Friend Sub RefreshLinks()
            LinksPersistInfo.Fill(Items, False)
        End Sub
    End Class

    ' A dock site of the manager's form: the bars of its side are laid out in it, one row each, and it takes
    ' the size of its visible bars.
    Public Class BarDockControl
        Inherits Panel
        Public Property Manager As BarManager

        Friend Sub AddBar(b As Bar)
            b.Dock = If(Dock = System.Windows.Forms.DockStyle.Left OrElse Dock = System.Windows.Forms.DockStyle.Right, System.Windows.Forms.DockStyle.Left, System.Windows.Forms.DockStyle.Top)
            Controls.Add(b)
            b.BringToFront()
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim shown = Controls.OfType(Of Control)().Where(Function(c) c.Visible)
            If Dock = System.Windows.Forms.DockStyle.Left OrElse Dock = System.Windows.Forms.DockStyle.Right Then
                Dim w = shown.Sum(Function(c) c.Width)
                If Width <> w Then Width = w
            ElseIf Dock = System.Windows.Forms.DockStyle.Top OrElse Dock = System.Windows.Forms.DockStyle.Bottom Then
                Dim h = shown.Sum(Function(c) c.Height)
                If Height <> h Then Height = h
            End If
        End Sub
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()
    End Class

    Public Class StandaloneBarDockControl
        Inherits BarDockControl
    End Class

    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property DockControls As New List(Of BarDockControl)
        Public ReadOnly Property Items As New List(Of BarItem)
        Public ReadOnly Property Bars As New List(Of Bar)
        Public ReadOnly Property RepositoryItems As New List(Of DevExpress.XtraEditors.Repository.RepositoryItem)
        Public Property Form As Control
        Public Property MaxItemId As Integer
        Public Property MainMenu As Bar
        Public Property StatusBar As Bar
        Public Property Images As Object
        Public Property TransparentEditorsMode As DevExpress.Utils.DefaultBoolean
        ''' <summary>
        ''' Stored only: bars of MDI children are never merged into the form's bars, which
        ''' DevExpress does according to this setting.
        ''' </summary>
        Public Property MdiMenuMergeStyle As BarMdiMenuMergeStyle
        Public Property DockManager As DevExpress.XtraBars.Docking.DockManager

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ' Gives each item its manager and puts each bar with its links into its dock control.
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            For Each it In Items
                it.Manager = Me
            Next
            For Each b In Bars.OrderBy(Function(x) x.DockRow).ThenBy(Function(x) x.DockCol)
                b.Manager = Me
                b.RefreshLinks()
                Dim site As Control = b.StandaloneBarDockControl
                If site Is Nothing Then
                    Dim want = DockStyleOf(b.DockStyle)
                    site = DockControls.FirstOrDefault(Function(d) d.Dock = want AndAlso TypeOf d IsNot StandaloneBarDockControl)
                End If
                If site Is Nothing Then site = Form
                If site IsNot Nothing AndAlso b.Parent Is Nothing Then
                    If TypeOf site Is BarDockControl Then
                        DirectCast(site, BarDockControl).AddBar(b)
                    Else
                        b.Dock = DockStyleOf(b.DockStyle)
                        site.Controls.Add(b)
                    End If
                End If
            Next
        End Sub

        Private Shared Function DockStyleOf(s As BarDockStyle) As DockStyle
            Select Case s
                Case BarDockStyle.Bottom : Return System.Windows.Forms.DockStyle.Bottom
                Case BarDockStyle.Left : Return System.Windows.Forms.DockStyle.Left
                Case BarDockStyle.Right : Return System.Windows.Forms.DockStyle.Right
                Case Else : Return System.Windows.Forms.DockStyle.Top
            End Select
        End Function
    End Class

    ' A context menu of the manager's items.
    Public Class PopupMenu
        Inherits ContextMenuStrip
        Implements ISupportInitialize
        Public Sub New()
            Init()
        End Sub
        Public Sub New(container As IContainer)
            MyBase.New(container)
            Init()
        End Sub
        Private Sub Init()
            LinksPersistInfo.Changed = Sub() LinksPersistInfo.Fill(Items, True)
            AddHandler Opening, Sub(s, e) LinksPersistInfo.Fill(Items, True)
        End Sub
        Public Property Manager As BarManager
        Public ReadOnly Property LinksPersistInfo As New LinksInfo()
        Public Function AddItem(item As BarItem) As BarItemLink
            Dim info As New LinkPersistInfo(item)
            LinksPersistInfo.Add(info)
            Return info.Link
        End Function
        Public Sub ShowPopup(p As Point)
            Show(p)
        End Sub
        Public Sub HidePopup()
            Close()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
