' Stand-in for the DevExpress.XtraEditors editors (DevExpress WinForms suite, not served): each editor is a
' host control around the nearest WinForms control (TextBox, ComboBox, CheckBox, NumericUpDown,
' DateTimePicker, PictureBox) that keeps EditValue, Text and the editor's events in step with what the user enters.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Public Class BaseEdit
        Inherits Control
        Protected mProps As RepositoryItem
        Protected mEditor As Control
        Private mEditValue As Object
        Protected mSyncing As Boolean

        Public Sub New()
            mProps = CreateRepositoryItem()
            mProps.OwnerEdit = Me
            mEditor = CreateEditor()
            If mEditor IsNot Nothing Then
                mEditor.Dock = DockStyle.Fill
                Controls.Add(mEditor)
                AddHandler mEditor.KeyDown, Sub(s, e) OnKeyDown(e)
                AddHandler mEditor.KeyPress, Sub(s, e) OnKeyPress(e)
                AddHandler mEditor.KeyUp, Sub(s, e) OnKeyUp(e)
                AddHandler mEditor.Click, Sub(s, e) OnClick(e)
                AddHandler mEditor.DoubleClick, Sub(s, e) OnDoubleClick(e)
                AddHandler mEditor.MouseDown, Sub(s, e) OnMouseDown(e)
                AddHandler mEditor.MouseUp, Sub(s, e) OnMouseUp(e)
                AddHandler mEditor.MouseMove, Sub(s, e) OnMouseMove(e)
                AddHandler mEditor.MouseClick, Sub(s, e) OnMouseClick(e)
                AddHandler mEditor.MouseDoubleClick, Sub(s, e) OnMouseDoubleClick(e)
                AddHandler mEditor.MouseEnter, Sub(s, e) OnMouseEnter(e)
                AddHandler mEditor.MouseLeave, Sub(s, e) OnMouseLeave(e)
                AddHandler mEditor.MouseWheel, Sub(s, e) OnMouseWheel(New DevExpress.Utils.DXMouseEventArgs(e))
            End If
            Size = New Size(100, 20)
        End Sub

        Protected Overridable Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItem
        End Function
        Protected Overridable Function CreateEditor() As Control
            Return Nothing
        End Function

        Public ReadOnly Property Properties As RepositoryItem
            Get
                Return mProps
            End Get
        End Property
        ''' <summary>
        ''' StyleController and MenuManager are only stored here; in DevExpress a style controller
        ''' sets the editor's appearance.
        ''' </summary>
        Public Property StyleController As Object
        Public Property MenuManager As Object
        ''' <summary>
        ''' This is only stored: pressing Enter does not move focus to the next control here as it
        ''' does in DevExpress.
        ''' </summary>
        Public Property EnterMoveNextControl As Boolean
        Private Shared ReadOnly Tips As New ToolTip
        Private mToolTip As String = ""
        Public Property ToolTip As String
            Get
                Return mToolTip
            End Get
            Set(value As String)
                mToolTip = value
                Tips.SetToolTip(If(mEditor, Me), value)
            End Set
        End Property
        ''' <summary>
        ''' ToolTipTitle, SuperTip and ErrorText are only stored; DevExpress shows the title and
        ''' super tip on hover, and an error icon while ErrorText is set.
        ''' </summary>
        Public Property ToolTipTitle As String = ""
        Public Property SuperTip As DevExpress.Utils.SuperToolTip
        Public Property ErrorText As String
        Public Property IsModified As Boolean
        Public Property BorderStyle As BorderStyles
        Public ReadOnly Property OldEditValue As Object
            Get
                Return mOld
            End Get
        End Property
        Private mOld As Object

        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler

        Public Overridable Property EditValue As Object
            Get
                Return mEditValue
            End Get
            Set(value As Object)
                SetEditValue(value, False)
            End Set
        End Property

        ' Takes a new value, from code (shown in the editor) or from the editor (typed or chosen by the user).
        Protected Sub SetEditValue(value As Object, fromEditor As Boolean)
            If Object.Equals(mEditValue, value) Then Return
            Dim e As New ChangingEventArgs(mEditValue, value)
            RaiseEvent EditValueChanging(Me, e)
            mProps.RaiseEditValueChanging(Me, e)
            If e.Cancel Then
                ShowValue(mEditValue)
                Return
            End If
            mOld = mEditValue
            mEditValue = e.NewValue
            If fromEditor Then IsModified = True
            If Not fromEditor OrElse Not Object.Equals(e.NewValue, value) Then ShowValue(mEditValue)
            OnEditValueChanged()
        End Sub

        Protected Overridable Sub OnEditValueChanged()
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            mProps.RaiseEditValueChanged(Me, EventArgs.Empty)
            MyBase.OnTextChanged(EventArgs.Empty)
        End Sub

        ' Shows a value in the inner control without feeding it back.
        Protected Overridable Sub ShowValue(value As Object)
        End Sub

        Protected Sub Show(action As Action)
            mSyncing = True
            Try
                action()
            Finally
                mSyncing = False
            End Try
        End Sub

        ' Applies the settings of Properties that act on the inner control.
        Public Overridable Sub ApplyProperties()
        End Sub

        Public Overrides Property Text As String
            Get
                Return mProps.GetDisplayText(mEditValue)
            End Get
            Set(value As String)
                EditValue = value
            End Set
        End Property

        Public Shadows ReadOnly Property Focused As Boolean
            Get
                Return ContainsFocus
            End Get
        End Property

        Protected Overrides Sub OnBackColorChanged(e As EventArgs)
            MyBase.OnBackColorChanged(e)
            If mEditor IsNot Nothing Then mEditor.BackColor = BackColor
        End Sub

        Protected Overrides Sub OnForeColorChanged(e As EventArgs)
            MyBase.OnForeColorChanged(e)
            If mEditor IsNot Nothing Then mEditor.ForeColor = ForeColor
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            If mEditor IsNot Nothing AndAlso mEditor.CanFocus Then mEditor.Focus()
        End Sub

        Public Overridable Sub SelectAll()
        End Sub

        Public Function DoValidate() As Boolean
            Dim e As New CancelEventArgs
            OnValidating(e)
            If Not e.Cancel Then OnValidated(EventArgs.Empty)
            Return Not e.Cancel
        End Function
    End Class

    Public Class TextEdit
        Inherits BaseEdit

        Public Sub New()
            AddHandler mEditor.TextChanged, AddressOf EditorTextChanged
            ApplyProperties()
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemTextEdit
        End Function
        Protected Overrides Function CreateEditor() As Control
            Return New TextBox With {.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle}
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return CType(mProps, RepositoryItemTextEdit)
            End Get
        End Property

        Protected Overridable Sub EditorTextChanged(sender As Object, e As EventArgs)
            If Not mSyncing Then SetEditValue(mEditor.Text, True)
        End Sub

        Protected Overrides Sub ShowValue(value As Object)
            Show(Sub() mEditor.Text = mProps.GetDisplayText(value))
        End Sub

        Public Overrides Property Text As String
            Get
                Return mEditor.Text
            End Get
            Set(value As String)
                EditValue = value
            End Set
        End Property

        Public Overrides Sub ApplyProperties()
            Dim tb = TryCast(mEditor, TextBoxBase)
            If tb Is Nothing Then Return
            tb.ReadOnly = Properties.ReadOnly
            ' A MaxLength of 0 becomes the TextBox default of 32767 here, while DevExpress treats
            ' 0 as no limit.
            tb.MaxLength = If(Properties.MaxLength > 0, Properties.MaxLength, 32767)
            Dim t = TryCast(mEditor, TextBox)
            If t IsNot Nothing Then
                t.PasswordChar = Properties.PasswordChar
                t.UseSystemPasswordChar = Properties.UseSystemPasswordChar
                t.CharacterCasing = Properties.CharacterCasing
            End If
        End Sub

        Public Overrides Sub SelectAll()
            Dim tb = TryCast(mEditor, TextBoxBase)
            If tb IsNot Nothing Then tb.SelectAll()
        End Sub

        Public Property SelectionStart As Integer
            Get
                Dim tb = TryCast(mEditor, TextBoxBase)
                Return If(tb Is Nothing, 0, tb.SelectionStart)
            End Get
            Set(value As Integer)
                Dim tb = TryCast(mEditor, TextBoxBase)
                If tb IsNot Nothing Then tb.SelectionStart = value
            End Set
        End Property
    End Class

    Public Class ButtonEdit
        Inherits TextEdit
        Private mButtons As FlowLayoutPanel

        Private ReadOnly mDefaultDrop As New EditorButton(ButtonPredefines.Combo)

        Public Sub New()
            mButtons = New FlowLayoutPanel With {.Dock = DockStyle.Right, .AutoSize = True, .WrapContents = False, .Margin = Padding.Empty, .Padding = Padding.Empty}
            Controls.Add(mButtons)
            ApplyProperties()
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemButtonEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return CType(mProps, RepositoryItemButtonEdit)
            End Get
        End Property

        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event ButtonPressed As ButtonPressedEventHandler

        Protected Overridable Function ShowsButton(b As EditorButton) As Boolean
            Return b.Visible
        End Function

        ' An editor with a drop-down shows its arrow even when no such button was added.
        Protected Overridable ReadOnly Property HasDropDown As Boolean
            Get
                Return False
            End Get
        End Property

        Protected Overridable Sub OnEditorButtonClick(b As EditorButton)
            PerformClick(b)
        End Sub

        Public Sub PerformClick(b As EditorButton)
            Dim e As New ButtonPressedEventArgs(b)
            RaiseEvent ButtonPressed(Me, e)
            RaiseEvent ButtonClick(Me, e)
            Properties.RaiseButtonClick(Me, e)
        End Sub

        Public Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            If mButtons Is Nothing Then Return
            Dim tb = TryCast(mEditor, TextBoxBase)
            ' DisableTextEditor and HideTextEditor both just make the text read-only here, whereas
            ' DevExpress hides the text box altogether for HideTextEditor and leaves only the
            ' buttons.
            If tb IsNot Nothing AndAlso Properties.TextEditStyle <> TextEditStyles.Standard Then tb.ReadOnly = True
            Dim all = Properties.Buttons.ToList()
            If HasDropDown AndAlso Not all.Any(Function(x) x.Kind = ButtonPredefines.Combo OrElse x.Kind = ButtonPredefines.DropDown OrElse x.Kind = ButtonPredefines.Down OrElse x.Kind < 0) Then all.Add(mDefaultDrop)
            all = all.Where(Function(x) ShowsButton(x)).ToList()
            ' Settings that leave the same buttons (a style switched on mouse moves) only refresh their state.
            If all.SequenceEqual(mButtons.Controls.Cast(Of Control).Select(Function(c) CType(c.Tag, EditorButton))) Then
                For Each c As Control In mButtons.Controls
                    c.Enabled = CType(c.Tag, EditorButton).Enabled
                Next
                Return
            End If
            For Each c In mButtons.Controls.Cast(Of Control).ToList()
                c.Dispose()
            Next
            For Each b In all
                Dim eb = b
                Dim glyph = If(String.IsNullOrEmpty(b.Caption), ButtonGlyph(b.Kind), b.Caption)
                Dim btn As New Button With {.Enabled = b.Enabled, .Tag = b, .Margin = Padding.Empty, .Padding = Padding.Empty, .Height = 20,
                    .Width = If(b.Width > 0, b.Width, Math.Max(24, TextRenderer.MeasureText(glyph, Font).Width + 8)), .Image = b.Image, .TabStop = False}
                ' The button's own text would be clipped at this height, so its glyph or caption is drawn over it.
                If b.Image Is Nothing Then AddHandler btn.Paint, Sub(s, e) TextRenderer.DrawText(e.Graphics, glyph, Font, btn.ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                AddHandler btn.Click, Sub(s, e) OnEditorButtonClick(eb)
                mButtons.Controls.Add(btn)
            Next
        End Sub

        Private Shared Function ButtonGlyph(kind As ButtonPredefines) As String
            Select Case kind
                Case ButtonPredefines.Combo, ButtonPredefines.Down, ButtonPredefines.DropDown : Return "▼"
                Case ButtonPredefines.Up : Return "▲"
                Case ButtonPredefines.Left : Return "◄"
                Case ButtonPredefines.Right : Return "►"
                Case ButtonPredefines.Close, ButtonPredefines.Delete, ButtonPredefines.Clear : Return "×"
                Case ButtonPredefines.Plus : Return "+"
                Case ButtonPredefines.Minus : Return "-"
                Case ButtonPredefines.OK : Return "✓"
                Case ButtonPredefines.Search : Return "?"
                Case Else : Return "..."
            End Select
        End Function
    End Class

    Public Class PopupBaseEdit
        Inherits ButtonEdit
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemPopupBase
        End Function
        Protected Overrides Function ShowsButton(b As EditorButton) As Boolean
            ' The inner drop-down list draws its own arrow.
            Return b.Visible AndAlso Not (TypeOf mEditor Is ComboBox AndAlso IsDropButton(b))
        End Function
        Protected Shared Function IsDropButton(b As EditorButton) As Boolean
            Return b.Kind = ButtonPredefines.Combo OrElse b.Kind = ButtonPredefines.DropDown OrElse b.Kind = ButtonPredefines.Down OrElse b.Kind < 0
        End Function
        Protected Overrides Sub OnEditorButtonClick(b As EditorButton)
            If IsDropButton(b) Then ShowPopup() Else MyBase.OnEditorButtonClick(b)
        End Sub
        Public Overridable Sub ShowPopup()
            Dim cb = TryCast(mEditor, ComboBox)
            If cb IsNot Nothing Then cb.DroppedDown = True
        End Sub
        Public Overridable Sub ClosePopup()
            Dim cb = TryCast(mEditor, ComboBox)
            If cb IsNot Nothing Then cb.DroppedDown = False
        End Sub
    End Class

    ' A text box whose drop-down button (or, when typing is off, a click on the text) lists Properties.Items.
    Public Class ComboBoxEdit
        Inherits PopupBaseEdit
        Private ReadOnly mList As New ListBox With {.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle, .IntegralHeight = False}
        Private mDrop As Form
        Private mIndex As Integer = -1

        Public Sub New()
            AddHandler mList.MouseClick, Sub(s, e) Choose(mList.SelectedIndex)
            AddHandler mList.KeyDown, Sub(s, e) If e.KeyCode = Keys.Enter Then Choose(mList.SelectedIndex)
            AddHandler mEditor.MouseClick, Sub(s, e) If Properties.TextEditStyle <> TextEditStyles.Standard Then ShowPopup()
            AddHandler mEditor.KeyDown, AddressOf EditorKeyDown
            ApplyProperties()
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemComboBox
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return CType(mProps, RepositoryItemComboBox)
            End Get
        End Property

        Public Event SelectedIndexChanged As EventHandler
        Public Event SelectedValueChanged As EventHandler

        Protected Overrides ReadOnly Property HasDropDown As Boolean
            Get
                Return True
            End Get
        End Property

        Private Sub Choose(index As Integer)
            ClosePopup()
            If index >= 0 AndAlso Not Properties.ReadOnly Then SelectedIndex = index
        End Sub

        Private Sub EditorKeyDown(sender As Object, e As KeyEventArgs)
            If Properties.ReadOnly OrElse Properties.Items.Count = 0 Then Return
            If e.KeyCode = Keys.Down AndAlso e.Alt Then
                ShowPopup()
            ElseIf e.KeyCode = Keys.Down Then
                SelectedIndex = Math.Min(SelectedIndex + 1, Properties.Items.Count - 1)
            ElseIf e.KeyCode = Keys.Up Then
                SelectedIndex = Math.Max(SelectedIndex - 1, 0)
            Else
                Return
            End If
            e.Handled = True
        End Sub

        Public Overrides Sub ShowPopup()
            If Properties.ReadOnly OrElse Not Enabled Then Return
            mList.Items.Clear()
            mList.Items.AddRange(Properties.Items.Select(Function(i) CObj(mProps.GetDisplayText(i))).ToArray())
            mList.SelectedIndex = SelectedIndex
            Dim rows = Math.Max(1, Math.Min(Properties.Items.Count, Properties.DropDownRows))
            If mDrop Is Nothing Then
                mDrop = New Form With {.FormBorderStyle = FormBorderStyle.None, .ShowInTaskbar = False, .StartPosition = FormStartPosition.Manual, .TopMost = True}
                mList.Dock = DockStyle.Fill
                mDrop.Controls.Add(mList)
                AddHandler mDrop.Deactivate, Sub(s, e) ClosePopup()
            End If
            mDrop.Size = New Size(Math.Max(Width, 60), rows * mList.ItemHeight + 6)
            mDrop.Location = PointToScreen(New Point(0, Height))
            mDrop.Show(FindForm())
            mList.Focus()
        End Sub

        Public Overrides Sub ClosePopup()
            If mDrop IsNot Nothing Then mDrop.Hide()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso mDrop IsNot Nothing Then mDrop.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        Public Property SelectedIndex As Integer
            Get
                Dim i = Properties.Items.IndexOf(EditValue)
                If i < 0 AndAlso EditValue IsNot Nothing Then
                    Dim s = EditValue.ToString()
                    i = Properties.Items.Cast(Of Object).ToList().FindIndex(Function(x) x IsNot Nothing AndAlso x.ToString() = s)
                End If
                Return i
            End Get
            Set(value As Integer)
                EditValue = If(value >= 0 AndAlso value < Properties.Items.Count, Properties.Items(value), Nothing)
            End Set
        End Property

        Public Property SelectedItem As Object
            Get
                Dim i = SelectedIndex
                Return If(i >= 0, Properties.Items(i), Nothing)
            End Get
            Set(value As Object)
                EditValue = value
            End Set
        End Property

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            Dim i = SelectedIndex
            If i <> mIndex Then
                mIndex = i
                RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
                RaiseEvent SelectedValueChanged(Me, EventArgs.Empty)
            End If
        End Sub
    End Class

    Public Class ImageComboBoxEdit
        Inherits ComboBoxEdit
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemImageComboBox
        End Function
    End Class

    Public Class LookUpEditBase
        Inherits PopupBaseEdit
        Protected Overrides Function CreateEditor() As Control
            ' Rows show only their DisplayMember text in a plain drop-down list, whereas
            ' DevExpress's LookUpEdit lists them in a multi-column popup.
            Return New LookUpList With {.FlatStyle = FlatStyle.Flat, .DropDownStyle = ComboBoxStyle.DropDownList}
        End Function

        ' The list of a lookup: tells when a selection comes from binding to its rows rather than from the user.
        Protected Class LookUpList
            Inherits ComboBox
            Private mDepth As Integer
            Public ReadOnly Property Binding As Boolean
                Get
                    Return mDepth > 0
                End Get
            End Property
            Public Event Rebound As EventHandler
            Private Sub Bind(action As Action)
                mDepth += 1
                Try
                    action()
                Finally
                    mDepth -= 1
                End Try
                If mDepth = 0 Then RaiseEvent Rebound(Me, EventArgs.Empty)
            End Sub
            Protected Overrides Sub OnBindingContextChanged(e As EventArgs)
                Bind(Sub() MyBase.OnBindingContextChanged(e))
            End Sub
            Protected Overrides Sub OnDataSourceChanged(e As EventArgs)
                Bind(Sub() MyBase.OnDataSourceChanged(e))
            End Sub
            Protected Overrides Sub OnHandleCreated(e As EventArgs)
                Bind(Sub() MyBase.OnHandleCreated(e))
            End Sub
        End Class
    End Class

    Public Class LookUpEdit
        Inherits LookUpEditBase

        Public Sub New()
            AddHandler Combo.SelectedIndexChanged, AddressOf ComboSelected
            AddHandler CType(Combo, LookUpList).Rebound, Sub(s, e) ShowValue(EditValue)
            ApplyProperties()
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemLookUpEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return CType(mProps, RepositoryItemLookUpEdit)
            End Get
        End Property
        Private ReadOnly Property Combo As ComboBox
            Get
                Return CType(mEditor, ComboBox)
            End Get
        End Property

        Protected Overrides Sub EditorTextChanged(sender As Object, e As EventArgs)
        End Sub

        Private Function ValueOf(item As Object) As Object
            If item Is Nothing Then Return Nothing
            Return If(String.IsNullOrEmpty(Properties.ValueMember), item, FieldOf(item, Properties.ValueMember))
        End Function

        Private Shared Function FieldOf(item As Object, field As String) As Object
            Dim p = TypeDescriptor.GetProperties(item).Find(field, True)
            Return If(p Is Nothing, Nothing, p.GetValue(item))
        End Function

        Private Sub ComboSelected(sender As Object, e As EventArgs)
            If Not mSyncing AndAlso Not CType(Combo, LookUpList).Binding AndAlso Combo.SelectedIndex >= 0 Then SetEditValue(ValueOf(Combo.SelectedItem), True)
        End Sub

        Protected Overrides Sub ShowValue(value As Object)
            Show(Sub()
                     Dim idx = -1
                     For i = 0 To Combo.Items.Count - 1
                         If value IsNot Nothing AndAlso Object.Equals(ValueOf(Combo.Items(i))?.ToString(), value.ToString()) Then idx = i : Exit For
                     Next
                     Combo.SelectedIndex = idx
                 End Sub)
        End Sub

        Public Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            Dim cb = TryCast(mEditor, ComboBox)
            If cb Is Nothing OrElse Properties Is Nothing Then Return
            Show(Sub()
                     cb.Enabled = Not Properties.ReadOnly
                     If Not Object.Equals(cb.DataSource, Properties.DataSource) Then cb.DataSource = Nothing
                     cb.DisplayMember = Properties.DisplayMember
                     cb.DataSource = Properties.DataSource
                 End Sub)
            ShowValue(EditValue)
        End Sub

        Public Overrides Property Text As String
            Get
                Return If(Combo.SelectedIndex >= 0, Combo.Text, "")
            End Get
            Set(value As String)
                For i = 0 To Combo.Items.Count - 1
                    If Combo.GetItemText(Combo.Items(i)) = value Then ItemIndex = i : Return
                Next
                EditValue = Nothing
            End Set
        End Property

        Public Property ItemIndex As Integer
            Get
                Return Combo.SelectedIndex
            End Get
            Set(value As Integer)
                EditValue = If(value >= 0 AndAlso value < Combo.Items.Count, ValueOf(Combo.Items(value)), Nothing)
            End Set
        End Property

        Public Function GetSelectedDataRow() As Object
            Return If(Combo.SelectedIndex >= 0, Combo.SelectedItem, Nothing)
        End Function

        Public Function GetColumnValue(fieldName As String) As Object
            Dim row = GetSelectedDataRow()
            Return If(row Is Nothing, Nothing, FieldOf(row, fieldName))
        End Function
    End Class

    Public Class MemoEdit
        Inherits TextEdit
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemMemoEdit
        End Function
        Protected Overrides Function CreateEditor() As Control
            Return New TextBox With {.Multiline = True, .AcceptsReturn = True, .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle}
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return CType(mProps, RepositoryItemMemoEdit)
            End Get
        End Property
        Public Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            Dim t = TryCast(mEditor, TextBox)
            If t Is Nothing Then Return
            t.ScrollBars = Properties.ScrollBars
            t.WordWrap = Properties.WordWrap
        End Sub
    End Class

    Public Class CheckEdit
        Inherits BaseEdit

        Public Sub New()
            AddHandler Box.CheckedChanged, AddressOf BoxChanged
            AddHandler Box.Click, AddressOf BoxClick
            EditValue = False
            ApplyProperties()
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemCheckEdit
        End Function
        Protected Overrides Function CreateEditor() As Control
            Return New CheckBox
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return CType(mProps, RepositoryItemCheckEdit)
            End Get
        End Property
        Private ReadOnly Property Box As CheckBox
            Get
                Return CType(mEditor, CheckBox)
            End Get
        End Property

        Public Event CheckedChanged As EventHandler
        Public Event CheckStateChanged As EventHandler

        Private Sub BoxChanged(sender As Object, e As EventArgs)
            If Not mSyncing Then SetEditValue(If(Box.Checked, Properties.ValueChecked, Properties.ValueUnchecked), True)
        End Sub

        ' In a radio group (RadioGroupIndex >= 0) a click only checks; the others of the group are cleared.
        Private Sub BoxClick(sender As Object, e As EventArgs)
            If Properties.RadioGroupIndex >= 0 AndAlso Not Box.Checked AndAlso Not Properties.ReadOnly Then Checked = True
        End Sub

        Protected Overrides Sub ShowValue(value As Object)
            Show(Sub() Box.Checked = IsChecked(value))
        End Sub

        Private Function IsChecked(value As Object) As Boolean
            If Object.Equals(value, Properties.ValueChecked) Then Return True
            If value Is Nothing OrElse IsDBNull(value) OrElse Object.Equals(value, Properties.ValueUnchecked) Then Return False
            Dim b As Boolean
            If Boolean.TryParse(value.ToString(), b) Then Return b
            Return value.ToString() = "1"
        End Function

        Protected Overrides Sub OnEditValueChanged()
            If Box.Checked AndAlso Properties.RadioGroupIndex >= 0 AndAlso Parent IsNot Nothing Then
                For Each c In Parent.Controls.OfType(Of CheckEdit)()
                    If c IsNot Me AndAlso c.Properties.RadioGroupIndex = Properties.RadioGroupIndex Then c.Checked = False
                Next
            End If
            MyBase.OnEditValueChanged()
            RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            RaiseEvent CheckStateChanged(Me, EventArgs.Empty)
        End Sub

        Public Property Checked As Boolean
            Get
                Return IsChecked(EditValue)
            End Get
            Set(value As Boolean)
                EditValue = If(value, Properties.ValueChecked, Properties.ValueUnchecked)
            End Set
        End Property

        ''' <summary>
        ''' Only Checked and Unchecked exist here: Indeterminate is never returned, and setting it
        ''' unchecks the box, whereas DevExpress's CheckEdit can show a grayed state.
        ''' </summary>
        Public Property CheckState As CheckState
            Get
                Return If(Checked, CheckState.Checked, CheckState.Unchecked)
            End Get
            Set(value As CheckState)
                Checked = value = CheckState.Checked
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return Properties.Caption
            End Get
            Set(value As String)
                Properties.Caption = value
            End Set
        End Property

        Public Overrides Sub ApplyProperties()
            Dim cb = TryCast(mEditor, CheckBox)
            If cb Is Nothing Then Return
            cb.Text = Properties.Caption
            cb.AutoCheck = Properties.RadioGroupIndex < 0 AndAlso Not Properties.ReadOnly
        End Sub
    End Class

    Public Class SpinEdit
        Inherits ButtonEdit
        Public Sub New()
            AddHandler Spin.ValueChanged, Sub(s, e) If Not mSyncing Then SetEditValue(Spin.Value, True)
            EditValue = 0D
            ApplyProperties()
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemSpinEdit
        End Function
        Protected Overrides Function CreateEditor() As Control
            Return New NumericUpDown With {.Minimum = Decimal.MinValue, .Maximum = Decimal.MaxValue, .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle}
        End Function
        ''' <summary>
        ''' Buttons added to Properties.Buttons never appear on a SpinEdit here, only the
        ''' NumericUpDown arrows; DevExpress shows them beside its spin buttons.
        ''' </summary>
        Protected Overrides Function ShowsButton(b As EditorButton) As Boolean
            Return False
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemSpinEdit
            Get
                Return CType(mProps, RepositoryItemSpinEdit)
            End Get
        End Property
        Private ReadOnly Property Spin As NumericUpDown
            Get
                Return CType(mEditor, NumericUpDown)
            End Get
        End Property
        Protected Overrides Sub EditorTextChanged(sender As Object, e As EventArgs)
        End Sub
        Protected Overrides Sub ShowValue(value As Object)
            Dim d As Decimal
            If value IsNot Nothing AndAlso Decimal.TryParse(value.ToString(), d) Then Show(Sub() Spin.Value = Math.Min(Math.Max(d, Spin.Minimum), Spin.Maximum))
        End Sub
        Public Property Value As Decimal
            Get
                Dim d As Decimal
                Decimal.TryParse(If(EditValue, 0).ToString(), d)
                Return d
            End Get
            Set(v As Decimal)
                EditValue = v
            End Set
        End Property
        Public Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            Dim s = TryCast(mEditor, NumericUpDown)
            If s Is Nothing Then Return
            Dim noLimit = Properties.MinValue = 0 AndAlso Properties.MaxValue = 0
            s.Minimum = If(noLimit, Decimal.MinValue, Properties.MinValue)
            s.Maximum = If(noLimit, Decimal.MaxValue, Properties.MaxValue)
            s.Increment = Properties.Increment
            s.ReadOnly = Properties.ReadOnly
            s.DecimalPlaces = If(Properties.IsFloatValue AndAlso Decimal.Truncate(Properties.Increment) <> Properties.Increment, 2, 0)
        End Sub
    End Class

    Public Class DateEdit
        Inherits PopupBaseEdit
        Public Sub New()
            AddHandler Picker.ValueChanged, Sub(s, e) If Not mSyncing Then SetEditValue(Picker.Value, True)
            ' Choosing the date already shown (today, when empty) also gives the editor its value.
            AddHandler Picker.CloseUp, Sub(s, e) If Not mSyncing Then SetEditValue(Picker.Value, True)
            ShowValue(Nothing)
            ApplyProperties()
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemDateEdit
        End Function
        Protected Overrides Function CreateEditor() As Control
            Return New DateTimePicker With {.Format = DateTimePickerFormat.Custom}
        End Function
        ''' <summary>
        ''' Buttons added to Properties.Buttons never appear on a DateEdit here, only the
        ''' DateTimePicker's own calendar drop-down, while DevExpress shows them beside its
        ''' drop-down button.
        ''' </summary>
        Protected Overrides Function ShowsButton(b As EditorButton) As Boolean
            Return False
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return CType(mProps, RepositoryItemDateEdit)
            End Get
        End Property
        Private ReadOnly Property Picker As DateTimePicker
            Get
                Return CType(mEditor, DateTimePicker)
            End Get
        End Property
        Protected Overrides Sub EditorTextChanged(sender As Object, e As EventArgs)
        End Sub
        Protected Overrides Sub ShowValue(value As Object)
            Dim d As Date
            Dim has = value IsNot Nothing AndAlso Not IsDBNull(value) AndAlso Date.TryParse(value.ToString(), d)
            Show(Sub()
                     ' With no format string set, dates show as yyyy-MM-dd here, rather than in
                     ' the current culture's short date form that DevExpress falls back to.
                     Picker.CustomFormat = If(has, If(Properties.DisplayFormat.FormatString, "yyyy-MM-dd"), " ")
                     If has Then Picker.Value = d
                 End Sub)
        End Sub
        Public Property DateTime As Date
            Get
                Return If(TypeOf EditValue Is Date, CDate(EditValue), Date.MinValue)
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property
        Public Overrides Property Text As String
            Get
                Return If(TypeOf EditValue Is Date, CDate(EditValue).ToString(If(Properties.DisplayFormat.FormatString, "yyyy-MM-dd")), mProps.GetDisplayText(EditValue))
            End Get
            Set(value As String)
                Dim d As Date
                EditValue = If(Date.TryParse(value, d), CObj(d), Nothing)
            End Set
        End Property
    End Class

    Public Class PictureEdit
        Inherits BaseEdit
        Public Sub New()
            ' The context menu offers only Load and Clear here; DevExpress's PictureEdit menu also
            ' has cut, copy, paste and save.
            Dim menu As New ContextMenuStrip
            menu.Items.Add("Load", Nothing, Sub(s, e) LoadImage())
            menu.Items.Add("Clear", Nothing, Sub(s, e) If Not Properties.ReadOnly Then SetEditValue(Nothing, True))
            mEditor.ContextMenuStrip = menu
            ApplyProperties()
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemPictureEdit
        End Function
        Protected Overrides Function CreateEditor() As Control
            Return New PictureBox
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemPictureEdit
            Get
                Return CType(mProps, RepositoryItemPictureEdit)
            End Get
        End Property
        Private ReadOnly Property Box As PictureBox
            Get
                Return CType(mEditor, PictureBox)
            End Get
        End Property
        Public Sub LoadImage()
            If Properties.ReadOnly Then Return
            Using d As New OpenFileDialog With {.Filter = "Images|*.bmp;*.jpg;*.jpeg;*.png;*.gif|*.*|*.*"}
                If d.ShowDialog(Me) = DialogResult.OK Then SetEditValue(Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(d.FileName))), True)
            End Using
        End Sub
        Protected Overrides Sub ShowValue(value As Object)
            Dim img = TryCast(value, Image)
            Dim bytes = TryCast(value, Byte())
            If img Is Nothing AndAlso bytes IsNot Nothing AndAlso bytes.Length > 0 Then
                Try
                    img = Image.FromStream(New IO.MemoryStream(bytes))
                Catch ex As ArgumentException
                End Try
            End If
            Box.Image = img
        End Sub
        Public Property Image As Image
            Get
                Return Box.Image
            End Get
            Set(value As Image)
                EditValue = value
            End Set
        End Property
        Public Overrides Sub ApplyProperties()
            Dim b = TryCast(mEditor, PictureBox)
            If b Is Nothing Then Return
            ' Squeeze maps to Zoom, so small images are enlarged, while DevExpress's Squeeze shows
            ' an image that fits at its own size. StretchHorizontal and StretchVertical stretch
            ' both ways here.
            Select Case Properties.SizeMode
                Case PictureSizeMode.Stretch, PictureSizeMode.StretchHorizontal, PictureSizeMode.StretchVertical : b.SizeMode = PictureBoxSizeMode.StretchImage
                Case PictureSizeMode.Zoom, PictureSizeMode.Squeeze : b.SizeMode = PictureBoxSizeMode.Zoom
                Case Else : b.SizeMode = PictureBoxSizeMode.Normal
            End Select
        End Sub
    End Class

    Public Class ColorEdit
        Inherits PopupBaseEdit
        Public Sub New()
            ApplyProperties()
        End Sub
        Protected Overrides ReadOnly Property HasDropDown As Boolean
            Get
                Return True
            End Get
        End Property
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemColorEdit
        End Function
        ''' <summary>
        ''' A modal ColorDialog opens here instead of the drop-down colour palette that DevExpress
        ''' shows.
        ''' </summary>
        Public Overrides Sub ShowPopup()
            If Properties.ReadOnly Then Return
            Using d As New ColorDialog With {.Color = Color}
                If d.ShowDialog(Me) = DialogResult.OK Then SetEditValue(d.Color, True)
            End Using
        End Sub
        Public Property Color As Color
            Get
                Return If(TypeOf EditValue Is Color, CType(EditValue, Color), Color.Empty)
            End Get
            Set(value As Color)
                EditValue = value
            End Set
        End Property
        Protected Overrides Sub EditorTextChanged(sender As Object, e As EventArgs)
        End Sub
        Protected Overrides Sub ShowValue(value As Object)
            Show(Sub()
                     mEditor.Text = If(TypeOf value Is Color, CType(value, Color).Name, mProps.GetDisplayText(value))
                     mEditor.BackColor = If(TypeOf value Is Color, CType(value, Color), SystemColors.Window)
                 End Sub)
        End Sub
    End Class
End Namespace
