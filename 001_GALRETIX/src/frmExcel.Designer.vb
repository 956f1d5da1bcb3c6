<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExcel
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
        Me.SpreadsheetControl1 = New DevExpress.XtraSpreadsheet.SpreadsheetControl()
        Me.DownLoadFile1 = New GALRETIX.DownLoadFile()
        Me.SuspendLayout()
        '
        'SpreadsheetControl1
        '
        Me.SpreadsheetControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SpreadsheetControl1.TabIndex = 0
        Me.SpreadsheetControl1.Name = "SpreadsheetControl1"
        '
        'DownLoadFile1
        '
        Me.DownLoadFile1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DownLoadFile1.Size = New System.Drawing.Size(1000, 17)
        Me.DownLoadFile1.TabIndex = 1
        Me.DownLoadFile1.Visible = False
        Me.DownLoadFile1.Name = "DownLoadFile1"
        '
        'frmExcel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Controls.Add(Me.SpreadsheetControl1)
        Me.Controls.Add(Me.DownLoadFile1)
        Me.Name = "frmExcel"
        Me.Text = "frmExcel"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents SpreadsheetControl1 As DevExpress.XtraSpreadsheet.SpreadsheetControl
    Friend WithEvents DownLoadFile1 As GALRETIX.DownLoadFile
End Class
