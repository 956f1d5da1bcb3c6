' Stand-in for DevExpress.XtraBars.Alerter (DevExpress WinForms suite, not served): an alert shown as a small
' window at the bottom right of the screen; a click on it raises AlertClick.
Imports System.ComponentModel

Namespace DevExpress.XtraBars.Alerter

    Public Class AlertInfo
        Public Sub New(caption As String, text As String)
            Me.Caption = caption
            Me.Text = text
        End Sub
        Public Property Caption As String
        Public Property Text As String
        Public Property HotTrackedText As String
        Public Property Image As Image
        Public Property Tag As Object
    End Class

    Public Class AlertClickEventArgs
        Inherits EventArgs
        Public Sub New(info As AlertInfo, form As Form)
            Me.Info = info
            AlertForm = form
        End Sub
        Public ReadOnly Property Info As AlertInfo
        Public ReadOnly Property AlertForm As Form
    End Class

    Public Delegate Sub AlertClickEventHandler(sender As Object, e As AlertClickEventArgs)

    Public Class AlertControl
        Inherits Component
        Public Event AlertClick As AlertClickEventHandler

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>
        ''' The delay is fixed at seven seconds here, while the real AlertControl exposes it as the
        ''' settable AutoFormDelay property.
        ''' </summary>
        Private Const AutoFormDelay As Integer = 7000

        Public Function Show(owner As Form, caption As String, text As String, hotTrackedText As String, image As Image, tag As Object, autoHide As Boolean) As Form
            Dim info As New AlertInfo(caption, text) With {.HotTrackedText = hotTrackedText, .Image = image, .Tag = tag}
            Return ShowInfo(owner, info, autoHide)
        End Function
        Public Function Show(owner As Form, caption As String, text As String) As Form
            Return ShowInfo(owner, New AlertInfo(caption, text), True)
        End Function
        Public Function Show(owner As Form, info As AlertInfo) As Form
            Return ShowInfo(owner, info, True)
        End Function

        Private Function ShowInfo(owner As Form, info As AlertInfo, autoHide As Boolean) As Form
            Dim f As New Form() With {.FormBorderStyle = FormBorderStyle.FixedToolWindow, .ShowInTaskbar = False, .TopMost = True,
                .StartPosition = FormStartPosition.Manual, .Size = New Size(300, 120), .Text = info.Caption}
            Dim area = Screen.PrimaryScreen.WorkingArea
            f.Location = New Point(area.Right - f.Width - 8, area.Bottom - f.Height - 8)
            ' HotTrackedText is never displayed here, while DevExpress shows it instead of the
            ' text when the pointer hovers.
            Dim body As New Label() With {.Dock = DockStyle.Fill, .Text = info.Text, .Image = info.Image,
                .ImageAlign = ContentAlignment.MiddleLeft, .Cursor = Cursors.Hand, .Padding = New Padding(8)}
            f.Controls.Add(body)
            Dim click As EventHandler = Sub(s, e)
                                            RaiseEvent AlertClick(Me, New AlertClickEventArgs(info, f))
                                            f.Close()
                                        End Sub
            AddHandler body.Click, click
            If autoHide Then
                Dim t As New Timer() With {.Interval = AutoFormDelay}
                AddHandler t.Tick, Sub(s, e)
                                       t.Stop()
                                       If Not f.IsDisposed Then f.Close()
                                   End Sub
                AddHandler f.FormClosed, Sub(s, e) t.Dispose()
                t.Start()
            End If
            f.Show(owner)
            Return f
        End Function
    End Class

End Namespace
