' Downloads a page's HTML, lets the user run a regular expression over it, and can turn that HTML
' into a table of indicators. GetSourceHtml fetches a page as UTF-8 text; SimpleButton2 puts that
' text into the first editor, and SimpleButton1 runs the pattern from MemoEdit1 over that editor's
' text and writes each match into the second editor. GetDuBang reads the same kind of HTML in two
' passes: first a list of date labels, then one canvas block per date whose paragraphs become
' rows. It then assigns each row a label from the paragraph's position.
Imports System.Text.RegularExpressions
Imports System.Text
Imports System.IO
Imports System.Net

Public Class frmWebAnalyse

    Private Sub frmWebAnalyse_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        XmlEdit1.Bar1.Visible = False
        XmlEdit2.Bar1.Visible = False
    End Sub

    Private Function GetSourceHtml(SourcestrUrl As String) As String
        Dim strHTML As String = ""
        Try
            Dim myRequest As HttpWebRequest = HttpWebRequest.Create(SourcestrUrl)
            ' Timeout is in milliseconds, so the request waits up to 200 seconds.
            myRequest.Timeout = 200000
            Dim myResponse As HttpWebResponse = myRequest.GetResponse
            Dim sReadStream As Stream = myResponse.GetResponseStream
            ' The body is always decoded as UTF-8, whatever charset the response declares.
            Dim sr As New StreamReader(sReadStream, Encoding.UTF8)
            strHTML = sr.ReadToEnd
            sReadStream.Close()
        Catch ex As Exception

        End Try

        ' Any failure is caught and ignored, so callers get an empty string.
        Return strHTML
    End Function

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        ' Loads a fixed page into the first editor so that SimpleButton1 has text to search.
        XmlEdit1.richEditControlXml.Text = GetSourceHtml("http://f10.eastmoney.com/f10_v2/FinanceAnalysis.aspx?code=sz000418#dbfx-0")
    End Sub

    Public Function GetDuBang(ByVal s As String, ByVal sCode As String, ByVal sName As String) As DataTable
        ' Columns a to e hold the group marker, date label, paragraph index, value text and metric
        ' label. Because they are built without a type, each is a String column. Column e stays
        ' empty until the loop after the rows are built.
        Dim dtRet As DataTable = New DataTable
        Dim col1 As DataColumn = New DataColumn("a")
        Dim col2 As DataColumn = New DataColumn("b")
        Dim col3 As DataColumn = New DataColumn("c")
        Dim col4 As DataColumn = New DataColumn("d")
        Dim col5 As DataColumn = New DataColumn("e")

        Dim col6 As DataColumn = New DataColumn("code")
        Dim col7 As DataColumn = New DataColumn("name")

        dtRet.Columns.Add(col1)
        dtRet.Columns.Add(col2)
        dtRet.Columns.Add(col3)
        dtRet.Columns.Add(col4)
        dtRet.Columns.Add(col5)

        dtRet.Columns.Add(col6)
        dtRet.Columns.Add(col7)

        Dim listDate As List(Of String) = New List(Of String)

        Dim sSub As String = ""

        ' Cuts the HTML down to the DBFX_ul list, from its first li up to its closing ul. Each li
        ' is then ended with a marker character so that Split gives one fragment per item.
        Dim i As Integer = s.IndexOf("<ul id=""DBFX_ul"">")
        sSub = s.Substring(i, s.Length - i)
        i = sSub.IndexOf("</ul>")
        sSub = sSub.Substring(0, i)
        i = sSub.IndexOf("<li")
        sSub = sSub.Substring(i, sSub.Length - i)
        sSub = sSub.Replace("</li>", "▓")
        Dim arrDate() As String = sSub.Split("▓")
        For Each sD As String In arrDate
            ' The date label is the text after a fragment's last '>'. Fragments with no '>', or
            ' with "none" anywhere in them, add no date.
            i = sD.LastIndexOf(">")
            If Not i < 0 Then
                If Not sD.Contains("none") Then
                    sSub = sD.Substring(i + 1, sD.Length - i - 1)
                    listDate.Add(sSub)
                End If
            End If
        Next

        ' The position of a date in listDate picks its block. The nth date reads the first block
        ' after the text "canvas canvas_n", so the list order must match the block numbering.
        For n As Integer = 0 To listDate.Count - 1
            i = s.IndexOf("canvas canvas_" & n.ToString())
            sSub = s.Substring(i, s.Length - i)

            Dim sValue As String = ""
            ' The block stops at the tips-note2 div. It begins at its first p, and each closing p
            ' becomes the split marker. Line breaks and spaces are removed, so values contain no
            ' spaces.
            i = sSub.IndexOf("<div class=""tips-note2"">")
            sSub = sSub.Substring(0, i)
            i = sSub.IndexOf("<p")
            sSub = sSub.Substring(i, sSub.Length - i)
            sSub = sSub.Replace("</p>", "▓")
            sSub = sSub.Replace(vbCrLf, "")
            sSub = sSub.Replace(" ", "")
            Dim arr() As String = sSub.Split("▓")


            For m As Integer = 0 To arr.Length - 1

                ' Count / 2 is floating division. For 6 dates, n = 0 to 2 are marked with the
                ' first group literal and 3 to 5 with the second. For 5 dates the limit is 2.5, so
                ' n = 0 to 2 fall in the first group.
                If n < listDate.Count / 2 Then
                    Dim rowNew As DataRow = dtRet.NewRow
                    rowNew("a") = "期"
                    rowNew("b") = listDate.Item(n)
                    ' m is the paragraph's position inside the block, and the label loop below
                    ' maps it to a metric name.
                    rowNew("c") = m
                    i = arr(m).LastIndexOf(">")
                    sValue = arr(m).Substring(i + 1, arr(m).Length - i - 1)
                    ' An empty value (for example, the piece after the last closing p) skips to
                    ' the next m without adding a row.
                    If sValue.Equals("") Then
                        Continue For
                    End If
                    rowNew("d") = sValue
                    rowNew("code") = sCode
                    rowNew("name") = sName
                    dtRet.Rows.Add(rowNew)

                Else
                    Dim rowNew As DataRow = dtRet.NewRow
                    rowNew("a") = "年"
                    rowNew("b") = listDate.Item(n)
                    rowNew("c") = m
                    i = arr(m).LastIndexOf(">")
                    sValue = arr(m).Substring(i + 1, arr(m).Length - i - 1)

                    If sValue.Equals("") Then
                        Continue For
                    End If
                    rowNew("d") = sValue
                    rowNew("code") = sCode
                    rowNew("name") = sName
                    dtRet.Rows.Add(rowNew)
                End If
            Next
        Next

        For Each dr As DataRow In dtRet.Rows
            ' c comes back as text from its String column, so it is converted before the match. An
            ' index above 47 gets an empty label.
            Select Case Convert.ToInt32(dr.Item("c"))
                Case 0
                    dr.Item("e") = "净资产收益率"
                Case 1
                    dr.Item("e") = "总资产净利率"
                Case 2
                    dr.Item("e") = "权益乘数"
                Case 3
                    dr.Item("e") = "营业净利率"
                Case 4
                    dr.Item("e") = "总资产周转率"
                Case 5
                    dr.Item("e") = "资产负债率"
                Case 6
                    dr.Item("e") = "净利率"
                Case 7
                    dr.Item("e") = "营业收入"
                Case 8
                    dr.Item("e") = "营业收入"
                Case 9
                    dr.Item("e") = "资产总额"
                Case 10
                    dr.Item("e") = "负债总额"
                Case 11
                    dr.Item("e") = "资产总额"
                Case 12
                    dr.Item("e") = "收入总额"
                Case 13
                    dr.Item("e") = "成本总额"
                Case 14
                    dr.Item("e") = "流动资产"
                Case 15
                    dr.Item("e") = "非流动资产"
                Case 16
                    dr.Item("e") = "营业收入"
                Case 17
                    dr.Item("e") = "营业成本"
                Case 18
                    dr.Item("e") = "期间费用"
                Case 19
                    dr.Item("e") = "货币资金"
                Case 20
                    dr.Item("e") = "可供出售金融资产"
                Case 21
                    dr.Item("e") = "无形资产"
                Case 22
                    dr.Item("e") = "公允价变动收益"
                Case 23
                    dr.Item("e") = "营业税金及附加"
                Case 24
                    dr.Item("e") = "交易性金融资产"
                Case 25
                    dr.Item("e") = "持有至到期投资"
                Case 26
                    dr.Item("e") = "开发支出"
                Case 27
                    dr.Item("e") = "营业外收入"
                Case 28
                    dr.Item("e") = "所得税费用"
                Case 29
                    dr.Item("e") = "财务费用"
                Case 30
                    dr.Item("e") = "应收账款"
                Case 31
                    dr.Item("e") = "长期股权投资"
                Case 32
                    dr.Item("e") = "商誉"
                Case 33
                    dr.Item("e") = "投资收益"
                Case 34
                    dr.Item("e") = "资产减值损失"
                Case 35
                    dr.Item("e") = "销售费用"
                Case 36
                    dr.Item("e") = "预付账款"
                Case 37
                    dr.Item("e") = "投资性房产"
                Case 38
                    dr.Item("e") = "长期待摊费用"
                Case 39
                    dr.Item("e") = "营业外支出"
                Case 40
                    dr.Item("e") = "管理费用"
                Case 41
                    dr.Item("e") = "其他应收款"
                Case 42
                    dr.Item("e") = "固定资产"
                Case 43
                    dr.Item("e") = "递延所得税资产"
                Case 44
                    dr.Item("e") = "存货"
                Case 45
                    dr.Item("e") = "在建工程"
                Case 46
                    dr.Item("e") = "其他非流动资产"
                Case 47
                    dr.Item("e") = "其他流动资产"
                Case Else
                    dr.Item("e") = ""
            End Select
        Next

        Return dtRet

    End Function


    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            Dim sRegex As String = ""
            Dim matches As MatchCollection = Nothing
            Dim nCount As Integer = 0
            Dim nMaxPos As Integer = 0

            sRegex = MemoEdit1.Text
            ' The pattern is matched case-insensitively against the raw HTML in the first editor.
            matches = (New Regex(sRegex, RegexOptions.IgnoreCase)).Matches(XmlEdit1.richEditControlXml.Text)

            nCount = 0
            ' With no matches nMaxPos is -1, so the loop never runs and the second editor is
            ' cleared.
            nMaxPos = matches.Count - 1

            Dim sText As String = ""
            Do While Not nCount > nMaxPos

                Dim sTmp As String = matches(nCount).Value
                ' Each match's full value goes on its own line. Capture groups are not shown
                ' separately.
                sText += sTmp + vbCrLf

                nCount = nCount + 1
            Loop

            ' An invalid pattern throws before this line and is caught, which leaves the second
            ' editor unchanged.
            XmlEdit2.richEditControlXml.Text = sText
        Catch ex As Exception

        End Try
    End Sub


End Class
