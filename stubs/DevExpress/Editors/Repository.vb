' Stand-in for DevExpress.XtraEditors.Repository (DevExpress WinForms suite, not served): the settings
' objects ("Properties") of the editors. Settings an editor acts on are handed to its owner edit.
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Private mReadOnly As Boolean
        Private mUpdate As Integer
        Public Property Name As String
        Public Property AutoHeight As Boolean = True
        Public Property BorderStyle As BorderStyles
        Public Property Tag As Object
        Public Property AllowFocused As Boolean = True
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property AppearanceDisabled As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property AppearanceFocused As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property AppearanceReadOnly As New DevExpress.Utils.AppearanceObject
        Public Property OwnerEdit As BaseEdit
        Public Property [ReadOnly] As Boolean
            Get
                Return mReadOnly
            End Get
            Set(value As Boolean)
                mReadOnly = value
                OnPropertiesChanged()
            End Set
        End Property
        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler
        Friend Sub RaiseEditValueChanged(sender As Object, e As EventArgs)
            RaiseEvent EditValueChanged(sender, e)
        End Sub
        Friend Sub RaiseEditValueChanging(sender As Object, e As ChangingEventArgs)
            RaiseEvent EditValueChanging(sender, e)
        End Sub
        Public Sub BeginUpdate()
            mUpdate += 1
        End Sub
        Public Sub EndUpdate()
            mUpdate -= 1
            OnPropertiesChanged()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            BeginUpdate()
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            EndUpdate()
        End Sub
        Protected Sub OnPropertiesChanged()
            If mUpdate <= 0 AndAlso OwnerEdit IsNot Nothing Then OwnerEdit.ApplyProperties()
        End Sub
        Public Overridable Function CreateEditor() As BaseEdit
            Return New TextEdit
        End Function
        Public Overridable Function GetDisplayText(editValue As Object) As String
            If editValue Is Nothing OrElse IsDBNull(editValue) Then Return ""
            Return editValue.ToString()
        End Function
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Private mPasswordChar As Char
        Private mMaxLength As Integer
        Private mCasing As CharacterCasing
        Public Property NullText As String
        Public Property UseSystemPasswordChar As Boolean
        Public Property PasswordChar As Char
            Get
                Return mPasswordChar
            End Get
            Set(value As Char)
                mPasswordChar = value
                OnPropertiesChanged()
            End Set
        End Property
        Public Property MaxLength As Integer
            Get
                Return mMaxLength
            End Get
            Set(value As Integer)
                mMaxLength = value
                OnPropertiesChanged()
            End Set
        End Property
        Public Property CharacterCasing As CharacterCasing
            Get
                Return mCasing
            End Get
            Set(value As CharacterCasing)
                mCasing = value
                OnPropertiesChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Private mStyle As TextEditStyles
        Public Sub New()
            AddHandler Buttons.CollectionChanged, Sub(s, e) OnPropertiesChanged()
        End Sub
        Public ReadOnly Property Buttons As New EditorButtonCollection
        Public Property TextEditStyle As TextEditStyles
            Get
                Return mStyle
            End Get
            Set(value As TextEditStyles)
                mStyle = value
                OnPropertiesChanged()
            End Set
        End Property
        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event ButtonPressed As ButtonPressedEventHandler
        ''' <summary>
        ''' In this stub one call raises both events back to back, ButtonPressed first, unlike
        ''' DevExpress, where ButtonPressed fires when the mouse presses an editor button and
        ''' ButtonClick fires only once the click completes.
        ''' </summary>
        Friend Sub RaiseButtonClick(sender As Object, e As ButtonPressedEventArgs)
            RaiseEvent ButtonPressed(sender, e)
            RaiseEvent ButtonClick(sender, e)
        End Sub
        Public Overrides Function CreateEditor() As BaseEdit
            Return New ButtonEdit
        End Function
    End Class

    Public Class RepositoryItemPopupBase
        Inherits RepositoryItemButtonEdit
        Public Property PopupSizeable As Boolean
        Public Property ShowPopupShadow As Boolean
        Public Property PopupFormSize As Size
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemPopupBase
        Public Sub New()
            AddHandler Items.CollectionChanged, Sub(s, e) OnPropertiesChanged()
        End Sub
        Public ReadOnly Property Items As New ComboBoxItemCollection
        Public Property DropDownRows As Integer = 7
        Public Property Sorted As Boolean
        Public Overrides Function CreateEditor() As BaseEdit
            Return New ComboBoxEdit
        End Function
    End Class

    Public Class ImageComboBoxItem
        Public Sub New()
        End Sub
        Public Sub New(description As String, value As Object, imageIndex As Integer)
            Me.Description = description
            Me.Value = value
            Me.ImageIndex = imageIndex
        End Sub
        Public Sub New(description As String, value As Object)
            Me.New(description, value, -1)
        End Sub
        Public Property Description As String
        Public Property Value As Object
        Public Property ImageIndex As Integer
        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class

    Public Class RepositoryItemImageComboBox
        Inherits RepositoryItemComboBox
        Public Property SmallImages As Object
        Public Property LargeImages As Object
        Public Overrides Function GetDisplayText(editValue As Object) As String
            For Each i In Items.OfType(Of ImageComboBoxItem)()
                If Object.Equals(i.Value, editValue) Then Return i.Description
            Next
            Return MyBase.GetDisplayText(editValue)
        End Function
    End Class

    Public Class RepositoryItemLookUpEditBase
        Inherits RepositoryItemPopupBase
        Private mSource As Object
        Private mDisplay As String = ""
        Private mValue As String = ""
        Public Property DataSource As Object
            Get
                Return mSource
            End Get
            Set(value As Object)
                mSource = value
                OnPropertiesChanged()
            End Set
        End Property
        Public Property DisplayMember As String
            Get
                Return mDisplay
            End Get
            Set(value As String)
                mDisplay = value
                OnPropertiesChanged()
            End Set
        End Property
        Public Property ValueMember As String
            Get
                Return mValue
            End Get
            Set(value As String)
                mValue = value
                OnPropertiesChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemLookUpEditBase
        Public ReadOnly Property Columns As New LookUpColumnInfoCollection
        Public Property ShowHeader As Boolean = True
        Public Property ShowFooter As Boolean = True
        Public Property DropDownRows As Integer = 7
        Public Overrides Function CreateEditor() As BaseEdit
            Return New LookUpEdit
        End Function
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
        Public Property ScrollBars As ScrollBars = ScrollBars.Vertical
        Public Property WordWrap As Boolean = True
        Public Property LinesCount As Integer
        Public Overrides Function CreateEditor() As BaseEdit
            Return New MemoEdit
        End Function
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Private mCaption As String = ""
        Private mGroup As Integer
        Public Property CheckStyle As CheckStyles
        Public Property ValueChecked As Object = True
        Public Property ValueUnchecked As Object = False
        Public Property ValueGrayed As Object
        Public Property AllowGrayed As Boolean
        Public Property GlyphAlignment As DevExpress.Utils.HorzAlignment
        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(value As String)
                mCaption = value
                OnPropertiesChanged()
            End Set
        End Property
        Public Property RadioGroupIndex As Integer
            Get
                Return mGroup
            End Get
            Set(value As Integer)
                mGroup = value
                OnPropertiesChanged()
            End Set
        End Property
        Public Overrides Function CreateEditor() As BaseEdit
            Return New CheckEdit
        End Function
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit
        Public Property MinValue As Decimal
        Public Property MaxValue As Decimal
        Public Property Increment As Decimal = 1
        Public Property IsFloatValue As Boolean = True
        Public Overrides Function CreateEditor() As BaseEdit
            Return New SpinEdit
        End Function
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemPopupBase
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemTimeEdit
        Public Property MinValue As Date
        Public Property MaxValue As Date
        Public Property DisplayFormat As New FormatInfo
        Public Property EditFormat As New FormatInfo
        Public Property EditMask As String
        Public Overrides Function CreateEditor() As BaseEdit
            Return New DateEdit
        End Function
    End Class

    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemButtonEdit
    End Class

    Public Class FormatInfo
        Public Property FormatString As String
        Public Property FormatType As Integer
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem
        Private mSizeMode As PictureSizeMode
        Public Property SizeMode As PictureSizeMode
            Get
                Return mSizeMode
            End Get
            Set(value As PictureSizeMode)
                mSizeMode = value
                OnPropertiesChanged()
            End Set
        End Property
        Public Property ShowCameraMenuItem As CameraMenuItemVisibility
        Public Property ZoomAccelerationFactor As Double
        Public Property ZoomPercent As Double
        Public Property PictureAlignment As ContentAlignment
        Public Property ShowMenu As Boolean = True
        Public Property NullText As String
        Public ReadOnly Property OptionsMask As New PictureEditOptionsMask
        Public Property AllowScrollViaMouseDrag As Boolean
        Public Property ShowEditMenuItem As DevExpress.Utils.DefaultBoolean
        Public Overrides Function CreateEditor() As BaseEdit
            Return New PictureEdit
        End Function
    End Class

    Public Class PictureEditOptionsMask
        Public Property MaskType As PictureEditMaskType
    End Class

    Public Class RepositoryItemImageEdit
        Inherits RepositoryItemPopupBase
        Public Property SizeMode As PictureSizeMode
    End Class

    Public Class RepositoryItemBaseProgressBar
        Inherits RepositoryItem
        Public Property ShowTitle As Boolean
        Public Property ProgressViewStyle As Integer
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItemBaseProgressBar
        Public Property Minimum As Integer
        Public Property Maximum As Integer = 100
        Public Property [Step] As Integer = 10
        Public Property PercentView As Boolean = True
    End Class

    Public Class RepositoryItemMarqueeProgressBar
        Inherits RepositoryItemBaseProgressBar
        Public Property MarqueeAnimationSpeed As Integer = 100
        Public Property MarqueeWidth As Integer
        Public Property Paused As Boolean
        Public Property Stopped As Boolean
    End Class

    Public Class RepositoryItemZoomTrackBar
        Inherits RepositoryItem
        Public Property Minimum As Integer
        Public Property Maximum As Integer = 10
        Public Property Middle As Integer
        Public Property LargeChange As Integer
        Public Property ScrollThumbStyle As Integer
    End Class

    Public Class RepositoryItemRatingControl
        Inherits RepositoryItem
        Public Property ItemCount As Integer = 5
        Public Property RatingAlignment As DevExpress.Utils.HorzAlignment
        Public Property FillPrecision As Integer
    End Class

    Public Class RepositoryItemSearchControl
        Inherits RepositoryItemButtonEdit
        Public Property Client As Object
        Public Property ShowToolTipForTrimmedText As DevExpress.Utils.DefaultBoolean
        Public Property ShowSearchButton As Boolean = True
        Public Property ShowClearButton As Boolean = True
        Public Property FindDelay As Integer
    End Class

    Public Class SearchButton
        Inherits EditorButton
        Public Sub New()
            MyBase.New(ButtonPredefines.Search)
        End Sub
    End Class

    Public Class ClearButton
        Inherits EditorButton
        Public Sub New()
            MyBase.New(ButtonPredefines.Clear)
        End Sub
    End Class

    Public Class RepositoryItemFontEdit
        Inherits RepositoryItemComboBox
        Public Sub New()
            For Each f In FontFamily.Families
                Items.Add(f.Name)
            Next
        End Sub
    End Class

    Public Class RepositoryItemColorEdit
        Inherits RepositoryItemPopupBase
    End Class

    Public Class RepositoryItemHyperLinkEdit
        Inherits RepositoryItemButtonEdit
    End Class
End Namespace

