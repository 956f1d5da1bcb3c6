''' <summary>
''' Modal input box used by the configuration grids: shows the current cell value under the prompt;
''' "确定" hands the edited text back in mValue and sets booOK, "取消" leaves both unchanged.
''' </summary>
Public Class frmInput
    Public booOK As Boolean = False
    Public mValue As String = ""

    ''' <summary>
    ''' sValue is the value to edit, sCaption the prompt above it. booReadOnly shows the value
    ''' without letting it change; booPassword hides the typed characters.
    ''' </summary>
    Public Sub New(ByVal sValue As String, ByVal sCaption As String, ByVal booReadOnly As Boolean, ByVal booPassword As Boolean)
        ' 此调用是设计器所必需的。
        InitializeComponent()
        ' 在 InitializeComponent() 调用之后添加任何初始化。
        mValue = sValue
        LabelControl1.Text = sCaption
        MemoEdit1.Text = sValue
        MemoEdit1.Properties.ReadOnly = booReadOnly
        If booPassword Then
            MemoEdit1.Visible = False
            TextEdit1.Visible = True
            TextEdit1.Properties.PasswordChar = "*"c
            TextEdit1.Text = sValue
        End If
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        If TextEdit1.Visible Then
            mValue = TextEdit1.Text
        Else
            mValue = MemoEdit1.Text
        End If
        booOK = True
        Me.Close()
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        booOK = False
        Me.Close()
    End Sub
End Class
