''' <summary>
''' Browser tab (frmMainRes.addNewfrmWeb, e.g. the manual link on frmStart): opens the address it
''' was created with.
''' </summary>
Public Class frmWeb
    Private mUrl As String = ""

    Public Sub New(ByVal sUrl As String)
        ' 此调用是设计器所必需的。
        InitializeComponent()
        ' 在 InitializeComponent() 调用之后添加任何初始化。
        mUrl = sUrl
    End Sub

    Private Sub frmWeb_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If mUrl <> "" Then
                WebBrowser1.Navigate(mUrl)
            End If
        Catch ex As Exception
            ShowError(ex, "frmWeb_Load", Me, False)
        End Try
    End Sub
End Class
