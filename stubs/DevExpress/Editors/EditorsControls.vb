' Stand-in for DevExpress.XtraEditors.Controls (DevExpress WinForms suite, not served): the editor buttons,
' item collections, style enums and event arguments that the client's editors use.
Namespace DevExpress.XtraEditors.Controls
    Public Enum ButtonPredefines
        Glyph = 0
        Close = 1
        Right = 2
        Left = 3
        Up = 4
        Down = 5
        Ellipsis = 6
        Combo = 17
        DropDown = 7
        Plus = 8
        Minus = 9
        Redo = 10
        Undo = 11
        OK = 12
        Delete = 13
        Search = 14
        Clear = 15
        Separator = 16
    End Enum

    Public Enum TextEditStyles
        Standard = 0
        DisableTextEditor = 1
        HideTextEditor = 2
    End Enum

    Public Enum BorderStyles
        NoBorder = 0
        Simple = 1
        Flat = 2
        HotFlat = 3
        UltraFlat = 4
        Style3D = 5
        Office2003 = 6
        [Default] = 7
    End Enum

    Public Enum CheckStyles
        Standard = 0
        Radio = 1
        UserDefined = 2
        Style1 = 3
        Style2 = 4
        Style3 = 5
        Style4 = 6
        Style5 = 7
        Style6 = 8
        Style7 = 9
        Style8 = 10
        Style9 = 11
        Style10 = 12
        Style11 = 13
        Style12 = 14
        Style13 = 15
        Style14 = 16
        Style15 = 17
        Style16 = 18
        Undefined = 19
        UnCheck = 20
        Select0 = 21
        Select1 = 22
        Select2 = 23
        Select3 = 24
        Select4 = 25
        Select5 = 26
        Select6 = 27
        Select7 = 28
        Select8 = 29
        Select9 = 30
        Select10 = 31
        Select11 = 32
        Select12 = 33
        Select13 = 34
    End Enum

    Public Enum PictureSizeMode
        Clip = 0
        Stretch = 1
        Zoom = 2
        StretchHorizontal = 3
        StretchVertical = 4
        Squeeze = 5
    End Enum

    Public Enum CameraMenuItemVisibility
        Auto = 0
        Always = 1
        Never = 2
    End Enum

    Public Enum PictureEditMaskType
        None = 0
        Circle = 1
        RoundedRect = 2
        Regular = 3
        [Default] = 4
    End Enum

    Public Class EditorButton
        Public Sub New()
            Me.New(ButtonPredefines.Ellipsis)
        End Sub
        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
            Visible = True
            Enabled = True
        End Sub
        Public Property Kind As ButtonPredefines
        Public Property Caption As String
        Public Property Visible As Boolean
        Public Property Enabled As Boolean
        Public Property Tag As Object
        Public Property ToolTip As String
        Public Property Width As Integer = -1
        Public Property IsLeft As Boolean
        Public Property Image As Image
        Public ReadOnly Property ImageOptions As New DevExpress.Utils.ImageOptions
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public Property Index As Integer = -1
    End Class

    Public Class EditorButtonCollection
        Inherits System.Collections.ObjectModel.Collection(Of EditorButton)
        Public Event CollectionChanged As EventHandler
        Public Sub AddRange(buttons As EditorButton())
            For Each b In buttons
                Add(b)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As EditorButton)
            MyBase.InsertItem(index, item)
            Renumber()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            Renumber()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Renumber()
        End Sub
        Private Sub Renumber()
            For i = 0 To Count - 1
                Me(i).Index = i
            Next
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As EditorButton
    End Class
    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)

    Public Class ChangingEventArgs
        Inherits CancelEventArgs
        Public Sub New(oldValue As Object, newValue As Object)
            Me.OldValue = oldValue
            Me.NewValue = newValue
        End Sub
        Public ReadOnly Property OldValue As Object
        Public Property NewValue As Object
    End Class
    Public Delegate Sub ChangingEventHandler(sender As Object, e As ChangingEventArgs)

    Public Class ComboBoxItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of Object)
        Public Event CollectionChanged As EventHandler
        Private mUpdate As Integer
        Public Sub AddRange(items As Object())
            BeginUpdate()
            For Each i In items
                Add(i)
            Next
            EndUpdate()
        End Sub
        Public Sub BeginUpdate()
            mUpdate += 1
        End Sub
        Public Sub EndUpdate()
            mUpdate -= 1
            Changed()
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As Object)
            MyBase.InsertItem(index, item)
            Changed()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            Changed()
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As Object)
            MyBase.SetItem(index, item)
            Changed()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Changed()
        End Sub
        Private Sub Changed()
            If mUpdate <= 0 Then RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class LookUpColumnInfo
        Public Sub New()
        End Sub
        Public Sub New(fieldName As String)
            Me.FieldName = fieldName
        End Sub
        Public Sub New(fieldName As String, caption As String)
            Me.FieldName = fieldName
            Me.Caption = caption
        End Sub
        Public Sub New(fieldName As String, caption As String, width As Integer)
            Me.New(fieldName, caption)
            Me.Width = width
        End Sub
        Public Property FieldName As String
        Public Property Caption As String
        Public Property Width As Integer
        Public Property Visible As Boolean = True
    End Class

    Public Class LookUpColumnInfoCollection
        Inherits System.Collections.ObjectModel.Collection(Of LookUpColumnInfo)
        Default Public Overloads ReadOnly Property Item(fieldName As String) As LookUpColumnInfo
            Get
                Return Me.FirstOrDefault(Function(c) c.FieldName = fieldName)
            End Get
        End Property
        Public Sub AddRange(cols As LookUpColumnInfo())
            For Each c In cols
                Add(c)
            Next
        End Sub
    End Class
End Namespace
