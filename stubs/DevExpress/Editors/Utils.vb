' Stand-in for DevExpress.Utils (DevExpress WinForms suite, not served): appearance objects, image
' collections and tool tips that the client sets; visual settings are stored, tool tips show as text.
Namespace DevExpress.Utils

    ' A list that tells its owner when it changes (the stand-in's item, group, page and link lists).
    Public Class ChangeList(Of T)
        Inherits List(Of T)
        Friend Changed As Action
        Public Shadows Function Add(value As T) As Integer
            MyBase.Add(value)
            If Changed IsNot Nothing Then Changed()
            Return Count - 1
        End Function
        Public Shadows Sub AddRange(values As IEnumerable(Of T))
            MyBase.AddRange(values)
            If Changed IsNot Nothing Then Changed()
        End Sub
        Public Shadows Sub Clear()
            MyBase.Clear()
            If Changed IsNot Nothing Then Changed()
        End Sub
        Public Shadows Sub Remove(value As T)
            MyBase.Remove(value)
            If Changed IsNot Nothing Then Changed()
        End Sub
    End Class
    Public Enum HorzAlignment
        [Default] = 0
        Near = 1
        Center = 2
        Far = 3
    End Enum

    Public Enum VertAlignment
        [Default] = 0
        Top = 1
        Center = 2
        Bottom = 3
    End Enum

    Public Enum WordWrap
        [Default] = 0
        Wrap = 1
        NoWrap = 2
    End Enum

    Public Enum Locations
        [Default] = 0
        Top = 1
        Bottom = 2
        Left = 3
        Right = 4
    End Enum

    Public Enum GroupElementLocation
        [Default] = 0
        BeforeText = 1
        AfterText = 2
    End Enum

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseTextOptions As Boolean
        Public Property UseImage As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseLinkColor As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property VAlignment As VertAlignment
        Public Property WordWrap As WordWrap
        Public Property Trimming As Integer
    End Class

    Public Class AppearanceObject
        Public Property Font As Font
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property ForeColor As Color
        Public Property BorderColor As Color
        Public Property LinkColor As Color
        Public Property Image As Image
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
    End Class

    Public Class DxImageUri
        Public Property Uri As String
    End Class

    Public Class ImageOptions
        Public Property Image As Image
        Public Property LargeImage As Image
        Public Property ImageIndex As Integer = -1
        Public Property ImageList As Object
        Public Property ImageToTextAlignment As DevExpress.XtraEditors.ImageAlignToText
        Public Property Location As DevExpress.XtraEditors.ImageLocation
        Public ReadOnly Property ImageUri As New DxImageUri
    End Class

    Public Class ImageCollectionStreamer
    End Class

    ' The images of an ImageCollection. The designers name slots (SetKeyName) of a stream that this
    ' stand-in cannot read, so a named slot past the end gets a blank image of the collection's size.
    Public Class ImageCollectionImages
        Private ReadOnly mOwner As ImageCollection
        Friend Sub New(owner As ImageCollection)
            mOwner = owner
        End Sub
        Public Sub SetKeyName(index As Integer, name As String)
            While mOwner.List.Images.Count <= index
                mOwner.List.Images.Add(New Bitmap(mOwner.ImageSize.Width, mOwner.ImageSize.Height))
            End While
            mOwner.List.Images.SetKeyName(index, name)
        End Sub
        Public Sub Add(key As String, image As Image)
            mOwner.List.Images.Add(key, image)
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As Image
            Get
                Return mOwner.List.Images(index)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return mOwner.List.Images.Count
            End Get
        End Property
    End Class

    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize
        Private ReadOnly mList As New ImageList With {.ColorDepth = ColorDepth.Depth32Bit}
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public ReadOnly Property Images As New ImageCollectionImages(Me)
        Friend ReadOnly Property List As ImageList
            Get
                Return mList
            End Get
        End Property
        Public Property ImageSize As Size
            Get
                Return mList.ImageSize
            End Get
            Set(value As Size)
                mList.ImageSize = value
            End Set
        End Property
        Public Property ImageStream As ImageCollectionStreamer
        Public Sub InsertGalleryImage(name As String, path As String, image As Image, index As Integer)
            If image IsNot Nothing Then Images.Add(name, image)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ToolTipItem
        Public Property LeftIndent As Integer
        Public Property Text As String
        Public Property Image As Image
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    Public Class ToolTipTitleItem
        Inherits ToolTipItem
    End Class

    Public Class ToolTipSeparatorItem
        Inherits ToolTipItem
    End Class

    Public Class SuperToolTipSetupArgs
        Public ReadOnly Property Title As New ToolTipTitleItem
        Public ReadOnly Property Contents As New ToolTipItem
        Public ReadOnly Property Footer As New ToolTipTitleItem
        Public Property ShowFooterSeparator As Boolean
    End Class

    Public Class ToolTipItemCollection
        Inherits List(Of ToolTipItem)
        Public Function AddTitle(text As String) As ToolTipTitleItem
            Dim t As New ToolTipTitleItem With {.Text = text}
            Add(t)
            Return t
        End Function
    End Class

    Public Class SuperToolTip
        Public ReadOnly Property Items As New ToolTipItemCollection
        Public Property AllowHtmlText As DefaultBoolean
        Public Property MaxWidth As Integer
        ''' <summary>
        ''' ShowFooterSeparator and AllowHtmlText are ignored here, so no separator is added before
        ''' the footer and HTML tags show as text, while the DevExpress super tip draws both.
        ''' </summary>
        Public Sub Setup(args As SuperToolTipSetupArgs)
            Items.Clear()
            If Not String.IsNullOrEmpty(args.Title.Text) Then Items.Add(args.Title)
            If Not String.IsNullOrEmpty(args.Contents.Text) Then Items.Add(args.Contents)
            If Not String.IsNullOrEmpty(args.Footer.Text) Then Items.Add(args.Footer)
        End Sub
        Public Overrides Function ToString() As String
            Return String.Join(vbCrLf, Items.Select(Function(i) i.Text))
        End Function
    End Class

    Public Class DXMouseEventArgs
        Inherits MouseEventArgs
        Public Sub New(e As MouseEventArgs)
            MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
        End Sub
        Public Property Handled As Boolean
        Public Shared Function GetMouseArgs(e As MouseEventArgs) As DXMouseEventArgs
            Return If(TryCast(e, DXMouseEventArgs), New DXMouseEventArgs(e))
        End Function
    End Class

    Public Class ToolTipControlInfo
        Public Sub New()
        End Sub
        Public Sub New(obj As Object, text As String)
            Me.Object = obj
            Me.Text = text
        End Sub
        Public Property [Object] As Object
        Public Property Text As String
        Public Property Title As String
        Public Property SuperTip As SuperToolTip
    End Class

    Public Class ToolTipController
        Inherits Component
        Private ReadOnly mTip As New ToolTip
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public Property AllowHtmlText As Boolean
        ''' <summary>
        ''' These settings are stored only, so the WinForms tool tip keeps its own delays and look,
        ''' whereas the DevExpress controller honors them.
        ''' </summary>
        Public Property AutoPopDelay As Integer
        Public Property InitialDelay As Integer
        Public Property Rounded As Boolean
        Public Property ShowBeak As Boolean
        Public Sub SetToolTip(control As Control, text As String)
            mTip.SetToolTip(control, text)
        End Sub
        Public Sub ShowHint(text As String, location As Point)
            Dim f = Form.ActiveForm
            ' The hint stays for a fixed 3000 ms and is not shown at all when no form of the
            ' application is active, while DevExpress takes the delay from AutoPopDelay.
            If f IsNot Nothing Then mTip.Show(text, f, f.PointToClient(location), 3000)
        End Sub
        Public Sub ShowHint(info As ToolTipControlInfo)
            ' Only Text is shown, at the cursor; Title and SuperTip of the info are ignored,
            ' unlike DevExpress, which shows the title and super tip.
            ShowHint(info.Text, Cursor.Position)
        End Sub
        Public Sub HideHint()
            Dim f = Form.ActiveForm
            If f IsNot Nothing Then mTip.Hide(f)
        End Sub
    End Class
End Namespace

Namespace DevExpress.Images
    Public Class ImageResourceCache
        Public Shared ReadOnly Property [Default] As New ImageResourceCache
        ' The suite's own image library is not at hand: each named image is a plain blank of its size.
        Public Function GetImage(path As String) As Image
            Dim n = If(path.Contains("32x32"), 32, 16)
            Return New Bitmap(n, n)
        End Function
    End Class
End Namespace
