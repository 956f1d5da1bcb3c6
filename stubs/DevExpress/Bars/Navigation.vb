' Stand-in for DevExpress.XtraBars.Navigation and DevExpress.XtraBars.Docking2010 (DevExpress WinForms suite, not
' served): the navigation pane over a WinForms TabControl whose tabs follow Pages; the document manager and its
' views as plain components that hold their settings.
Imports System.ComponentModel

Namespace DevExpress.XtraBars.Navigation

    Public Enum NavigationPaneState
        [Default] = 0
        Collapsed = 1
        Expanded = 2
    End Enum

    Public Enum ItemShowMode
        [Default] = 0
        Image = 1
        Text = 2
        ImageAndText = 3
    End Enum

    Public Class SelectedPageChangedEventArgs
        Inherits EventArgs
        Public Sub New(oldPage As NavigationPageBase, page As NavigationPageBase)
            Me.OldPage = oldPage
            Me.Page = page
        End Sub
        Public ReadOnly Property OldPage As NavigationPageBase
        Public ReadOnly Property Page As NavigationPageBase
    End Class

    Public Delegate Sub SelectedPageChangedEventHandler(sender As Object, e As SelectedPageChangedEventArgs)

    Public Class NavigationPageProperties
        Public ReadOnly Property AppearanceCaption As New DevExpress.Utils.AppearanceObject()
        Public Property ShowExpandButton As DevExpress.Utils.DefaultBoolean
        Public Property ShowMode As ItemShowMode
    End Class

    Public Class NavigationPaneProperties
        Public Property ShowExpandButton As Boolean = True
        Public Property ShowMode As ItemShowMode
    End Class

    Public Class NavigationPageBase
        Inherits TabPage
        Public Property Caption As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property
        Public Property Image As Image
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property Properties As New NavigationPageProperties()
        Public Property ToolTip As String
    End Class

    Public Class NavigationPage
        Inherits NavigationPageBase
    End Class

    Public Class NavigationPageCollection
        Inherits DevExpress.Utils.ChangeList(Of NavigationPageBase)
    End Class

    ' The tabs are the pages in the order of Pages; a page removed from Pages leaves the tabs.
    Public Class NavigationPane
        Inherits TabControl
        Implements ISupportInitialize
        Private mOld As NavigationPageBase
        Private mSync As Boolean
        Private mInit As Boolean
        Public Event SelectedPageChanged As SelectedPageChangedEventHandler

        Public Sub New()
            Pages.Changed = AddressOf SyncTabs
        End Sub

        Public ReadOnly Property Pages As New NavigationPageCollection()
        Public Property RegularSize As Size
        Public ReadOnly Property PageProperties As New NavigationPaneProperties()
        ''' <summary>
        ''' State is only stored, and the tabs never collapse or expand. DevExpress collapses or
        ''' expands the pane according to this value.
        ''' </summary>
        Public Property State As NavigationPaneState
        Public Property SelectedPage As NavigationPageBase
            Get
                Return TryCast(SelectedTab, NavigationPageBase)
            End Get
            Set(value As NavigationPageBase)
                SelectedTab = value
                CheckPage()
            End Set
        End Property
        Public Property SelectedPageIndex As Integer
            Get
                Return Pages.IndexOf(SelectedPage)
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < Pages.Count Then SelectedPage = Pages(value)
            End Set
        End Property

        Private Sub SyncTabs()
            mSync = True
            Dim keep = SelectedTab
            TabPages.Clear()
            For Each p In Pages
                TabPages.Add(p)
            Next
            If keep IsNot Nothing AndAlso TabPages.Contains(keep) Then SelectedTab = keep
            mSync = False
            OnSelectedIndexChanged(EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            If mSync Then Return
            MyBase.OnSelectedIndexChanged(e)
            CheckPage()
        End Sub

        Private Sub CheckPage()
            If mSync OrElse mInit OrElse SelectedPage Is mOld Then Return
            Dim old = mOld
            mOld = SelectedPage
            RaiseEvent SelectedPageChanged(Me, New SelectedPageChangedEventArgs(old, mOld))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInit = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mInit = False
            CheckPage()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Docking2010.Views

    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class BaseDocument
        Public Property Caption As String
        Public Property Control As Control
        Public Property Tag As Object
    End Class

End Namespace

Namespace DevExpress.XtraBars.Docking2010.Views.NoDocuments
    Public Class NoDocumentsView
        Inherits DevExpress.XtraBars.Docking2010.Views.BaseView
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraBars.Docking2010.Views.Tabbed
    Public Class RootContainer
        Public Property Element As Object
    End Class
    Public Class TabbedView
        Inherits DevExpress.XtraBars.Docking2010.Views.BaseView
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
        Public ReadOnly Property RootContainer As New RootContainer()
    End Class
End Namespace

Namespace DevExpress.XtraBars.Docking2010
    Public Class DocumentManager
        Inherits Component
        Implements ISupportInitialize
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Property ClientControl As Control
        Public Property MdiParent As Form
        Public Property MenuManager As Object
        ''' <summary>
        ''' The view is only held, and the manager shows no documents itself. DevExpress displays
        ''' the manager's documents through its view, for example as tabs.
        ''' </summary>
        Public Property View As DevExpress.XtraBars.Docking2010.Views.BaseView
        Public ReadOnly Property ViewCollection As New List(Of DevExpress.XtraBars.Docking2010.Views.BaseView)
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
