Imports System.IO
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Text.RegularExpressions

''' <summary>
''' Helpers shared by every form. The text helpers hand on to DBBase.basFunction, which MailEngine
''' uses too, so both sides cipher and parse alike.
''' </summary>
Public Module modFunction

    ''' <summary>
    ''' Writes the error to the log file of DBBase. It is shown in a message box when booShow is set
    ''' or while debugging (G_Debug).
    ''' </summary>
    Public Sub ShowError(ByVal ex As Exception, Optional ByVal sWhere As String = "", Optional ByVal frm As Form = Nothing, Optional ByVal booShow As Boolean = False)
        Try
            DBBase.ApplicationLog.WriteToFile(sysParams, ex, sWhere, Nothing)
        Catch
        End Try
        If booShow Or G_Debug Then
            DevExpress.XtraEditors.XtraMessageBox.Show(frm, ex.Message & IIf(sWhere = "", "", vbCrLf & sWhere).ToString, "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>A new key: 32 hex digits without dashes.</summary>
    Public Function GetNewGUID() As String
        Return DBBase.basFunction.GetNewGUID()
    End Function

    Public Function getBooleanToYN(ByVal b As Boolean, Optional ByVal x As Boolean = False) As String
        Return IIf(b, "Y", "N").ToString
    End Function

    Public Function getBooleanFromYN(ByVal s As String) As Boolean
        Return s.Trim.ToUpper = "Y"
    End Function

    Public Function getYNToBoolean(ByVal s As String) As Boolean
        Return getBooleanFromYN(s)
    End Function

    ''' <summary>
    ''' Replaces the global placeholders in configured SQL ($USER_ID$, $USER_NAME$, $USER_CODE$,
    ''' $SITE$, $BILL_ID$, $GUID$), whatever their case, and returns the result.
    ''' </summary>
    Public Function getGlobalValue(ByRef sSql As String, Optional ByVal sBillID As String = "") As String
        Dim values As New Dictionary(Of String, String) From {
            {"$USER_ID$", sysParams(1)}, {"$USER_NAME$", G_USER_NAME}, {"$USER_CODE$", G_USER_CODE},
            {"$SITE$", sysParams(0)}, {"$BILL_ID$", sBillID}, {"$GUID$", GetNewGUID()}}
        For Each kv In values
            sSql = Regex.Replace(sSql, Regex.Escape(kv.Key), (kv.Value & "").Replace("'", "''").Replace("$", "$$"), RegexOptions.IgnoreCase)
        Next
        Return sSql
    End Function

    Public Function getMidStringTrue(ByVal s As String, ByVal sStart As String, ByVal sEnd As String, Optional ByVal b As Boolean = False) As String
        Return DBBase.basFunction.getMidStringTrue(s, sStart, sEnd, b)
    End Function

    Public Function DecryptContent(ByVal s As String, ByVal sKey As String) As String
        Return DBBase.basFunction.DecryptContent(s, sKey)
    End Function

    Public Function EncryptContent(ByVal s As String, ByVal sKey As String) As String
        Return DBBase.basFunction.EncryptContent(s, sKey)
    End Function

    ''' <summary>
    ''' CV_VALUE of TNB_CONFIG for a type, key and user ("" for everyone), from the rows that
    ''' getSystemConfig loaded, else from the database; "" when there is none.
    ''' </summary>
    Public Function getConfigValue(ByVal sType As String, ByVal sKey As String, ByVal sUser As String) As String
        Dim ds As DataSet = Nothing
        If G_Main IsNot Nothing Then ds = G_Main.SystemConfigDS
        If ds Is Nothing Then ds = getConfigRows()
        Dim dr As DataRow = findConfigRow(ds, sType, sKey, sUser)
        Return If(dr Is Nothing, "", dr("CV_VALUE").ToString)
    End Function

    ''' <summary>The TNB_CONFIG rows for everyone and for this user.</summary>
    Private Function getConfigRows() As DataSet
        Return DBBase.AppDB.getDataSet(sysParams, "select CV_ID,CV_TYPE,CV_KEY,CV_VALUE,CV_USER from TNB_CONFIG where (CV_USER='' or CV_USER='" + CStr(sysParams(1)).Replace("'", "''") + "')", G_WS)
    End Function

    ''' <summary>The first row of a type, key and user, or Nothing.</summary>
    Private Function findConfigRow(ByVal ds As DataSet, ByVal sType As String, ByVal sKey As String, ByVal sUser As String) As DataRow
        For Each dr As DataRow In ds.Tables(0).Rows
            If dr("CV_TYPE").ToString = sType And dr("CV_KEY").ToString = sKey And dr("CV_USER").ToString = sUser Then Return dr
        Next
        Return Nothing
    End Function

    ''' <summary>Writes a TNB_CONFIG value (adds the row when it is new) and refreshes the loaded rows.</summary>
    Public Sub saveConfigValue(ByVal sType As String, ByVal sKey As String, ByVal sValue As String, ByVal sUser As String, ByVal b As Boolean)
        Dim row As DataRow = findConfigRow(getConfigRows(), sType, sKey, sUser)
        Dim dsNew As DataSet = DBBase.AppDB.GetStruct(sysParams, "TNB_CONFIG", "", G_WS)
        If row Is Nothing Then
            Dim nr As DataRow = dsNew.Tables(0).NewRow
            nr("CV_ID") = GetNewGUID()
            nr("CV_TYPE") = sType
            nr("CV_KEY") = sKey
            nr("CV_VALUE") = sValue
            nr("CV_USER") = sUser
            dsNew.Tables(0).Rows.Add(nr)
            DBBase.AppDB.AddNew(sysParams, dsNew, G_WS)
        Else
            Dim nr As DataRow = dsNew.Tables(0).NewRow
            nr("CV_ID") = row("CV_ID")
            nr("CV_VALUE") = sValue
            dsNew.Tables(0).Rows.Add(nr)
            DBBase.AppDB.UpdateData(sysParams, "TNB_CONFIG", "CV_ID='" & row("CV_ID").ToString.Replace("'", "''") & "'", "CV_VALUE,", dsNew, G_WS)
        End If
        If G_Main IsNot Nothing Then G_Main.SystemConfigDS = Nothing
    End Sub

    ''' <summary>Removes a trailing comma (逗号) from a list being built.</summary>
    Public Sub clearLastDouHao(ByRef s As String)
        s = s.TrimEnd
        If s.EndsWith(",") Then s = s.Substring(0, s.Length - 1)
    End Sub

    ''' <summary>Shows a message that the server returned as HTML, as plain text.</summary>
    Public Sub showMsgHtml(ByVal sHtml As String)
        Dim s As String = Regex.Replace(Regex.Replace(sHtml, "<br\s*/?>|</p>|</div>", vbCrLf, RegexOptions.IgnoreCase), "<[^>]+>", "")
        DevExpress.XtraEditors.XtraMessageBox.Show(System.Net.WebUtility.HtmlDecode(s).Trim, "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>The chosen file, or "" on cancel.</summary>
    Public Function openDialogFile(ByVal sFilter As String, Optional ByVal booMulti As Boolean = False) As String
        Using dlg As New OpenFileDialog With {.Filter = sFilter, .Multiselect = booMulti}
            If dlg.ShowDialog = DialogResult.OK Then Return dlg.FileName
        End Using
        Return ""
    End Function

    ''' <summary>The file to save to, or "" on cancel.</summary>
    Public Function saveDialogFile(ByVal sFilter As String) As String
        Using dlg As New SaveFileDialog With {.Filter = sFilter}
            If dlg.ShowDialog = DialogResult.OK Then Return dlg.FileName
        End Using
        Return ""
    End Function

    Public Function save_FileDialog(ByVal sFilter As String) As String
        Return saveDialogFile(sFilter)
    End Function

    ''' <summary>Opens a local file with the program the system associates with it.</summary>
    Public Sub openFile(ByVal sPath As String)
        Process.Start(New ProcessStartInfo(sPath) With {.UseShellExecute = True})
    End Sub

    ''' <summary>Adds the TNB_LOG_LOGIN row of this session and returns its NL_ID (closed on exit).</summary>
    Public Function addNewLog() As String
        Dim ds As DataSet = DBBase.AppDB.GetStruct(sysParams, "TNB_LOG_LOGIN", "", Nothing)
        Dim dr As DataRow = ds.Tables(0).NewRow
        Dim sID As String = GetNewGUID()
        dr("NL_ID") = sID
        dr("NL_USER") = sysParams(1)
        dr("NL_SITE") = sysParams(0)
        dr("NL_START_DATE") = Now
        ds.Tables(0).Rows.Add(dr)
        DBBase.AppDB.AddNew(sysParams, ds, Nothing)
        Return sID
    End Function

    ''' <summary>Writes an error of a background task to the log file.</summary>
    Public Sub addNewLog(ByVal sTitle As String, ByVal sText As String)
        DBBase.ApplicationLog.WriteToFile(sysParams, New Exception(sText), sTitle, Nothing)
    End Sub

    ''' <summary>Evaluates an arithmetic formula such as "(1+2)*3" and returns the result as text.</summary>
    Public Function CalcByJs(ByVal sExpression As String) As String
        Using dt As New DataTable
            Return Convert.ToString(dt.Compute(sExpression, ""), Globalization.CultureInfo.InvariantCulture)
        End Using
    End Function

    ''' <summary>
    ''' Draws a round company seal (name on the ring, a star, sText below it) and returns the path of
    ''' the PNG file under Temp\Sign\.
    ''' </summary>
    Public Function getCompanySign(ByVal sCompany As String, ByVal sText As String) As String
        Dim sPath As String = G_PathUserDocument & "Temp\Sign\"
        If Not Directory.Exists(sPath) Then Directory.CreateDirectory(sPath)
        Dim sFile As String = sPath & GetNewGUID() & ".png"
        Using bmp As New Bitmap(300, 300), g As Graphics = Graphics.FromImage(bmp), pen As New Pen(Color.Red, 8), br As New SolidBrush(Color.Red)
            g.SmoothingMode = SmoothingMode.AntiAlias
            g.Clear(Color.Transparent)
            g.DrawEllipse(pen, 10, 10, 280, 280)
            Dim star(9) As PointF
            For i As Integer = 0 To 9
                Dim r As Double = IIf(i Mod 2 = 0, 40, 16)
                Dim a As Double = -Math.PI / 2 + i * Math.PI / 5
                star(i) = New PointF(150 + CSng(r * Math.Cos(a)), 150 + CSng(r * Math.Sin(a)))
            Next
            g.FillPolygon(br, star)
            Using f As New Font(FontFamily.GenericSansSerif, 22, FontStyle.Bold), fs As New Font(FontFamily.GenericSansSerif, 16, FontStyle.Bold)
                Dim n As Integer = sCompany.Length
                For i As Integer = 0 To n - 1
                    Dim a As Double = 180 + 20 + i * (140.0 / Math.Max(n - 1, 1))
                    g.ResetTransform()
                    g.TranslateTransform(150, 150)
                    g.RotateTransform(CSng(a + 90))
                    g.DrawString(sCompany(i), f, br, -11, -135)
                Next
                g.ResetTransform()
                Dim sz As SizeF = g.MeasureString(sText, fs)
                g.DrawString(sText, fs, br, 150 - sz.Width / 2, 205)
            End Using
            Using fs As FileStream = File.Create(sFile)
                bmp.Save(fs, Imaging.ImageFormat.Png)
            End Using
        End Using
        Return sFile
    End Function

    ''' <summary>
    ''' Adds the TNB_BASE_BILL row of a submitted form (NBB_FLAG 0, for DREngine's makeTaskList) and
    ''' returns its id: sBillID when given, else a new one.
    ''' </summary>
    Public Function addNewBill(ByVal sUIID As String, ByVal sBillID As String, ByVal sWFID As String, ByVal sNO As String) As String
        If sBillID.Trim = "" Then sBillID = GetNewGUID()
        Dim ds As DataSet = DBBase.AppDB.GetStruct(sysParams, "TNB_BASE_BILL", "", Nothing)
        Dim dr As DataRow = ds.Tables(0).NewRow
        dr("NBB_ID") = sBillID
        dr("NBB_NO") = sNO
        dr("NBB_UIID") = sUIID
        dr("NBB_WFID") = sWFID
        dr("NBB_FLAG") = 0
        dr("NBB_CREATER") = sysParams(1)
        dr("NBB_CDATE") = Now
        ds.Tables(0).Rows.Add(dr)
        DBBase.AppDB.AddNew(sysParams, ds, Nothing)
        Return sBillID
    End Function
End Module
