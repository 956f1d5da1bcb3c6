' Opens child windows inside the tabbed MDI area of the main form, one opener function per child
' form type. Each opener first checks XtraTabbedMdiManager1.Pages, unless booRe is True, for a tab
' whose caption equals sText; if it finds one it selects that tab and returns Nothing. Otherwise
' it creates the child, copies any identifiers that form takes, parents it to Me, increments the
' shared formCount, shows it and calls ColourTab. Exceptions are caught and reported through
' ShowError with a label. addNewfrmMainText can instead show its form as a modal dialog sized from
' a "width,height" string.
Imports GALRETIX.modFunction
Imports GALRETIX.modGenerateControl
Imports GALRETIX.modGlobal
Imports GALRETIX.clsData

Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraTreeList


Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils


Imports DevExpress.XtraEditors

Partial Public Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

    '_______________________________________________________________________________
    Public Function addNewfrmStart(ByVal sText As String, ByVal sType As String, ByVal sUIID As String, Optional booRe As Boolean = False) As frmStart
        ' Starting from Nothing means both the select-existing-tab exit and any exception raised
        ' before the result is assigned hand back Nothing, so a caller cannot assume it receives a
        ' form even when a window is now visible.
        addNewfrmStart = Nothing
        Try
            ' Passing booRe as True skips the search, so a second tab with an identical caption
            ' can be opened; the default False reuses an existing tab.
            If booRe = False Then
                For Each p As DevExpress.XtraTabbedMdi.XtraMdiTabPage In XtraTabbedMdiManager1.Pages
                    ' Tabs are matched only by caption, not by form type, so any open child whose
                    ' Text equals sText, whatever its class, is selected instead of this form
                    ' being created.
                    If p.Text = sText Then
                        Me.XtraTabbedMdiManager1.SelectedPage = p
                        Exit Function
                    End If
                Next
            End If

            ' Text is set before MdiParent and Show, so the new tab already carries the caption
            ' that later duplicate searches compare against.
            Dim mdiChild As New frmStart
            mdiChild.Text = sText
            mdiChild.MdiParent = Me
            ' formCount is shared by every opener here and is only ever increased in this file;
            ' nothing here decrements it when a child closes.
            formCount += 1
            ' Show raises the child's Load event, so an exception thrown while the form loads
            ' surfaces in this Try and goes to ShowError.
            mdiChild.Show()
            ' The result is assigned before ColourTab, so if ColourTab throws, the caller still
            ' receives the child that was already shown.
            addNewfrmStart = mdiChild
            ' ColourTab runs only after Show, once the manager holds the new page.
            ColourTab()
        Catch ex As Exception
            ShowError(ex, "addNewfrmMainData", Me, False)
        End Try
    End Function
    ''' <summary>
    ''' Same open-or-select pattern as addNewfrmStart, but it creates a frmStartC and sets only its
    ''' caption before showing it.
    ''' </summary>
    Public Function addNewfrmStartC(ByVal sText As String, ByVal sType As String, ByVal sUIID As String, Optional booRe As Boolean = False) As frmStartC
        addNewfrmStartC = Nothing
        Try
            If booRe = False Then
                For Each p As DevExpress.XtraTabbedMdi.XtraMdiTabPage In XtraTabbedMdiManager1.Pages
                    If p.Text = sText Then
                        Me.XtraTabbedMdiManager1.SelectedPage = p
                        Exit Function
                    End If
                Next
            End If

            Dim mdiChild As New frmStartC
            mdiChild.Text = sText
            mdiChild.MdiParent = Me
            formCount += 1
            mdiChild.Show()
            addNewfrmStartC = mdiChild
            ColourTab()
        Catch ex As Exception
            ShowError(ex, "addNewfrmStartC", Me, False)
        End Try
    End Function
    ''' <summary>
    ''' Opens or selects a frmPicCut tab; as in addNewfrmStart, the caption is the only property set
    ''' before Show.
    ''' </summary>
    Public Function addNewfrmPicCut(ByVal sText As String, ByVal sType As String, ByVal sUIID As String, Optional booRe As Boolean = False) As frmPicCut
        addNewfrmPicCut = Nothing
        Try
            If booRe = False Then
                For Each p As DevExpress.XtraTabbedMdi.XtraMdiTabPage In XtraTabbedMdiManager1.Pages
                    If p.Text = sText Then
                        Me.XtraTabbedMdiManager1.SelectedPage = p
                        Exit Function
                    End If
                Next
            End If

            Dim mdiChild As New frmPicCut
            mdiChild.Text = sText
            mdiChild.MdiParent = Me
            formCount += 1
            mdiChild.Show()
            addNewfrmPicCut = mdiChild
            ColourTab()
        Catch ex As Exception
            ShowError(ex, "addNewfrmPicCut", Me, False)
        End Try
    End Function
    ''' <summary>
    ''' Four-argument overload that also hands the type and UI identifiers to the new frmPics; the
    ''' three-argument overload further down opens the same form without them.
    ''' </summary>
    Public Function addNewfrmPics(ByVal sText As String, ByVal sType As String, ByVal sUIID As String, Optional booRe As Boolean = False) As frmPics
        addNewfrmPics = Nothing
        Try
            If booRe = False Then
                For Each p As DevExpress.XtraTabbedMdi.XtraMdiTabPage In XtraTabbedMdiManager1.Pages
                    If p.Text = sText Then
                        Me.XtraTabbedMdiManager1.SelectedPage = p
                        Exit Function
                    End If
                Next
            End If

            Dim mdiChild As New frmPics
            mdiChild.Text = sText
            ' mUIID and mType are assigned before Show, so they already hold the caller's values
            ' when the form's Load runs.
            mdiChild.mUIID = sUIID
            mdiChild.mType = sType
            mdiChild.MdiParent = Me
            formCount += 1
            mdiChild.Show()
            addNewfrmPics = mdiChild
            ColourTab()
        Catch ex As Exception
            ShowError(ex, "addNewfrmPics", Me, False)
        End Try
    End Function
    ''' <summary>
    ''' Opens or selects a frmPicsType tab through the same caption check, setting only the caption
    ''' on the new child.
    ''' </summary>
    Public Function addNewfrmPicsType(ByVal sText As String, ByVal sType As String, ByVal sUIID As String, Optional booRe As Boolean = False) As frmPicsType
        addNewfrmPicsType = Nothing
        Try
            If booRe = False Then
                For Each p As DevExpress.XtraTabbedMdi.XtraMdiTabPage In XtraTabbedMdiManager1.Pages
                    If p.Text = sText Then
                        Me.XtraTabbedMdiManager1.SelectedPage = p
                        Exit Function
                    End If
                Next
            End If

            Dim mdiChild As New frmPicsType
            mdiChild.Text = sText
            mdiChild.MdiParent = Me
            formCount += 1
            mdiChild.Show()
            addNewfrmPicsType = mdiChild
            ColourTab()
        Catch ex As Exception
            ShowError(ex, "addNewfrmPicsType", Me, False)
        End Try
    End Function
    '_______________________________________________________________________________
    Public Function addNewfrmPics(ByVal sText As String, ByVal sUIID As String, Optional booRe As Boolean = False) As frmPics
        ' This overload differs from the one above only in that mUIID and mType are left at
        ' frmPics's own defaults; a call with just a caption and a UI identifier binds here.
        addNewfrmPics = Nothing
        Try
            If booRe = False Then
                For Each p As DevExpress.XtraTabbedMdi.XtraMdiTabPage In XtraTabbedMdiManager1.Pages
                    If p.Text = sText Then
                        Me.XtraTabbedMdiManager1.SelectedPage = p
                        Exit Function
                    End If
                Next
            End If

            Dim mdiChild As New frmPics
            mdiChild.Text = sText
            mdiChild.MdiParent = Me
            formCount += 1
            mdiChild.Show()
            addNewfrmPics = mdiChild
            ColourTab()
        Catch ex As Exception
            ShowError(ex, "addNewfrmPics", Me, False)
        End Try
    End Function
    '_______________________________________________________________________________
    Public Function addNewfrmForm(ByVal sText As String, ByVal sUIID As String, ByVal sBillID As String, ByVal sFromUiid As String, ByVal sTU_ID As String, ByVal frmMD As frmMainData, Optional booRe As Boolean = False) As frmForm
        ' All five context values are stored on the child before Show, so frmForm can read them
        ' while loading.
        addNewfrmForm = Nothing
        Try
            If booRe = False Then
                For Each p As DevExpress.XtraTabbedMdi.XtraMdiTabPage In XtraTabbedMdiManager1.Pages
                    If p.Text = sText Then
                        Me.XtraTabbedMdiManager1.SelectedPage = p
                        Exit Function
                    End If
                Next
            End If

            Dim mdiChild As New frmForm
            mdiChild.Text = sText
            mdiChild.mUIID = sUIID
            mdiChild.mFromUIID = sFromUiid
            ' frmMD is stored as a reference, so the child works against the same frmMainData
            ' instance the caller holds rather than a separate one.
            mdiChild.mfrmMainData = frmMD
            mdiChild.mTU_ID = sTU_ID
            mdiChild.mBIll_ID = sBillID
            mdiChild.MdiParent = Me
            formCount += 1
            mdiChild.Show()
            addNewfrmForm = mdiChild
            ColourTab()
        Catch ex As Exception
            ShowError(ex, "addNewfrmForm", Me, False)
        End Try
    End Function
    '_______________________________________________________________________________
    Public Function addNewfrmFormDesign(ByVal sText As String, ByVal sUIID As String, ByVal sWFID As String, frmUp As Form, Optional booRe As Boolean = False) As frmFormDesign
        ' Opens a frmFormDesign tab tied to a workflow identifier and to the frmForm passed in as
        ' frmUp.
        addNewfrmFormDesign = Nothing
        Try
            If booRe = False Then
                For Each p As DevExpress.XtraTabbedMdi.XtraMdiTabPage In XtraTabbedMdiManager1.Pages
                    If p.Text = sText Then
                        Me.XtraTabbedMdiManager1.SelectedPage = p
                        Exit Function
                    End If
                Next
            End If

            Dim mdiChild As New frmFormDesign
            mdiChild.Text = sText
            mdiChild.mUIID = sUIID
            mdiChild.mWFID = sWFID
            ' CType throws InvalidCastException when frmUp is any form other than a frmForm; the
            ' Catch below then reports it and the function returns Nothing. A Nothing frmUp passes
            ' through as Nothing.
            mdiChild.mfrmForm = CType(frmUp, frmForm)
            mdiChild.MdiParent = Me
            formCount += 1
            mdiChild.Show()
            addNewfrmFormDesign = mdiChild
            ColourTab()
        Catch ex As Exception
            ShowError(ex, "addNewfrmFormDesign", Me, False)
        End Try
    End Function
    '_______________________________________________________________________________
    Public Function addNewfrmPicSplit(ByVal sText As String, ByVal sUIID As String, Optional booRe As Boolean = False) As frmPicSplit
        ' Opens or selects a frmPicSplit tab, setting only its caption on the new child.
        addNewfrmPicSplit = Nothing
        Try
            If booRe = False Then
                For Each p As DevExpress.XtraTabbedMdi.XtraMdiTabPage In XtraTabbedMdiManager1.Pages
                    If p.Text = sText Then
                        Me.XtraTabbedMdiManager1.SelectedPage = p
                        Exit Function
                    End If
                Next
            End If

            Dim mdiChild As New frmPicSplit
            mdiChild.Text = sText
            mdiChild.MdiParent = Me
            formCount += 1
            mdiChild.Show()
            addNewfrmPicSplit = mdiChild
            ColourTab()
        Catch ex As Exception
            ShowError(ex, "addNewfrmPicSplit", Me, False)
        End Try
    End Function
    ''' <summary>
    ''' Opens or selects a frmPicRobot tab with the shared caption check; only the caption is set on
    ''' the new child.
    ''' </summary>
    Public Function addNewfrmPicRobot(ByVal sText As String, ByVal sUIID As String, Optional booRe As Boolean = False) As frmPicRobot
        addNewfrmPicRobot = Nothing
        Try
            If booRe = False Then
                For Each p As DevExpress.XtraTabbedMdi.XtraMdiTabPage In XtraTabbedMdiManager1.Pages
                    If p.Text = sText Then
                        Me.XtraTabbedMdiManager1.SelectedPage = p
                        Exit Function
                    End If
                Next
            End If

            Dim mdiChild As New frmPicRobot
            mdiChild.Text = sText
            mdiChild.MdiParent = Me
            formCount += 1
            mdiChild.Show()
            addNewfrmPicRobot = mdiChild
            ColourTab()
        Catch ex As Exception
            ShowError(ex, "addNewfrmPicRobot", Me, False)
        End Try
    End Function
    ''' <summary>
    ''' Opens or selects a frmImageAi tab; the child receives just its caption before Show.
    ''' </summary>
    Public Function addNewfrmImageAi(ByVal sText As String, ByVal sUIID As String, Optional booRe As Boolean = False) As frmImageAi
        addNewfrmImageAi = Nothing
        Try
            If booRe = False Then
                For Each p As DevExpress.XtraTabbedMdi.XtraMdiTabPage In XtraTabbedMdiManager1.Pages
                    If p.Text = sText Then
                        Me.XtraTabbedMdiManager1.SelectedPage = p
                        Exit Function
                    End If
                Next
            End If

            Dim mdiChild As New frmImageAi
            mdiChild.Text = sText
            mdiChild.MdiParent = Me
            formCount += 1
            mdiChild.Show()
            addNewfrmImageAi = mdiChild
            ColourTab()
        Catch ex As Exception
            ShowError(ex, "addNewfrmImageAi", Me, False)
        End Try
    End Function
    '_______________________________________________________________________________
    Public Function addNewfrmMainPrint(ByVal sText As String, ByVal sUIID As String, Optional booRe As Boolean = False) As frmMainPrint
        ' Opens or selects a frmMainPrint tab, setting only the caption on the new child.
        addNewfrmMainPrint = Nothing
        Try
            If booRe = False Then
                For Each p As DevExpress.XtraTabbedMdi.XtraMdiTabPage In XtraTabbedMdiManager1.Pages
                    If p.Text = sText Then
                        Me.XtraTabbedMdiManager1.SelectedPage = p
                        Exit Function
                    End If
                Next
            End If

            Dim mdiChild As New frmMainPrint
            mdiChild.Text = sText
            mdiChild.MdiParent = Me
            formCount += 1
            mdiChild.Show()
            addNewfrmMainPrint = mdiChild
            ColourTab()
        Catch ex As Exception
            ShowError(ex, "addNewfrmMainPrint", Me, False)
        End Try
    End Function
    '_______________________________________________________________________________
    Public Function addNewfrmContract(ByVal sText As String, ByVal sUIID As String, Optional booRe As Boolean = False, Optional sQuery As String = "") As frmContractN
        ' Opens a frmContractN tab, passing it the UI identifier and an optional query string.
        addNewfrmContract = Nothing
        Try
            If booRe = False Then
                For Each p As DevExpress.XtraTabbedMdi.XtraMdiTabPage In XtraTabbedMdiManager1.Pages
                    If p.Text = sText Then
                        Me.XtraTabbedMdiManager1.SelectedPage = p
                        Exit Function
                    End If
                Next
            End If

            Dim mdiChild As New frmContractN
            mdiChild.Text = sText
            mdiChild.mUIID = sUIID
            ' sQuery is copied as given, so the child sees an empty string when the caller omits
            ' it.
            mdiChild.mQuery = sQuery
            mdiChild.MdiParent = Me
            formCount += 1
            mdiChild.Show()
            addNewfrmContract = mdiChild
            ColourTab()
        Catch ex As Exception
            ShowError(ex, "addNewfrmContractN", Me, False)
        End Try
    End Function
    '_______________________________________________________________________________
    Public Function addNewfrmDoc(ByVal sText As String, ByVal sUIID As String, Optional booRe As Boolean = False, Optional sQuery As String = "", Optional sUrl As String = "") As frmDoc
        ' Opens a frmDoc tab with a UI identifier plus optional query and URL strings.
        addNewfrmDoc = Nothing
        Try
            If booRe = False Then
                For Each p As DevExpress.XtraTabbedMdi.XtraMdiTabPage In XtraTabbedMdiManager1.Pages
                    If p.Text = sText Then
                        Me.XtraTabbedMdiManager1.SelectedPage = p
                        Exit Function
                    End If
                Next
            End If

            Dim mdiChild As New frmDoc
            mdiChild.Text = sText
            mdiChild.mUIID = sUIID
            ' mUrl and mQuery are both set before Show; each is an empty string when the caller
            ' omits it.
            mdiChild.mUrl = sUrl
            mdiChild.mQuery = sQuery
            mdiChild.MdiParent = Me
            formCount += 1
            mdiChild.Show()
            addNewfrmDoc = mdiChild
            ColourTab()
        Catch ex As Exception
            ShowError(ex, "addNewfrmDoc", Me, False)
        End Try
    End Function
    ''' <summary>
    ''' Opens a frmMainMail tab, copying the UI identifier and optional query the same way
    ''' addNewfrmContract does.
    ''' </summary>
    Public Function addNewfrmMainMail(ByVal sText As String, ByVal sUIID As String, Optional booRe As Boolean = False, Optional sQuery As String = "") As frmMainMail
        addNewfrmMainMail = Nothing
        Try
            If booRe = False Then
                For Each p As DevExpress.XtraTabbedMdi.XtraMdiTabPage In XtraTabbedMdiManager1.Pages
                    If p.Text = sText Then
                        Me.XtraTabbedMdiManager1.SelectedPage = p
                        Exit Function
                    End If
                Next
            End If

            Dim mdiChild As New frmMainMail
            mdiChild.Text = sText
            mdiChild.mUIID = sUIID
            mdiChild.mQuery = sQuery
            mdiChild.MdiParent = Me
            formCount += 1
            mdiChild.Show()
            addNewfrmMainMail = mdiChild
            ColourTab()
        Catch ex As Exception
            ShowError(ex, "addNewfrmDoc", Me, False)
        End Try
    End Function
    '_______________________________________________________________________________
    Public Function addNewfrmMainText(sParm As String, ByVal sText As String, ByVal sType As String, ByVal sUIID As String, Optional booRe As Boolean = False, Optional sDialog As String = "") As frmMainText
        ' The caption check still runs first, even when the form will end up as a dialog rather
        ' than a tab.
        addNewfrmMainText = Nothing
        Try
            If booRe = False Then
                For Each p As DevExpress.XtraTabbedMdi.XtraMdiTabPage In XtraTabbedMdiManager1.Pages
                    If p.Text = sText Then
                        Me.XtraTabbedMdiManager1.SelectedPage = p
                        Exit Function
                    End If
                Next
            End If

            ' mUIID, mParm and Text are set before the branch, so the tab path and the dialog path
            ' both see them.
            Dim mdiChild As New frmMainText
            mdiChild.mUIID = sUIID
            mdiChild.mParm = sParm
            mdiChild.Text = sText
            ' An empty sDialog selects the normal tab path; any other value shows a modal dialog
            ' instead.
            If sDialog = "" Then
                mdiChild.MdiParent = Me
                formCount += 1
                mdiChild.Show()
                addNewfrmMainText = mdiChild
                ColourTab()
            Else
                ' Only the first "|" segment is read here; for "800,600|x", ValueSplit(0) is
                ' "800,600" and later segments are ignored.
                Dim ValueSplit() As String = sDialog.Split("|".ToCharArray())
                ' The first segment splits on a comma into width and height, so "800,600" gives
                ' Width 800 and Height 600. A segment with no comma or a non-numeric part throws,
                ' and the Catch reports it.
                mdiChild.Width = CInt(ValueSplit(0).Split(",".ToCharArray())(0))
                mdiChild.Height = CInt(ValueSplit(0).Split(",".ToCharArray())(1))
                ' ShowDialog blocks until the dialog closes. On this path the form gets no
                ' MdiParent, formCount and ColourTab are left untouched, and the function returns
                ' Nothing.
                mdiChild.ShowDialog()
            End If
        Catch ex As Exception
            ShowError(ex, "addNewfrmMainText", Me, False)
        End Try
    End Function
    '_______________________________________________________________________________
    Public Function addNewfrmMainTextDesign(ByVal sText As String, ByVal sType As String, ByVal sUIID As String, Optional booRe As Boolean = False) As frmMainTextDesign
        ' Opens or selects a frmMainTextDesign tab, giving it the UI identifier before the
        ' caption.
        addNewfrmMainTextDesign = Nothing
        Try
            If booRe = False Then
                For Each p As DevExpress.XtraTabbedMdi.XtraMdiTabPage In XtraTabbedMdiManager1.Pages
                    If p.Text = sText Then
                        Me.XtraTabbedMdiManager1.SelectedPage = p
                        Exit Function
                    End If
                Next
            End If

            Dim mdiChild As New frmMainTextDesign
            ' mUIID is set before Show, so the designer has its identifier when it loads.
            mdiChild.mUIID = sUIID
            mdiChild.Text = sText
            mdiChild.MdiParent = Me
            formCount += 1
            mdiChild.Show()
            addNewfrmMainTextDesign = mdiChild
            ColourTab()
        Catch ex As Exception
            ShowError(ex, "addNewfrmMainTextDesign", Me, False)
        End Try
    End Function
    '_______________________________________________________________________________
    Public Function addNewfrmMainView(ByVal sText As String, ByVal sType As String, ByVal sUIID As String, Optional booRe As Boolean = False) As frmMainView
        ' Opens or selects a frmMainView tab through the same caption check.
        addNewfrmMainView = Nothing
        Try
            If booRe = False Then
                For Each p As DevExpress.XtraTabbedMdi.XtraMdiTabPage In XtraTabbedMdiManager1.Pages
                    If p.Text = sText Then
                        Me.XtraTabbedMdiManager1.SelectedPage = p
                        Exit Function
                    End If
                Next
            End If

            Dim mdiChild As New frmMainView
            ' mUIID is assigned before Show, so the view has it when its Load runs.
            mdiChild.mUIID = sUIID
            mdiChild.Text = sText
            mdiChild.MdiParent = Me
            formCount += 1
            mdiChild.Show()
            addNewfrmMainView = mdiChild
            ColourTab()
        Catch ex As Exception
            ShowError(ex, "addNewfrmMainView", Me, False)
        End Try
    End Function
    '_______________________________________________________________________________
    Public Function addNewfrmReport(ByVal sText As String, ByVal sUIID As String, Optional booRe As Boolean = False) As frmReport
        ' Opens or selects a frmReport tab, the last opener in this family.
        addNewfrmReport = Nothing
        Try
            If booRe = False Then
                For Each p As DevExpress.XtraTabbedMdi.XtraMdiTabPage In XtraTabbedMdiManager1.Pages
                    If p.Text = sText Then
                        Me.XtraTabbedMdiManager1.SelectedPage = p
                        Exit Function
                    End If
                Next
            End If

            Dim mdiChild As New frmReport
            mdiChild.Text = sText
            ' mUIID is set before Show, so the report form can use it while loading.
            mdiChild.mUIID = sUIID
            mdiChild.MdiParent = Me
            formCount += 1
            mdiChild.Show()
            addNewfrmReport = mdiChild
            ColourTab()
        Catch ex As Exception
            ShowError(ex, "addNewfrmReport", Me, False)
        End Try
    End Function
End Class
