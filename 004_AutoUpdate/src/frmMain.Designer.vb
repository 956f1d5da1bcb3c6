<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.downloader = New Downloader.Core.Downloader()
        Me.grpDownloadInfo = New System.Windows.Forms.GroupBox()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.txtUsername = New System.Windows.Forms.TextBox()
        Me.label2 = New System.Windows.Forms.Label()
        Me.lblUsername = New System.Windows.Forms.Label()
        Me.lblProxy = New System.Windows.Forms.Label()
        Me.cbUserProxy = New System.Windows.Forms.CheckBox()
        Me.lblURL = New System.Windows.Forms.Label()
        Me.txtSaveTo = New System.Windows.Forms.TextBox()
        Me.lblDownloadPath = New System.Windows.Forms.Label()
        Me.txtURL = New System.Windows.Forms.TextBox()
        Me.myerror = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.lblStatusMessage = New System.Windows.Forms.Label()
        Me.lblDownload = New System.Windows.Forms.Label()
        Me.progress = New System.Windows.Forms.ProgressBar()
        Me.txtProxyAddress = New System.Windows.Forms.TextBox()
        Me.lblProxyAddress = New System.Windows.Forms.Label()
        Me.lblDownloadMessage = New System.Windows.Forms.Label()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.grpProxy = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.grpDownloadInfo.SuspendLayout()
        CType(Me.myerror, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpProxy.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(153, 231)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 29)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Zip"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(285, 231)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 29)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "UnZip"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'downloader
        '
        Me.downloader.DownloadPath = Nothing
        Me.downloader.FileURL = Nothing
        Me.downloader.LoginPassword = Nothing
        Me.downloader.LoginUsername = Nothing
        Me.downloader.ProxyURL = Nothing
        '
        'grpDownloadInfo
        '
        Me.grpDownloadInfo.Controls.Add(Me.txtPassword)
        Me.grpDownloadInfo.Controls.Add(Me.txtUsername)
        Me.grpDownloadInfo.Controls.Add(Me.label2)
        Me.grpDownloadInfo.Controls.Add(Me.lblUsername)
        Me.grpDownloadInfo.Controls.Add(Me.lblProxy)
        Me.grpDownloadInfo.Controls.Add(Me.cbUserProxy)
        Me.grpDownloadInfo.Controls.Add(Me.lblURL)
        Me.grpDownloadInfo.Controls.Add(Me.txtSaveTo)
        Me.grpDownloadInfo.Controls.Add(Me.lblDownloadPath)
        Me.grpDownloadInfo.Controls.Add(Me.txtURL)
        Me.grpDownloadInfo.Location = New System.Drawing.Point(423, 231)
        Me.grpDownloadInfo.Margin = New System.Windows.Forms.Padding(4)
        Me.grpDownloadInfo.Name = "grpDownloadInfo"
        Me.grpDownloadInfo.Padding = New System.Windows.Forms.Padding(4)
        Me.grpDownloadInfo.Size = New System.Drawing.Size(516, 178)
        Me.grpDownloadInfo.TabIndex = 20
        Me.grpDownloadInfo.TabStop = False
        Me.grpDownloadInfo.Text = "Download Info"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(145, 109)
        Me.txtPassword.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(185, 25)
        Me.txtPassword.TabIndex = 9
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'txtUsername
        '
        Me.txtUsername.Location = New System.Drawing.Point(145, 82)
        Me.txtUsername.Margin = New System.Windows.Forms.Padding(4)
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.Size = New System.Drawing.Size(185, 25)
        Me.txtUsername.TabIndex = 7
        '
        'label2
        '
        Me.label2.Location = New System.Drawing.Point(8, 108)
        Me.label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(129, 22)
        Me.label2.TabIndex = 8
        Me.label2.Text = "Password : "
        Me.label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUsername
        '
        Me.lblUsername.Location = New System.Drawing.Point(8, 81)
        Me.lblUsername.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUsername.Name = "lblUsername"
        Me.lblUsername.Size = New System.Drawing.Size(129, 22)
        Me.lblUsername.TabIndex = 6
        Me.lblUsername.Text = "Username : "
        Me.lblUsername.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblProxy
        '
        Me.lblProxy.Location = New System.Drawing.Point(8, 134)
        Me.lblProxy.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblProxy.Name = "lblProxy"
        Me.lblProxy.Size = New System.Drawing.Size(129, 22)
        Me.lblProxy.TabIndex = 4
        Me.lblProxy.Text = "Use Proxy : "
        Me.lblProxy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbUserProxy
        '
        Me.cbUserProxy.AutoSize = True
        Me.cbUserProxy.Location = New System.Drawing.Point(145, 139)
        Me.cbUserProxy.Margin = New System.Windows.Forms.Padding(4)
        Me.cbUserProxy.Name = "cbUserProxy"
        Me.cbUserProxy.Size = New System.Drawing.Size(18, 17)
        Me.cbUserProxy.TabIndex = 5
        Me.cbUserProxy.UseVisualStyleBackColor = True
        '
        'lblURL
        '
        Me.lblURL.Location = New System.Drawing.Point(8, 28)
        Me.lblURL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblURL.Name = "lblURL"
        Me.lblURL.Size = New System.Drawing.Size(129, 22)
        Me.lblURL.TabIndex = 0
        Me.lblURL.Text = "File URL : "
        Me.lblURL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSaveTo
        '
        Me.txtSaveTo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtSaveTo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystemDirectories
        Me.txtSaveTo.Location = New System.Drawing.Point(145, 55)
        Me.txtSaveTo.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSaveTo.Name = "txtSaveTo"
        Me.txtSaveTo.Size = New System.Drawing.Size(343, 25)
        Me.txtSaveTo.TabIndex = 3
        '
        'lblDownloadPath
        '
        Me.lblDownloadPath.Location = New System.Drawing.Point(8, 54)
        Me.lblDownloadPath.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDownloadPath.Name = "lblDownloadPath"
        Me.lblDownloadPath.Size = New System.Drawing.Size(129, 22)
        Me.lblDownloadPath.TabIndex = 2
        Me.lblDownloadPath.Text = "Save To : "
        Me.lblDownloadPath.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtURL
        '
        Me.txtURL.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtURL.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.AllUrl
        Me.txtURL.Location = New System.Drawing.Point(140, 21)
        Me.txtURL.Margin = New System.Windows.Forms.Padding(4)
        Me.txtURL.Name = "txtURL"
        Me.txtURL.Size = New System.Drawing.Size(343, 25)
        Me.txtURL.TabIndex = 1
        '
        'myerror
        '
        Me.myerror.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.myerror.ContainerControl = Me
        '
        'lblStatusMessage
        '
        Me.lblStatusMessage.Location = New System.Drawing.Point(145, 25)
        Me.lblStatusMessage.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStatusMessage.Name = "lblStatusMessage"
        Me.lblStatusMessage.Size = New System.Drawing.Size(461, 22)
        Me.lblStatusMessage.TabIndex = 23
        Me.lblStatusMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblStatusMessage.Visible = False
        '
        'lblDownload
        '
        Me.lblDownload.Location = New System.Drawing.Point(423, 509)
        Me.lblDownload.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDownload.Name = "lblDownload"
        Me.lblDownload.Size = New System.Drawing.Size(129, 22)
        Me.lblDownload.TabIndex = 24
        Me.lblDownload.Text = "Downloaded : "
        Me.lblDownload.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'progress
        '
        Me.progress.Location = New System.Drawing.Point(136, 91)
        Me.progress.Margin = New System.Windows.Forms.Padding(4)
        Me.progress.Name = "progress"
        Me.progress.Size = New System.Drawing.Size(556, 18)
        Me.progress.TabIndex = 26
        '
        'txtProxyAddress
        '
        Me.txtProxyAddress.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtProxyAddress.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.AllUrl
        Me.txtProxyAddress.Location = New System.Drawing.Point(145, 20)
        Me.txtProxyAddress.Margin = New System.Windows.Forms.Padding(4)
        Me.txtProxyAddress.Name = "txtProxyAddress"
        Me.txtProxyAddress.Size = New System.Drawing.Size(343, 25)
        Me.txtProxyAddress.TabIndex = 1
        '
        'lblProxyAddress
        '
        Me.lblProxyAddress.Location = New System.Drawing.Point(8, 20)
        Me.lblProxyAddress.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblProxyAddress.Name = "lblProxyAddress"
        Me.lblProxyAddress.Size = New System.Drawing.Size(129, 22)
        Me.lblProxyAddress.TabIndex = 0
        Me.lblProxyAddress.Text = "Proxy Address : "
        Me.lblProxyAddress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDownloadMessage
        '
        Me.lblDownloadMessage.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblDownloadMessage.ForeColor = System.Drawing.Color.Teal
        Me.lblDownloadMessage.Location = New System.Drawing.Point(143, 122)
        Me.lblDownloadMessage.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDownloadMessage.Name = "lblDownloadMessage"
        Me.lblDownloadMessage.Size = New System.Drawing.Size(464, 22)
        Me.lblDownloadMessage.TabIndex = 25
        Me.lblDownloadMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(423, 480)
        Me.lblStatus.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(129, 22)
        Me.lblStatus.TabIndex = 22
        Me.lblStatus.Text = "Status : "
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnStart
        '
        Me.btnStart.Location = New System.Drawing.Point(568, 505)
        Me.btnStart.Margin = New System.Windows.Forms.Padding(4)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(116, 26)
        Me.btnStart.TabIndex = 27
        Me.btnStart.Text = "Start"
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'grpProxy
        '
        Me.grpProxy.Controls.Add(Me.txtProxyAddress)
        Me.grpProxy.Controls.Add(Me.lblProxyAddress)
        Me.grpProxy.Enabled = False
        Me.grpProxy.Location = New System.Drawing.Point(423, 412)
        Me.grpProxy.Margin = New System.Windows.Forms.Padding(4)
        Me.grpProxy.Name = "grpProxy"
        Me.grpProxy.Padding = New System.Windows.Forms.Padding(4)
        Me.grpProxy.Size = New System.Drawing.Size(516, 56)
        Me.grpProxy.TabIndex = 21
        Me.grpProxy.TabStop = False
        Me.grpProxy.Text = "Proxy"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(133, 47)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(336, 20)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "正在升级到最新版，请耐心等候..."
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "自动更新下载"
        Me.NotifyIcon1.Visible = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.Label4.Location = New System.Drawing.Point(831, 12)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 15)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "V3"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Teal
        Me.Label5.Location = New System.Drawing.Point(731, 150)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 22)
        Me.Label5.TabIndex = 45
        Me.Label5.Text = "取消"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label6.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Teal
        Me.Label6.Location = New System.Drawing.Point(662, 150)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 22)
        Me.Label6.TabIndex = 44
        Me.Label6.Text = "最小化"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(53, 35)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 46
        Me.PictureBox1.TabStop = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(787, 190)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.grpDownloadInfo)
        Me.Controls.Add(Me.lblStatusMessage)
        Me.Controls.Add(Me.lblDownload)
        Me.Controls.Add(Me.progress)
        Me.Controls.Add(Me.lblDownloadMessage)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.btnStart)
        Me.Controls.Add(Me.grpProxy)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "德润软件自动更新下载"
        Me.grpDownloadInfo.ResumeLayout(False)
        Me.grpDownloadInfo.PerformLayout()
        CType(Me.myerror, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpProxy.ResumeLayout(False)
        Me.grpProxy.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Private WithEvents downloader As Downloader.Core.Downloader
    Private WithEvents grpDownloadInfo As System.Windows.Forms.GroupBox
    Private WithEvents txtPassword As System.Windows.Forms.TextBox
    Private WithEvents txtUsername As System.Windows.Forms.TextBox
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents lblUsername As System.Windows.Forms.Label
    Private WithEvents lblProxy As System.Windows.Forms.Label
    Private WithEvents cbUserProxy As System.Windows.Forms.CheckBox
    Private WithEvents lblURL As System.Windows.Forms.Label
    Private WithEvents txtSaveTo As System.Windows.Forms.TextBox
    Private WithEvents lblDownloadPath As System.Windows.Forms.Label
    Private WithEvents txtURL As System.Windows.Forms.TextBox
    Private WithEvents myerror As System.Windows.Forms.ErrorProvider
    Private WithEvents lblStatusMessage As System.Windows.Forms.Label
    Private WithEvents lblDownload As System.Windows.Forms.Label
    Private WithEvents progress As System.Windows.Forms.ProgressBar
    Private WithEvents lblDownloadMessage As System.Windows.Forms.Label
    Private WithEvents lblStatus As System.Windows.Forms.Label
    Private WithEvents btnStart As System.Windows.Forms.Button
    Private WithEvents grpProxy As System.Windows.Forms.GroupBox
    Private WithEvents txtProxyAddress As System.Windows.Forms.TextBox
    Private WithEvents lblProxyAddress As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
