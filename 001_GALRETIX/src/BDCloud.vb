' Shows cloud OCR results in a grid. getCloudOcr shows a marquee progress bar and starts a
' DatabaseBackDo background search of type "BDCloud" keyed by the file path. showOcr binds the
' resulting DataTable and hides the bar. Errors go to ShowError.
Imports System.Web
Imports System.Security.Cryptography
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Public Class BDCloud
    ''' <summary>
    ''' getCloudOcr hands this field, not Me, to the background job as its object.
    ''' </summary>
    Public mBDCloud As BDCloud = Nothing

    Public mfrmPics As frmPics = Nothing
    Public Sub New()

        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。

    End Sub
    Public Sub getCloudOcr(ByVal sFile As String)
        MarqueeProgressBarControl1.Visible = True
        Dim dbb As New DatabaseBackDo
        dbb.mType = "BDCloud"
        dbb.mKey = sFile
        dbb.mObject = mBDCloud
        dbb.startRunBGSearch()
    End Sub
    Public Function BaiduOcr(ByVal sFile As String) As DataTable
        Dim dret As DataTable = Nothing
        Try

        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
        Return dret
    End Function
    Public Sub showOcr(ByVal dt As DataTable)
        Try
            ' Clearing columns first lets the grid rebuild them from the new table, so columns
            ' from an earlier result do not linger.
            dataview1.Columns.Clear()
            GridControl1.DataSource = dt
            dataview1.BestFitColumns()
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
        ' Sits after the Try so the progress bar is hidden even when binding fails.
        MarqueeProgressBarControl1.Visible = False
    End Sub
    Private Sub GridControl1_Click(sender As Object, e As EventArgs) Handles GridControl1.Click

    End Sub

    Private Sub dataview1_DoubleClick(sender As Object, e As EventArgs) Handles dataview1.DoubleClick
        Try
            Dim objview As DevExpress.XtraGrid.Views.Grid.GridView = sender

            ' MousePosition is in screen coordinates; CalcHitInfo needs grid client coordinates.
            Dim mousepoint As Point = objview.GridControl.PointToClient(MousePosition)
            Dim hitinfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = objview.CalcHitInfo(mousepoint)
            Dim sname As String

            If hitinfo.InRow OrElse hitinfo.InRowCell Then
                ' A hit can be inside a row without being over any column; then the caption falls
                ' back to "N/A".
                If hitinfo.Column Is Nothing Then
                    sname = "N/A"
                Else
                    sname = hitinfo.Column.GetCaption
                End If

            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try


    End Sub
End Class
