' Stand-in for DevExpress.XtraTab and DevExpress.XtraTabbedMdi (DevExpress WinForms suite, not served): the tab
' control over a WinForms TabControl, and the tabbed MDI manager as a tab strip over the MDI children of a form.
Imports System.ComponentModel

Namespace DevExpress.XtraTab

    Public Enum TabHeaderLocation
        Top = 0
        Left = 1
        Bottom = 2
        Right = 3
    End Enum

    Public Class TabPageChangedEventArgs
        Inherits EventArgs
        Public Sub New(prevPage As XtraTabPage, page As XtraTabPage)
            Me.PrevPage = prevPage
            Me.Page = page
        End Sub
        Public ReadOnly Property PrevPage As XtraTabPage
        Public ReadOnly Property Page As XtraTabPage
    End Class

    Public Delegate Sub TabPageChangedEventHandler(sender As Object, e As TabPageChangedEventArgs)

    ' A hidden page (PageVisible False) leaves its tab control's pages and comes back at the end when shown.
    Public Class XtraTabPage
        Inherits TabPage
        Private mVisible As Boolean = True
        Friend Owner As TabControl
        ''' <summary>
        ''' The image is stored but never drawn on the tab here. DevExpress shows it in the page
        ''' header.
        ''' </summary>
        Public Property Image As Image
        ''' <summary>
        ''' Hiding takes the page out of TabPages here, so indexes and counts skip it. In
        ''' DevExpress, a hidden page keeps its place in TabPages and only its header is hidden.
        ''' </summary>
        Public Property PageVisible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                Dim tc = TryCast(Parent, TabControl)
                If Not value AndAlso tc IsNot Nothing Then
                    Owner = tc
                    tc.TabPages.Remove(Me)
                ElseIf value AndAlso Parent Is Nothing AndAlso Owner IsNot Nothing Then
                    Owner.TabPages.Add(Me)
                End If
            End Set
        End Property
    End Class

    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize
        Private mPrev As XtraTabPage
        Private mInit As Boolean
        Private mShowHeader As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Event SelectedPageChanged As TabPageChangedEventHandler

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                SelectedTab = value
                CheckPage()
            End Set
        End Property
        Public Property SelectedTabPageIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(value As Integer)
                SelectedIndex = value
                CheckPage()
            End Set
        End Property
        ''' <summary>
        ''' Values convert to TabAlignment by number, and TabAlignment orders Top, Bottom, Left,
        ''' Right as 0 to 3. So Left puts the headers at the bottom here and Bottom puts them at the
        ''' left, unlike DevExpress.
        ''' </summary>
        Public Property HeaderLocation As TabHeaderLocation
            Get
                Return CType(Alignment, TabHeaderLocation)
            End Get
            Set(value As TabHeaderLocation)
                Alignment = CType(value, TabAlignment)
            End Set
        End Property
        ' Without headers the pages are switched by code only.
        Public Property ShowTabHeader As DevExpress.Utils.DefaultBoolean
            Get
                Return mShowHeader
            End Get
            Set(value As DevExpress.Utils.DefaultBoolean)
                mShowHeader = value
                ' Only False changes the look. Setting True or Default afterwards leaves the
                ' headers hidden here, whereas DevExpress shows them again.
                If value = DevExpress.Utils.DefaultBoolean.False Then
                    Appearance = TabAppearance.FlatButtons
                    ItemSize = New Size(0, 1)
                    SizeMode = TabSizeMode.Fixed
                End If
            End Set
        End Property
        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            Dim page = TryCast(e.Control, XtraTabPage)
            If page IsNot Nothing AndAlso Not page.PageVisible Then
                page.Owner = Me
                TabPages.Remove(page)
            End If
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            CheckPage()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInit = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mInit = False
            CheckPage()
        End Sub

        ' Raises SelectedPageChanged once for each change of the selected page (after the form's initialization).
        Private Sub CheckPage()
            If mInit OrElse SelectedTabPage Is mPrev Then Return
            Dim prev = mPrev
            mPrev = SelectedTabPage
            RaiseEvent SelectedPageChanged(Me, New TabPageChangedEventArgs(prev, mPrev))
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraTabbedMdi

    ' The tab of one MDI child.
    Public Class XtraMdiTabPage
        Friend Sub New(child As Form, tab As TabPage)
            MdiChild = child
            Me.Tab = tab
        End Sub
        Public ReadOnly Property MdiChild As Form
        Friend ReadOnly Tab As TabPage
        Public ReadOnly Property Text As String
            Get
                Return MdiChild.Text
            End Get
        End Property
        ''' <summary>
        ''' The image is stored but not drawn on the strip's tab. DevExpress shows it in the tab
        ''' header.
        ''' </summary>
        Public Property Image As Image
        Public ReadOnly Property Appearance As New XtraMdiTabPageAppearance()
    End Class

    Public Class XtraMdiTabPageAppearance
        Public ReadOnly Property Header As New DevExpress.Utils.AppearanceObject()
    End Class

    ' Shows each MDI child of MdiParent as a tab; selecting a tab activates its child, and the other way round.
    Public Class XtraTabbedMdiManager
        Inherits Component
        Implements ISupportInitialize

        Private mParent As Form
        Private mSync As Boolean
        Private ReadOnly mStrip As New TabControl() With {.Dock = DockStyle.Top}
        Public Event MouseDown As MouseEventHandler
        Public Event SelectedPageChanged As EventHandler

        Public Sub New()
            mStrip.Height = Control.DefaultFont.Height + 12
            AddHandler mStrip.SelectedIndexChanged, Sub(s, e) OnStripSelected()
            AddHandler mStrip.MouseDown, AddressOf OnStripMouseDown
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Pages As New List(Of XtraMdiTabPage)

        Public Property MdiParent As Form
            Get
                Return mParent
            End Get
            Set(value As Form)
                If mParent IsNot Nothing Then
                    RemoveHandler mParent.MdiChildActivate, AddressOf OnChildActivate
                    mParent.Controls.Remove(mStrip)
                End If
                mParent = value
                If mParent Is Nothing Then Return
                AddHandler mParent.MdiChildActivate, AddressOf OnChildActivate
                mParent.Controls.Add(mStrip)
                mStrip.BringToFront()
                Dim client = mParent.Controls.OfType(Of MdiClient)().FirstOrDefault()
                If client IsNot Nothing Then HookClient(client)
                AddHandler mParent.ControlAdded, Sub(s, e) If TypeOf e.Control Is MdiClient Then HookClient(DirectCast(e.Control, MdiClient))
            End Set
        End Property

        Private Sub HookClient(client As MdiClient)
            AddHandler client.ControlAdded, Sub(s, e) Track(TryCast(e.Control, Form))
            AddHandler client.ControlRemoved, Sub(s, e) Untrack(TryCast(e.Control, Form))
        End Sub

        Public Property SelectedPage As XtraMdiTabPage
            Get
                Return Pages.FirstOrDefault(Function(p) p.Tab Is mStrip.SelectedTab)
            End Get
            Set(value As XtraMdiTabPage)
                If value Is Nothing Then Return
                mStrip.SelectedTab = value.Tab
                value.MdiChild.Activate()
            End Set
        End Property

        Private Function Track(child As Form) As XtraMdiTabPage
            If child Is Nothing Then Return Nothing
            Dim page = Pages.FirstOrDefault(Function(p) p.MdiChild Is child)
            If page IsNot Nothing Then Return page
            page = New XtraMdiTabPage(child, New TabPage(child.Text))
            Pages.Add(page)
            AddHandler child.TextChanged, Sub(s, e) page.Tab.Text = child.Text
            AddHandler child.FormClosed, Sub(s, e) Untrack(child)
            mSync = True
            mStrip.TabPages.Add(page.Tab)
            mSync = False
            Return page
        End Function

        Private Sub Untrack(child As Form)
            Dim page = Pages.FirstOrDefault(Function(p) p.MdiChild Is child)
            If page Is Nothing Then Return
            Pages.Remove(page)
            mSync = True
            mStrip.TabPages.Remove(page.Tab)
            mSync = False
        End Sub

        Private Sub OnChildActivate(sender As Object, e As EventArgs)
            Dim child = mParent.ActiveMdiChild
            If child Is Nothing OrElse child.IsDisposed Then Return
            Dim page = Track(child)
            If child.WindowState <> FormWindowState.Maximized Then child.WindowState = FormWindowState.Maximized
            mSync = True
            mStrip.SelectedTab = page.Tab
            mSync = False
            RaiseEvent SelectedPageChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub OnStripSelected()
            If mSync Then Return
            Dim page = SelectedPage
            If page IsNot Nothing Then page.MdiChild.Activate()
        End Sub

        ' The page under the mouse is selected first, so a handler reads it as SelectedPage.
        Private Sub OnStripMouseDown(sender As Object, e As MouseEventArgs)
            For i = 0 To mStrip.TabCount - 1
                If mStrip.GetTabRect(i).Contains(e.Location) Then mStrip.SelectedIndex = i
            Next
            RaiseEvent MouseDown(Me, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
