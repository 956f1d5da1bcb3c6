' Stand-in for the remaining DevExpress.XtraEditors controls (DevExpress WinForms suite, not served): error
' provider, split containers, progress bars, list box, search box, token box and rating, each on its
' nearest WinForms control.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors.DXErrorProvider
    Public Enum ErrorType
        None = 0
        [Default] = 1
        Information = 2
        Warning = 3
        Critical = 4
    End Enum

    Public Class DXErrorProvider
        Inherits ErrorProvider
        Implements ISupportInitialize
        Private Sub InitBegin() Implements ISupportInitialize.BeginInit
        End Sub
        Private Sub InitEnd() Implements ISupportInitialize.EndInit
        End Sub
        Private ReadOnly mErrors As New Dictionary(Of Control, String)
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
        Public Shadows Sub SetError(control As Control, text As String)
            SetError(control, text, ErrorType.Default)
        End Sub
        ''' <summary>
        ''' The type is ignored in this stub: every kind gets the same WinForms error icon, while
        ''' DevExpress shows a different icon for each ErrorType.
        ''' </summary>
        Public Shadows Sub SetError(control As Control, text As String, type As ErrorType)
            If String.IsNullOrEmpty(text) Then mErrors.Remove(control) Else mErrors(control) = text
            Dim edit = TryCast(control, BaseEdit)
            If edit IsNot Nothing Then edit.ErrorText = text
            MyBase.SetError(control, text)
        End Sub
        Public Shadows Function GetError(control As Control) As String
            Dim s As String = Nothing
            Return If(mErrors.TryGetValue(control, s), s, "")
        End Function
        Public ReadOnly Property HasErrors As Boolean
            Get
                Return mErrors.Count > 0
            End Get
        End Property
        Public Sub ClearErrors()
            For Each c In mErrors.Keys.ToList()
                SetError(c, "")
            Next
            Clear()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Class BaseContainerValidateEditorEventArgs
        Inherits EventArgs
        Public Sub New(value As Object)
            Me.Value = value
        End Sub
        Public Property Value As Object
        Public Property Valid As Boolean = True
        Public Property ErrorText As String
    End Class
    Public Delegate Sub BaseContainerValidateEditorEventHandler(sender As Object, e As BaseContainerValidateEditorEventArgs)
End Namespace

Namespace DevExpress.XtraEditors
    Public Enum SplitFixedPanel
        None = 0
        Panel1 = 1
        Panel2 = 2
    End Enum

    Public Enum SplitCollapsePanel
        None = 0
        Panel1 = 1
        Panel2 = 2
    End Enum

    Public Enum SplitPanelVisibility
        Both = 0
        Panel1 = 1
        Panel2 = 2
    End Enum

    Public Class SplitterControl
        Inherits Splitter
    End Class

    Public Class SplitGroupPanel
        Inherits Panel
        Public Property MinSize As Integer
    End Class

    ' Two panels with a splitter between them; the fixed panel keeps SplitterPosition as its size.
    Public Class SplitContainerControl
        Inherits Control
        Implements ISupportInitialize
        Private ReadOnly mSplitter As New Splitter
        Private mHorizontal As Boolean = True
        Private mFixed As SplitFixedPanel = SplitFixedPanel.Panel1
        Private mPosition As Integer = 100
        Private mCollapsed As Boolean
        Private mVisibility As SplitPanelVisibility
        Private mArranging As Boolean

        Public Sub New()
            Controls.Add(Panel2)
            Controls.Add(mSplitter)
            Controls.Add(Panel1)
            AddHandler mSplitter.SplitterMoved, Sub(s, e) If Not mArranging Then mPosition = FixedSize()
            Arrange()
        End Sub
        Public ReadOnly Property Panel1 As New SplitGroupPanel
        Public ReadOnly Property Panel2 As New SplitGroupPanel
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public Property CollapsePanel As SplitCollapsePanel

        Public Property Horizontal As Boolean
            Get
                Return mHorizontal
            End Get
            Set(value As Boolean)
                mHorizontal = value
                Arrange()
            End Set
        End Property
        Public Property FixedPanel As SplitFixedPanel
            Get
                Return mFixed
            End Get
            Set(value As SplitFixedPanel)
                mFixed = value
                Arrange()
            End Set
        End Property
        Public Property SplitterPosition As Integer
            Get
                Return mPosition
            End Get
            Set(value As Integer)
                mPosition = value
                Arrange()
            End Set
        End Property
        Public Property Collapsed As Boolean
            Get
                Return mCollapsed
            End Get
            Set(value As Boolean)
                mCollapsed = value
                Arrange()
            End Set
        End Property
        Public Property PanelVisibility As SplitPanelVisibility
            Get
                Return mVisibility
            End Get
            Set(value As SplitPanelVisibility)
                mVisibility = value
                Arrange()
            End Set
        End Property

        Private ReadOnly Property Fixed As SplitGroupPanel
            Get
                Return If(mFixed = SplitFixedPanel.Panel2, Panel2, Panel1)
            End Get
        End Property
        Private Function FixedSize() As Integer
            Return If(mHorizontal, Fixed.Width, Fixed.Height)
        End Function

        Private Sub Arrange()
            mArranging = True
            Dim other = If(Fixed Is Panel1, Panel2, Panel1)
            Dim near = If(mHorizontal, If(Fixed Is Panel1, DockStyle.Left, DockStyle.Right), If(Fixed Is Panel1, DockStyle.Top, DockStyle.Bottom))
            Fixed.Dock = near
            mSplitter.Dock = near
            other.Dock = DockStyle.Fill
            If mHorizontal Then Fixed.Width = mPosition Else Fixed.Height = mPosition
            mSplitter.MinSize = Math.Max(1, Fixed.MinSize)
            mSplitter.MinExtra = Math.Max(1, other.MinSize)
            Dim hide1 = mVisibility = SplitPanelVisibility.Panel2 OrElse (mCollapsed AndAlso CollapsePanel = SplitCollapsePanel.Panel1)
            Dim hide2 = Not hide1 AndAlso (mVisibility = SplitPanelVisibility.Panel1 OrElse (mCollapsed AndAlso CollapsePanel = SplitCollapsePanel.Panel2))
            Panel1.Visible = Not hide1
            Panel2.Visible = Not hide2
            mSplitter.Visible = Not hide1 AndAlso Not hide2
            If hide1 Then Panel2.Dock = DockStyle.Fill
            If hide2 Then Panel1.Dock = DockStyle.Fill
            ' Docking takes the back-most first: the fixed panel, then the splitter, then the filling panel.
            Fixed.SendToBack()
            other.BringToFront()
            mArranging = False
        End Sub

        Private Sub InitBegin() Implements ISupportInitialize.BeginInit
        End Sub
        Private Sub InitEnd() Implements ISupportInitialize.EndInit
            Arrange()
        End Sub
    End Class

    Public Class BaseListBoxControl
        Inherits ListBox
        Implements ISupportInitialize
        Private Sub InitBegin() Implements ISupportInitialize.BeginInit
        End Sub
        Private Sub InitEnd() Implements ISupportInitialize.EndInit
        End Sub
        Public Class SelectedItemCollection
            Inherits List(Of Object)
        End Class
        Public Shadows ReadOnly Property SelectedItems As SelectedItemCollection
            Get
                Dim s As New SelectedItemCollection
                s.AddRange(MyBase.SelectedItems.Cast(Of Object)())
                Return s
            End Get
        End Property
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
    End Class

    Public Class ListBoxControl
        Inherits BaseListBoxControl
    End Class

    Public Class ProgressBarBaseControl
        Inherits BaseEdit
        Protected Overrides Function CreateEditor() As Control
            Return New ProgressBar
        End Function
        Protected ReadOnly Property Bar As ProgressBar
            Get
                Return CType(mEditor, ProgressBar)
            End Get
        End Property
    End Class

    Public Class ProgressBarControl
        Inherits ProgressBarBaseControl
        Public Sub New()
            EditValue = 0
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemProgressBar
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemProgressBar
            Get
                Return CType(mProps, RepositoryItemProgressBar)
            End Get
        End Property
        Protected Overrides Sub ShowValue(value As Object)
            Dim v As Integer
            Integer.TryParse(If(value, 0).ToString(), v)
            Bar.Minimum = Properties.Minimum
            Bar.Maximum = Properties.Maximum
            Bar.Value = Math.Min(Math.Max(v, Bar.Minimum), Bar.Maximum)
        End Sub
        Public Property Position As Integer
            Get
                Return Bar.Value
            End Get
            Set(value As Integer)
                EditValue = value
            End Set
        End Property
        Public Sub PerformStep()
            Position = Position + Properties.Step
        End Sub
    End Class

    Public Class MarqueeProgressBarControl
        Inherits ProgressBarBaseControl
        Public Sub New()
            Bar.Style = ProgressBarStyle.Marquee
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemMarqueeProgressBar
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemMarqueeProgressBar
            Get
                Return CType(mProps, RepositoryItemMarqueeProgressBar)
            End Get
        End Property
        Public Overrides Sub ApplyProperties()
            Dim b = TryCast(mEditor, ProgressBar)
            If b Is Nothing Then Return
            b.MarqueeAnimationSpeed = If(Properties.Stopped OrElse Properties.Paused, 0, Math.Max(1, Properties.MarqueeAnimationSpeed))
        End Sub
    End Class

    Public Class RatingControl
        Inherits BaseEdit
        Public Sub New()
            AddHandler Spin.ValueChanged, Sub(s, e) If Not mSyncing Then SetEditValue(Spin.Value, True)
            EditValue = 0D
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemRatingControl
        End Function
        Protected Overrides Function CreateEditor() As Control
            ' Shown as a 0 to 5 number box in this stub, not as the row of stars that DevExpress
            ' draws.
            Return New NumericUpDown With {.Minimum = 0, .Maximum = 5}
        End Function
        Private ReadOnly Property Spin As NumericUpDown
            Get
                Return CType(mEditor, NumericUpDown)
            End Get
        End Property
        Public Shadows ReadOnly Property Properties As RepositoryItemRatingControl
            Get
                Return CType(mProps, RepositoryItemRatingControl)
            End Get
        End Property
        Protected Overrides Sub ShowValue(value As Object)
            Dim d As Decimal
            Decimal.TryParse(If(value, 0).ToString(), d)
            Show(Sub() Spin.Value = Math.Min(Math.Max(d, 0), Spin.Maximum))
        End Sub
        Public Overrides Sub ApplyProperties()
            Dim s = TryCast(mEditor, NumericUpDown)
            If s IsNot Nothing Then s.Maximum = Math.Max(1, Properties.ItemCount)
            If s IsNot Nothing Then s.ReadOnly = Properties.ReadOnly
        End Sub
        Public Property Rating As Decimal
            Get
                Return Spin.Value
            End Get
            Set(value As Decimal)
                EditValue = value
            End Set
        End Property
    End Class

    ' What a SearchControl filters: its Client gets each new search text.
    Public Interface ISearchControlClient
        ''' <summary>
        ''' Takes only the plain text in this stub; DevExpress's interface passes a search-info
        ''' object and has further members.
        ''' </summary>
        Sub ApplyFindFilter(text As String)
    End Interface

    Public Class SearchControl
        Inherits ButtonEdit
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemSearchControl
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemSearchControl
            Get
                Return CType(mProps, RepositoryItemSearchControl)
            End Get
        End Property
        Public Property Client As Object
            Get
                Return Properties.Client
            End Get
            Set(value As Object)
                Properties.Client = value
            End Set
        End Property
        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            Dim c = TryCast(Client, ISearchControlClient)
            If c IsNot Nothing Then c.ApplyFindFilter(Text)
        End Sub
        Public Sub New()
            AddHandler ButtonClick, Sub(s, e) If e.Button.Kind = ButtonPredefines.Clear Then EditValue = ""
        End Sub
    End Class

    Public Enum TokenEditMode
        [Default] = 0
        Manual = 1
        TokenList = 2
    End Enum

    Public Enum TokenEditDropDownShowMode
        [Default] = 0
        Regular = 1
        Outlook = 2
    End Enum

    Public Class TokenEditToken
        Public Sub New(description As String, value As Object)
            Me.Description = description
            Me.Value = value
        End Sub
        Public Property Description As String
        Public Property Value As Object
    End Class

    Public Class TokenEditTokenCollection
        Inherits List(Of TokenEditToken)
        Public Sub AddToken(description As String, value As Object)
            Add(New TokenEditToken(description, value))
        End Sub
    End Class

    Public Class TokenEditBeforeShowPopupPanelEventArgs
        Inherits EventArgs
        Public Sub New(description As String, value As Object)
            Me.Description = description
            Me.Value = value
        End Sub
        Public ReadOnly Property Description As String
        Public ReadOnly Property Value As Object
    End Class
    Public Delegate Sub TokenEditBeforeShowPopupPanelEventHandler(sender As Object, e As TokenEditBeforeShowPopupPanelEventArgs)

    ' EditValue holds the chosen values, each followed by the first separator ("a;b;"); each is shown as a
    ' token with its description and a button that removes it.
    Public Class TokenEdit
        Inherits BaseEdit
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemTokenEdit
        End Function
        ''' <summary>
        ''' This stub only shows tokens and removes them with their button; it has no text entry or
        ''' drop-down for adding tokens, and EditMode and DropDownShowMode are never read.
        ''' </summary>
        Protected Overrides Function CreateEditor() As Control
            Return New FlowLayoutPanel With {.AutoScroll = True, .WrapContents = True, .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle}
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemTokenEdit
            Get
                Return CType(mProps, RepositoryItemTokenEdit)
            End Get
        End Property
        Public Event SelectedItemsChanged As ListChangedEventHandler
        Public Event BeforeShowPopupPanel As TokenEditBeforeShowPopupPanelEventHandler

        Private ReadOnly Property Separator As String
            Get
                Return If(Properties.Separators.Count > 0, Properties.Separators(0), ",")
            End Get
        End Property
        Private Function Values() As String()
            Return If(EditValue, "").ToString().Split({Separator}, StringSplitOptions.RemoveEmptyEntries)
        End Function
        Private Function DescriptionOf(value As String) As String
            Dim t = Properties.Tokens.FirstOrDefault(Function(x) Object.Equals(If(x.Value, "").ToString(), value))
            Return If(t Is Nothing, value, t.Description)
        End Function

        Public ReadOnly Property EditText As String
            Get
                Return String.Join(",", Values().Select(Function(v) DescriptionOf(v)))
            End Get
        End Property
        Public Overrides Property Text As String
            Get
                Return EditText
            End Get
            Set(value As String)
                EditValue = value
            End Set
        End Property

        Protected Overrides Sub ShowValue(value As Object)
            mEditor.Controls.Clear()
            For Each v In Values()
                Dim val = v
                Dim token As New FlowLayoutPanel With {.AutoSize = True, .WrapContents = False, .Margin = New Padding(2), .BackColor = SystemColors.ControlLight}
                Dim lbl As New Label With {.Text = DescriptionOf(v), .AutoSize = True, .Margin = New Padding(2, 4, 0, 0)}
                AddHandler lbl.MouseEnter, Sub(s, e) ShowTokenPopup(val)
                AddHandler lbl.MouseLeave, Sub(s, e) Properties.PopupPanel?.HidePopup()
                token.Controls.Add(lbl)
                If Properties.DeleteTokenOnGlyphClick <> DevExpress.Utils.DefaultBoolean.False AndAlso Not Properties.ReadOnly Then
                    Dim x As New Button With {.Text = "×", .Width = 20, .Height = 20, .FlatStyle = FlatStyle.Flat, .Margin = Padding.Empty, .TabStop = False}
                    AddHandler x.Click, Sub(s, e) RemoveValue(val)
                    token.Controls.Add(x)
                End If
                mEditor.Controls.Add(token)
            Next
        End Sub

        Private Sub ShowTokenPopup(value As String)
            RaiseEvent BeforeShowPopupPanel(Me, New TokenEditBeforeShowPopupPanelEventArgs(DescriptionOf(value), value))
            Properties.PopupPanel?.ShowPopup()
        End Sub

        Private Sub RemoveValue(value As String)
            SetEditValue(String.Concat(Values().Where(Function(v) v <> value).Select(Function(v) v & Separator)), True)
        End Sub

        Protected Overrides Sub OnEditValueChanged()
            ShowValue(EditValue)
            MyBase.OnEditValueChanged()
            RaiseEvent SelectedItemsChanged(Me, New ListChangedEventArgs(ListChangedType.Reset, -1))
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraWaitForm
    Public Class ProgressPanel
        Inherits Panel
        Private ReadOnly mCaption As New Label With {.Dock = DockStyle.Top, .AutoSize = False, .Height = 20, .Font = New Font(SystemFonts.DefaultFont, FontStyle.Bold)}
        Private ReadOnly mDescription As New Label With {.Dock = DockStyle.Top, .AutoSize = False, .Height = 18}
        Private ReadOnly mBar As New ProgressBar With {.Dock = DockStyle.Top, .Style = ProgressBarStyle.Marquee, .Height = 10}
        Public Sub New()
            Controls.Add(mBar)
            Controls.Add(mDescription)
            Controls.Add(mCaption)
            Caption = "Please Wait"
            Description = "Loading ..."
        End Sub
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property AppearanceCaption As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property AppearanceDescription As New DevExpress.Utils.AppearanceObject
        Public Property ImageHorzOffset As Integer
        Public Property ContentAlignment As ContentAlignment
        Public Property StyleController As Object
        ''' <summary>
        ''' Not read in this stub; the panel always shows a WinForms marquee bar, whatever animation
        ''' type is set.
        ''' </summary>
        Public Property WaitAnimationType As DevExpress.Utils.Animation.WaitingAnimatorType
        Public Property BarAnimationElementThickness As Integer
        ''' <summary>
        ''' ShowCaption and ShowDescription are never applied in this stub: both labels stay
        ''' visible, while DevExpress hides the one that is turned off.
        ''' </summary>
        Public Property ShowCaption As Boolean = True
        Public Property ShowDescription As Boolean = True
        Public Property Caption As String
            Get
                Return mCaption.Text
            End Get
            Set(value As String)
                mCaption.Text = value
            End Set
        End Property
        Public Property Description As String
            Get
                Return mDescription.Text
            End Get
            Set(value As String)
                mDescription.Text = value
            End Set
        End Property
    End Class
End Namespace

Namespace DevExpress.Utils.Animation
    Public Enum WaitingAnimatorType
        [Default] = 0
        Line = 1
        Ring = 2
        Bar = 3
        Bars = 4
    End Enum
End Namespace

Namespace DevExpress.Utils.Drawing
    Public Enum ImageLayoutMode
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
        Stretch = 10
        ZoomInside = 11
        ZoomOutside = 12
        StretchHorizontal = 13
        StretchVertical = 14
        Squeeze = 15
    End Enum
End Namespace

Namespace DevExpress.Utils
    Public Enum FlyoutPanelButtonPanelLocation
        Top = 0
        Bottom = 1
        Left = 2
        Right = 3
    End Enum

    Public Class FlyoutPanelButtonOptions
        Public Property ButtonPanelLocation As FlyoutPanelButtonPanelLocation
        Public Property ShowButtonPanel As Boolean
    End Class

    ' A small "please wait" window, shown from its creation until it is disposed.
    Public Class WaitDialogForm
        Inherits Form
        Public Sub New(caption As String, title As String)
            Text = title
            FormBorderStyle = FormBorderStyle.FixedToolWindow
            StartPosition = FormStartPosition.CenterScreen
            ShowInTaskbar = False
            TopMost = True
            ClientSize = New Size(260, 60)
            Controls.Add(New Label With {.Text = caption, .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter})
            Show()
            Refresh()
        End Sub
    End Class

    ' A panel shown over its OwnerControl when called up, hidden otherwise.
    Public Class FlyoutPanel
        Inherits Panel
        Implements ISupportInitialize
        Public Sub New()
            Visible = False
            BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        End Sub
        Public Property OwnerControl As Control
        ''' <summary>
        ''' ShowButtonPanel is never read in this stub, so no button panel appears, unlike
        ''' DevExpress.
        ''' </summary>
        Public ReadOnly Property OptionsButtonPanel As New FlyoutPanelButtonOptions
        Public Sub ShowPopup()
            If OwnerControl IsNot Nothing AndAlso Parent IsNot Nothing Then
                Location = Parent.PointToClient(OwnerControl.PointToScreen(New Point(0, OwnerControl.Height)))
            End If
            Visible = True
            BringToFront()
        End Sub
        Public Sub HidePopup()
            Visible = False
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class FlyoutPanelControl
        Inherits Panel
        Implements ISupportInitialize
        Public Property FlyoutPanel As FlyoutPanel
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.Utils.Behaviors
    Public Class BehaviorManager
        Inherits Component
        Implements ISupportInitialize
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.Utils.Menu
    Public Enum MenuViewType
        Menu = 0
        Toolbar = 1
        RibbonMiniToolbar = 2
    End Enum

    Public Class DXMenuItem
        Public Sub New()
        End Sub
        Public Sub New(caption As String)
            Me.Caption = caption
        End Sub
        Public Sub New(caption As String, click As EventHandler)
            Me.Caption = caption
            AddHandler Me.Click, click
        End Sub
        Public Property Caption As String
        Public Property Tag As Object
        Public Property Enabled As Boolean = True
        Public Property Image As Image
        Public Event Click As EventHandler
        Public Sub PerformClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class DXPopupMenu
        Inherits DXMenuItem
        Public ReadOnly Property Items As New List(Of DXMenuItem)
        Public Property MenuViewType As MenuViewType
        ''' <summary>
        ''' The manager and MenuViewType are not read in this stub: the items always appear as a
        ''' flat WinForms context menu.
        ''' </summary>
        Public Sub Show(manager As StandardMenuManager, control As Control, location As Point)
            Dim m As New ContextMenuStrip
            For Each i In Items
                Dim item = i
                Dim mi = m.Items.Add(i.Caption, i.Image, Sub(s, e) item.PerformClick())
                mi.Enabled = i.Enabled
            Next
            m.Show(control, location)
        End Sub
    End Class

    Public Class StandardMenuManager
        Public Shared ReadOnly Property [Default] As New StandardMenuManager
    End Class
End Namespace

Namespace DevExpress.Skins
    Public Class SkinManager
        ''' <summary>
        ''' Empty in this stub, so forms keep the system title bar; in DevExpress this call lets
        ''' skins paint the form borders.
        ''' </summary>
        Public Shared Sub EnableFormSkins()
        End Sub
    End Class
End Namespace

Namespace DevExpress.UserSkins
    Public Class BonusSkins
        ''' <summary>
        ''' Empty in this stub: no extra skins are registered, so a bonus skin name set later is
        ''' only stored.
        ''' </summary>
        Public Shared Sub Register()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository
    Public Class RepositoryItemTokenEdit
        Inherits RepositoryItemTextEdit
        Public ReadOnly Property Tokens As New DevExpress.XtraEditors.TokenEditTokenCollection
        Public ReadOnly Property Separators As New List(Of String)
        Public Property EditMode As DevExpress.XtraEditors.TokenEditMode
        Public Property DropDownShowMode As DevExpress.XtraEditors.TokenEditDropDownShowMode
        Public Property DeleteTokenOnGlyphClick As DevExpress.Utils.DefaultBoolean
        Public Property PopupPanel As DevExpress.Utils.FlyoutPanel
    End Class
End Namespace
