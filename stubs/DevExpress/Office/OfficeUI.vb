' Stand-in for DevExpress.XtraRichEdit.UI, .XtraRichEdit.Design, .XtraSpreadsheet.UI and .Snap.Extensions
' (DevExpress WinForms suite, not served): the editors' bar items on the XtraBars items; a RichEditBarController
' runs each item's command on its RichTextBox-based control (what WinForms' RichTextBox can do).
Imports DevExpress.XtraBars
Imports DevExpress.XtraRichEdit

Namespace DevExpress.XtraRichEdit.UI

    Public Class RichEditBarController
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Control As RichEditControl
        Public ReadOnly Property BarItems As New BarItemList(Me)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class BarItemList
        Inherits List(Of BarItem)

        Private ReadOnly mOwner As RichEditBarController

        Friend Sub New(ByVal owner As RichEditBarController)
            mOwner = owner
        End Sub

        ' Each command item acts on the controller's control when clicked (or when its value changes).
        Public Shadows Sub Add(ByVal item As BarItem)
            MyBase.Add(item)
            Dim cmd = TryCast(item, IRichEditCommand)
            If cmd Is Nothing Then Exit Sub
            Dim run = Sub() If mOwner.Control IsNot Nothing Then cmd.Run(mOwner.Control)
            If TypeOf item Is BarEditItem Then
                AddHandler CType(item, BarEditItem).EditValueChanged, Sub(s, e) run()
            Else
                AddHandler item.ItemClick, Sub(s, e) run()
            End If
        End Sub
    End Class

    Friend Interface IRichEditCommand
        Sub Run(ByVal c As RichEditControl)
    End Interface

    Friend Module RichEditCommands
        Sub SetStyle(ByVal c As RichEditControl, ByVal style As FontStyle)
            Dim f = If(c.SelectionFont, c.Font)
            c.SelectionFont = New Font(f, f.Style Xor style)
        End Sub

        Sub SetSize(ByVal c As RichEditControl, ByVal size As Single)
            Dim f = If(c.SelectionFont, c.Font)
            If size > 0 Then c.SelectionFont = New Font(f.FontFamily, size, f.Style)
        End Sub

        Sub SetText(ByVal c As RichEditControl, ByVal change As Func(Of String, String))
            Dim start = c.SelectionStart, text = change(c.SelectedText), font = c.SelectionFont, color = c.SelectionColor
            c.SelectedText = text
            c.Select(start, text.Length)
            If font IsNot Nothing Then c.SelectionFont = font
            c.SelectionColor = color
        End Sub

        Function PickColor() As Color?
            Using dlg As New ColorDialog
                If dlg.ShowDialog() = DialogResult.OK Then Return dlg.Color
            End Using
            Return Nothing
        End Function
    End Module

    Public Class PasteItem : Inherits BarButtonItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            c.Paste()
        End Sub
    End Class

    Public Class PasteSpecialItem : Inherits BarButtonItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            ' Pastes only plain Unicode text, without the Paste Special choice of formats that
            ' DevExpress offers.
            c.Paste(DataFormats.GetFormat(DataFormats.UnicodeText))
        End Sub
    End Class

    Public Class CutItem : Inherits BarButtonItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            c.Cut()
        End Sub
    End Class

    Public Class CopyItem : Inherits BarButtonItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            c.Copy()
        End Sub
    End Class

    Public Class ChangeFontNameItem : Inherits BarEditItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            Dim f = If(c.SelectionFont, c.Font)
            If EditValue IsNot Nothing Then c.SelectionFont = New Font(EditValue.ToString(), f.Size, f.Style)
        End Sub
    End Class

    Public Class ChangeFontSizeItem : Inherits BarEditItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            SetSize(c, CSng(Val(If(EditValue, "").ToString())))
        End Sub
    End Class

    ''' <summary>
    ''' No command is attached, so picking a style changes nothing, while DevExpress applies the
    ''' chosen style.
    ''' </summary>
    Public Class ChangeStyleItem : Inherits BarEditItem
    End Class

    Public Class FontSizeIncreaseItem : Inherits BarButtonItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            SetSize(c, If(c.SelectionFont, c.Font).Size + 1)
        End Sub
    End Class

    Public Class FontSizeDecreaseItem : Inherits BarButtonItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            SetSize(c, If(c.SelectionFont, c.Font).Size - 1)
        End Sub
    End Class

    Public Class ToggleFontBoldItem : Inherits BarCheckItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            SetStyle(c, FontStyle.Bold)
        End Sub
    End Class

    Public Class ToggleFontItalicItem : Inherits BarCheckItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            SetStyle(c, FontStyle.Italic)
        End Sub
    End Class

    Public Class ToggleFontUnderlineItem : Inherits BarCheckItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            SetStyle(c, FontStyle.Underline)
        End Sub
    End Class

    Public Class ToggleFontDoubleUnderlineItem : Inherits BarCheckItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            ' Applies the ordinary single underline, because a GDI+ FontStyle has no double
            ' underline; DevExpress's rich editor sets a real double underline here.
            SetStyle(c, FontStyle.Underline)
        End Sub
    End Class

    Public Class ToggleFontStrikeoutItem : Inherits BarCheckItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            SetStyle(c, FontStyle.Strikeout)
        End Sub
    End Class

    Public Class ToggleFontDoubleStrikeoutItem : Inherits BarCheckItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            ' This is a single strikeout, for the same reason; DevExpress applies a double
            ' strikeout.
            SetStyle(c, FontStyle.Strikeout)
        End Sub
    End Class

    Public Class ToggleFontSuperscriptItem : Inherits BarCheckItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            ' Raises the text by 4 pixels without shrinking it; DevExpress's superscript also
            ' makes the characters smaller.
            c.SelectionCharOffset = If(c.SelectionCharOffset > 0, 0, 4)
        End Sub
    End Class

    Public Class ToggleFontSubscriptItem : Inherits BarCheckItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            c.SelectionCharOffset = If(c.SelectionCharOffset < 0, 0, -4)
        End Sub
    End Class

    Public Class ChangeFontColorItem : Inherits BarButtonItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            Dim col = PickColor()
            If col.HasValue Then c.SelectionColor = col.Value
        End Sub
    End Class

    Public Class ChangeFontHighlightColorItem : Inherits BarButtonItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            Dim col = PickColor()
            If col.HasValue Then c.SelectionBackColor = col.Value
        End Sub
    End Class

    Public Class ChangeParagraphBackColorItem : Inherits BarButtonItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            Dim col = PickColor()
            ' Colors only the background behind the selected characters, not the whole paragraph's
            ' shading as the DevExpress command does.
            If col.HasValue Then c.SelectionBackColor = col.Value
        End Sub
    End Class

    Public Class ChangeTextCaseItem : Inherits BarSubItem
    End Class

    Public Class MakeTextUpperCaseItem : Inherits BarButtonItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            SetText(c, Function(s) s.ToUpper())
        End Sub
    End Class

    Public Class MakeTextLowerCaseItem : Inherits BarButtonItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            SetText(c, Function(s) s.ToLower())
        End Sub
    End Class

    Public Class CapitalizeEachWordCaseItem : Inherits BarButtonItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            SetText(c, Function(s) StrConv(s, VbStrConv.ProperCase))
        End Sub
    End Class

    Public Class ToggleTextCaseItem : Inherits BarButtonItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            SetText(c, Function(s) New String(s.Select(Function(ch) If(Char.IsUpper(ch), Char.ToLower(ch), Char.ToUpper(ch))).ToArray()))
        End Sub
    End Class

    Public Class ClearFormattingItem : Inherits BarButtonItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            c.SelectionFont = c.Font
            c.SelectionColor = c.ForeColor
            c.SelectionBackColor = c.BackColor
            c.SelectionCharOffset = 0
        End Sub
    End Class

    Public Class ShowFontFormItem : Inherits BarButtonItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            Using dlg As New FontDialog With {.Font = If(c.SelectionFont, c.Font), .ShowColor = True, .Color = c.SelectionColor}
                If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
                c.SelectionFont = dlg.Font
                c.SelectionColor = dlg.Color
            End Using
        End Sub
    End Class

    Public Class ToggleBulletedListItem : Inherits BarCheckItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            c.SelectionBullet = Not c.SelectionBullet
        End Sub
    End Class

    Public Class ToggleNumberingListItem : Inherits BarCheckItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            ' Toggles plain bullets, because RichTextBox has no numbered lists; the DevExpress
            ' item makes a numbered list.
            c.SelectionBullet = Not c.SelectionBullet
        End Sub
    End Class

    Public Class ToggleMultiLevelListItem : Inherits BarCheckItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            ' Toggles plain bullets as well, where DevExpress builds a multilevel list.
            c.SelectionBullet = Not c.SelectionBullet
        End Sub
    End Class

    Public Class DecreaseIndentItem : Inherits BarButtonItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            c.SelectionIndent = Math.Max(0, c.SelectionIndent - 30)
        End Sub
    End Class

    Public Class IncreaseIndentItem : Inherits BarButtonItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            c.SelectionIndent += 30
        End Sub
    End Class

    Public Class ToggleParagraphAlignmentLeftItem : Inherits BarCheckItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            c.SelectionAlignment = HorizontalAlignment.Left
        End Sub
    End Class

    Public Class ToggleParagraphAlignmentCenterItem : Inherits BarCheckItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            c.SelectionAlignment = HorizontalAlignment.Center
        End Sub
    End Class

    Public Class ToggleParagraphAlignmentRightItem : Inherits BarCheckItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            c.SelectionAlignment = HorizontalAlignment.Right
        End Sub
    End Class

    ' RichTextBox has no justified paragraphs: left aligned.
    Public Class ToggleParagraphAlignmentJustifyItem : Inherits BarCheckItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            c.SelectionAlignment = HorizontalAlignment.Left
        End Sub
    End Class

    Public Class FindItem : Inherits BarButtonItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            c.ShowSearchForm()
        End Sub
    End Class

    Public Class ReplaceItem : Inherits BarButtonItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            ' Two input boxes take the place of DevExpress's Find and Replace dialog, and every
            ' match from the start of the text is replaced at once, without regard to case.
            Dim what = InputBox("Find:", "Replace", c.SelectedText)
            If what = "" Then Exit Sub
            Dim [with] = InputBox("Replace with:", "Replace")
            Dim at = c.Find(what, 0, RichTextBoxFinds.None)
            While at >= 0
                c.SelectedText = [with]
                at = If(at + [with].Length >= c.TextLength, -1, c.Find(what, at + [with].Length, RichTextBoxFinds.None))
            End While
        End Sub
    End Class

    Public Class InsertHyperlinkItem : Inherits BarButtonItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            Dim url = InputBox("Address:", "Hyperlink", "http://")
            ' Inserts the address as plain text, not as a clickable hyperlink field, and no
            ' hyperlink dialog appears as it does in DevExpress.
            If url <> "" AndAlso url <> "http://" Then c.SelectedText = url
        End Sub
    End Class

    Public Class InsertPictureItem : Inherits BarButtonItem : Implements IRichEditCommand
        Private Sub Run(c As RichEditControl) Implements IRichEditCommand.Run
            Using dlg As New OpenFileDialog With {.Filter = "Images|*.png;*.jpg;*.jpeg;*.bmp;*.gif"}
                If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
                ' Goes through the clipboard, so whatever the clipboard held before is replaced by
                ' the picture; DevExpress inserts the picture without touching the clipboard.
                Clipboard.SetImage(Image.FromFile(dlg.FileName))
                c.Paste()
            End Using
        End Sub
    End Class

    ' Commands a RichTextBox has nothing for: the items show, and do nothing.
    Public Class ToggleShowWhitespaceItem : Inherits BarCheckItem
    End Class

    Public Class ChangeParagraphLineSpacingItem : Inherits BarSubItem
    End Class

    Public Class SetSingleParagraphSpacingItem : Inherits BarCheckItem
    End Class

    Public Class SetSesquialteralParagraphSpacingItem : Inherits BarCheckItem
    End Class

    Public Class SetDoubleParagraphSpacingItem : Inherits BarCheckItem
    End Class

    Public Class ShowLineSpacingFormItem : Inherits BarButtonItem
    End Class

    Public Class AddSpacingBeforeParagraphItem : Inherits BarButtonItem
    End Class

    Public Class RemoveSpacingBeforeParagraphItem : Inherits BarButtonItem
    End Class

    Public Class AddSpacingAfterParagraphItem : Inherits BarButtonItem
    End Class

    Public Class RemoveSpacingAfterParagraphItem : Inherits BarButtonItem
    End Class

    Public Class ShowParagraphFormItem : Inherits BarButtonItem
    End Class

    Public Class ShowEditStyleFormItem : Inherits BarButtonItem
    End Class

    Public Class InsertPageBreakItem2 : Inherits BarButtonItem
    End Class

    Public Class InsertTableItem : Inherits BarButtonItem
    End Class

    ''' <summary>
    ''' Inherits the inline insert above, so no floating picture is made, unlike DevExpress.
    ''' </summary>
    Public Class InsertFloatingPictureItem : Inherits InsertPictureItem
    End Class

    Public Class InsertBookmarkItem : Inherits BarButtonItem
    End Class

    Public Class EditPageHeaderItem : Inherits BarButtonItem
    End Class

    Public Class EditPageFooterItem : Inherits BarButtonItem
    End Class

    Public Class InsertPageNumberItem : Inherits BarButtonItem
    End Class

    Public Class InsertPageCountItem : Inherits BarButtonItem
    End Class

    Public Class InsertTextBoxItem : Inherits BarButtonItem
    End Class

    Public Class InsertSymbolItem : Inherits BarButtonItem
    End Class
End Namespace

Namespace DevExpress.XtraRichEdit.Design

    Public Class RepositoryItemRichEditFontSizeEdit
        Inherits DevExpress.XtraEditors.Repository.RepositoryItemComboBox

        Public Sub New()
            For Each s In {8, 9, 10, 11, 12, 14, 16, 18, 20, 22, 24, 26, 28, 36, 48, 72}
                Items.Add(s.ToString())
            Next
        End Sub

        Public Property Control As RichEditControl
    End Class

    Public Class RepositoryItemRichEditStyleEdit
        Inherits DevExpress.XtraEditors.Repository.RepositoryItemComboBox

        Public Property Control As RichEditControl
    End Class
End Namespace

Namespace DevExpress.XtraSpreadsheet.UI

    ' The command each item stands for, by name; no spreadsheet is tied to these bars.
    Public Class SpreadsheetCommandBarButtonItem : Inherits BarButtonItem
        Public Property CommandName As String
    End Class

    Public Class SpreadsheetCommandBarCheckItem : Inherits BarCheckItem
        Public Property CommandName As String
    End Class

    Public Class SpreadsheetCommandBarSubItem : Inherits BarSubItem
        Public Property CommandName As String
    End Class

    Public Class FunctionsFinancialItem : Inherits SpreadsheetCommandBarSubItem
    End Class

    Public Class FunctionsLogicalItem : Inherits SpreadsheetCommandBarSubItem
    End Class

    Public Class FunctionsTextItem : Inherits SpreadsheetCommandBarSubItem
    End Class

    Public Class FunctionsDateAndTimeItem : Inherits SpreadsheetCommandBarSubItem
    End Class

    Public Class FunctionsLookupAndReferenceItem : Inherits SpreadsheetCommandBarSubItem
    End Class

    Public Class FunctionsMathAndTrigonometryItem : Inherits SpreadsheetCommandBarSubItem
    End Class

    Public Class FunctionsStatisticalItem : Inherits SpreadsheetCommandBarSubItem
    End Class

    Public Class FunctionsEngineeringItem : Inherits SpreadsheetCommandBarSubItem
    End Class

    Public Class FunctionsInformationItem : Inherits SpreadsheetCommandBarSubItem
    End Class

    Public Class FunctionsCompatibilityItem : Inherits SpreadsheetCommandBarSubItem
    End Class

    Public Class FunctionsWebItem : Inherits SpreadsheetCommandBarSubItem
    End Class

    Public Class DefinedNameListItem : Inherits SpreadsheetCommandBarSubItem
    End Class
End Namespace

Namespace DevExpress.Snap.Extensions

    Public Class SnapDockManager
        Inherits DevExpress.XtraBars.Docking.DockManager

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        Public Property SnapControl As SnapControl
    End Class

    Public Class SnapDocumentManager
        Inherits DevExpress.XtraBars.Docking2010.DocumentManager

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class
End Namespace

Namespace DevExpress.Snap.Extensions.UI

    Public Class FieldListDockPanel
        Inherits DevExpress.XtraBars.Docking.DockPanel

        Public Property SnapControl As SnapControl
    End Class

    Public Class ReportExplorerDockPanel
        Inherits DevExpress.XtraBars.Docking.DockPanel

        Public Property SnapControl As SnapControl
    End Class
End Namespace
