' Runs the login window: it picks a random background, reads config.xml into main-window captions
' and user settings, then contacts a cloud web-service address through DatabaseBackDo background
' jobs that receive this form as mForm. A connection result string is decrypted and split on ★
' into site records, and the last non-blank record is kept in CheckEditSite1.Tag. The login button
' turns that record's first field into the connection string in sysParams(2), queries TNB_USER,
' and checkUser copies the matching row into sysParams, global user fields and My.Settings before
' closing. The site record must be in CheckEditSite1.Tag before the login button or showData runs,
' because both read it unguarded.
Imports GALRETIX.CustomClass
Imports GALRETIX.FunctionClass

Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports GALRETIX.modBas
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.IO


Imports System.Xml
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.XtraLayout.Utils
Imports System.Web.Security
Imports EvDataGrid

Public Class frmLoginSass
    ''' <summary>
    ''' Set only in SimpleButton2_Click, so it is True only when the form was closed through that
    ''' button.
    ''' </summary>
    Public mBooExit As Boolean = False
    ''' <summary>
    ''' Runs in a fixed order: restore the last user name, load config.xml (which may already start
    ''' a cloud connection), pick a background, then start Timer1 so getData runs only after the
    ''' form has been shown.
    ''' </summary>
    Private Sub frmLG_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ComboBoxEdit3.Text = My.Settings.LastUser

        Select Case G_SoftType
            Case "velmeria"

            Case Else

        End Select

        getLocalConfig()

        getRndBackIamge()
        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Always returns an empty string; the real results are the background image and, for suitably
    ''' named files, the control colours.
    ''' </summary>
    Private Function getRndBackIamge() As String
        Dim sR As String = ""
        Try

            If Directory.Exists(G_StartPath & "Apply\Login\") Then
                Dim bizRandom As Random = New Random '创建随机类对象bizRandom
                Dim s() As String = Directory.GetFiles(G_StartPath & "Apply\Login\", "*.jpg")
                ' Random.Next excludes its upper bound, so this yields 1 to the file count and
                ' sNum - 1 is a valid index. With no jpg files it yields 1, s(0) throws, and
                ' ShowError reports it.
                Dim sNum = bizRandom.Next(1, s.Length + 1)
                If sNum = s.Length + 1 Then
                    sNum = s.Length
                End If
                Dim filepath As String = s(sNum - 1)
                Dim fs As New FileInfo(filepath)

                ' A file name with underscores carries colours. The full path is split on "_", and
                ' pieces 1, 2 and 3 become colour names; for example, "a_White_Gray_Blue_.jpg" in
                ' a folder whose path has no underscore gives text White, captions Gray and button
                ' backs Blue. Fewer than four pieces throws at sList(3) after the image is already
                ' set.
                If fs.Name.IndexOf("_") > -1 Then

                    Dim sList() = filepath.Split("_".ToCharArray)

                    PictureBox1.BackgroundImage = Bitmap.FromFile(filepath.Replace("\", IO.Path.DirectorySeparatorChar))
                    ' The panel shares the same image object as the picture box instead of loading
                    ' the file a second time.
                    TableLayoutPanel1.BackgroundImage = PictureBox1.BackgroundImage

                    Dim sc1 As Color = Color.FromName(sList(1))
                    Dim sc2 As Color = Color.FromName(sList(2))
                    Dim sc3 As Color = Color.FromName(sList(3))

                    Me.CheckEditSite1.ForeColor = sc1
                    Me.CheckEditSite2.ForeColor = sc1
                    Me.LabelControl1.ForeColor = sc1
                    Me.ComboBoxEdit1.ForeColor = sc1
                    Me.ComboBoxEdit3.ForeColor = sc1



                    Me.TextEdit1.ForeColor = sc1
                    Me.SimpleButton1.ForeColor = sc1
                    Me.SimpleButton2.ForeColor = sc1
                    Me.SimpleButton3.ForeColor = sc1


                    Me.LayoutControlItem1.AppearanceItemCaption.ForeColor = sc2
                    Me.LayoutControlItem3.AppearanceItemCaption.ForeColor = sc2
                    Me.LayoutControlItem4.AppearanceItemCaption.ForeColor = sc2


                    Me.SimpleButton1.Appearance.BackColor = sc3
                    Me.SimpleButton2.Appearance.BackColor = sc3
                    Me.SimpleButton3.Appearance.BackColor = sc3


                Else
                    PictureBox1.BackgroundImage = Bitmap.FromFile(filepath.Replace("\", IO.Path.DirectorySeparatorChar))
                    TableLayoutPanel1.BackgroundImage = PictureBox1.BackgroundImage
                End If

            End If

        Catch ex As Exception
            ShowError(ex, "getRndBackIamge", Nothing, False)
        End Try

        Return sR
    End Function
    ''' <summary>
    ''' Both menu items are blanked first, so they stay empty when config.xml is missing, has no
    ''' help entry, or fails partway. A missing root/configs node makes ChildNodes throw, and the
    ''' catch reports it.
    ''' </summary>
    Private Sub getLocalConfig()
        Try
            Dim fp As String = modBas.G_StartPath & "config.xml"
            G_Main.BarButtonItemWX.Caption = ""
            G_Main.BarButtonItemWX.Tag = ""
            G_Main.BarButtonItem22.Caption = ""
            G_Main.BarButtonItem22.Tag = ""
            If File.Exists(fp) = True Then
                Dim xmlDoc As XmlDocument = New XmlDocument
                xmlDoc.Load(fp)
                Dim xmlNode6 As XmlNode = xmlDoc.SelectSingleNode("//root/configs")
                For Each xn1 As XmlNode In xmlNode6.ChildNodes
                    Select Case xn1.LocalName
                        Case "softname" : Me.LabelControl1.Text = xn1.InnerText : Me.Text = xn1.InnerText : modBas.G_Main.Text = xn1.InnerText
                        ' Used only while no web service is saved yet. It seeds the setting, adds
                        ' the address to the pipe-separated MulLink list, and starts the same
                        ' background connection job as the address box.
                        Case "url"
                            If xn1.InnerText.Trim <> "" Then
                                If My.Settings.WebService.Trim = "" Then
                                    My.Settings.WebService = xn1.InnerText
                                    ' IndexOf is a substring test, so an address already contained
                                    ' in a longer saved entry counts as present and is not
                                    ' appended.
                                    If My.Settings.MulLink.IndexOf(xn1.InnerText) = -1 Then
                                        My.Settings.MulLink &= "|" & xn1.InnerText
                                    End If
                                    sysParams(7) = My.Settings.WebService
                                    G_Main.BarButtonItem15.Caption = My.Settings.WebService
                                    Me.PictureBox2.Visible = True
                                    ComboBoxEdit1.Text &= " 正在连接到云端..."
                                    Me.ComboBoxEdit1.Enabled = False
                                    Application.DoEvents()
                                    Dim dbb = New DatabaseBackDo
                                    dbb.mType = "getDatabaseConnetString"
                                    dbb.mForm = Me
                                    dbb.startRunBGSearch()
                                End If
                            End If
                        Case "site" : modBas.G_Main.BarButtonItem16.Caption = xn1.InnerText
                        ' createLnk runs only when the value differs from the saved MyLnk, so each
                        ' new value triggers it once.
                        Case "lnk"
                            If xn1.InnerText <> "" Then
                                If My.Settings.MyLnk <> xn1.InnerText Then
                                    My.Settings.MyLnk = xn1.InnerText
                                    G_Main.createLnk("")
                                End If
                            End If
                        Case "weixin"

                        ' Expects "caption|tag"; for example, "Manual|manual.pdf" sets caption
                        ' "Manual" and tag "manual.pdf". Text without a pipe leaves both blank
                        ' from the reset above.
                        Case "help"
                            Dim sList = xn1.InnerText

                            If sList.Contains("|") Then
                                G_Main.BarButtonItem22.Caption = sList.Split("|".ToCharArray)(0)
                                G_Main.BarButtonItem22.Tag = sList.Split("|".ToCharArray)(1)

                            End If
                    End Select
                Next


            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs)

        Me.Close()


    End Sub


    ''' <summary>
    ''' One-shot timer: it disables itself and arms Timer2, which later reveals the login panel and
    ''' hides the progress panel whatever the connection outcome.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Timer2.Enabled = True
        getData()
    End Sub
    ''' <summary>
    ''' With a saved address, it shows the address with the connecting suffix and locks the box;
    ''' DoEvents repaints before the background "Ini" job starts. With no address it shows the panel
    ''' at once so the user can enter one. Always returns "".
    ''' </summary>
    Private Function getData() As String
        Dim sR As String = ""
        Try


            If My.Settings.WebService.Trim <> "" Then
                Me.ComboBoxEdit1.Text = My.Settings.WebService
                sysParams(7) = My.Settings.WebService
                Me.PictureBox2.Visible = True
                ComboBoxEdit1.Text &= " 正在连接到云端..."
                Me.ComboBoxEdit1.Enabled = False
                Application.DoEvents()
                Dim dbb = New DatabaseBackDo
                dbb.mType = "getDatabaseConnetStringIni"
                dbb.mForm = Me
                dbb.startRunBGSearch()
            Else
                Me.PictureBox1.Visible = False
                TableLayoutPanel1.Visible = True
            End If

        Catch ex As Exception
            ShowError(ex, "", Me, False)
        End Try
        Return sR
    End Function

    ''' <summary>
    ''' Parses the result, then builds the same connection string as the login button. Any
    ''' exception, such as a Nothing Tag after an error result, is swallowed silently.
    ''' </summary>
    Public Sub showData(sR As String)
        Try
            getConfigResult(sR)
            Dim sList As String = ""
            sList = CheckEditSite1.Tag.ToString
            Me.ComboBoxEdit3.Tag = sList
            sysParams(7) = My.Settings.WebService
            sysParams(3) = ""
            ' The first "|" field of the site record is ";"-separated. For example, "Data
            ' Source=x;Initial Catalog=y;User ID=u;Password=p|..." becomes "Data
            ' Source=x;Enlist=False;Initial Catalog=y;User ID=u;Password=p"; fewer than four parts
            ' throws.
            Dim s1() = sList.Split("|".ToCharArray)(0).Split(";".ToCharArray)
            sysParams(2) = s1(0).Trim & ";Enlist=False;" & s1(1).Trim.Trim() & ";" & s1(2).Trim & ";" & s1(3).Trim
        Catch ex As Exception

        End Try
    End Sub
    Public Sub getConfigResult(sResult As String)
        Try
            ' Any occurrence of "error:|" counts as failure. The UI is reset and the clickable
            ' retry label appears, and clicking it reruns getData. Exit Sub leaves before
            ' My.Settings.Save, so nothing is saved on this path.
            If sResult.IndexOf("error:|") > -1 Then
                TableLayoutPanel1.Visible = True
                Me.ProgressPanel1.Visible = False
                Me.PictureBox1.Visible = False
                Me.ComboBoxEdit1.Text = Me.ComboBoxEdit1.Text.Replace(" 正在连接到云端...", "")
                Me.ComboBoxEdit1.Enabled = True
                Me.PictureBox2.Visible = False

                Me.LayoutControlItem1.Visibility = LayoutVisibility.Never
                Me.LabelControl2.Text = "网路好像有点问题，点击我再次尝试！"
                Me.LabelControl2.Visible = True
                Exit Sub
            Else

                Me.LayoutControlItem1.Visibility = LayoutVisibility.Never
                ' The raw encrypted result is stored, and getMulSite decrypts it again from the
                ' setting rather than from this argument.
                My.Settings.MuSitelLink = sResult


                Dim sR As String

                sR = DecryptContent(My.Settings.MuSitelLink, "YOUR_DECRYPT_KEY")
                ' Only decrypted text containing the ★ record separator goes on to site parsing;
                ' anything else leaves CheckEditSite1.Tag untouched.
                If sR.IndexOf("★") > -1 Then
                    getMulSite()
                Else

                End If

            End If

        Catch ex As Exception
        End Try
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Decrypts the stored result, then tries a second DecryptContent pass. The second output is
    ''' kept only if it contains none of the listed error phrases and is at least 50 characters
    ''' long; otherwise the first-pass text is used.
    ''' </summary>
    Private Sub getMulSite()

        Try
            Me.TableLayoutPanel1.Visible = True

            Application.DoEvents()
            Dim s1 As String = DecryptContent(My.Settings.MuSitelLink, "YOUR_DECRYPT_KEY")
            Dim ss As String = s1
            ss = DecryptContent(ss, "")

            If ss.IndexOf("不正确") > -1 Or ss.ToLower.IndexOf(" not in ") > -1 _
                Or ss.ToLower.IndexOf("不正確") > -1 Or ss.Length < 50 Then
            Else
                s1 = ss
            End If


            ' Each non-blank ★ piece must have at least three "|" fields or the indexing throws
            ' and the message box appears. Tag is overwritten on every pass, so "r1★r2★" leaves r2
            ' in the Tag.
            If s1.IndexOf("★") > -1 Then
                Dim i1 = 0
                Dim s2() = s1.Split("★".ToCharArray)
                For Each s As String In s2
                    If s.Trim <> "" Then
                        Dim s9() = s.Split("|".ToCharArray)
                        Dim s9n() = s9(2).Split(";".ToCharArray)
                        i1 += 1
                        CheckEditSite1.Tag = s
                    End If
                Next
                Me.PictureBox2.Visible = False
                Me.ComboBoxEdit1.Text = Me.ComboBoxEdit1.Text.Replace(" 正在连接到云端...", "")
                Me.ComboBoxEdit1.Enabled = True

            End If

        Catch ex As Exception
            MsgBox("多公司配置信息出错,请重新配置 web service 下载 webconfig 里正确信息！", MsgBoxStyle.Information, "系统提示")
        End Try
        ' Runs after success or failure, so the progress panel and splash picture are always
        ' hidden once parsing ends.
        Me.ProgressPanel1.Visible = False
        Me.PictureBox1.Visible = False
        Application.DoEvents()
    End Sub
    Private Sub ComboBoxEdit1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ComboBoxEdit1.ButtonClick
        Try
            G_WS = Nothing
            If ValidationData.ValidateEmpty(Me.DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, ComboBoxEdit1, ComboBoxEdit1.Text.Trim, True) = False Then
                Exit Sub
            End If

            If ComboBoxEdit1.Text.ToLower.IndexOf("http") = -1 Then Me.DxErrorProvider1.SetError(Me.ComboBoxEdit1, "云端地址必须为 http 开始！")
            If Microsoft.VisualBasic.Right(Me.ComboBoxEdit1.Text.Trim, 1) <> "/" Then
                ComboBoxEdit1.Text = Me.ComboBoxEdit1.Text.Trim & "/"
            End If

            ComboBoxEdit1.Text = Replace(ComboBoxEdit1.Text, "（", "(")
            ' MulLink keeps the full text, label included, while WebService gets only the part
            ' before "(".
            If My.Settings.MulLink.IndexOf(ComboBoxEdit1.Text.Trim) = -1 Then
                My.Settings.MulLink &= "|" & ComboBoxEdit1.Text.Trim
            End If
            Dim sWeb As String = ""
            If ComboBoxEdit1.Text.Trim.IndexOf("(") > -1 Then
                sWeb = Microsoft.VisualBasic.Left(ComboBoxEdit1.Text.Trim, ComboBoxEdit1.Text.Trim.IndexOf("("))
            Else
                sWeb = ComboBoxEdit1.Text.Trim
            End If

            sysParams(7) = sWeb

            My.Settings.WebService = sysParams(7)
            G_Main.BarButtonItem15.Caption = My.Settings.WebService

            Me.PictureBox2.Visible = True
            ComboBoxEdit1.Text &= " 正在连接到云端..."
            Me.ComboBoxEdit1.Enabled = False
            Application.DoEvents()
            Dim dbb = New DatabaseBackDo
            dbb.mType = "getDatabaseConnetString"
            dbb.mForm = Me
            dbb.startRunBGSearch()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Enter reuses the button handler; passing Nothing is harmless because that handler never
    ''' reads its arguments.
    ''' </summary>
    Private Sub ComboBoxEdit1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxEdit1.KeyPress
        Try
            If e.KeyChar = ChrW(13) Then
                ComboBoxEdit1_ButtonClick(Nothing, Nothing)
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub


    Private Sub ComboBoxSite_EditValueChanged(sender As Object, e As EventArgs)
        Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Validates only the user name. Login and register are disabled, and the busy picture shown,
    ''' until checkUser re-enables them or closes the form.
    ''' </summary>
    Private Sub SimpleButton1_Click_1(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try


            If ValidationData.ValidateEmpty(Me.DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, ComboBoxEdit3, ComboBoxEdit3.Text.Trim, True) = False Then
                Exit Sub
            End If

            SimpleButton1.Enabled = False
            SimpleButton3.Enabled = False
            Me.PictureBox3.Visible = True
            Dim sList As String = ""
            sList = CheckEditSite1.Tag.ToString
            Me.ComboBoxEdit3.Tag = sList
            sysParams(7) = My.Settings.WebService
            sysParams(3) = ""
            Dim s1() = sList.Split("|".ToCharArray)(0).Split(";".ToCharArray)
            sysParams(2) = s1(0).Trim & ";Enlist=False;" & s1(1).Trim.Trim() & ";" & s1(2).Trim & ";" & s1(3).Trim

            Dim sSQL As String = ""
            ' The password is compared as its MD5 hash, and the typed name may match either
            ' USER_NAME or USER_MOBIL. Only active users of type online, or with codes beginning
            ' "vip", qualify.
            Dim p2 As String = FormsAuthentication.HashPasswordForStoringInConfigFile(TextEdit1.Text.Trim, "MD5")
            Dim sUser As String = ComboBoxEdit3.Text.Trim.Replace("'", "''")
            sSQL = "SELECT * FROM TNB_USER WHERE USER_PWD='" & p2 & "' and  USER_ACTIVE='Y' AND (USER_NAME = '" & sUser & "' or USER_MOBIL='" & sUser & "')"

            sSQL += "  and (USER_TYPE ='online' or USER_CODE like 'vip%')"


            Dim dbb = New DatabaseBackDo
            dbb.mForm = Me
            dbb.mSql = sSQL
            dbb.mKey = Me.ComboBoxEdit3.Text.Trim
            dbb.mType = "single_sql_frmLG_01"
            dbb.startRunBGSearch()
        Catch ex As Exception
            ShowError(ex, "", Me, False)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the DataSet on G_Main whether or not it matched, then uses only the first row. With
    ''' no tables it reports a database problem; with no rows it reports a bad user or password.
    ''' Both failure paths re-enable the buttons.
    ''' </summary>
    Public Sub checkUser(ds As DataSet, sName As String)
        Try
            G_Main.M_Ds_User = ds
            If ds.Tables.Count > 0 Then
                If ds.Tables(0).Rows.Count > 0 Then
                    Application.DoEvents()
                    Dim dr1 As DataRow = ds.Tables(0).Rows(0)
                    My.Settings.LastUser = Me.ComboBoxEdit3.Text.Trim
                    sysParams(1) = dr1("USER_ID").ToString()

                    ' The admin test is case-insensitive, so "Admin" also gets root and admin
                    ' rights.
                    If sysParams(1).ToLower = "admin" Then
                        G_USER_TYPE = "root"
                        G_USER_ADMIN = True
                        G_ADMIN = True
                    End If

                    sysParams(0) = dr1("USER_SITE").ToString
                    sysParams(5) = dr1("USER_HS_SYSTEM").ToString
                    sysParams(9) = dr1("USER_CA_USER").ToString
                    sysParams(3) = modBas.G_StartPath
                    If CheckEditSite2.Checked = True Then
                        sysParams(4) = "GB"
                    Else
                        sysParams(4) = "EN"
                    End If

                    G_USER_NAME = dr1("USER_NAME").ToString
                    G_USER_CODE = dr1("USER_CODE").ToString
                    G_USER_WX = dr1("USER_EMP_CODE").ToString
                    G_USER_MOBILE = dr1("USER_MOBIL").ToString
                    ' An exact, case-sensitive match with USER_NAME records a name login; anything
                    ' else, including a mobile-number login, is recorded as "code".
                    If sName = G_USER_NAME Then
                        G_USER_LOGIN = "name"
                    Else
                        G_USER_LOGIN = "code"
                    End If

                    G_Version = Me.ComboBoxEdit3.Tag.ToString.Split("|".ToCharArray)(1)


                    ' The third "|" field of the site record is ";"-separated in the order site,
                    ' all, number, product. For example, "S1;ALL;001;P" sets Site S1, SiteAll ALL,
                    ' SiteNo 001 and SiteProduct P.
                    Dim slist4() As String = Me.ComboBoxEdit3.Tag.ToString.Split("|".ToCharArray)(2).Split(";".ToCharArray)

                    My.Settings.Site = slist4(0)
                    My.Settings.SiteNo = slist4(2)
                    My.Settings.SiteProduct = slist4(3)
                    My.Settings.SiteAll = slist4(1)


                    G_Main.BarStaticItemSite.Caption = My.Settings.Site
                    ' The main window's timer is started and settings are saved before this form
                    ' closes.
                    G_Main.Timer1.Enabled = True
                    My.Settings.Save()
                    Me.Close()
                Else
                    Me.DxErrorProvider1.SetError(Me.TextEdit1, "没有这个用户，或者密码不正确，请更换用户再试！")
                    SimpleButton1.Enabled = True
                    SimpleButton3.Enabled = True
                    Me.PictureBox3.Visible = False
                End If
            Else
                Me.DxErrorProvider1.SetError(Me.TextEdit1, "数据库链接有误，请联系管理员！")
                SimpleButton1.Enabled = True
                SimpleButton3.Enabled = True
                Me.PictureBox3.Visible = False
            End If

        Catch ex As Exception
            Me.DxErrorProvider1.SetError(Me.ComboBoxEdit1, ex.Message)
        End Try
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

    End Sub


    Private Sub PictureBox1_DoubleClick(sender As Object, e As EventArgs) Handles PictureBox1.DoubleClick
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
            mBooExit = True
            Me.Close()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Wired to MouseMove despite its name. The original text colour is captured in PictureBox1.Tag
    ''' on the first hover only, so a colour changed later by a new background is not what
    ''' MouseLeave restores.
    ''' </summary>
    Private Sub ComboBoxEdit3_GotFocus(sender As Object, e As EventArgs) Handles ComboBoxEdit3.MouseMove
        If Me.PictureBox1.Tag Is Nothing Then Me.PictureBox1.Tag = ComboBoxEdit3.ForeColor

        ComboBoxEdit3.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        ComboBoxEdit3.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Restores the hidden-editor style and the colour captured on the first hover.
    ''' </summary>
    Private Sub ComboBoxEdit3_LostFocus(sender As Object, e As EventArgs) Handles ComboBoxEdit3.MouseLeave
        Try

            ComboBoxEdit3.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
            ComboBoxEdit3.ForeColor = CType(Me.PictureBox1.Tag, Color)

        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try

    End Sub

    ''' <summary>
    ''' Same hover scheme as the user box, except the original colour is kept in the password box's
    ''' own Tag.
    ''' </summary>
    Private Sub TextEdit1_GotFocus(sender As Object, e As EventArgs) Handles TextEdit1.MouseMove
        If Me.TextEdit1.Tag Is Nothing Then Me.TextEdit1.Tag = TextEdit1.ForeColor
        TextEdit1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        TextEdit1.ForeColor = Color.Black
    End Sub

    Private Sub TextEdit1_LostFocus(sender As Object, e As EventArgs) Handles TextEdit1.MouseLeave
        TextEdit1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        TextEdit1.ForeColor = CType(Me.TextEdit1.Tag, Color)
    End Sub

    ''' <summary>
    ''' One-shot fallback that shows the login panel and hides the busy visuals even if no
    ''' connection result has arrived.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        TableLayoutPanel1.Visible = True
        Me.ProgressPanel1.Visible = False
        Me.PictureBox1.Visible = False
    End Sub

    Private Sub ComboBoxEdit3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxEdit3.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Enter moves to the password box and turns its editor on, since the hover style would
    ''' otherwise keep it hidden until the mouse passed over it.
    ''' </summary>
    Private Sub ComboBoxEdit3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxEdit3.KeyPress
        Try
            If e.KeyChar = ChrW(13) Then
                TextEdit1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
                Me.TextEdit1.ForeColor = Color.Black
                Me.TextEdit1.Focus()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextEdit1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TextEdit1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Enter in the password box submits the login exactly as the button does.
    ''' </summary>
    Private Sub TextEdit1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextEdit1.KeyPress
        Try
            If e.KeyChar = ChrW(13) Then
                SimpleButton1_Click_1(Nothing, Nothing)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TableLayoutPanel1_Paint(sender As Object, e As PaintEventArgs) Handles TableLayoutPanel1.Paint

    End Sub

    ''' <summary>
    ''' Double-clicking the panel picks a new random background, which also recolours the controls
    ''' when the file name carries colours.
    ''' </summary>
    Private Sub TableLayoutPanel1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles TableLayoutPanel1.MouseDoubleClick
        getRndBackIamge()

    End Sub


    Private Sub ComboBoxEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles ComboBoxEdit1.EditValueChanged

    End Sub

    ''' <summary>
    ''' A non-empty string returned by the address dialog replaces the box text and connects
    ''' immediately.
    ''' </summary>
    Private Sub ComboBoxEdit1_Click(sender As Object, e As EventArgs) Handles ComboBoxEdit1.Click
        Dim frm = New frmWebservice()
        frm.ShowDialog()
        If frm.mBooOK <> "" Then
            ComboBoxEdit1.Text = frm.mBooOK
            ComboBoxEdit1_ButtonClick(Nothing, Nothing)
        End If
    End Sub

    Private Sub LabelControl2_Click(sender As Object, e As EventArgs)
        Dim frmu = New frmUserReg
        frmu.ShowDialog()
    End Sub

    ''' <summary>
    ''' After a successful registration, the new name from the dialog is copied into the user box.
    ''' </summary>
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Dim frmu = New frmUserReg
        frmu.ShowDialog()
        If frmu.mBooOK = True Then
            Me.ComboBoxEdit3.Text = frmu.TextEdit1.Text.Trim
        End If
    End Sub

    ''' <summary>
    ''' The retry label hides itself and repeats the saved-address connection.
    ''' </summary>
    Private Sub LabelControl2_Click_1(sender As Object, e As EventArgs) Handles LabelControl2.Click
        Me.LabelControl2.Visible = False
        getData()
    End Sub
End Class
