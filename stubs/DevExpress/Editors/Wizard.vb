' Stand-in for DevExpress.XtraWizard (DevExpress WinForms suite, not served): a control that shows one page
' at a time with Back / Next / Finish / Cancel buttons; NextClick can hold the wizard on its page.
Namespace DevExpress.XtraWizard
    Public Enum WizardStyle
        Wizard97 = 0
        WizardAero = 1
    End Enum

    Public Class BaseWizardPage
        Inherits Panel
        Public Property DescriptionText As String
    End Class

    Public Class WizardPage
        Inherits BaseWizardPage
    End Class

    Public Class WelcomeWizardPage
        Inherits BaseWizardPage
        Public Property IntroductionText As String
    End Class

    Public Class CompletionWizardPage
        Inherits BaseWizardPage
        Public Property FinishText As String
    End Class

    Public Class WizardCommandButtonClickEventArgs
        Inherits EventArgs
        Public Sub New(page As BaseWizardPage)
            Me.Page = page
        End Sub
        Public ReadOnly Property Page As BaseWizardPage
        Public Property Handled As Boolean
    End Class
    Public Delegate Sub WizardCommandButtonClickEventHandler(sender As Object, e As WizardCommandButtonClickEventArgs)

    Public Class WizardControl
        Inherits ContainerControl
        Implements ISupportInitialize
        Private ReadOnly mHeader As New Label With {.Dock = DockStyle.Top, .Height = 32, .Font = New Font(SystemFonts.DefaultFont.FontFamily, 11, FontStyle.Bold), .Padding = New Padding(8, 6, 0, 0)}
        Private ReadOnly mButtons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 40, .FlowDirection = FlowDirection.RightToLeft, .Padding = New Padding(4)}
        Private ReadOnly mBack As New Button With {.Text = "< Back"}
        Private ReadOnly mNext As New Button With {.Text = "Next >"}
        Private ReadOnly mCancel As New Button With {.Text = "Cancel"}
        Private mIndex As Integer = -1

        Public Sub New()
            mButtons.Controls.AddRange({mCancel, mNext, mBack})
            Controls.Add(mHeader)
            Controls.Add(mButtons)
            AddHandler mBack.Click, Sub(s, e) GoBack()
            AddHandler mNext.Click, Sub(s, e) GoNext()
            AddHandler mCancel.Click, Sub(s, e) Cancel()
        End Sub

        Public ReadOnly Property Pages As New List(Of BaseWizardPage)
        ''' <summary>
        ''' Stored only: both styles look the same here, whereas DevExpress draws the Wizard97 and
        ''' Aero layouts differently.
        ''' </summary>
        Public Property WizardStyle As WizardStyle
        Public Event NextClick As WizardCommandButtonClickEventHandler
        Public Event PrevClick As WizardCommandButtonClickEventHandler
        Public Event FinishClick As CancelEventHandler
        Public Event CancelClick As CancelEventHandler
        Public Event SelectedPageChanged As EventHandler

        Public Property SelectedPage As BaseWizardPage
            Get
                Return If(mIndex >= 0 AndAlso mIndex < Pages.Count, Pages(mIndex), Nothing)
            End Get
            Set(value As BaseWizardPage)
                ShowPage(Pages.IndexOf(value))
            End Set
        End Property

        Private Sub ShowPage(index As Integer)
            If index < 0 OrElse index >= Pages.Count Then Return
            mIndex = index
            For i = 0 To Pages.Count - 1
                Dim p = Pages(i)
                If p.Parent IsNot Me Then Controls.Add(p)
                p.Dock = DockStyle.Fill
                p.Visible = i = index
            Next
            Pages(index).BringToFront()
            ' The header shows only the page Text; DescriptionText, IntroductionText and
            ' FinishText are never displayed, though DevExpress shows them on its pages.
            mHeader.Text = Pages(index).Text
            mBack.Enabled = index > 0 AndAlso Not TypeOf Pages(index) Is CompletionWizardPage
            mNext.Text = If(index = Pages.Count - 1, "Finish", "Next >")
            RaiseEvent SelectedPageChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub GoNext()
            If mIndex = Pages.Count - 1 Then
                Dim c As New CancelEventArgs
                RaiseEvent FinishClick(Me, c)
                If Not c.Cancel Then FindForm()?.Close()
                Return
            End If
            Dim e As New WizardCommandButtonClickEventArgs(SelectedPage)
            RaiseEvent NextClick(Me, e)
            If Not e.Handled Then ShowPage(mIndex + 1)
        End Sub

        Private Sub GoBack()
            Dim e As New WizardCommandButtonClickEventArgs(SelectedPage)
            RaiseEvent PrevClick(Me, e)
            If Not e.Handled Then ShowPage(mIndex - 1)
        End Sub

        Private Sub Cancel()
            Dim c As New CancelEventArgs
            RaiseEvent CancelClick(Me, c)
            If Not c.Cancel Then FindForm()?.Close()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If mIndex < 0 Then ShowPage(0)
        End Sub
    End Class
End Namespace
