' Opens the screen that a UI definition row describes, found either directly by UI id or through
' the bill that references it. getData builds a lookup query on TNB_UI and hands it, with every
' caller argument, to a DatabaseBackDo background search. shouData takes a DataSet of those
' columns plus the same arguments, picks the matching G_Main opener from the first row's UI_TYPE,
' then hides the OpenBill control and can close its host form. The fields mfrm, mfrmMD, mUIID,
' mTU_ID and mOpenBill must be set before shouData runs, because it reads them rather than its
' parameters.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraTreeList

Imports System.Reflection.Emit
Imports System.Data
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Web.HttpUtility
Imports DevExpress.Data
Imports DevExpress.Utils
Imports Newtonsoft.Json
Imports DevExpress.XtraCharts
Imports DevExpress.XtraScheduler
Imports System.Web

Imports DevExpress.XtraTreeMap
Public Class OpenBill
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Host form closed at the end of shouData when booClose is True, so it must not be Nothing in
    ''' that case.
    ''' </summary>
    Public mfrm As Form = Nothing
    ''' <summary>
    ''' Forwarded only to the flow (type 2) and form (type 11) openers.
    ''' </summary>
    Public mfrmMD As frmMainData = Nothing
    Public mfrmMainDiagram As frmMainDiagram = Nothing
    Public mfrmReportView As frmReportView = Nothing
    ''' <summary>
    ''' Id of the calling UI, forwarded to the openers for types 0, 2, 3 and 11.
    ''' </summary>
    Public mUIID As String = ""
    ''' <summary>
    ''' Forwarded only to the type 2 and type 11 openers.
    ''' </summary>
    Public mTU_ID As String = ""
    ''' <summary>
    ''' Control hidden at the end of shouData; inside getData it is shadowed by the parameter of the
    ''' same name.
    ''' </summary>
    Public mOpenBill As OpenBill = Nothing
    Public Sub New()

        ' 此调用是设计器所必需的。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Only queues the lookup and returns, so nothing is opened by this method itself.
    ''' </summary>
    Public Sub getData(ByVal sParm As String, ByVal sUIID As String, ByVal mOpenBill As OpenBill, ByVal sBillID As String, ByVal sQuery As String, ByVal sDefault As String, ByVal booClose As Boolean, Optional ByVal sDialog As String = "", Optional ByVal sTitle As String = "")
        Dim sSql As String = ""
        ' A non-empty sUIID wins; sBillID is used for the lookup only when sUIID is empty,
        ' resolving the UI through the bill's NBB_UIID.
        If sUIID <> "" Then
            ' Single quotes are doubled so a value like A'B becomes A''B inside the SQL literal.
            sSql = "select UI_ID,UI_NAME,UI_TYPE,UI_TREE_TYPE,UI_MID from TNB_UI where UI_ID='" & Replace(sUIID, "'", "''") & "'"
        Else
            sSql = "select UI_ID,UI_NAME,UI_TYPE,UI_TREE_TYPE,UI_MID from TNB_UI where UI_ID in(select NBB_UIID from TNB_BASE_BILL where NBB_ID='" & Replace(sBillID, "'", "''") & "')"
        End If
        Dim newBack As New DatabaseBackDo
        newBack.mType = "single_sql_OpenBill_01"
        newBack.mObject = mOpenBill
        newBack.mSql = sSql
        ' The DatabaseBackDo field names do not match their contents here: mKey holds the bill id,
        ' mKeyValue the dialog, mUrl the parameter string, mTable the query, mBooDo the close flag
        ' and mName the title.
        newBack.mKey = sBillID
        newBack.mKeyValue = sDialog
        newBack.mUrl = sParm
        newBack.mTable = sQuery
        newBack.mBooDo = booClose
        newBack.mName = sTitle
        newBack.mDefault = sDefault
        ' Everything the search needs travels in newBack, so the caller's arguments are not read
        ' again after this call.
        newBack.startRunBGSearch()
    End Sub

    ''' <summary>
    ''' Expects a first table with the UI_ID, UI_NAME, UI_TYPE and UI_TREE_TYPE columns selected in
    ''' getData, along with the arguments getData stored on the request.
    ''' </summary>
    Public Sub shouData(ByVal sParm As String, ByVal ds As DataSet, ByVal sBillID As String, ByVal sQuery As String, ByVal sDefault As String, ByVal booClose As Boolean, ByVal sDialog As String, ByVal sTitle As String)
        Try
            ' Only the first row is used; an empty table opens nothing but still reaches the hide
            ' and close steps below.
            If ds.Tables(0).Rows.Count > 0 Then
                Dim dRow As DataRow = ds.Tables(0).Rows(0)
                ' UI_TYPE is compared as text, and a value with no Case here, such as "1", opens
                ' nothing. In every branch UI_TREE_TYPE must also be "1" for a screen to open.
                Select Case dRow("UI_TYPE").ToString
                    Case "0" '主数据
                        If dRow("UI_TREE_TYPE").ToString = "1" Then
                            ' A non-empty sTitle replaces UI_NAME as the caption.
                            If sTitle <> "" Then
                                modBas.G_Main.addNewfrmMainData(sParm, sTitle, dRow("UI_ID").ToString, mUIID, sDefault, True, sQuery, sDialog)
                            Else
                                modBas.G_Main.addNewfrmMainData(sParm, dRow("UI_NAME").ToString, dRow("UI_ID").ToString, mUIID, sDefault, True, sQuery, sDialog)
                            End If

                        End If
                    Case "2" '流程界面
                        If dRow("UI_TREE_TYPE").ToString = "1" Then
                            If sTitle <> "" Then
                                ' Here a title containing "(" is appended to UI_NAME instead of
                                ' replacing it: UI_NAME "Orders" with sTitle "(2)" gives
                                ' "Orders(2)", while sTitle "Copy" gives just "Copy".
                                If sTitle.IndexOf("(") > -1 Then
                                    G_Main.addNewfrmMainExcel(sParm, dRow("UI_NAME").ToString & sTitle, dRow("UI_ID").ToString, mUIID, mTU_ID, mfrmMD, sDefault, True, sBillID, sQuery)
                                Else
                                    G_Main.addNewfrmMainExcel(sParm, sTitle, dRow("UI_ID").ToString, mUIID, mTU_ID, mfrmMD, sDefault, True, sBillID, sQuery)
                                End If
                            Else
                                G_Main.addNewfrmMainExcel(sParm, dRow("UI_NAME").ToString, dRow("UI_ID").ToString, mUIID, mTU_ID, mfrmMD, sDefault, True, sBillID, sQuery)
                            End If

                        End If

                    Case "3" '图模块
                        If dRow("UI_TREE_TYPE").ToString = "1" Then
                            ' Types 3 to 10, 12 to 14 and 17 always use UI_NAME and ignore sTitle.
                            modBas.G_Main.addNewfrmMainDiagram(dRow("UI_NAME").ToString, dRow("UI_ID").ToString, mUIID, True, sQuery, Nothing)
                        End If

                    Case "4" '分组
                        If dRow("UI_TREE_TYPE").ToString = "1" Then
                            modBas.G_Main.addNewfrmMainGroup(dRow("UI_NAME").ToString, "", dRow("UI_ID").ToString, False)
                        End If

                    Case "5" '看版
                        If dRow("UI_TREE_TYPE").ToString = "1" Then
                            modBas.G_Main.addNewfrmMainKanban(dRow("UI_NAME").ToString, dRow("UI_ID").ToString, True)
                        End If
                    Case "6" '文件模版
                        If dRow("UI_TREE_TYPE").ToString = "1" Then
                            modBas.G_Main.addNewfrmMainText(sParm, dRow("UI_NAME").ToString, "", dRow("UI_ID").ToString, True, "960, 580")
                        End If

                    Case "7" '表式模块

                        If dRow("UI_TREE_TYPE").ToString = "1" Then
                            modBas.G_Main.addNewfrmReportView(sParm, dRow("UI_NAME").ToString, dRow("UI_ID").ToString, sQuery, True)
                        End If

                    Case "8" '图片截取模块

                        If dRow("UI_TREE_TYPE").ToString = "1" Then
                            modBas.G_Main.addNewfrmPicCut(dRow("UI_NAME").ToString, "", dRow("UI_ID").ToString, True)
                        End If

                    Case "9" '图片整理器

                        If dRow("UI_TREE_TYPE").ToString = "1" Then
                            modBas.G_Main.addNewfrmPicsType(dRow("UI_NAME").ToString, "", dRow("UI_ID").ToString, True)
                        End If
                    Case "10" '图片标注器

                        If dRow("UI_TREE_TYPE").ToString = "1" Then
                            ' Among the image tools, type 10 is the only one that receives
                            ' sBillID; types 8 and 9 pass an empty string in that position.
                            modBas.G_Main.addNewfrmPics(dRow("UI_NAME").ToString, sBillID, dRow("UI_ID").ToString, True)
                        End If
                    Case "11" '表单模块
                        If dRow("UI_TREE_TYPE").ToString = "1" Then
                            If sTitle <> "" Then
                                ' Form screens take the bill id, caller UI, mTU_ID and mfrmMD,
                                ' like the type 2 flow screens.
                                G_Main.addNewfrmForm(sTitle, dRow("UI_ID").ToString, sBillID, mUIID, mTU_ID, mfrmMD, True)
                            Else
                                G_Main.addNewfrmForm(dRow("UI_NAME").ToString, dRow("UI_ID").ToString, sBillID, mUIID, mTU_ID, mfrmMD, True)
                            End If

                        End If

                    Case "12" '图片识别机器人

                        If dRow("UI_TREE_TYPE").ToString = "1" Then
                            modBas.G_Main.addNewfrmPicRobot(dRow("UI_NAME").ToString, dRow("UI_ID").ToString, True)
                        End If
                    Case "13" '图片描述器

                        If dRow("UI_TREE_TYPE").ToString = "1" Then
                            modBas.G_Main.addNewfrmImageAi(dRow("UI_NAME").ToString, dRow("UI_ID").ToString, True)
                        End If
                    Case "14" '套打
                        If dRow("UI_TREE_TYPE").ToString = "1" Then
                            modBas.G_Main.addNewfrmMainPrint(dRow("UI_NAME").ToString, dRow("UI_ID").ToString, True)
                        End If
                    Case "15" '合同
                        If dRow("UI_TREE_TYPE").ToString = "1" Then
                            If sTitle <> "" Then
                                modBas.G_Main.addNewfrmContract(sTitle, dRow("UI_ID").ToString, True, sQuery)
                            Else
                                modBas.G_Main.addNewfrmContract(dRow("UI_NAME").ToString, dRow("UI_ID").ToString, True, sQuery)
                            End If

                        End If
                    Case "16" 'Office编辑
                        If dRow("UI_TREE_TYPE").ToString = "1" Then
                            If sTitle <> "" Then
                                modBas.G_Main.addNewfrmDoc(sTitle, dRow("UI_ID").ToString, True, sQuery, "")
                            Else
                                modBas.G_Main.addNewfrmDoc(dRow("UI_NAME").ToString, dRow("UI_ID").ToString, True, sQuery, "")
                            End If

                        End If

                    Case "17" '看板
                        If dRow("UI_TREE_TYPE").ToString = "1" Then
                            modBas.G_Main.addNewfrmBigData(dRow("UI_NAME").ToString, dRow("UI_ID").ToString, True)
                        End If

                End Select

            End If
        Catch ex As Exception
            ' Any exception, including a missing column, a DataSet of Nothing or one with no
            ' tables, is reported here, and execution still continues to the hide and close steps.
            modFunction.ShowError(ex, "", Nothing, False)
        End Try
        ' Uses the field rather than a parameter, so mOpenBill must be set before this method is
        ' called; it runs whether or not a screen was opened.
        mOpenBill.Visible = False
        If booClose Then
            ' The host form closes after the new screen has been requested, and only when booClose
            ' is True.
            mfrm.Close()
        End If
    End Sub

 
End Class
