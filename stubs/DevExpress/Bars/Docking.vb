' Stand-in for DevExpress.XtraBars.Docking (DevExpress WinForms suite, not served): dock panels as docked
' WinForms panels of the manager's form.
Imports System.ComponentModel

Namespace DevExpress.XtraBars.Docking

    Public Enum DockingStyle
        Float = 0
        Top = 1
        Bottom = 2
        Left = 3
        Right = 4
        Fill = 5
    End Enum

    Public Enum DockVisibility
        Visible = 0
        Hidden = 1
        AutoHide = 2
    End Enum

    Public Class DockManager
        Inherits Component
        Implements ISupportInitialize
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Property Form As Control
        Public Property MenuManager As Object
        Public ReadOnly Property TopZIndexControls As New List(Of String)
        Public ReadOnly Property HiddenPanels As New List(Of DockPanel)
        Public ReadOnly Property RootPanels As New List(Of DockPanel)
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class DockPanel
        Inherits Panel
        Private mDock As DockingStyle = DockingStyle.Float
        Private mVisibility As DockVisibility = DockVisibility.Visible
        Public Shadows Property Dock As DockingStyle
            Get
                Return mDock
            End Get
            Set(value As DockingStyle)
                mDock = value
                Select Case value
                    Case DockingStyle.Top : MyBase.Dock = DockStyle.Top
                    Case DockingStyle.Bottom : MyBase.Dock = DockStyle.Bottom
                    Case DockingStyle.Left : MyBase.Dock = DockStyle.Left
                    Case DockingStyle.Right : MyBase.Dock = DockStyle.Right
                    Case DockingStyle.Fill : MyBase.Dock = DockStyle.Fill
                    ' Float only undocks the panel where it stands, while DevExpress moves a
                    ' floating panel into its own window.
                    Case Else : MyBase.Dock = DockStyle.None
                End Select
            End Set
        End Property
        Public Property Visibility As DockVisibility
            Get
                Return mVisibility
            End Get
            Set(value As DockVisibility)
                mVisibility = value
                ' AutoHide keeps the panel fully shown here, while DevExpress collapses it to a
                ' tab at the container's edge.
                Visible = value <> DockVisibility.Hidden
            End Set
        End Property
        Public Property ID As Guid
        Public Property OriginalSize As Size
        Public Property SavedDock As DockingStyle
        Public Property SavedIndex As Integer
        Public Property FloatLocation As Point
    End Class

    Public Class ControlContainer
        Inherits Panel
    End Class

End Namespace
