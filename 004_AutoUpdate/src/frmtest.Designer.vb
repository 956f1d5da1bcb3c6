<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTest
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意:  以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.downloader = New Downloader.Core.Downloader()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.myerror = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.progress = New System.Windows.Forms.ProgressBar()
        Me.Button2 = New System.Windows.Forms.Button()
        CType(Me.myerror, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'downloader
        '
        Me.downloader.DownloadPath = Nothing
        Me.downloader.FileURL = Nothing
        Me.downloader.LoginPassword = Nothing
        Me.downloader.LoginUsername = Nothing
        Me.downloader.ProxyURL = Nothing
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(252, 132)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'myerror
        '
        Me.myerror.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.myerror.ContainerControl = Me
        '
        'progress
        '
        Me.progress.Location = New System.Drawing.Point(40, 38)
        Me.progress.Name = "progress"
        Me.progress.Size = New System.Drawing.Size(417, 14)
        Me.progress.TabIndex = 27
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(419, 100)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(81, 75)
        Me.Button2.TabIndex = 28
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'frmTest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(571, 317)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.progress)
        Me.Controls.Add(Me.Button1)
        Me.Name = "frmTest"
        Me.Text = "frmTest"
        CType(Me.myerror, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents downloader As Downloader.Core.Downloader
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Private WithEvents myerror As System.Windows.Forms.ErrorProvider
    Private WithEvents progress As System.Windows.Forms.ProgressBar
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
