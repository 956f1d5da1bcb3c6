' Runs the login window. It picks a random background, reads the local config.xml, fetches the
' encrypted site list from the saved web service address, fills up to six site check boxes, and
' checks the user against TNB_USER before closing. On load, config is read first; Timer1 then
' fires once to start the configuration fetch, and Timer2 later reveals the login panel.
' Background requests go to DatabaseBackDo with this form attached, and the public showData,
' getConfigResult and checkUser take string or DataSet results. State is shared through
' My.Settings, the global sysParams array and G_Main, and the chosen site's record travels from
' the check box Tags into ComboBoxEdit3.Tag.
Imports System.IO
Imports System.Xml
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.BitConverter
Imports System.Web.HttpUtility
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors

Public Class frmLG
    ''' <summary>
    ''' Set True only by the exit button before closing; a close after a successful login leaves it
    ''' False, so the two outcomes can be told apart once the form is gone.
    ''' </summary>
    Public mBooExit As Boolean = False
    ''' <summary>
    ''' Order matters: the last user name is restored, local config may already start a fetch and
    ''' set My.Settings.WebService, and only then is Timer1 armed so getData runs after the form has
    ''' shown.
    ''' </summary>
    Private Sub frmLG_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.ComboBoxEdit3.Text = My.Settings.LastUser

        getLocalConfig()
        getRndBackIamge()

        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Picks one random .jpg from Apply\Login under G_StartPath as the background of both the
    ''' splash picture and the login panel; the return value is always empty.
    ''' </summary>
    Private Function getRndBackIamge() As String
        Dim mReturn As String = ""
        Try
            If Directory.Exists(G_StartPath & "Apply\Login\") = True Then
                Dim rndNo As New Random
                Dim mFiles As String() = Directory.GetFiles(G_StartPath & "Apply\Login\", "*.jpg")
                Dim sFileName As String = ""
                ' Random.Next excludes its upper bound, so iNo runs 1..Length: with 3 files it is
                ' 1, 2 or 3 and indexes mFiles(0..2). With no files it is 1, mFiles(0) throws, and
                ' the error ends in ShowError.
                Dim iNo As Integer = rndNo.Next(1, mFiles.Length + 1)
                If iNo = mFiles.Length + 1 Then
                    iNo = mFiles.Length
                End If

                sFileName = mFiles(iNo - 1)
                Dim fi As New FileInfo(sFileName)
                ' A file name with underscores carries colour names: parts 1, 2 and 3 of the full
                ' path split on "_" give the font, caption and button colours. For example
                ' ..._White_Black_Gray_1.jpg gives White, Black and Gray; fewer than four parts
                ' throws into the catch.
                If fi.Name.IndexOf("_") > -1 Then
                    Dim Strs As String() = sFileName.Split("_".ToCharArray)
                    PictureBox1.BackgroundImage = Image.FromFile(sFileName)
                    Me.TableLayoutPanel1.BackgroundImage = PictureBox1.BackgroundImage
                    Dim C_Font As Color = Color.FromName(Strs(1))
                    Dim C_Text As Color = Color.FromName(Strs(2))
                    Dim C_Back As Color = Color.FromName(Strs(3))

                    ' The font colour goes to the text of every input, check box, label and button
                    ' on the panel.
                    Me.LabelControl2.ForeColor = C_Font
                    Me.CheckEditSite1.ForeColor = C_Font
                    Me.CheckEditSite2.ForeColor = C_Font
                    Me.CheckEditSite3.ForeColor = C_Font
                    Me.CheckEditSite4.ForeColor = C_Font
                    Me.CheckEditSite5.ForeColor = C_Font
                    Me.CheckEditSite6.ForeColor = C_Font
                    Me.LabelControl1.ForeColor = C_Font
                    Me.ComboBoxEdit1.ForeColor = C_Font
                    Me.ComboBoxEdit3.ForeColor = C_Font
                    Me.TextEdit1.ForeColor = C_Font
                    Me.SimpleButton1.ForeColor = C_Font
                    Me.SimpleButton2.ForeColor = C_Font


                    ' The caption colour goes only to the three layout item captions.
                    Me.LayoutControlItem1.AppearanceItemCaption.ForeColor = C_Text
                    Me.LayoutControlItem3.AppearanceItemCaption.ForeColor = C_Text
                    Me.LayoutControlItem4.AppearanceItemCaption.ForeColor = C_Text

                    ' The back colour goes only to the two buttons.
                    Me.SimpleButton1.Appearance.BackColor = C_Back
                    Me.SimpleButton2.Appearance.BackColor = C_Back
                Else
                    PictureBox1.BackgroundImage = Image.FromFile(sFileName)
                    Me.TableLayoutPanel1.BackgroundImage = PictureBox1.BackgroundImage
                End If
            End If

        Catch ex As Exception
            ShowError(ex, "getRndBackIamge", Nothing, False)
        End Try
        Return mReturn
    End Function

    ''' <summary>
    ''' Reads config.xml under G_StartPath and applies each child of root/configs by its element
    ''' name. Unknown names are ignored, and a missing file leaves only the cleared buttons.
    ''' </summary>
    Private Sub getLocalConfig()
        Try

            Dim mFile As String = G_StartPath & "config.xml"

            ' Both buttons are blanked up front; of the two, only BarButtonItem22 can get a value
            ' later, from a help entry.
            G_Main.BarButtonItemWX.Caption = ""
            G_Main.BarButtonItemWX.Tag = ""
            G_Main.BarButtonItem22.Caption = ""
            G_Main.BarButtonItem22.Tag = ""

            If File.Exists(mFile) = True Then
                Dim xmlDoc As XmlDocument
                xmlDoc = New XmlDocument
                xmlDoc.Load(mFile)

                Dim MainFormToolStripNode As XmlNode
                ' If the file has no root/configs node this returns Nothing, and the loop throws
                ' into ShowError.
                MainFormToolStripNode = xmlDoc.SelectSingleNode("//root/configs")

                For Each node As XmlNode In MainFormToolStripNode.ChildNodes
                    Select Case node.LocalName
                        Case "softname"
                            Me.LabelControl1.Text = node.InnerText
                            Me.Text = node.InnerText
                            G_Main.Text = node.InnerText
                        Case "url"
                            ' A url entry is used only when it is not blank and no address has
                            ' been saved yet, so a saved or user-entered address wins over the
                            ' file.
                            If node.InnerText.Trim = "" Then
                            ElseIf My.Settings.WebService.Trim = "" Then
                                My.Settings.WebService = node.InnerText
                                ' MulLink keeps known addresses joined by "|"; IndexOf is a
                                ' substring test, so an address contained in an existing entry is
                                ' not added again.
                                If My.Settings.MulLink.IndexOf(node.InnerText) = -1 Then
                                    My.Settings.MulLink += "|" & node.InnerText
                                End If

                                sysParams(7) = My.Settings.WebService

                                G_Main.BarButtonItem15.Caption = My.Settings.WebService

                                Me.PictureBox2.Visible = True

                                ' The appended suffix is removed again by getConfigResult or
                                ' getMulSite once the answer is handled; disabling the box blocks
                                ' a second request meanwhile.
                                Me.ComboBoxEdit1.Text += " 正在获取配置..."
                                Me.ComboBoxEdit1.Enabled = False

                                ' DoEvents lets the busy picture and suffix paint before the
                                ' background request starts.
                                Application.DoEvents()

                                ' Because this sets WebService, the later Timer1 tick also finds a
                                ' saved address and starts its own getDatabaseConnetStringIni
                                ' request.
                                Dim mBasDo As New DatabaseBackDo
                                mBasDo.mType = "getDatabaseConnetString"
                                mBasDo.mForm = Me
                                mBasDo.startRunBGSearch()
                            End If
                        Case "site"
                            G_Main.BarButtonItem16.Caption = node.InnerText
                        Case "lnk"
                            ' The shortcut is rebuilt only when the configured value is non-empty
                            ' and differs from the stored one, so repeated starts do not recreate
                            ' it.
                            If node.InnerText <> "" AndAlso My.Settings.MyLnk <> node.InnerText Then
                                My.Settings.MyLnk = node.InnerText
                                G_Main.createLnk("")
                            End If
                        Case "weixin"
                        Case "help"
                            Dim mV As String = node.InnerText
                            ' A help value is caption|tag: "Manual|manual.pdf" gives caption
                            ' Manual and tag manual.pdf. Without "|" both stay blank.
                            If mV.Contains("|") Then
                                G_Main.BarButtonItem22.Caption = mV.Split("|".ToCharArray)(0)
                                G_Main.BarButtonItem22.Tag = mV.Split("|".ToCharArray)(1)
                            End If
                    End Select
                Next
            End If

        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Timer1 is one-shot: it switches itself off, arms Timer2 to reveal the login panel later, and
    ''' starts the configuration request.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Me.Timer1.Enabled = False
        Me.Timer2.Enabled = True
        getData()
    End Sub

    ''' <summary>
    ''' With a saved address, shows it in ComboBoxEdit1 and starts the getDatabaseConnetStringIni
    ''' request. Without one, hides the splash and shows the panel so an address can be typed.
    ''' Always returns an empty string.
    ''' </summary>
    Private Function getData() As String
        Dim mR As String = ""
        Try
            If My.Settings.WebService.Trim <> "" Then
                Me.ComboBoxEdit1.Text = My.Settings.WebService
                sysParams(7) = My.Settings.WebService
                Me.PictureBox2.Visible = True

                Me.ComboBoxEdit1.Text += " 正在获取配置..."
                Me.ComboBoxEdit1.Enabled = False
                Application.DoEvents()
                Dim mBasDo As New DatabaseBackDo
                mBasDo.mType = "getDatabaseConnetStringIni"
                mBasDo.mForm = Me
                mBasDo.startRunBGSearch()
            Else
                Me.PictureBox1.Visible = False
                Me.TableLayoutPanel1.Visible = True
            End If

        Catch ex As Exception
            ShowError(ex, "", Me, False)
        End Try
        Return mR
    End Function

    ''' <summary>
    ''' Applies the configuration answer through getConfigResult, then builds the connection string
    ''' in sysParams(2) from whichever site check box is selected.
    ''' </summary>
    Public Sub showData(ByVal sR As String)
        Try
            getConfigResult(sR)

            ' Each checked box overwrites mStr, so when several are checked the highest-numbered
            ' one wins; with none checked mStr stays empty.
            Dim mStr As String = ""
            If Me.CheckEditSite1.Checked Then
                mStr = Me.CheckEditSite1.Tag.ToString
            End If
            If Me.CheckEditSite2.Checked Then
                mStr = Me.CheckEditSite2.Tag.ToString
            End If
            If Me.CheckEditSite3.Checked Then
                mStr = Me.CheckEditSite3.Tag.ToString
            End If
            If Me.CheckEditSite4.Checked Then
                mStr = Me.CheckEditSite4.Tag.ToString
            End If
            If Me.CheckEditSite5.Checked Then
                mStr = Me.CheckEditSite5.Tag.ToString
            End If
            If Me.CheckEditSite6.Checked Then
                mStr = Me.CheckEditSite6.Tag.ToString
            End If

            Me.ComboBoxEdit3.Tag = mStr

            sysParams(7) = My.Settings.WebService
            ' sysParams(3) is blanked here and set to G_StartPath only after a successful login in
            ' checkUser.
            sysParams(3) = ""
            ' The part of the Tag before the first "|" is split on ";" and needs at least four
            ' pieces: "A;B;C;D|..." becomes "A;Enlist=False;B;C;D", and any fifth piece is
            ' dropped. An empty mStr makes Strs2(1) throw; the empty catch absorbs it and
            ' sysParams(2) keeps its old value.
            Dim Strs2 As String() = mStr.Split("|".ToCharArray)(0).Split(";".ToCharArray)
            sysParams(2) = Strs2(0).Trim & ";Enlist=False;" & Strs2(1).Trim.Trim & ";" & Strs2(2).Trim & ";" & Strs2(3).Trim
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' An answer containing error:| restores the address box and shows the rest of the text as its
    ''' error. Any other answer is stored in MuSitelLink and, when its decrypted form contains ★,
    ''' expanded into site check boxes.
    ''' </summary>
    Public Sub getConfigResult(sResult As String)
        Try
            If sResult.IndexOf("error:|") > -1 Then
                Me.TableLayoutPanel1.Visible = True
                Me.MarqueeProgressBarControl1.Visible = False
                Me.PictureBox1.Visible = False
                ComboBoxEdit1.Text = ComboBoxEdit1.Text.Replace(" 正在获取配置...", "")
                Me.ComboBoxEdit1.Enabled = True
                Me.PictureBox2.Visible = False
                Me.DxErrorProvider1.SetError(Me.ComboBoxEdit1, sResult.Replace("error:|", ""))
                ' Exit Sub leaves before the Save at the end, so an error answer is not persisted
                ' here.
                Exit Sub
            Else
                My.Settings.MuSitelLink = sResult

                Dim uResult As String = DecryptContent(My.Settings.MuSitelLink, "<CONFIG_KEY>")
                If uResult.IndexOf("★") > -1 Then
                    getMulSite()
                End If
            End If
        Catch ex As Exception

        End Try
        ' The empty catch means this also runs after a decryption failure, so the stored answer is
        ' saved either way.
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Decrypts the stored site list and fills up to six site check boxes, one per ★-separated
    ''' record; records after the sixth are ignored.
    ''' </summary>
    Private Sub getMulSite()
        Try
            Me.TableLayoutPanel1.Visible = True
            Application.DoEvents()
            Dim sContent As String = DecryptContent(My.Settings.MuSitelLink, "<CONFIG_KEY>")
            Dim sR As String = sContent
            ' A second decryption with an empty key is tried. Its result replaces the first only
            ' if it is at least 50 characters and contains none of the listed failure texts, so a
            ' list encrypted once or twice both load.
            sR = DecryptContent(sR, "")
            If sR.IndexOf("不正确") > -1 _
             Or sR.ToLower.IndexOf(" not in ") > -1 _
             Or sR.ToLower.IndexOf("不正確") > -1 _
             Or sR.Length < 50 Then
            Else
                sContent = sR
            End If
            If sContent.IndexOf("★") > -1 Then
                ' All six boxes are hidden first, so boxes beyond the number of records stay
                ' hidden.
                Me.CheckEditSite1.Visible = False
                Me.CheckEditSite2.Visible = False
                Me.CheckEditSite3.Visible = False
                Me.CheckEditSite4.Visible = False
                Me.CheckEditSite5.Visible = False
                Me.CheckEditSite6.Visible = False

                Dim i As Integer = 0
                Dim mCla As String() = sContent.Split("★".ToCharArray)
                For Each s1 As String In mCla
                    If s1.Trim <> "" Then
                        ' Each record is conn|version|name;all;siteNo;product. For "A;B;C;D|3|Head
                        ' Office;X;01;P" the box reads Head Office, and it is checked when
                        ' My.Settings.SiteNo is 01. Missing parts throw into the message box
                        ' catch.
                        Dim sstr As String() = s1.Split("|".ToCharArray)
                        Dim sStr1 As String() = sstr(2).Split(";".ToCharArray)
                        ' i counts only non-blank records, so empty pieces from a leading or
                        ' doubled ★ do not use up a box.
                        i = i + 1
                        Select Case i
                            Case 1
                                Me.CheckEditSite1.Text = sStr1(0)
                                Me.CheckEditSite1.ToolTip = "请选择账套：" & sStr1(2)
                                Me.CheckEditSite1.Visible = True
                                If My.Settings.SiteNo = sStr1(2) Then
                                    Me.CheckEditSite1.Checked = True
                                End If
                                ' The whole record goes into Tag; showData, the login click and
                                ' checkUser split it again later.
                                Me.CheckEditSite1.Tag = s1
                                ' The first site is checked unconditionally after its Tag is set,
                                ' whatever SiteNo matched.
                                Me.CheckEditSite1.Checked = True
                            Case 2
                                Me.CheckEditSite2.Text = sStr1(0)
                                Me.CheckEditSite2.ToolTip = "请选择账套：" & sStr1(2)
                                Me.CheckEditSite2.Visible = True
                                If My.Settings.SiteNo = sStr1(2) Then
                                    Me.CheckEditSite2.Checked = True
                                End If
                                Me.CheckEditSite2.Tag = s1
                            Case 3
                                Me.CheckEditSite3.Text = sStr1(0)
                                Me.CheckEditSite3.ToolTip = "请选择账套：" & sStr1(2)
                                Me.CheckEditSite3.Visible = True
                                If My.Settings.SiteNo = sStr1(2) Then
                                    Me.CheckEditSite3.Checked = True
                                End If
                                Me.CheckEditSite3.Tag = s1
                            Case 4
                                Me.CheckEditSite4.Text = sStr1(0)
                                Me.CheckEditSite4.ToolTip = "请选择账套：" & sStr1(2)
                                Me.CheckEditSite4.Visible = True
                                If My.Settings.SiteNo = sStr1(2) Then
                                    Me.CheckEditSite4.Checked = True
                                End If
                                Me.CheckEditSite4.Tag = s1
                            Case 5
                                Me.CheckEditSite5.Text = sStr1(0)
                                Me.CheckEditSite5.ToolTip = "请选择账套：" & sStr1(2)
                                Me.CheckEditSite5.Visible = True
                                If My.Settings.SiteNo = sStr1(2) Then
                                    Me.CheckEditSite5.Checked = True
                                End If
                                Me.CheckEditSite5.Tag = s1
                            Case 6
                                Me.CheckEditSite6.Text = sStr1(0)
                                Me.CheckEditSite6.ToolTip = "请选择账套：" & sStr1(2)
                                Me.CheckEditSite6.Visible = True
                                If My.Settings.SiteNo = sStr1(2) Then
                                    Me.CheckEditSite6.Checked = True
                                End If
                                Me.CheckEditSite6.Tag = s1

                        End Select
                    End If
                Next
                ' The address box is restored only on this path, after a site list was found.
                Me.PictureBox2.Visible = False
                ComboBoxEdit1.Text = ComboBoxEdit1.Text.Replace(" 正在获取配置...", "")
                Me.ComboBoxEdit1.Enabled = True
            End If
        Catch ex As Exception
            MsgBox("多公司配置信息出错,请重新配置 web service 下载 webconfig 里正确信息！", MsgBoxStyle.Information, "系统提示")
        End Try
        ' Runs on every path, including after the message box, so the splash and progress bar are
        ' always hidden at the end.
        Me.MarqueeProgressBarControl1.Visible = False
        Me.PictureBox1.Visible = False
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Takes the typed address, normalises it, records it in MulLink and starts a fresh
    ''' getDatabaseConnetString request.
    ''' </summary>
    Private Sub ComboBoxEdit1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ComboBoxEdit1.ButtonClick
        Try

            ' G_WS is reset to Nothing before the address changes.
            G_WS = Nothing

            If ValidationData.ValidateEmpty(Me.DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, ComboBoxEdit1, Me.ComboBoxEdit1.Text.Trim, True) = False Then
                Exit Sub
            End If

            If Me.ComboBoxEdit1.Text.ToLower.IndexOf("http") = -1 Then
                Me.DxErrorProvider1.SetError(Me.ComboBoxEdit1, "云端地址必须为 http 开始！")
            End If

            ' A trailing "/" is added and a full-width bracket is turned into "(", so a bracketed
            ' label after the address can be cut off below.
            If Microsoft.VisualBasic.Right(Me.ComboBoxEdit1.Text.Trim, 1) <> "/" Then
                Me.ComboBoxEdit1.Text = Me.ComboBoxEdit1.Text.Trim & "/"
            End If

            ComboBoxEdit1.Text = Replace(ComboBoxEdit1.Text, "（", "(")

            If My.Settings.MulLink.IndexOf(Me.ComboBoxEdit1.Text.Trim) = -1 Then
                My.Settings.MulLink += "|" & Me.ComboBoxEdit1.Text.Trim
            End If

            Dim mLink As String = ""
            ' Everything from the first "(" is a label: X/(Test) is kept as X/(Test)/ in MulLink,
            ' but X/ becomes sysParams(7) and My.Settings.WebService.
            If Me.ComboBoxEdit1.Text.Trim.IndexOf("(") > -1 Then
                mLink = Microsoft.VisualBasic.Left(Me.ComboBoxEdit1.Text.Trim, Me.ComboBoxEdit1.Text.Trim.IndexOf("("))
            Else
                mLink = Me.ComboBoxEdit1.Text.Trim
            End If


            sysParams(7) = mLink
            My.Settings.WebService = sysParams(7)

            G_Main.BarButtonItem15.Caption = My.Settings.WebService

            Me.PictureBox2.Visible = True

            Me.ComboBoxEdit1.Text += " 正在获取配置..."
            Me.ComboBoxEdit1.Enabled = False

            Application.DoEvents()

            Dim mBasDo As New DatabaseBackDo
            mBasDo.mType = "getDatabaseConnetString"
            mBasDo.mForm = Me
            mBasDo.startRunBGSearch()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter in the address box runs the same path as its button; that handler ignores its
    ''' arguments, so Nothing is passed.
    ''' </summary>
    Private Sub ComboBoxEdit1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBoxEdit1.KeyPress
        Try
            If e.KeyChar = Chr(13) Then
                ComboBoxEdit1_ButtonClick(Nothing, Nothing)
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub ComboBoxSite_EditValueChanged(sender As System.Object, e As System.EventArgs)
        Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Login: validates the user name and takes the selected site's record. It builds sysParams(2)
    ''' the same way as showData, then queries TNB_USER in the background as type
    ''' single_sql_frmLG_01.
    ''' </summary>
    Private Sub SimpleButton1_Click_1(sender As System.Object, e As System.EventArgs) Handles SimpleButton1.Click
        Try
            If ValidationData.ValidateEmpty(Me.DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, Me.ComboBoxEdit3, Me.ComboBoxEdit3.Text.Trim, True) = False Then
                Exit Sub
            End If

            ' The button stays disabled with PictureBox3 showing until checkUser re-enables it
            ' after a failed login.
            Me.SimpleButton1.Enabled = False
            Me.PictureBox3.Visible = True

            Dim mStr As String = ""
            If Me.CheckEditSite1.Checked Then
                mStr = Me.CheckEditSite1.Tag.ToString
            End If
            If Me.CheckEditSite2.Checked Then
                mStr = Me.CheckEditSite2.Tag.ToString
            End If
            If Me.CheckEditSite3.Checked Then
                mStr = Me.CheckEditSite3.Tag.ToString
            End If
            If Me.CheckEditSite4.Checked Then
                mStr = Me.CheckEditSite4.Tag.ToString
            End If
            If Me.CheckEditSite5.Checked Then
                mStr = Me.CheckEditSite5.Tag.ToString
            End If
            If Me.CheckEditSite6.Checked Then
                mStr = Me.CheckEditSite6.Tag.ToString
            End If

            Me.ComboBoxEdit3.Tag = mStr

            sysParams(7) = My.Settings.WebService
            sysParams(3) = ""
            Dim Strs2 As String() = mStr.Split("|".ToCharArray)(0).Split(";".ToCharArray)
            sysParams(2) = Strs2(0).Trim & ";Enlist=False;" & Strs2(1).Trim.Trim & ";" & Strs2(2).Trim & ";" & Strs2(3).Trim

            Dim mSql As String = ""
            ' The password is compared by its MD5 hash in the hex form FormsAuthentication
            ' produces, so USER_PWD must hold hashes in that same form.
            Dim hashCode As String = System.Web.Security.FormsAuthentication.HashPasswordForStoringInConfigFile(Me.TextEdit1.Text.Trim, "MD5")
            ' Doubling single quotes keeps a quote in the typed name from ending the SQL literal.
            ' The same text may match either USER_NAME or USER_CODE, and only rows with
            ' USER_ACTIVE = 'Y' count.
            Dim sUser As String = Me.ComboBoxEdit3.Text.Trim.Replace("'", "''")
            mSql = "SELECT * FROM TNB_USER WHERE USER_PWD = '" & hashCode & "' and USER_ACTIVE='Y' AND (USER_NAME = '" & sUser & "' " & _
                                          "or USER_CODE='" & sUser & "')"

            Dim mDo As New DatabaseBackDo
            mDo.mForm = Me
            mDo.mSql = mSql
            mDo.mKey = Me.ComboBoxEdit3.Text.Trim
            mDo.mType = "single_sql_frmLG_01"
            mDo.startRunBGSearch()
        Catch ex As Exception
            ShowError(ex, "", Me, False)
        End Try
    End Sub

    ''' <summary>
    ''' With a matching row, fills sysParams, the user globals and the site settings, starts
    ''' G_Main.Timer1 and closes the form. With no row or no table, shows an error and re-enables
    ''' login.
    ''' </summary>
    Public Sub checkUser(ds As DataSet, sName As String)
        Try
            ' The DataSet is handed to G_Main before any check, even when it has no rows.
            G_Main.M_Ds_User = ds

            If ds.Tables.Count > 0 Then
                If ds.Tables(0).Rows.Count > 0 Then


                    Application.DoEvents()
                    Dim mR As DataRow = ds.Tables(0).Rows(0)

                    My.Settings.LastUser = Me.ComboBoxEdit3.Text.Trim

                    ' sysParams slots: 1 is the user id, 0 the user site, 5 and 9 further user
                    ' columns, and 3 the start path. A USER_ID of admin in any letter case turns
                    ' on the root flags.
                    sysParams(1) = mR("USER_ID").ToString
                    If sysParams(1).ToLower = "admin" Then
                        G_USER_TYPE = "root"
                        G_USER_ADMIN = True
                        G_ADMIN = True
                    End If
                    sysParams(0) = mR("USER_SITE").ToString
                    sysParams(5) = mR("USER_HS_SYSTEM").ToString
                    sysParams(9) = mR("USER_CA_USER").ToString
                    sysParams(3) = G_StartPath

                    ' Language: site check box 2 checked gives GB; anything else gives EN.
                    If CheckEditSite2.Checked Then
                        sysParams(4) = "GB"
                    Else
                        sysParams(4) = "EN"
                    End If

                    G_USER_NAME = mR("USER_NAME").ToString
                    G_USER_CODE = mR("USER_CODE").ToString
                    G_USER_WX = mR("USER_EMP_CODE").ToString
                    ' Exact, case-sensitive comparison: a name typed as stored gives login type
                    ' name; anything else, including the code, gives code.
                    If sName = G_USER_NAME Then
                        G_USER_LOGIN = "name"
                    Else
                        G_USER_LOGIN = "code"
                    End If

                    ' Tag part 1 is the version. Part 2 holds name;all;siteNo;product, saved to
                    ' Site, SiteAll, SiteNo and SiteProduct; SiteNo is what getMulSite uses to
                    ' pre-check a site next time.
                    G_Version = Me.ComboBoxEdit3.Tag.ToString.Split("|".ToCharArray)(1)


                    Dim mStr As String() = Me.ComboBoxEdit3.Tag.ToString.Split("|".ToCharArray)(2).Split(";".ToCharArray)
                    My.Settings.Site = mStr(0)
                    My.Settings.SiteNo = mStr(2)
                    My.Settings.SiteProduct = mStr(3)
                    My.Settings.SiteAll = mStr(1)

                    G_Main.BarStaticItemSite.Caption = My.Settings.Site
                    G_Main.Timer1.Enabled = True

                    ' Settings are saved before Close so LastUser and the chosen site are kept for
                    ' the next start.
                    My.Settings.Save()
                    Me.Close()
                Else
                    Me.DxErrorProvider1.SetError(TextEdit1, "没有这个用户，或者密码不正确，请更换用户再试！")
                    Me.SimpleButton1.Enabled = True
                    Me.PictureBox3.Visible = False
                End If
            Else
                ' A DataSet with no table is reported as a connection problem rather than a wrong
                ' password.
                Me.DxErrorProvider1.SetError(TextEdit1, "数据库链接有误，请联系管理员！")
                Me.SimpleButton1.Enabled = True
                Me.PictureBox3.Visible = False
            End If
        Catch ex As Exception
            ' Exceptions, such as a missing column or a Tag with too few "|" parts, are shown on
            ' the address box.
            Me.DxErrorProvider1.SetError(Me.ComboBoxEdit1, ex.Message)
        End Try
    End Sub

    Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1.Click

    End Sub

    ''' <summary>
    ''' Double-clicking the splash skips straight to the login panel.
    ''' </summary>
    Private Sub PictureBox1_DoubleClick(sender As Object, e As System.EventArgs) Handles PictureBox1.DoubleClick
        Me.PictureBox1.Visible = False
        Me.TableLayoutPanel1.Visible = True
    End Sub

    ''' <summary>
    ''' Exit marks mBooExit before closing, unlike the other ways the form closes.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton2.Click
        Try
            mBooExit = True
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs on MouseMove. The first time, it saves the box's colour in PictureBox1.Tag; it then
    ''' makes the box editable with black text while the mouse is over it.
    ''' </summary>
    Private Sub ComboBoxEdit3_GotFocus(sender As Object, e As System.EventArgs) Handles ComboBoxEdit3.MouseMove
        If PictureBox1.Tag Is Nothing Then
            PictureBox1.Tag = Me.ComboBoxEdit3.ForeColor
        End If
        Me.ComboBoxEdit3.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.ComboBoxEdit3.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Runs on MouseLeave: locks the editor again and restores the colour saved in PictureBox1.Tag.
    ''' </summary>
    Private Sub ComboBoxEdit3_LostFocus(sender As Object, e As System.EventArgs) Handles ComboBoxEdit3.MouseLeave
        Try
            Me.ComboBoxEdit3.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
            Me.ComboBoxEdit3.ForeColor = PictureBox1.Tag
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Same hover scheme for the password box, with its original colour kept in its own Tag.
    ''' </summary>
    Private Sub TextEdit1_GotFocus(sender As Object, e As System.EventArgs) Handles TextEdit1.MouseMove
        If TextEdit1.Tag Is Nothing Then
            TextEdit1.Tag = Me.TextEdit1.ForeColor
        End If
        Me.TextEdit1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.TextEdit1.ForeColor = Color.Black
    End Sub

    Private Sub TextEdit1_LostFocus(sender As Object, e As System.EventArgs) Handles TextEdit1.MouseLeave
        Me.TextEdit1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.TextEdit1.ForeColor = TextEdit1.Tag
    End Sub

    ''' <summary>
    ''' One-shot reveal of the login panel after Timer1's tick, whether or not the configuration
    ''' answer has arrived.
    ''' </summary>
    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs) Handles Timer2.Tick
        Me.Timer2.Enabled = False
        Me.TableLayoutPanel1.Visible = True
        Me.MarqueeProgressBarControl1.Visible = False
        Me.PictureBox1.Visible = False
    End Sub

    Private Sub ComboBoxEdit3_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxEdit3.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Enter in the user box makes the password box editable and focuses it; without this, the
    ''' hover handlers would leave it locked.
    ''' </summary>
    Private Sub ComboBoxEdit3_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBoxEdit3.KeyPress
        Try
            If e.KeyChar = Chr(13) Then

                Me.TextEdit1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
                Me.TextEdit1.ForeColor = Color.Black
                Me.TextEdit1.Focus()

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextEdit1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles TextEdit1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Enter in the password box runs the login click.
    ''' </summary>
    Private Sub TextEdit1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextEdit1.KeyPress
        Try
            If e.KeyChar = Chr(13) Then
                SimpleButton1_Click_1(Nothing, Nothing)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TableLayoutPanel1_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles TableLayoutPanel1.Paint

    End Sub

    ''' <summary>
    ''' Double-clicking the panel picks another random background; colours change only if the new
    ''' file name carries them.
    ''' </summary>
    Private Sub TableLayoutPanel1_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TableLayoutPanel1.MouseDoubleClick
        getRndBackIamge()
    End Sub

    Private Sub ComboBoxEdit1_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxEdit1.EditValueChanged

    End Sub

    ''' <summary>
    ''' Opens the address dialog. A non-empty mBooOK string is taken as the new address and sent
    ''' through the button path.
    ''' </summary>
    Private Sub ComboBoxEdit1_Click(sender As Object, e As System.EventArgs) Handles ComboBoxEdit1.Click
        Dim mFrm As New frmWebservice
        mFrm.ShowDialog()
        If mFrm.mBooOK <> "" Then
            ComboBoxEdit1.Text = mFrm.mBooOK

            ComboBoxEdit1_ButtonClick(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Copies the registration dialog's TextEdit1 text into the password box when the dialog
    ''' returns mBooOK True.
    ''' </summary>
    Private Sub LabelControl2_Click(sender As System.Object, e As System.EventArgs)
        Dim mFrm As New frmUserReg
        mFrm.ShowDialog()
        If mFrm.mBooOK = True Then
            Me.TextEdit1.Text = mFrm.TextEdit1.Text.Trim
        End If
    End Sub

    ''' <summary>
    ''' Opens the registration dialog; its result is not read here.
    ''' </summary>
    Private Sub HyperlinkLabelControl1_Click(sender As System.Object, e As System.EventArgs) Handles HyperlinkLabelControl1.Click
        Dim mFrm As New frmUserReg
        mFrm.ShowDialog()
    End Sub
End Class
