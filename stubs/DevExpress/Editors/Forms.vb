' Stand-in for the DevExpress.XtraEditors forms, message boxes and plain controls (DevExpress WinForms suite,
' not served): XtraForm is a Form, the panels, labels and buttons are their WinForms namesakes.
Namespace DevExpress.XtraEditors
    Public Enum ImageAlignToText
        None = 0
        LeftTop = 1
        LeftCenter = 2
        LeftBottom = 3
        RightTop = 4
        RightCenter = 5
        RightBottom = 6
        TopLeft = 7
        TopCenter = 8
        TopRight = 9
        BottomLeft = 10
        BottomCenter = 11
        BottomRight = 12
    End Enum

    Public Enum ImageLocation
        [Default] = 0
        TopCenter = 1
        TopLeft = 2
        TopRight = 3
        MiddleCenter = 4
        MiddleLeft = 5
        MiddleRight = 6
        BottomCenter = 7
        BottomLeft = 8
        BottomRight = 9
    End Enum

    Public Enum LabelAutoSizeMode
        [Default] = 0
        None = 1
        Horizontal = 2
        Vertical = 3
    End Enum

    Public Class XtraForm
        Inherits Form
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public Property IconOptions As New FormIconOptions
        ' Kept, not applied: the layouts are drawn at their own font's size (8 x 18), which Mono's smaller
        ' default font would shrink until button captions no longer fit and vanish.
        Public Shadows Property AutoScaleMode As AutoScaleMode
    End Class

    Public Class FormIconOptions
        Public Property Icon As Icon
        Public Property Image As Image
        Public Property ShowIcon As Boolean = True
    End Class

    Public Class XtraUserControl
        Inherits UserControl
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public Shadows Property AutoScaleMode As AutoScaleMode
    End Class

    Public Class XtraMessageBox
        Public Shared Function Show(text As String) As DialogResult
            Return MessageBox.Show(text)
        End Function
        Public Shared Function Show(text As String, caption As String) As DialogResult
            Return MessageBox.Show(text, caption)
        End Function
        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons) As DialogResult
            Return MessageBox.Show(text, caption, buttons)
        End Function
        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon, defaultButton As MessageBoxDefaultButton) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon, defaultButton)
        End Function
        Public Shared Function Show(owner As IWin32Window, text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(owner, text, caption, buttons, icon)
        End Function
    End Class

    Public Class XtraDialog
        ' Shows a control in a dialog with the given buttons and gives back the one pressed.
        Public Shared Function Show(content As Control, caption As String, buttons As MessageBoxButtons) As DialogResult
            Using f As New Form With {.Text = caption, .StartPosition = FormStartPosition.CenterParent, .FormBorderStyle = FormBorderStyle.FixedDialog, .MinimizeBox = False, .MaximizeBox = False, .ShowInTaskbar = False}
                Dim bar As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .Height = 36}
                Dim results As DialogResult()
                Select Case buttons
                    Case MessageBoxButtons.OKCancel : results = {DialogResult.Cancel, DialogResult.OK}
                    Case MessageBoxButtons.YesNo : results = {DialogResult.No, DialogResult.Yes}
                    Case MessageBoxButtons.YesNoCancel : results = {DialogResult.Cancel, DialogResult.No, DialogResult.Yes}
                    Case MessageBoxButtons.RetryCancel : results = {DialogResult.Cancel, DialogResult.Retry}
                    Case MessageBoxButtons.AbortRetryIgnore : results = {DialogResult.Ignore, DialogResult.Retry, DialogResult.Abort}
                    Case Else : results = {DialogResult.OK}
                End Select
                For Each r In results
                    Dim b As New Button With {.Text = r.ToString(), .DialogResult = r}
                    bar.Controls.Add(b)
                    If r = DialogResult.OK OrElse r = DialogResult.Yes Then f.AcceptButton = b
                    If r = DialogResult.Cancel Then f.CancelButton = b
                Next
                Dim oldParent = content.Parent
                f.ClientSize = New Size(Math.Max(content.Width, 240), content.Height + bar.Height)
                content.Dock = DockStyle.Fill
                f.Controls.Add(content)
                f.Controls.Add(bar)
                Dim result = f.ShowDialog()
                f.Controls.Remove(content)
                If oldParent IsNot Nothing Then oldParent.Controls.Add(content)
                Return result
            End Using
        End Function
    End Class

    Public Class SimpleButton
        Inherits Button
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property ImageOptions As New DevExpress.Utils.ImageOptions
        Public Property StyleController As Object
        Public Property ButtonStyle As DevExpress.XtraEditors.Controls.BorderStyles
        Public Property ToolTip As String
        Public Property SuperTip As DevExpress.Utils.SuperToolTip
        Public Property ImageToTextAlignment As ImageAlignToText
        Public Property ImageLocation As ImageLocation
        Public Property AllowFocus As Boolean = True
        Public Property PaintStyle As Integer
        Public Shadows Property Image As Image
            Get
                Return If(MyBase.Image, ImageOptions.Image)
            End Get
            Set(value As Image)
                ImageOptions.Image = value
                MyBase.Image = value
            End Set
        End Property
        ''' <summary>
        ''' ImageToTextAlignment and ImageLocation are never read in this stub: an image taken from
        ''' ImageOptions always goes before the text, while DevExpress places it by those
        ''' properties.
        ''' </summary>
        Protected Overrides Sub OnCreateControl()
            If MyBase.Image Is Nothing AndAlso ImageOptions.Image IsNot Nothing Then
                MyBase.Image = ImageOptions.Image
                TextImageRelation = TextImageRelation.ImageBeforeText
            End If
            MyBase.OnCreateControl()
        End Sub
    End Class

    Public Class LabelControl
        Inherits Label
        Private mAutoSizeMode As LabelAutoSizeMode
        Public Sub New()
            AutoSize = True
        End Sub
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public Property StyleController As Object
        ''' <summary>
        ''' Vertical turns AutoSize off in this stub, so the label keeps its set size, whereas
        ''' DevExpress's Vertical mode wraps the text and grows the height to fit it.
        ''' </summary>
        Public Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return mAutoSizeMode
            End Get
            Set(value As LabelAutoSizeMode)
                mAutoSizeMode = value
                AutoSize = value = LabelAutoSizeMode.Default OrElse value = LabelAutoSizeMode.Horizontal
            End Set
        End Property
        Public Property LineVisible As Boolean
        Public Property AllowHtmlString As Boolean
        Public Property ToolTip As String
        Public Property ImageOptions As New DevExpress.Utils.ImageOptions
    End Class

    Public Class HyperlinkLabelControl
        Inherits LabelControl
        Public Property LinkBehavior As LinkBehavior
        ''' <summary>
        ''' Never raised in this stub; DevExpress raises it when the link is clicked.
        ''' </summary>
        Public Event HyperlinkClick As EventHandler
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Private Sub InitBegin() Implements ISupportInitialize.BeginInit
        End Sub
        Private Sub InitEnd() Implements ISupportInitialize.EndInit
        End Sub
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public Property ContentImage As Image
        Public Shadows Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
    End Class

    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize
        Private Sub InitBegin() Implements ISupportInitialize.BeginInit
        End Sub
        Private Sub InitEnd() Implements ISupportInitialize.EndInit
        End Sub
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property AppearanceCaption As New DevExpress.Utils.AppearanceObject
        Public Property ShowCaption As Boolean = True
        Public Property CaptionImageOptions As New DevExpress.Utils.ImageOptions
    End Class
End Namespace

Namespace DevExpress.LookAndFeel
    Public Enum LookAndFeelStyle
        Flat = 0
        UltraFlat = 1
        Style3D = 2
        Office2003 = 3
        Skin = 4
    End Enum

    Public Class UserLookAndFeel
        Public Property SkinName As String
        Public Property Style As LookAndFeelStyle
        Public Property UseDefaultLookAndFeel As Boolean = True
        Public Property UseWindowsXPTheme As Boolean
        ''' <summary>
        ''' Only stores the name in this stub; DevExpress also applies the skin to the controls that
        ''' use this look and feel.
        ''' </summary>
        Public Sub SetSkinStyle(skinName As String)
            Me.SkinName = skinName
        End Sub
        Public Shared ReadOnly Property [Default] As New UserLookAndFeel
    End Class

    Public Class DefaultLookAndFeel
        Inherits Component
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public ReadOnly Property LookAndFeel As UserLookAndFeel = UserLookAndFeel.Default
    End Class
End Namespace
