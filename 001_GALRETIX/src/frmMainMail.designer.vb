<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainMail
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.MailList1 = New GALRETIX.MailList()
        Me.MialRecevie1 = New GALRETIX.MialRecevie()
        Me.MailContent1 = New GALRETIX.MailContent()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.CollapsePanel = DevExpress.XtraEditors.SplitCollapsePanel.Panel1
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.MailList1)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.MialRecevie1)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.MailContent1)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.PanelControl1)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1175, 607)
        Me.SplitContainerControl1.SplitterPosition = 375
        Me.SplitContainerControl1.TabIndex = 14
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(12, 607)
        Me.PanelControl1.TabIndex = 1
        '
        'MailList1
        '
        Me.MailList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MailList1.Location = New System.Drawing.Point(0, 16)
        Me.MailList1.Name = "MailList1"
        Me.MailList1.Size = New System.Drawing.Size(375, 591)
        Me.MailList1.TabIndex = 1
        '
        'MialRecevie1
        '
        Me.MialRecevie1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MialRecevie1.Location = New System.Drawing.Point(0, 0)
        Me.MialRecevie1.Name = "MialRecevie1"
        Me.MialRecevie1.Size = New System.Drawing.Size(375, 16)
        Me.MialRecevie1.TabIndex = 0
        Me.MialRecevie1.Visible = False
        '
        'MailContent1
        '
        Me.MailContent1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MailContent1.Location = New System.Drawing.Point(12, 0)
        Me.MailContent1.Name = "MailContent1"
        Me.MailContent1.Size = New System.Drawing.Size(782, 607)
        Me.MailContent1.TabIndex = 0
        '
        'frmMainMail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1175, 607)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Name = "frmMainMail"
        Me.Text = "frmMainMail"
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents MailList1 As GALRETIX.MailList
    Friend WithEvents MialRecevie1 As GALRETIX.MialRecevie
    Friend WithEvents MailContent1 As GALRETIX.MailContent
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
End Class
