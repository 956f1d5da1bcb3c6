' Opens the program's child windows as tabs in this form's tabbed MDI area, with one factory
' function per window kind. Most functions follow the same path. Unless booRe is True, they look
' for an open tab whose caption equals the requested text; if one exists, they select it and
' return Nothing instead of making a new window. Otherwise they build the window, copy the
' caller's values into its public fields, make this form its MDI parent, add one to the shared
' formCount, show it, and recolour the tabs through ColourTab. Any exception goes to ShowError and
' the function returns Nothing.
Imports System.Runtime.InteropServices
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports System.Data.OleDb
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraPdfViewer
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Menu
Imports DevExpress.Pdf
Imports DevExpress.Pdf.ContentGeneration
Imports DevExpress.Pdf.Drawing
Imports DevExpress.Dialogs.Core
Imports DevExpress.XtraRichEdit.Services
Imports DevExpress.Charts
Imports System.Data.SqlClient
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGauges.Win.Base
Imports DevExpress.XtraGauges.Core.Base
Imports DevExpress.XtraGauges.Win
Imports zxing
Imports System.Web.Script.Serialization
Imports GALRETIX.DataTableConverter
Imports DevExpress.Office.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraDiagram
Imports DevExpress.XtraDiagram.Services
Imports DevExpress.Diagram.Core
Imports DevExpress.XtraEditors.TextEditController
Imports DevExpress.XtraSpreadsheet

#Region "Faliling new form"
Partial Public Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Opens a report tab for the given query, parameter string and UI id. It returns the new
    ''' frmReportView, or Nothing if a tab with the same caption was only brought forward or if
    ''' creating the window failed. Callers cannot tell those two Nothing cases apart.
    ''' </summary>
    Function addNewfrmReportView(ByVal sParm As String, ByVal sText As String, ByVal sUIID As String, ByVal sQuery As String, Optional ByVal booRe As Boolean = False) As frmReportView
        Dim frmSub As frmReportView = Nothing

        Try
            ' Passing booRe = True skips the duplicate check, so a second tab with an identical
            ' caption can be opened. With the default False, the caption text itself is the only
            ' key used to find an existing window.
            If booRe = False Then
                ' Walks every open MDI tab and compares its caption with sText. For example,
                ' asking twice for a tab called "Sales" makes the second call only switch to the
                ' first tab.
                For Each N As DevExpress.XtraTabbedMdi.XtraMdiTabPage In XtraTabbedMdiManager1.Pages
                    If N.Text = sText Then
                        XtraTabbedMdiManager1.SelectedPage = N
                        ' This early return leaves the Try block before any new form is built, so
                        ' formCount stays unchanged and ColourTab is not called.
                        Return Nothing
                    End If
                Next
            End If

            Dim fr As New frmReportView
            fr.Text = sText
            ' The fields are filled in before Show because Show raises the form's Load event, and
            ' any Load logic that reads mParm, mQuery or mUIID must find them already set.
            fr.mParm = sParm
            fr.mQuery = sQuery
            fr.mUIID = sUIID

            ' Setting MdiParent before Show is what makes the window open as a tab in
            ' XtraTabbedMdiManager1 rather than as a free-floating top-level window.
            fr.MdiParent = Me
            ' formCount is shared by every factory here and only goes up in this code. It counts
            ' windows opened through these functions, not windows currently open.
            formCount += 1
            fr.Show()
            frmSub = fr
            ' ColourTab runs after Show so that the tab page for the new window already exists
            ' when the tabs are recoloured.
            ColourTab()

        Catch ex As Exception
            ' The False argument to ShowError is passed the same way by every factory here. After
            ' the error is reported, frmSub is still Nothing unless the failure happened after it
            ' was assigned.
            ShowError(ex, "addNewfrmReportView", Me, False)
        End Try

        Return frmSub

    End Function
    ''' <summary>
    ''' Opens a group tab and hands the UI id to the StartMange1 control inside the new form, not to
    ''' a field on the form itself. The sType argument is accepted but not passed on.
    ''' </summary>
    Function addNewfrmMainGroup(ByVal sText As String, ByVal sType As String, ByVal sUIID As String, Optional ByVal booRe As Boolean = False) As frmMainGroup
        Dim frmSub As frmMainGroup = Nothing

        Try
            If booRe = False Then
                For Each N As DevExpress.XtraTabbedMdi.XtraMdiTabPage In XtraTabbedMdiManager1.Pages
                    If N.Text = sText Then
                        XtraTabbedMdiManager1.SelectedPage = N
                        Return Nothing
                    End If
                Next
            End If

            Dim fr As New frmMainGroup
            fr.Text = sText

            ' StartMange1 is a child control created by the form's constructor, so it already
            ' exists here, before Show.
            fr.StartMange1.mUIID = sUIID

            fr.MdiParent = Me
            formCount += 1
            fr.Show()
            frmSub = fr
            ColourTab()

        Catch ex As Exception
            ShowError(ex, "addNewfrmMainGroup", Me, False)
        End Try
        Return frmSub
    End Function

    ''' <summary>
    ''' Opens a tab for a URL. The address reaches the window through the constructor rather than
    ''' through a field set afterwards.
    ''' </summary>
    Function addNewfrmWeb(ByVal sText As String, ByVal sUrl As String, Optional ByVal booRe As Boolean = False) As frmWeb
        Dim frmSub As frmWeb = Nothing

        Try
            If booRe = False Then
                For Each N As DevExpress.XtraTabbedMdi.XtraMdiTabPage In XtraTabbedMdiManager1.Pages
                    If N.Text = sText Then
                        XtraTabbedMdiManager1.SelectedPage = N
                        Return Nothing
                    End If
                Next
            End If

            ' Because the URL goes to the constructor, frmWeb has it from the moment it is built,
            ' before its caption is set and before Show.
            Dim fr As New frmWeb(sUrl)

            fr.Text = sText


            fr.MdiParent = Me
            formCount += 1
            fr.Show()
            frmSub = fr
            ColourTab()

        Catch ex As Exception
            ShowError(ex, "addNewfrmMainData", Me, False)
        End Try

        Return frmSub

    End Function

    ''' <summary>
    ''' Opens an Excel-style data tab. It passes along the calling frmMainData window, the
    ''' originating UI id, sTU_ID and an optional bill id and button query. sBillID and sQuery
    ''' default to empty strings when they are left out. The sDefault argument is accepted but not
    ''' forwarded.
    ''' </summary>
    Function addNewfrmMainExcel(ByVal sParm As String, ByVal sText As String, ByVal sUIID As String, ByVal sFromUiid As String, ByVal sTU_ID As String, ByVal frmMD As frmMainData, ByVal sDefault As String, Optional ByVal booRe As Boolean = False, Optional ByVal sBillID As String = "", Optional ByVal sQuery As String = "") As frmMainExcel
        Dim frmSub As frmMainExcel = Nothing

        Try
            If booRe = False Then
                For Each N As DevExpress.XtraTabbedMdi.XtraMdiTabPage In XtraTabbedMdiManager1.Pages
                    If N.Text = sText Then
                        XtraTabbedMdiManager1.SelectedPage = N
                        Return Nothing
                    End If
                Next
            End If

            Dim fr As New frmMainExcel
            fr.Text = sText
            fr.mUIID = sUIID
            fr.mParm = sParm

            ' Keeps a reference to the caller's frmMainData, so the new tab can reach that window
            ' while both are open.
            fr.mfrmMainData = frmMD

            fr.mTU_ID = sTU_ID
            fr.mFromUIID = sFromUiid
            fr.mBIll_ID = sBillID

            ' The optional sQuery value is stored as mButtonQuery, so an omitted query reaches the
            ' form as an empty string, not as Nothing.
            fr.mButtonQuery = sQuery


            fr.MdiParent = Me
            formCount += 1
            fr.Show()
            frmSub = fr
            ColourTab()

        Catch ex As Exception
            ShowError(ex, "addNewfrmMainData", Me, False)
        End Try

        Return frmSub

    End Function

    ''' <summary>
    ''' Opens a kanban tab for one UI id, with the same caption-based reuse check as the other
    ''' factories.
    ''' </summary>
    Function addNewfrmMainKanban(ByVal sText As String, ByVal sUIID As String, Optional ByVal booRe As Boolean = False) As frmMainKanban
        Dim frmSub As frmMainKanban = Nothing

        Try
            If booRe = False Then
                For Each N As DevExpress.XtraTabbedMdi.XtraMdiTabPage In XtraTabbedMdiManager1.Pages
                    If N.Text = sText Then
                        XtraTabbedMdiManager1.SelectedPage = N
                        Return Nothing
                    End If
                Next
            End If

            Dim fr As New frmMainKanban
            fr.Text = sText
            fr.mUIID = sUIID


            fr.MdiParent = Me
            formCount += 1
            fr.Show()
            frmSub = fr
            ColourTab()

        Catch ex As Exception
            ShowError(ex, "addNewfrmMainKanban", Me, False)
        End Try
        Return frmSub
    End Function

    ''' <summary>
    ''' Opens a PDF tab for the file path in sFile. The path is only stored in mFile here; nothing
    ''' in this function opens or checks the file.
    ''' </summary>
    Function addNewfrmPdf(ByVal sText As String, ByVal sFile As String, Optional ByVal booRe As Boolean = False) As frmPdf
        Dim frmSub As frmPdf = Nothing

        Try
            If booRe = False Then
                For Each N As DevExpress.XtraTabbedMdi.XtraMdiTabPage In XtraTabbedMdiManager1.Pages
                    If N.Text = sText Then
                        XtraTabbedMdiManager1.SelectedPage = N
                        Return Nothing
                    End If
                Next
            End If

            Dim fr As New frmPdf
            fr.Text = sText
            fr.mFile = sFile


            fr.MdiParent = Me
            formCount += 1
            fr.Show()
            frmSub = fr
            ColourTab()

        Catch ex As Exception
            ShowError(ex, "addNewfrmPdf", Me, False)
        End Try
        Return frmSub
    End Function
    ''' <summary>
    ''' Opens a spreadsheet tab with both a file path and a URL. Both are stored on the form before
    ''' Show, so its Load logic can pick either source.
    ''' </summary>
    Function addNewfrmExcel(ByVal sText As String, ByVal sFile As String, ByVal sUrl As String, Optional ByVal booRe As Boolean = False) As frmExcel
        Dim frmSub As frmExcel = Nothing

        Try
            If booRe = False Then
                For Each N As DevExpress.XtraTabbedMdi.XtraMdiTabPage In XtraTabbedMdiManager1.Pages
                    If N.Text = sText Then
                        XtraTabbedMdiManager1.SelectedPage = N
                        Return Nothing
                    End If
                Next
            End If

            Dim fr As New frmExcel
            fr.Text = sText
            fr.mFile = sFile
            fr.mUrl = sUrl


            fr.MdiParent = Me
            formCount += 1
            fr.Show()
            frmSub = fr
            ColourTab()

        Catch ex As Exception
            ShowError(ex, "addNewfrmExcel", Me, False)
        End Try
        Return frmSub
    End Function
    ''' <summary>
    ''' Opens an image tab. It can take a file path, an Image object already in memory, or both. im
    ''' defaults to Nothing when only a path is given.
    ''' </summary>
    Function addNewfrmImage(ByVal sText As String, ByVal sFile As String, Optional ByVal booRe As Boolean = False, Optional ByVal im As System.Drawing.Image = Nothing) As frmImage
        Dim frmSub As frmImage = Nothing

        Try
            If booRe = False Then
                For Each N As DevExpress.XtraTabbedMdi.XtraMdiTabPage In XtraTabbedMdiManager1.Pages
                    If N.Text = sText Then
                        XtraTabbedMdiManager1.SelectedPage = N
                        Return Nothing
                    End If
                Next
            End If

            Dim fr As New frmImage
            fr.Text = sText
            fr.mFile = sFile
            ' The Image object is handed over by reference. The new form and the caller then hold
            ' the same Image object.
            fr.mImage = im


            fr.MdiParent = Me
            formCount += 1
            fr.Show()
            frmSub = fr
            ColourTab()

        Catch ex As Exception
            ShowError(ex, "addNewfrmImage", Me, False)
        End Try
        Return frmSub
    End Function
    ''' <summary>
    ''' Opens a word-processor tab for the file in sFile, using the same reuse-by-caption rule as
    ''' the other file viewers.
    ''' </summary>
    Function addNewfrmWord(ByVal sText As String, ByVal sFile As String, Optional ByVal booRe As Boolean = False) As frmWord
        Dim frmSub As frmWord = Nothing

        Try
            If booRe = False Then
                For Each N As DevExpress.XtraTabbedMdi.XtraMdiTabPage In XtraTabbedMdiManager1.Pages
                    If N.Text = sText Then
                        XtraTabbedMdiManager1.SelectedPage = N
                        Return Nothing
                    End If
                Next
            End If

            Dim fr As New frmWord
            fr.Text = sText
            fr.mFile = sFile


            fr.MdiParent = Me
            formCount += 1
            fr.Show()
            frmSub = fr
            ColourTab()

        Catch ex As Exception
            ShowError(ex, "addNewfrmPdf", Me, False)
        End Try
        Return frmSub
    End Function
    ''' <summary>
    ''' Opens a demo document tab that needs nothing beyond its caption. Its only inputs are the
    ''' caption and the reuse flag.
    ''' </summary>
    Function addNewfrmDocDemo(ByVal sText As String, Optional ByVal booRe As Boolean = False) As frmDocDemo
        Dim frmSub As frmDocDemo = Nothing

        Try
            If booRe = False Then
                For Each N As DevExpress.XtraTabbedMdi.XtraMdiTabPage In XtraTabbedMdiManager1.Pages
                    If N.Text = sText Then
                        XtraTabbedMdiManager1.SelectedPage = N
                        Return Nothing
                    End If
                Next
            End If

            Dim fr As New frmDocDemo
            fr.Text = sText

            fr.MdiParent = Me
            formCount += 1
            fr.Show()
            frmSub = fr
            ColourTab()

        Catch ex As Exception
            ShowError(ex, "addNewfrmDocDemo", Me, False)
        End Try

        Return frmSub

    End Function
    ''' <summary>
    ''' Opens a multi-chart tab linked to a frmMainData window. There is no booRe parameter and no
    ''' caption check, so each call opens a new tab even if one with the same caption is already
    ''' open.
    ''' </summary>
    Function addNewfrmMainChartMul(ByVal sText As String, ByVal sUIID As String, ByVal frmMD As frmMainData) As frmMainChartMul
        Dim frmSub As frmMainChartMul = Nothing
        Try

            Dim fr As New frmMainChartMul
            fr.Text = sText
            fr.mUIID = sUIID
            fr.mfrmMainData = frmMD
            fr.MdiParent = Me
            formCount += 1
            fr.Show()
            frmSub = fr
            ColourTab()

        Catch ex As Exception
            ShowError(ex, "addNewfrmMainChartMul", Me, False)
        End Try
        Return frmSub
    End Function

    ''' <summary>
    ''' Opens a spreadsheet design tab for sFile. Like the chart factories, it never looks for an
    ''' existing tab, so repeated calls stack up windows with the same caption.
    ''' </summary>
    Function addNewfrmExcelDesign(ByVal sText As String, ByVal sFile As String) As frmExcelDesign
        Dim frmSub As frmExcelDesign = Nothing

        Try

            Dim fr As New frmExcelDesign
            fr.Text = sText
            fr.mFile = sFile


            fr.MdiParent = Me
            formCount += 1
            fr.Show()
            frmSub = fr
            ColourTab()

        Catch ex As Exception
            ShowError(ex, "addNewfrmExcelDesign", Me, False)
        End Try
        Return frmSub
    End Function

    ''' <summary>
    ''' Opens a tab of type frmMainCircul linked to a frmMainData window, always as a new tab,
    ''' because this function has no duplicate check.
    ''' </summary>
    Function addNewfrmMainCircul(ByVal sText As String, ByVal sUIID As String, ByVal frmMD As frmMainData) As frmMainCircul
        Dim frmSub As frmMainCircul = Nothing
        Try

            Dim fr As New frmMainCircul
            fr.Text = sText
            fr.mUIID = sUIID
            fr.mfrmMainData = frmMD
            fr.MdiParent = Me
            formCount += 1
            fr.Show()
            frmSub = fr
            ColourTab()

        Catch ex As Exception
            ShowError(ex, "addNewfrmMainChart", Me, False)
        End Try
        Return frmSub
    End Function

    ''' <summary>
    ''' Opens a big-data tab for a UI id, reusing an existing tab whose caption matches unless booRe
    ''' is True.
    ''' </summary>
    Function addNewfrmBigData(ByVal sText As String, ByVal sUIID As String, Optional ByVal booRe As Boolean = False) As frmBigData
        Dim frmSub As frmBigData = Nothing

        Try
            If booRe = False Then
                For Each N As DevExpress.XtraTabbedMdi.XtraMdiTabPage In XtraTabbedMdiManager1.Pages
                    If N.Text = sText Then
                        XtraTabbedMdiManager1.SelectedPage = N
                        Return Nothing
                    End If
                Next
            End If

            Dim fr As New frmBigData
            fr.Text = sText
            fr.mUIID = sUIID


            fr.MdiParent = Me
            formCount += 1
            fr.Show()
            frmSub = fr
            ColourTab()

        Catch ex As Exception
            ShowError(ex, "addNewfrmBigData", Me, False)
        End Try
        Return frmSub
    End Function

    ''' <summary>
    ''' Shows a value string in its own tab. This function has no duplicate check, so every call
    ''' gives a new window even for identical captions.
    ''' </summary>
    Function addNewfrmXmlShow(ByVal sText As String, ByVal sValue As String) As frmXmlShow
        Dim frmSub As frmXmlShow = Nothing

        Try
            Dim fr As New frmXmlShow
            fr.Text = sText
            fr.mValue = sValue
            fr.MdiParent = Me
            formCount += 1
            fr.Show()
            frmSub = fr
            ColourTab()
        Catch ex As Exception
            ShowError(ex, "addNewfrmXmlShow", Me, False)
        End Try
        Return frmSub
    End Function


    ''' <summary>
    ''' Opens a diagram window either as an MDI tab or as a modal dialog. The sDialog argument
    ''' decides which. The reControl argument is accepted but not read here.
    ''' </summary>
    Function addNewfrmMainDiagram(ByVal sText As String, ByVal sUIID As String, ByVal sFromUiid As String, Optional ByVal booRe As Boolean = False, Optional sDialog As String = "", Optional reControl As Control = Nothing) As frmMainDiagram
        Dim frmSub As frmMainDiagram = Nothing

        Try
            If booRe = False Then
                For Each N As DevExpress.XtraTabbedMdi.XtraMdiTabPage In XtraTabbedMdiManager1.Pages
                    If N.Text = sText Then
                        XtraTabbedMdiManager1.SelectedPage = N
                        Return Nothing
                    End If
                Next
            End If

            Dim fr As New frmMainDiagram
            fr.Text = sText
            fr.mUIID = sUIID

            fr.mFromUIID = sFromUiid

            ' An empty sDialog means the normal tab path. Only this branch assigns frmSub, adds to
            ' formCount and recolours the tabs.
            If sDialog = "" Then
                fr.MdiParent = Me
                formCount += 1
                fr.Show()
                frmSub = fr
                ColourTab()
            Else
                ' sDialog is split on "|" and only the first segment is read. That segment must be
                ' "width,height", for example "800,600|anything" gives a window 800 wide and 600
                ' high.
                Dim strList As String() = sDialog.Split("|".ToCharArray())
                ' CInt throws if a size part is not numeric or if the comma is missing; the Catch
                ' below then reports it. A missing height part, as in "800", raises an index error
                ' before the dialog opens.
                fr.Width = CInt(strList(0).Split(",".ToCharArray())(0))
                fr.Height = CInt(strList(0).Split(",".ToCharArray())(1))
                ' ShowDialog blocks until the user closes the window. The form is never made an
                ' MDI child and frmSub stays Nothing, so a caller using the dialog path always
                ' gets Nothing back.
                fr.ShowDialog()
            End If


        Catch ex As Exception
            ShowError(ex, "addNewfrmMainData", Me, False)
        End Try
        Return frmSub

    End Function

    ''' <summary>
    ''' Opens a diagram designer as either a tab or a modal dialog, using the same sDialog rules as
    ''' addNewfrmMainDiagram. It has no originating UI id to pass on.
    ''' </summary>
    Function addNewfrmMainDiagramDesign(ByVal sText As String, ByVal sUIID As String, Optional ByVal booRe As Boolean = False, Optional sDialog As String = "", Optional reControl As Control = Nothing) As frmMainDiagramDesign
        Dim frmSub As frmMainDiagramDesign = Nothing

        Try
            If booRe = False Then
                For Each N As DevExpress.XtraTabbedMdi.XtraMdiTabPage In XtraTabbedMdiManager1.Pages
                    If N.Text = sText Then
                        XtraTabbedMdiManager1.SelectedPage = N
                        Return Nothing
                    End If
                Next
            End If

            Dim fr As New frmMainDiagramDesign
            fr.Text = sText
            fr.mUIID = sUIID


            ' The tab path is taken only when sDialog is exactly the empty string. Any other text
            ' is parsed as a "width,height" size, and the dialog path returns Nothing once the
            ' user closes it.
            If sDialog = "" Then
                fr.MdiParent = Me
                formCount += 1
                fr.Show()
                frmSub = fr
                ColourTab()
            Else
                Dim strList As String() = sDialog.Split("|".ToCharArray())
                fr.Width = CInt(strList(0).Split(",".ToCharArray())(0))
                fr.Height = CInt(strList(0).Split(",".ToCharArray())(1))
                fr.ShowDialog()
            End If


        Catch ex As Exception
            ShowError(ex, "addNewfrmMainData", Me, False)
        End Try
        Return frmSub

    End Function

    ''' <summary>
    ''' Opens a spreadsheet designer for a UI id and sWFID, and links it back to the window that
    ''' asked for it.
    ''' </summary>
    Function addNewfrmMainExcelDesign(ByVal sText As String, ByVal sUIID As String, ByVal sWFID As String, ByVal frmUp As System.Windows.Forms.Form, Optional ByVal booRe As Boolean = False) As frmMainExcelDesign
        Dim frmSub As frmMainExcelDesign = Nothing

        Try
            If booRe = False Then
                For Each N As DevExpress.XtraTabbedMdi.XtraMdiTabPage In XtraTabbedMdiManager1.Pages
                    If N.Text = sText Then
                        XtraTabbedMdiManager1.SelectedPage = N
                        Return Nothing
                    End If
                Next
            End If

            Dim fr As New frmMainExcelDesign
            fr.Text = sText
            fr.mUIID = sUIID
            fr.mWFID = sWFID
            ' frmUp must be a frmMainExcel or Nothing. Any other form type makes CType throw
            ' InvalidCastException before the window is shown, and the function then returns
            ' Nothing after ShowError.
            fr.mfrmMainExcel = CType(frmUp, frmMainExcel)


            fr.MdiParent = Me
            formCount += 1
            fr.Show()
            frmSub = fr
            ColourTab()

        Catch ex As Exception
            ShowError(ex, "addNewfrmManage", Me, False)
        End Try
        Return frmSub
    End Function
    ''' <summary>
    ''' Opens a management tab that is given both a UI id and sFID. It uses the same caption-based
    ''' reuse rule as the other factories.
    ''' </summary>
    Function addNewfrmManage(ByVal sText As String, ByVal sUIID As String, ByVal sFID As String, Optional ByVal booRe As Boolean = False) As frmManage
        Dim frmSub As frmManage = Nothing

        Try
            If booRe = False Then
                For Each N As DevExpress.XtraTabbedMdi.XtraMdiTabPage In XtraTabbedMdiManager1.Pages
                    If N.Text = sText Then
                        XtraTabbedMdiManager1.SelectedPage = N
                        Return Nothing
                    End If
                Next
            End If

            Dim fr As New frmManage
            fr.Text = sText
            fr.mUIID = sUIID
            fr.mFID = sFID
            fr.MdiParent = Me
            formCount += 1
            fr.Show()
            frmSub = fr
            ColourTab()

        Catch ex As Exception
            ShowError(ex, "addNewfrmManage", Me, False)
        End Try
        Return frmSub
    End Function

    ''' <summary>
    ''' Opens a UI management tab. Only sFID is copied onto the new form; the sUIID argument is
    ''' accepted but not assigned.
    ''' </summary>
    Function addNewfrmUiManage(ByVal sText As String, ByVal sUIID As String, ByVal sFID As String, Optional ByVal booRe As Boolean = False) As frmUiManage
        Dim frmSub As frmUiManage = Nothing

        Try
            If booRe = False Then
                For Each N As DevExpress.XtraTabbedMdi.XtraMdiTabPage In XtraTabbedMdiManager1.Pages
                    If N.Text = sText Then
                        XtraTabbedMdiManager1.SelectedPage = N
                        Return Nothing
                    End If
                Next
            End If

            Dim fr As New frmUiManage
            fr.Text = sText
            ' mFID is the only value set on this form before Show, so any Load logic in
            ' frmUiManage has just this id and its caption to work from.
            fr.mFID = sFID
            fr.MdiParent = Me
            formCount += 1
            fr.Show()
            frmSub = fr
            ColourTab()

        Catch ex As Exception
            ShowError(ex, "addNewfrmUiManage", Me, False)
        End Try
        Return frmSub
    End Function
End Class
#End Region
