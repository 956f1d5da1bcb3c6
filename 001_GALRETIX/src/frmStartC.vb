' Serves as a start page that shows the signed-in user's name, real-name status, remaining signing
' quota and five tabbed lists of contract tasks. Loading registers the form in G_Main.mfrmStartC,
' and closing clears it. Each getData method builds SQL and hands it to a DatabaseBackDo with a
' type key and this form. The public showData methods take a DataSet whose tables follow the order
' of the queries built in the matching getData method. Clicking a list item opens the contract
' through G_Main.addNewfrmDoc.
Imports System.Windows.Forms
Imports DRCA.DRCAEngine
Imports DRCA.DRCAEngine.xmlSignature
Imports DBBase.dbBAAttach
Imports Downloader.Progress
Imports DevExpress.XtraBars.Ribbon

Public Class frmStartC
    '****************************************************************
    'Title:   读取最后签署合同数据
    '****************************************************************
    Public Sub getData_01()
        Dim mUI As String = ""
        Dim mSql As String = ""

        ' Both user values pass through SqlText before being placed inside quoted literals.
        mSql = "SELECT  SC_ID, SC_DOC_ID, SC_MOBILE, SC_EMAIL,CT_CUSER, SC_STOP_DATE, SC_SIGN_TYPE, " & _
                    "CT_ID, CT_UIID, CT_SIGN_TYPE, CT_SIGN_DATE, CT_REMARK, SC_ORDER_TYPE," & _
                    "SC_AGREE_UNKNOW, SC_SIGN_PAGE, SC_SIGN_TEXT, SC_SIGN_MYSELF, SC_SEND_DATE," & _
                    "SC_OUT_DATE, SC_TYPE, CT_UPDATE, CT_ACTIVE, USER_NAME, CTF_NAME, CTF_FLAG, CTF_NO," & _
                    " CTF_ID, CTF_REMARK, CTF_UPDATE, SC_FLAG" & _
                    " FROM VNB_CONTRACT_TASK where CT_ACTIVE='Y' and (CT_CUSER='" & SqlText(sysParams(1)) & "' or SC_MOBILE='" & SqlText(G_USER_MOBILE) & "') order by CTF_UPDATE desc"

        Dim mDB As New DatabaseBackDo
        mDB.mType = "single_sql_frmStartC_01"
        mDB.mForm = Me
        mDB.mSql = mSql
        mDB.startRunBGSearch()

        getData_03()
    End Sub

    '****************************************************************
    'Title:   SQL 字符串中的单引号转义
    '****************************************************************
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    '****************************************************************
    'Title:   显示ds数据集
    'Usage:	   Call showData_01(ds)
    '****************************************************************
    Public Sub showData_01(ByVal ds As DataSet)
        Try

            If ds.Tables(0).Rows.Count > 0 Then
                '待自己签署
                RecentStackPanel3.Items.Clear()
                RecentTabItem1.Caption = "待自己签署 (" & ds.Tables(0).Select("SC_FLAG=1 and SC_MOBILE='" & G_USER_MOBILE & "'").Length.ToString & ")"
                For Each dr As DataRow In ds.Tables(0).Select("SC_FLAG=1 and SC_MOBILE='" & G_USER_MOBILE & "'")
                    setData(dr, RecentStackPanel3)
                Next

                '待他人签
                RecentStackPanel6.Items.Clear()
                ' Rows the user created that are still open (SC_FLAG=1) but belong to a different
                ' signer's mobile.
                RecentTabItem2.Caption = "待他人签署 (" & ds.Tables(0).Select("SC_FLAG=1 and CT_CUSER='" & sysParams(1) & "' and SC_MOBILE<>'" & G_USER_MOBILE & "'").Length.ToString & ")"
                For Each dr As DataRow In ds.Tables(0).Select("SC_FLAG=1 and CT_CUSER='" & sysParams(1) & "' and SC_MOBILE<>'" & G_USER_MOBILE & "'")
                    setData(dr, RecentStackPanel6)
                Next

                '已完成
                RecentStackPanel5.Items.Clear()
                ' Filters on the contract-level CT_SIGN_TYPE rather than SC_FLAG, limited to rows
                ' for the user's own mobile.
                RecentTabItem3.Caption = "已完成 (" & ds.Tables(0).Select("CT_SIGN_TYPE=2 and SC_MOBILE='" & G_USER_MOBILE & "'").Length.ToString & ")"
                For Each dr As DataRow In ds.Tables(0).Select("CT_SIGN_TYPE=2 and SC_MOBILE='" & G_USER_MOBILE & "'")
                    setData(dr, RecentStackPanel5)
                Next

                '我已签
                RecentStackPanel7.Items.Clear()
                RecentTabItem4.Caption = "我已签 (" & ds.Tables(0).Select("SC_FLAG=2 and SC_MOBILE='" & G_USER_MOBILE & "'").Length.ToString & ")"
                For Each dr As DataRow In ds.Tables(0).Select("SC_FLAG=2 and SC_MOBILE='" & G_USER_MOBILE & "'")
                    setData(dr, RecentStackPanel7)
                Next

                '我发起
                RecentStackPanel8.Items.Clear()
                ' Also requires the user's own mobile, so signer rows for other people on
                ' contracts the user created are not counted here.
                RecentTabItem5.Caption = "我发起 (" & ds.Tables(0).Select("CT_CUSER='" & sysParams(1) & "' and SC_MOBILE='" & G_USER_MOBILE & "'").Length.ToString & ")"
                For Each dr As DataRow In ds.Tables(0).Select("CT_CUSER='" & sysParams(1) & "' and SC_MOBILE='" & G_USER_MOBILE & "'")
                    setData(dr, RecentStackPanel8)
                Next
            End If

        Catch ex As Exception
            ShowError(ex, "DocSigned showData_01", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Builds one clickable pin item per row and stores the DataRow itself in Tag, which
    ''' RecentLabelItem_ItemClick later reads back. DoEvents on each call keeps the form repainting
    ''' while long lists are filled.
    ''' </summary>
    Private Sub setData(dr As DataRow, RS As RecentStackPanel)
        Try
            System.Windows.Forms.Application.DoEvents()
            Dim RecentPinItem As New RecentPinItem()

            RecentPinItem.Name = "rp"
            Dim st As New DevExpress.Utils.SuperToolTip
            Dim stArgs As DevExpress.Utils.SuperToolTipSetupArgs = New DevExpress.Utils.SuperToolTipSetupArgs
            stArgs.Contents.Text = "点击后将打开此文档"
            st.Setup(stArgs)
            RecentPinItem.SuperTip = st
            RecentPinItem.Tag = dr
            RecentPinItem.Glyph = ImageCollection1.Images(1)
            RecentPinItem.Appearances.DescriptionNormal.ForeColor = Color.DimGray

            Dim mYE01 As String = ""
            mYE01 = dr("SC_STOP_DATE").ToString()
            ' A DBNull stop date turns into an empty string through ToString and is shown as
            ' permanent.
            If mYE01 = "" Then
                mYE01 = "截止时间：永久"
            Else
                mYE01 = "截止时间：" & mYE01
            End If

            Dim mHS As String = ""
            ' Only the codes 0, 1 and 2 are mapped; any other value leaves mHS empty, and the
            ' description keeps the surrounding spaces.
            Select Case dr("SC_ORDER_TYPE").ToString()
                Case "0"
                    mHS = "无序签"
                Case "1"
                    mHS = "顺序签"
                Case "2"
                    mHS = "单独签"
            End Select

            Dim mZT As String = ""
            ' Codes 1, 2, -1 and -2 are mapped; any other status leaves mZT empty.
            Select Case dr("CT_SIGN_TYPE").ToString()
                Case "1"
                    mZT = "状态：进行中"
                Case "2"
                    mZT = "状态：已完成"
                Case "-1"
                    mZT = "状态：已拒签"
                Case "-2"
                    mZT = "状态：签署失败"
            End Select


            ' For example, it yields "发起人：张三    发起时间：<send date>   截止时间：永久   顺序签   状态：进行中" for a
            ' row with no stop date, order type 1 and sign type 1.
            Dim mZhaiYao As String = "发起人：" & dr("USER_NAME").ToString() & "    发起时间：" & dr("SC_SEND_DATE").ToString() & "   " & mYE01 & "   " & mHS & "   " & mZT

            RecentPinItem.Caption = dr("CTF_NAME").ToString() & " (" & dr("CTF_NO").ToString() & ")"
            RecentPinItem.Description = mZhaiYao

            ' The handler is attached to each new item, since items are recreated on every
            ' refresh.
            AddHandler RecentPinItem.ItemClick, AddressOf RecentLabelItem_ItemClick
            RS.Items.Add(RecentPinItem)
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub frmStartC_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Clears the global reference so G_Main no longer points at a closed form.
        G_Main.mfrmStartC = Nothing
    End Sub

    ''' <summary>
    ''' The form registers itself first, then loads user info (getData_02), then the task lists
    ''' (getData_01, which also starts getData_03).
    ''' </summary>
    Private Sub frmStartC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        G_Main.mfrmStartC = Me
        getUserInfo()
        getData_01()
    End Sub

    Private Sub getUserInfo()
        Try
            '显示用户信息
            LabelControl1.Text = G_USER_NAME
            getData_02()
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub RecentLabelItem_ItemClick(sender As Object, e As DevExpress.XtraBars.Ribbon.RecentItemEventArgs)
        '合同标题
        Try
            RecentItemControl1.Cursor = Cursors.AppStarting
            System.Windows.Forms.Application.DoEvents()

            Dim mTitle As String
            ' The Tag holds the DataRow that setData attached, so the title matches the caption
            ' shown in the list.
            Dim dr As DataRow = e.Item.Tag
            mTitle = dr("CTF_NAME").ToString() & " (" & dr("CTF_NO").ToString() & ")"
            ' Passes an extra WHERE fragment limiting the document view to this contract's CT_ID,
            ' escaped the same way as the other queries.
            G_Main.addNewfrmDoc(mTitle, "3192315d0fba421f96d2df0db62ff020", True, " AND CT_ID='" & SqlText(dr("CT_ID").ToString()) & "'", "")

            RecentItemControl1.Cursor = Cursors.Default
        Catch ex As Exception

        End Try
    End Sub


    '****************************************************************
    'Title:   读取数据
    'Usage:	   Call getData_02()
    '****************************************************************
    Private Sub getData_02()
        ' The two queries are joined with "|" plus a trailing "|", and mTable "0|1|" numbers their
        ' tables. showData_02 relies on personal auth being Tables(0) and company auth being
        ' Tables(1).
        Dim mSql01 As String = "SELECT top 1 AU_NAME,AU_IMAGE FROM TNB_AUTH_USER where SU_USER_ID = '" & SqlText(sysParams(1)) & "' order by AU_UPDATE desc"
        Dim mSql02 As String = "SELECT top 1 AC_NAME,AC_IMAGE,AC_HS FROM TNB_AUTH_COMPANY where AC_USER_ID = '" & SqlText(sysParams(1)) & "' order by AC_UPDATE desc"
        Dim mDB As New DatabaseBackDo
        mDB.mType = "mul_sql_frmStartC_02"
        mDB.mForm = Me
        mDB.mSql = mSql01 & "|" & mSql02 & "|"
        mDB.mTable = "0|1|"
        mDB.startRunBGSearch()
    End Sub
    ''' <summary>
    ''' Any personal-auth row counts as verified: it sets image 7, the button text and
    ''' G_USER_NAME_REAL from the newest row. Without one, only image 6 and the tooltip change.
    ''' </summary>
    Public Sub showData_02(ByVal ds As DataSet)
        Try
            '检查是否已经有个人认证
            '在表TNB_AUTH_USER里面存在数据为已实名认证
            If ds.Tables(0).Rows.Count > 0 Then
                SimpleButton7.Image = ImageCollection1.Images(7)
                PictureEdit1.ToolTip = "已个人实名认证"
                G_USER_NAME_REAL = ds.Tables(0).Rows(0)("AU_NAME").ToString()
                SimpleButton7.Text = "已认证"
            Else
                SimpleButton7.Image = ImageCollection1.Images(6)
                PictureEdit1.ToolTip = "未个人实名认证"
            End If

            '检查是否已经有企业认证
            '在表TNB_AUTH_COMPANY里面存在数据为已实名认证
            If ds.Tables(1).Rows.Count > 0 Then
                ' A company row overwrites whichever tooltip the personal check set.
                PictureEdit1.ToolTip = "已个人和企业实名认证"
            Else

            End If

        Catch ex As Exception
            ShowError(ex, "showData_02", Nothing, False)
        End Try
    End Sub

    Private Sub SimpleButton7_Click(sender As Object, e As EventArgs) Handles SimpleButton7.Click
        Dim mF As New frmRealName
        ' Hides three layout items before showing the real-name dialog.
        mF.LayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        mF.LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        mF.LayoutControlItem5.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        mF.ShowDialog()

        ' Re-queries only when the dialog reports mOK, so the button reflects a newly completed
        ' verification.
        If mF.mOK = True Then
            getData_02()
        End If
    End Sub

    Private Sub SimpleButton8_Click(sender As Object, e As EventArgs) Handles SimpleButton8.Click
        Dim mF As New frmCertificate
        mF.ShowDialog()
    End Sub

    Private Sub PictureEdit1_Click(sender As Object, e As EventArgs) Handles PictureEdit1.Click
        Dim mF As New frmUserInfo
        mF.ShowDialog()
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim mF As New frmMailConfig
        mF.ShowDialog()
    End Sub

    Private Sub RecentHyperlinkItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.Ribbon.RecentItemEventArgs) Handles RecentHyperlinkItem1.ItemClick
        Dim mF As New frmVelmeriaPay
        mF.ShowDialog()
    End Sub

    Private Sub RecentHyperlinkItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.Ribbon.RecentItemEventArgs) Handles RecentHyperlinkItem2.ItemClick
        System.Diagnostics.Process.Start("http://www.vendor.example/?p=19490")
    End Sub

    '****************************************************************
    'Title:   读取数据
    'Usage:	   Call getData_03()
    '****************************************************************
    Private Sub getData_03()
        ' Tables(0) lists purchased quota rows with UP_FLAG=1. Tables(1) returns one row per
        ' signer record with SC_FLAG=2 on contracts the user created, and showData_03 counts those
        ' rows.
        Dim mSql01 As String = "SELECT UP_COUNT FROM TNB_USER_PAY where UP_USER='" & SqlText(sysParams(1)) & "' and UP_FLAG=1"

        Dim mSql02 As String = "SELECT CT_CUSER FROM TNB_CONTRACT RIGHT OUTER JOIN " & _
                            "TNB_SAFE_CODE ON TNB_CONTRACT.CT_ID = TNB_SAFE_CODE.SC_DOC_ID " & _
                            "where SC_FLAG=2 and CT_CUSER='" & SqlText(sysParams(1)) & "'"

        Dim mDB As New DatabaseBackDo
        mDB.mType = "mul_sql_frmStartC_03"
        mDB.mForm = Me
        mDB.mSql = mSql01 & "|" & mSql02 & "|"
        mDB.mTable = "0|1|"
        mDB.startRunBGSearch()
    End Sub
    ''' <summary>
    ''' Remaining quota is the sum of UP_COUNT minus the number of signed rows. For example, pay
    ''' rows of 10 and 5 with 3 signed rows give G_CA_Count = 12.
    ''' </summary>
    Public Sub showData_03(ByVal ds As DataSet)
        Try
            Dim mCount As Integer = 0
            Dim mCount2 As Integer = 0

            ' An error in the inner block, such as a non-numeric UP_COUNT rejected by CInt, is
            ' swallowed. G_CA_Count then keeps its earlier value, and the caption below is still
            ' refreshed.
            Try
                '先查是否有前,没有的话就是0份可以签,并设置图标
                If ds.Tables(0).Rows.Count > 0 Then
                    For Each dr As DataRow In ds.Tables(0).Rows
                        mCount = mCount + CInt(dr("UP_COUNT").ToString())
                    Next

                    '再查为我签署的数量(新数据加上已允许免费的数量)
                    If ds.Tables(1).Rows.Count > 0 Then
                        mCount2 = ds.Tables(1).Rows.Count
                    End If

                    G_CA_Count = mCount - mCount2

                Else
                    ' With no paid quota rows at all, the count becomes -1 regardless of how many
                    ' contracts were signed.
                    G_CA_Count = -1
                End If
            Catch ex As Exception

            End Try

            ' Shows whatever G_CA_Count holds, including -1.
            RecentLabelItem1.Caption = "剩余合同签署份数: " & G_CA_Count.ToString()

        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
End Class
