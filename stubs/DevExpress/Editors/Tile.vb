' Stand-in for DevExpress.XtraEditors' tile control (DevExpress WinForms suite, not served): TileControl is a
' FlowLayoutPanel that shows one button per TileItem of its groups and raises ItemClick for the one clicked.
Namespace DevExpress.XtraEditors
    Public Enum TileItemContentAlignment
        [Default] = 0
        TopLeft = 1
        TopCenter = 2
        TopRight = 3
        MiddleLeft = 4
        MiddleCenter = 5
        MiddleRight = 6
        BottomLeft = 7
        BottomCenter = 8
        BottomRight = 9
        Manual = 10
    End Enum

    Public Enum TileItemImageScaleMode
        [Default] = 0
        NoScale = 1
        Stretch = 2
        ZoomInside = 3
        ZoomOutside = 4
        StretchHorizontal = 5
        StretchVertical = 6
        Squeeze = 7
        NoScaleAndCrop = 8
    End Enum

    Public Enum TileItemSize
        [Default] = 0
        Small = 1
        Medium = 2
        Wide = 3
        Large = 4
    End Enum

    Public Class TileItemAppearances
        Public ReadOnly Property Normal As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property Hovered As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property Selected As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property Pressed As New DevExpress.Utils.AppearanceObject
    End Class

    Public Class TileItemElement
        Public Property Text As String
        Public Property TextAlignment As TileItemContentAlignment
        Public Property TextVisible As Boolean = True
        Public Property Image As Image
        Public Property ImageAlignment As TileItemContentAlignment
        Public Property ImageScaleMode As TileItemImageScaleMode
        Public Property ImageSize As Size
        Public Property ColumnIndex As Integer
        Public Property RowIndex As Integer
        Public Property Width As Integer
        Public Property Height As Integer
        Public ReadOnly Property Appearance As New TileItemAppearances
    End Class

    Public Class TileItemEventArgs
        Inherits EventArgs
        Public Sub New(item As TileItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As TileItem
    End Class
    Public Delegate Sub TileItemClickEventHandler(sender As Object, e As TileItemEventArgs)

    Public Class TileItem
        Inherits Component
        Private mVisible As Boolean = True
        Public Property Name As String
        Public Property Id As Integer
        Public Property Text As String
        Public Property Image As Image
        Public Property ImageAlignment As TileItemContentAlignment
        Public Property ItemSize As TileItemSize
        Public Property Tag As Object
        Public Property SuperTip As DevExpress.Utils.SuperToolTip
        Public ReadOnly Property AppearanceItem As New TileItemAppearances
        Public ReadOnly Property Elements As New List(Of TileItemElement)
        Friend Property Group As TileGroup
        Public Event ItemClick As TileItemClickEventHandler
        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                If Group IsNot Nothing Then Group.Changed()
            End Set
        End Property
        Friend Sub RaiseItemClick(e As TileItemEventArgs)
            RaiseEvent ItemClick(Me, e)
        End Sub
    End Class

    Public Class TileItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of TileItem)
        Private ReadOnly mGroup As TileGroup
        Friend Sub New(group As TileGroup)
            mGroup = group
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As TileItem)
            MyBase.InsertItem(index, item)
            item.Group = mGroup
            mGroup.Changed()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            mGroup.Changed()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            mGroup.Changed()
        End Sub
    End Class

    Public Class TileGroup
        Inherits Component
        Public Sub New()
            Items = New TileItemCollection(Me)
        End Sub
        Public Property Name As String
        Public Property Text As String
        Public ReadOnly Property Items As TileItemCollection
        Friend Property Control As TileControl
        Friend Sub Changed()
            If Control IsNot Nothing Then Control.Rebuild()
        End Sub
    End Class

    Public Class TileGroupCollection
        Inherits System.Collections.ObjectModel.Collection(Of TileGroup)
        Private ReadOnly mControl As TileControl
        Friend Sub New(control As TileControl)
            mControl = control
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As TileGroup)
            MyBase.InsertItem(index, item)
            item.Control = mControl
            mControl.Rebuild()
        End Sub
    End Class

    Public Class TileControl
        Inherits FlowLayoutPanel
        Private ReadOnly mTips As New ToolTip
        Public Sub New()
            Groups = New TileGroupCollection(Me)
            AutoScroll = True
        End Sub
        Public ReadOnly Property Groups As TileGroupCollection
        Public ReadOnly Property AppearanceItem As New TileItemAppearances
        ''' <summary>
        ''' Stored only: tiles cannot be dragged in this stub, unlike DevExpress when this is true.
        ''' </summary>
        Public Property AllowDrag As Boolean
        Public Property HorizontalContentAlignment As DevExpress.Utils.HorzAlignment
        Public Property VerticalContentAlignment As DevExpress.Utils.VertAlignment
        Public Property ItemSize As Integer = 120
        Public Property MaxId As Integer
        Public Property RowCount As Integer
        Public Event ItemClick As TileItemClickEventHandler

        Friend Sub Rebuild()
            Controls.Clear()
            For Each g In Groups
                For Each it In g.Items
                    If Not it.Visible Then Continue For
                    Dim item = it
                    ' Only the first element image and the element texts joined by spaces are
                    ' shown, while the DevExpress tile control draws each element at its own
                    ' alignment, size, row and column.
                    Dim img = If(it.Image, it.Elements.Select(Function(el) el.Image).FirstOrDefault(Function(i) i IsNot Nothing))
                    Dim text = If(it.Text, String.Join(" ", it.Elements.Select(Function(el) el.Text)))
                    ' Every tile is an ItemSize square button whatever its TileItemSize, and no
                    ' appearance is applied to it; in DevExpress, wide and large tiles take more
                    ' room and appearances set their colors.
                    Dim b As New Button With {.Width = ItemSize, .Height = ItemSize, .Image = img, .Text = text, .Tag = it, .FlatStyle = FlatStyle.Flat}
                    ' The super tip shows as plain joined text in a WinForms tool tip, not as the
                    ' formatted DevExpress super tip.
                    If it.SuperTip IsNot Nothing Then mTips.SetToolTip(b, it.SuperTip.ToString())
                    AddHandler b.Click, Sub(s, e)
                                            Dim args As New TileItemEventArgs(item)
                                            item.RaiseItemClick(args)
                                            RaiseEvent ItemClick(Me, args)
                                        End Sub
                    Controls.Add(b)
                Next
            Next
        End Sub
    End Class
End Namespace
