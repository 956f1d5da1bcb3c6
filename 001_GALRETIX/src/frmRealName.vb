''' <summary>
''' Shows whether the current user and their company have passed real-name verification, and signs
''' the document open in the linked document form. On load, getData_01 queues a background query for
''' the newest personal and company records. showData_01 takes a two-table DataSet, caches each seal
''' image locally, and sets the pictures, tooltips and sign buttons. A sign button runs startSign,
''' which exports the document to PDF and queues a background job with the PDF path, the sign type
''' and mDsData_01; signDowith accepts exactly these three inputs. signDowith stamps the seals,
''' uploads the result and updates the contract tables, and showData loads the signed file and
''' closes the form.
''' </summary>
Public Class frmRealName
    ''' <summary>
    ''' Document form whose editors, viewer and contract fields (mCT_ID, mCT_NAME, mCT_NO) are read
    ''' by startSign, signDowith and showData, so it must be set before any sign button is pressed.
    ''' </summary>
    Public mfrmDoc As frmDoc = Nothing
    ''' <summary>
    ''' Last DataSet given to showData_01; startSign hands it to the background sign job and
    ''' signDowith passes it to SZCA.getPgfFile.
    ''' </summary>
    Private mDsData_01 As DataSet = Nothing
    '签章文字
    Public mSignText As String = ""
    ''' <summary>
    ''' Page value passed unchanged as the last argument of every PdfSign call.
    ''' </summary>
    Public mSignPage As Integer = 0
    ''' <summary>
    ''' Signing-task row: SC_ORDER_TYPE and SC_SIGN_INDEX decide whether a new file version is
    ''' added, and SC_ID picks the TNB_SAFE_CODE row that is marked signed.
    ''' </summary>
    Public mDrSign As DataRow = Nothing

    ''' <summary>
    ''' Set True after a successful personal or company verification dialog; nothing in this class
    ''' resets it.
    ''' </summary>
    Public mOK As Boolean = False


    Private Sub getData_01()

        ' Both queries filter on the user id in sysParams(1), with single quotes doubled, and keep
        ' only the newest row by update time.
        Dim sql As String = "SELECT top 1 * FROM TNB_AUTH_USER where SU_USER_ID = '" & Replace(sysParams(1), "'", "''") & "' order by AU_UPDATE desc"
        Dim sql2 As String = "SELECT top 1 * FROM TNB_AUTH_COMPANY where AC_USER_ID = '" & Replace(sysParams(1), "'", "''") & "' order by AC_UPDATE desc"

        Dim mDatabaseBackDo As New DatabaseBackDo
        mDatabaseBackDo.mType = "mul_sql_frmRealName_01"
        mDatabaseBackDo.mForm = Me
        ' SQL texts and target table indexes are "|" separated, so the company result lands in
        ' table 1; showData_01 and signDowith rely on that order.
        mDatabaseBackDo.mSql = sql & "|" & sql2 & "|"
        mDatabaseBackDo.mTable = "0|1|"
        mDatabaseBackDo.startRunBGSearch()

    End Sub

    ''' <summary>
    ''' Table 0 drives the personal picture and SimpleButton1, and table 1 drives the company
    ''' picture and SimpleButton2/3; an empty table shows a placeholder image and leaves the Tag
    ''' Nothing.
    ''' </summary>
    Public Sub showData_01(ByVal ds As DataSet)
        Try
            mDsData_01 = ds

            If ds.Tables(0).Rows.Count > 0 Then
                With ds.Tables(0).Rows(0)

                    ' URL is sysParams(7) followed by the stored AU_IMAGE path with backslashes
                    ' made forward, e.g. "a\b\p.png" becomes sysParams(7) & "a/b/p.png".
                    Dim sUrlPic As String = sysParams(7) & .Item("AU_IMAGE").ToString.Replace("\", "/")
                    Dim sT As String = G_PathUserDocument & "Temp\Snap\"
                    If Not System.IO.Directory.Exists(sT) Then
                        System.IO.Directory.CreateDirectory(sT)
                    End If
                    ' Local name is the text after the last backslash: for "a\b\p.png", Length 9
                    ' minus LastIndexOf 3 minus 1 keeps the rightmost 5 characters, "p.png"; with
                    ' no backslash, LastIndexOf is -1 and the whole name is kept.
                    Dim sLocalCopy As String = sT & Microsoft.VisualBasic.Right(.Item("AU_IMAGE").ToString, .Item("AU_IMAGE").ToString.Length - .Item("AU_IMAGE").ToString.LastIndexOf("\") - 1)

                    ' Download happens only when no file of that name is cached yet, so a later
                    ' server image with the same name is not fetched again.
                    If Not IO.File.Exists(sLocalCopy) Then
                        '如果不存在，创建

                        Dim request As Net.WebRequest = System.Net.WebRequest.Create(sUrlPic)
                        Dim resp As Net.WebResponse = request.GetResponse()
                        Dim reader As IO.Stream
                        reader = resp.GetResponseStream()
                        Dim img As Image = Image.FromStream(reader)
                        '创建文件，并复制文件到客户端
                        img.Save(sLocalCopy)
                    End If

                    PictureEdit1.Image = System.Drawing.Image.FromFile(sLocalCopy)
                    ' A non-Nothing Tag is how the click and double-click handlers know personal
                    ' verification is done.
                    PictureEdit1.Tag = sLocalCopy

                    Dim sps As New DevExpress.Utils.SuperToolTip
                    Dim st2 As New DevExpress.Utils.SuperToolTipSetupArgs()
                    st2.Title.Text = "已实名验证,双击查看数字证书！"
                    st2.Contents.Text = .Item("AU_NAME").ToString
                    st2.ShowFooterSeparator = True
                    sps.Setup(st2)
                    PictureEdit1.SuperTip = sps


                    ' Personal signing is offered only when a personal record exists.
                    SimpleButton1.Enabled = True

                End With

            Else
                Dim sps As New DevExpress.Utils.SuperToolTip
                Dim st2 As New DevExpress.Utils.SuperToolTipSetupArgs()
                st2.Title.Text = "请点击进行实名验证"
                st2.Contents.Text = ""
                st2.ShowFooterSeparator = True
                sps.Setup(st2)
                PictureEdit1.SuperTip = sps
                ' Placeholder image only; the Tag stays Nothing, so a click opens the verification
                ' dialog.
                PictureEdit1.Image = System.Drawing.Image.FromFile(G_StartPath & "Json\certificate_128.png")
            End If


            If ds.Tables(1).Rows.Count > 0 Then
                With ds.Tables(1).Rows(0)
                    ' Tooltip text joins the personal AU_NAME from table 0 with the company AC_HS
                    ' and AC_NAME.
                    Dim drP As DataRow = ds.Tables(0).Rows(0)

                    Dim sUrlPic As String = sysParams(7) & .Item("AC_IMAGE").ToString.Replace("\", "/")
                    Dim sT As String = G_PathUserDocument & "Temp\Snap\"
                    If Not System.IO.Directory.Exists(sT) Then
                        System.IO.Directory.CreateDirectory(sT)
                    End If
                    Dim sLocalCopy As String = sT & Microsoft.VisualBasic.Right(.Item("AC_IMAGE").ToString, .Item("AC_IMAGE").ToString.Length - .Item("AC_IMAGE").ToString.LastIndexOf("\") - 1)

                    If Not IO.File.Exists(sLocalCopy) Then
                        '如果不存在，创建

                        Dim request As Net.WebRequest = System.Net.WebRequest.Create(sUrlPic)
                        Dim resp As Net.WebResponse = request.GetResponse()
                        Dim reader As IO.Stream
                        reader = resp.GetResponseStream()
                        Dim img As Image = Image.FromStream(reader)
                        '创建文件，并复制文件到客户端
                        img.Save(sLocalCopy)
                    End If

                    PictureEdit2.Image = System.Drawing.Image.FromFile(sLocalCopy)
                    PictureEdit2.Tag = sLocalCopy

                    Dim sps As New DevExpress.Utils.SuperToolTip
                    Dim st2 As New DevExpress.Utils.SuperToolTipSetupArgs()
                    st2.Title.Text = "企业已实名验证,双击查看数字证书！"
                    st2.Contents.Text = drP.Item("AU_NAME").ToString & " (" & .Item("AC_HS").ToString & ")" & vbCrLf & .Item("AC_NAME").ToString
                    st2.ShowFooterSeparator = True
                    sps.Setup(st2)
                    PictureEdit2.SuperTip = sps

                    ' Company and joint signing are both enabled only when a company record
                    ' exists.
                    SimpleButton2.Enabled = True
                    SimpleButton3.Enabled = True
                End With

            Else
                Dim sps As New DevExpress.Utils.SuperToolTip
                Dim st2 As New DevExpress.Utils.SuperToolTipSetupArgs()
                st2.Title.Text = "请点击进行实企业实名验证"
                st2.Contents.Text = ""
                st2.ShowFooterSeparator = True
                sps.Setup(st2)
                PictureEdit2.SuperTip = sps
                PictureEdit2.Image = System.Drawing.Image.FromFile(G_StartPath & "Json\certificate_128.png")
            End If


        Catch ex As Exception
            ' Any failure here (download, file save, image load) is reported through ShowError,
            ' and controls keep whatever state they had reached.
            ShowError(ex, "showData_02", Nothing, False)
        End Try
    End Sub


    Private Sub frmRealName_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        getData_01()
    End Sub

    Private Sub PictureEdit1_Click(sender As Object, e As EventArgs) Handles PictureEdit1.Click
        ' Verification is offered only while no personal image has been loaded.
        If PictureEdit1.Tag Is Nothing Then

            Dim ID As New frmIDCheck
            ID.ShowDialog()
            ' A non-empty mBooOK means the ID check succeeded.
            If ID.mBooOK <> "" Then

                mOK = True

                ' Reloading refreshes pictures, tooltips and buttons here, and the start form is
                ' refreshed if it is open.
                getData_01()

                If Not G_Main.mfrmStartC Is Nothing Then
                    G_Main.mfrmStartC.getData_01()
                End If

                ' When the user has no "mail"/"ali" configuration value, the mail setup dialog
                ' follows verification.
                If getConfigValue("mail", "ali", sysParams(1)) = "" Then
                    Dim mCon As New frmMailConfig
                    mCon.ShowDialog()
                End If
            End If
        End If
    End Sub

    Private Sub PictureEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles PictureEdit2.EditValueChanged

    End Sub

    Private Sub PictureEdit2_Click(sender As Object, e As EventArgs) Handles PictureEdit2.Click
        ' Company verification needs personal verification first; the personal flow is started and
        ' this click ends, so the user must click again for the company step.
        If PictureEdit1.Tag Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show("企业实名验证前请先进行个人实名验证！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            PictureEdit1_Click(Nothing, Nothing)
            Exit Sub
        End If

        If PictureEdit2.Tag Is Nothing Then

            Dim company As New frmCompanyCheck
            company.mUName = ""
            company.ShowDialog()
            If company.mBooOK <> "" Then
                mOK = True
                getData_01()

                If Not G_Main.mfrmStartC Is Nothing Then
                    G_Main.mfrmStartC.getData_01()
                End If

                If getConfigValue("mail", "ali", sysParams(1)) = "" Then
                    Dim mCon As New frmMailConfig
                    mCon.ShowDialog()
                End If
            End If
        End If
    End Sub

    'flag 0个人，1企业，2两者
    Public Function signDowith(ByVal sLocalCopy As String, ByVal iType As Integer, ByVal ds As DataSet) As String
        ' Returns the path from PdfSign, "" when iType is not 0, 1 or 2 or PdfSign returns "", or
        ' the exception message on failure; the database steps run only for a non-empty PdfSign
        ' result.
        signDowith = ""

        Try
            Dim sLocalSignPng As String = ""
            Dim sSignPng As String = ""

            ' Each case caches the seal image the same way showData_01 does, gets a certificate
            ' file and config from SZCA.getPgfFile ("Natural" for personal, "Organ" for company),
            ' and then calls PdfSign.
            Select Case iType
                Case 0 '个人
                    With ds.Tables(0).Rows(0)
                        Dim sUrlPic As String = sysParams(7) & .Item("AU_IMAGE").ToString.Replace("\", "/")
                        Dim sT As String = G_PathUserDocument & "Temp\Snap\"
                        If Not System.IO.Directory.Exists(sT) Then
                            System.IO.Directory.CreateDirectory(sT)
                        End If

                        '谁是主体
                        sSignPng = .Item("AU_IMAGE").ToString
                        Dim sLocalCopy2 As String = sT & Microsoft.VisualBasic.Right(.Item("AU_IMAGE").ToString, .Item("AU_IMAGE").ToString.Length - .Item("AU_IMAGE").ToString.LastIndexOf("\") - 1)

                        If Not IO.File.Exists(sLocalCopy2) Then
                            '如果不存在，创建
                            Dim request As Net.WebRequest = System.Net.WebRequest.Create(sUrlPic)
                            Dim resp As Net.WebResponse = request.GetResponse()
                            Dim reader As IO.Stream
                            reader = resp.GetResponseStream()
                            Dim img As Image = Image.FromStream(reader)
                            '创建文件，并复制文件到客户端
                            img.Save(sLocalCopy2)
                        End If

                        sLocalSignPng = sLocalCopy2

                        Dim sConfig As String = ""
                        Dim pageTwo As String = SZCA.getPgfFile(mDsData_01, "Natural", "Day", sConfig)
                        ' Text width is 5 per character, e.g. a 4-character mSignText gives 20.
                        Dim iSignW As Integer = mSignText.Length * 5

                        ' Personal seal is drawn at 55 by 55.
                        Dim sOneSignInfo As String = PdfSign.setSignName(sLocalCopy, pageTwo, sConfig, sLocalSignPng, mSignText, 55.0, 55.0, iSignW, 0, mSignPage)

                        signDowith = sOneSignInfo
                    End With

                Case 1
                    With ds.Tables(1).Rows(0)
                        Dim sUrlPic As String = sysParams(7) & .Item("AC_IMAGE").ToString.Replace("\", "/")
                        Dim sT As String = G_PathUserDocument & "Temp\Snap\"
                        If Not System.IO.Directory.Exists(sT) Then
                            System.IO.Directory.CreateDirectory(sT)
                        End If

                        '谁是主体
                        sSignPng = .Item("AC_IMAGE").ToString
                        Dim sLocalCopy2 As String = sT & Microsoft.VisualBasic.Right(.Item("AC_IMAGE").ToString, .Item("AC_IMAGE").ToString.Length - .Item("AC_IMAGE").ToString.LastIndexOf("\") - 1)

                        If Not IO.File.Exists(sLocalCopy2) Then
                            '如果不存在，创建
                            Dim request As Net.WebRequest = System.Net.WebRequest.Create(sUrlPic)
                            Dim resp As Net.WebResponse = request.GetResponse()
                            Dim reader As IO.Stream
                            reader = resp.GetResponseStream()
                            Dim img As Image = Image.FromStream(reader)
                            '创建文件，并复制文件到客户端
                            img.Save(sLocalCopy2)
                        End If

                        sLocalSignPng = sLocalCopy2

                        Dim sConfig As String = ""
                        Dim pageTwo As String = SZCA.getPgfFile(mDsData_01, "Organ", "Day", sConfig)
                        Dim iSignW As Integer = mSignText.Length * 5

                        ' Company seal is drawn larger, at 90 by 90.
                        Dim sOneSignInfo As String = PdfSign.setSignName(sLocalCopy, pageTwo, sConfig, sLocalSignPng, mSignText, 90.0, 90.0, iSignW, 0, mSignPage)

                        signDowith = sOneSignInfo
                    End With
                Case 2
                    With ds.Tables(0).Rows(0)
                        '个人
                        Dim sUrlPic As String = sysParams(7) & .Item("AU_IMAGE").ToString.Replace("\", "/")
                        Dim sT As String = G_PathUserDocument & "Temp\Snap\"
                        If Not System.IO.Directory.Exists(sT) Then
                            System.IO.Directory.CreateDirectory(sT)
                        End If

                        '谁是主体
                        sSignPng = .Item("AU_IMAGE").ToString
                        Dim sLocalCopy2 As String = sT & Microsoft.VisualBasic.Right(.Item("AU_IMAGE").ToString, .Item("AU_IMAGE").ToString.Length - .Item("AU_IMAGE").ToString.LastIndexOf("\") - 1)

                        If Not IO.File.Exists(sLocalCopy2) Then
                            '如果不存在，创建
                            Dim request As Net.WebRequest = System.Net.WebRequest.Create(sUrlPic)
                            Dim resp As Net.WebResponse = request.GetResponse()
                            Dim reader As IO.Stream
                            reader = resp.GetResponseStream()
                            Dim img As Image = Image.FromStream(reader)
                            '创建文件，并复制文件到客户端
                            img.Save(sLocalCopy2)
                        End If

                        ' Personal image and certificate are kept aside so the company block below
                        ' can pass both parties to one joint call.
                        Dim pPng As String = sLocalCopy2

                        Dim sConfig As String = ""
                        Dim pageTwo As String = SZCA.getPgfFile(mDsData_01, "Natural", "Day", sConfig)
                        Dim iSignW As Integer = mSignText.Length * 5

                        '企业
                        With ds.Tables(1).Rows(0)
                            Dim sUrlPic3 As String = sysParams(7) & .Item("AC_IMAGE").ToString.Replace("\", "/")
                            Dim sT3 As String = G_PathUserDocument & "Temp\Snap\"
                            If Not System.IO.Directory.Exists(sT3) Then
                                System.IO.Directory.CreateDirectory(sT3)
                            End If

                            '谁是主体
                            sSignPng = .Item("AC_IMAGE").ToString
                            Dim sLocalCopy3 As String = sT3 & Microsoft.VisualBasic.Right(.Item("AC_IMAGE").ToString, .Item("AC_IMAGE").ToString.Length - .Item("AC_IMAGE").ToString.LastIndexOf("\") - 1)

                            If Not IO.File.Exists(sLocalCopy3) Then
                                '如果不存在，创建
                                Dim request As Net.WebRequest = System.Net.WebRequest.Create(sUrlPic3)
                                Dim resp As Net.WebResponse = request.GetResponse()
                                Dim reader As IO.Stream
                                reader = resp.GetResponseStream()
                                Dim img As Image = Image.FromStream(reader)
                                '创建文件，并复制文件到客户端
                                img.Save(sLocalCopy3)
                            End If

                            Dim oPng As String = sLocalCopy3

                            Dim sConfig2 As String = ""
                            ' Separate config variable so the personal sConfig is not overwritten;
                            ' in this case sSignPng ends as the company image path.
                            Dim pageTwo2 As String = SZCA.getPgfFile(mDsData_01, "Organ", "Day", sConfig2)

                            '一起签
                            signDowith = PdfSign.setSignNameNew(sLocalCopy, pageTwo, sConfig, pPng, pageTwo2, sConfig2, oPng, mSignText, 55.0, 55.0, iSignW, 0, mSignPage)
                        End With
                    End With
            End Select
            ' Upload and record only when a signed file was produced.
            If signDowith <> "" Then
                '然后加入数据库
                Dim sFile = My.Settings.SiteNo & "\Contract\" & GetNewGUID() & ".pdf"

                ' Stored on the file server under SiteNo\Contract\<new GUID>.pdf, so every signing
                ' creates a new file name.
                DBBase.FileServer.uploadFileFromWS(sysParams, "root", sFile, signDowith, Nothing, "")

                '增加一个版本，不增加次数
                Dim bStart As Boolean = False

                ' A new file version is added unless SC_ORDER_TYPE is "2" and SC_SIGN_INDEX is not
                ' "0"; in that case only the task row is updated.
                If mDrSign.Item("SC_ORDER_TYPE").ToString = "2" Then
                    If mDrSign.Item("SC_SIGN_INDEX").ToString = "0" Then
                        bStart = True
                    End If
                Else
                    bStart = True
                End If

                Dim sSql As String = ""

                If bStart Then
                    '修改
                    sSql = "update TNB_CONTRACT_FILE set CTF_IS_USE=0 where CTF_CTID='" & Replace(mfrmDoc.mCT_ID, "'", "''") & "' and CTF_IS_USE=1"
                    ' Current active files are switched off before the new row is added, so this
                    ' path leaves one CTF_IS_USE=1 row for the contract.
                    DBBase.AppDB.getDataSet(sysParams, sSql, Nothing)

                    '增加一个
                    Dim dsI As DataSet = DBBase.AppDB.GetStruct(sysParams, "TNB_CONTRACT_FILE", "", Nothing)
                    ' New row is built from the table's own structure, so every column exists
                    ' before the values are set.
                    Dim drI As DataRow = dsI.Tables(0).NewRow
                    drI.Item("CTF_ID") = GetNewGUID()
                    drI.Item("CTF_CTID") = mfrmDoc.mCT_ID
                    drI.Item("CTF_URL") = sFile
                    drI.Item("CTF_REMARK") = "已签署"
                    drI.Item("CTF_NAME") = mfrmDoc.mCT_NAME
                    drI.Item("CTF_USER") = sysParams(1)
                    drI.Item("CTF_VERSION") = ""
                    drI.Item("CTF_IS_USE") = 1
                    drI.Item("CTF_NO") = mfrmDoc.mCT_NO

                    dsI.Tables(0).Rows.Add(drI)
                    DBBase.AppDB.AddNew(sysParams, dsI, Nothing)
                End If

                ' Marks this task signed (SC_FLAG 2), storing the uploaded file, the time and the
                ' server image path that was last chosen.
                sSql = "update TNB_SAFE_CODE set SC_FILE_SIGNED='" & Replace(sFile, "'", "''") & "',SC_FLAG=2,SC_OK_DATE=getdate(),SC_SIGNED_PNG='" & Replace(sSignPng, "'", "''") & "' where SC_ID='" & Replace(mDrSign.Item("SC_ID").ToString, "'", "''") & "'"
                DBBase.AppDB.getDataSet(sysParams, sSql, Nothing)

                '判断是否签完
                sSql = "select SC_ID from TNB_SAFE_CODE where SC_DOC_ID='" & Replace(mfrmDoc.mCT_ID, "'", "''") & "' and SC_FLAG=1"
                ' Any remaining SC_FLAG=1 task for the document means others still have to sign;
                ' with none left, the contract is marked CT_SIGN_TYPE 2.
                Dim dsSafe As DataSet = DBBase.AppDB.getDataSet(sysParams, sSql, Nothing)
                If dsSafe.Tables(0).Rows.Count = 0 Then
                    sSql = "update TNB_CONTRACT set CT_SIGN_TYPE=2,CT_SIGN_DATE=getdate() where CT_ID='" & Replace(mfrmDoc.mCT_ID, "'", "''") & "'"
                    DBBase.AppDB.getDataSet(sysParams, sSql, Nothing)
                End If

            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
            ' Error text replaces the result, so callers get a non-empty string on failure too.
            signDowith = ex.Message
        End Try
    End Function

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' All three buttons are disabled so a second signing cannot start; startSign re-enables
        ' them only when the SMS check fails.
        SimpleButton1.Enabled = False
        SimpleButton2.Enabled = False
        SimpleButton3.Enabled = False

        ' Sign type "0" is personal, "1" company and "2" both, matching the iType cases in
        ' signDowith.
        startSign("0")
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        SimpleButton1.Enabled = False
        SimpleButton2.Enabled = False
        SimpleButton3.Enabled = False

        startSign("1")
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        SimpleButton1.Enabled = False
        SimpleButton2.Enabled = False
        SimpleButton3.Enabled = False

        startSign("2")
    End Sub

    Private Sub startSign(sType As String)
        ' When the OneDay setting differs from today's yyyyMMdd text, an SMS check is required;
        ' otherwise a confirmation question is asked.
        If My.Settings.OneDay <> Format(Now(), "yyyyMMdd") Then

            Dim sms As New frmSmsCheck
            sms.ShowDialog()
            If Not sms.mBooOK Then
                SimpleButton1.Enabled = True
                SimpleButton2.Enabled = True
                SimpleButton3.Enabled = True
                Exit Sub
            End If

        Else

            ' Answering No closes the whole form without re-enabling the buttons.
            If MessageBox.Show("你确定要签署词文件吗？", "系统提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Me.Close()
                Exit Sub
            End If

        End If

        ' Document form's own sign button is disabled while signing runs.
        mfrmDoc.DocBasic1.DocSigned1.SimpleButton2.Enabled = False

        Text = "正在签署中，请稍等..."
        LayoutControlItem6.Visibility = 0

        If Not System.IO.Directory.Exists(G_PathUserDocument & "Temp\Sign\") Then
            System.IO.Directory.CreateDirectory(G_PathUserDocument & "Temp\Sign\")
        End If

        ' GUID-named temp PDF, so repeated signings never overwrite each other.
        Dim sLocalCopy As String = G_PathUserDocument & "Temp\Sign\" & GetNewGUID() & ".pdf"
        ' Type comes from the last four characters of the current file path, lowercased, e.g.
        ' "Contract.DOCX" gives "docx"; a PDF is used in place without an export.
        Dim sEnd As String = Microsoft.VisualBasic.Right(mfrmDoc.DocEdit1.SnapControl1.Tag.ToString, 4).ToLower

        If sEnd = ".doc" OrElse sEnd = "docx" Then
            mfrmDoc.DocEdit1.SnapControl1.ExportToPdf(sLocalCopy)
        ElseIf sEnd = "xlsx" OrElse sEnd = ".xls" Then
            mfrmDoc.DocEdit1.SpreadsheetControl1.ExportToPdf(sLocalCopy)
        ElseIf sEnd = ".pdf" Then
            sLocalCopy = mfrmDoc.DocEdit1.SnapControl1.Tag.ToString
        End If

        ' Background job receives the verification DataSet, the sign type in mSql and the PDF path
        ' in mKey.
        Dim mDatabaseBackDo As New DatabaseBackDo
        mDatabaseBackDo.mType = "dowith_frmRealName_01"
        mDatabaseBackDo.mObject = mDsData_01
        mDatabaseBackDo.mSql = sType
        mDatabaseBackDo.mKey = sLocalCopy
        mDatabaseBackDo.mForm = Me
        mDatabaseBackDo.startRunBGSearch()
    End Sub

    Public Sub showData(ByVal sR As String)
        ' An empty result returns at once and leaves the form open.
        If sR = "" Then
            Exit Sub
        Else
            ' Tag now points to the signed PDF, so the next startSign sees ".pdf" and signs this
            ' file directly.
            mfrmDoc.DocEdit1.SnapControl1.Tag = sR
            mfrmDoc.DocEdit1.PdfViewer1.LoadDocument(sR)
            Try
                ' Highlights the sign text in the viewer; search errors are ignored so they cannot
                ' block the refresh below.
                mfrmDoc.DocEdit1.pdfSearchText(mSignText)
            Catch ex As Exception

            End Try

            ' Refreshes the signer list and, if open, the start form.
            mfrmDoc.DocBasic1.DocSigned1.getData_01()
            If Not G_Main.mfrmStartC Is Nothing Then
                G_Main.mfrmStartC.getData_01()
            End If

        End If

        Me.Close()
    End Sub

    Private Sub PictureEdit1_DoubleClick(sender As Object, e As EventArgs) Handles PictureEdit1.DoubleClick
        ' Certificate dialog opens only after verification has loaded an image.
        If PictureEdit1.Tag IsNot Nothing Then
            Dim mCertificate As New frmCertificate
            mCertificate.ShowDialog()
        End If

    End Sub

    Private Sub PictureEdit2_DoubleClick(sender As Object, e As EventArgs) Handles PictureEdit2.DoubleClick
        ' Same rule for the company picture: only a loaded company image opens the certificate.
        If PictureEdit2.Tag IsNot Nothing Then
            Dim mCertificate As New frmCertificate
            mCertificate.ShowDialog()
        End If
    End Sub

    Private Sub PictureEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles PictureEdit1.EditValueChanged

    End Sub
End Class
