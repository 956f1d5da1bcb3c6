<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmXmlShow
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
        Me.XmlEdit1 = New GALRETIX.XmlEdit()
        Me.SuspendLayout()
        '
        'XmlEdit1
        '
        Me.XmlEdit1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XmlEdit1.Location = New System.Drawing.Point(0, 0)
        Me.XmlEdit1.Name = "XmlEdit1"
        Me.XmlEdit1.Size = New System.Drawing.Size(1200, 587)
        Me.XmlEdit1.TabIndex = 0
        '
        'frmXmlShow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1200, 587)
        Me.Controls.Add(Me.XmlEdit1)
        Me.Name = "frmXmlShow"
        Me.Text = "frmXmlShow"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents XmlEdit1 As GALRETIX.XmlEdit
End Class
