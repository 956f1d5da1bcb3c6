<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MailContent
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Me.recMessage = New DevExpress.XtraRichEdit.RichEditControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelSubject = New DevExpress.XtraEditors.LabelControl()
        Me.LabelFrom = New DevExpress.XtraEditors.LabelControl()
        Me.LabelAtt = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'recMessage
        '
        Me.recMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.recMessage.Location = New System.Drawing.Point(0, 86)
        Me.recMessage.ReadOnly = True
        Me.recMessage.Size = New System.Drawing.Size(782, 521)
        Me.recMessage.TabIndex = 1
        Me.recMessage.Name = "recMessage"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LabelSubject)
        Me.PanelControl1.Controls.Add(Me.LabelFrom)
        Me.PanelControl1.Controls.Add(Me.LabelAtt)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Size = New System.Drawing.Size(782, 86)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Name = "PanelControl1"
        '
        'LabelSubject
        '
        Me.LabelSubject.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelSubject.Appearance.Options.UseFont = True
        Me.LabelSubject.Location = New System.Drawing.Point(10, 8)
        Me.LabelSubject.Size = New System.Drawing.Size(700, 24)
        Me.LabelSubject.TabIndex = 0
        Me.LabelSubject.Text = ""
        Me.LabelSubject.Name = "LabelSubject"
        '
        'LabelFrom
        '
        Me.LabelFrom.Location = New System.Drawing.Point(10, 38)
        Me.LabelFrom.Size = New System.Drawing.Size(700, 18)
        Me.LabelFrom.TabIndex = 1
        Me.LabelFrom.Text = ""
        Me.LabelFrom.Name = "LabelFrom"
        '
        'LabelAtt
        '
        Me.LabelAtt.Location = New System.Drawing.Point(10, 60)
        Me.LabelAtt.Size = New System.Drawing.Size(700, 18)
        Me.LabelAtt.TabIndex = 2
        Me.LabelAtt.Text = ""
        Me.LabelAtt.Name = "LabelAtt"
        '
        'MailContent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Size = New System.Drawing.Size(782, 607)
        Me.Controls.Add(Me.recMessage)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "MailContent"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents recMessage As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelSubject As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelFrom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelAtt As DevExpress.XtraEditors.LabelControl
End Class
