' Stand-in for the DevExpress WinForms controls, written for this project (DevExpress is served by no registry here).
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports System.Globalization
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Namespace DevExpress.XtraEditors
    ''' <summary>
    ''' Imitates DevExpress editors on top of plain WinForms controls: each editor hosts a TextBox,
    ''' CheckBox, PictureBox or RadioButtons and keeps its value in EditValue, while a
    ''' RepositoryItem holds the settings and calls back into its editor when one of them changes.
    ''' Unlike DevExpress, a mask is never enforced while typing, since a mask string serves only as
    ''' a .NET format for showing and parsing values. Editor buttons and popups are standard
    ''' WinForms buttons and drop-downs, and Appearance settings are stored but never painted.
    ''' </summary>
    Public Class XtraForm
        Inherits Form
    End Class
    Public Class XtraMessageBox
        Public Shared Function Show(text As String, Optional caption As String = "", Optional buttons As MessageBoxButtons = MessageBoxButtons.OK, Optional icon As MessageBoxIcon = MessageBoxIcon.None) As DialogResult
            ' Shows the standard WinForms message box with the same text, caption, buttons and
            ' icon, not a skinned DevExpress one.
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
    End Class

    ' An editor: a control holding EditValue, set up through its Properties (a RepositoryItem).
    Public Class BaseEdit
        Inherits Control
        Implements ISupportInitialize
        Private _value As Object
        Private ReadOnly _props As RepositoryItem
        Public Event EditValueChanged As EventHandler
        Public Sub New()
            SetStyle(ControlStyles.Selectable, False) ' focus goes to the hosted control
            _props = CreateProperties()
            _props.OwnerEdit = Me
        End Sub
        Protected Overridable Function CreateProperties() As RepositoryItem
            Return New RepositoryItem()
        End Function
        Public ReadOnly Property Properties As RepositoryItem
            Get
                Return _props
            End Get
        End Property
        Public Property StyleController As Object
        Public Property MenuManager As Object
        Public Property EnterMoveNextControl As Boolean
        Public Overridable Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                value = CoerceEditValue(value)
                If Object.Equals(value, _value) Then Return
                _value = value
                RefreshText()
                If Not _props.IsLoading Then OnEditValueChanged(EventArgs.Empty) ' not for the Designer's values
            End Set
        End Property
        Protected Overridable Function CoerceEditValue(value As Object) As Object
            Return value
        End Function
        Protected Overridable Sub OnEditValueChanged(e As EventArgs)
            RaiseEvent EditValueChanged(Me, e)
            _props.RaiseEditValueChanged(Me)
        End Sub
        ' Shows EditValue again (after a value or a Properties change).
        Protected Friend Overridable Sub RefreshText()
        End Sub
        Protected Friend Overridable Sub OnPropertiesChanged()
            RefreshText()
        End Sub
        ' Key handling shared by the hosted child controls: KeyDown of the editor, then Enter moves on.
        Protected Overridable Sub OnEditorKeyDown(e As KeyEventArgs)
            OnKeyDown(e)
            If Not e.Handled AndAlso e.KeyCode = Keys.Enter AndAlso EnterMoveNextControl Then
                Parent?.SelectNextControl(Me, True, True, True, True)
                e.Handled = True : e.SuppressKeyPress = True
            End If
        End Sub
        Protected Overrides Sub [Select](directed As Boolean, forward As Boolean)
            If Controls.Count > 0 Then Controls(0).Select()
        End Sub
        Protected Overrides Sub OnLeave(e As EventArgs)
            MyBase.OnLeave(e)
            _props.RaiseLeave(Me)
        End Sub
        Friend Sub RaiseEditorKeyDown(e As KeyEventArgs)
            OnEditorKeyDown(e)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Friend Class EditBox
        Inherits TextBox
        Private ReadOnly _owner As BaseEdit
        Public Sub New(owner As BaseEdit)
            _owner = owner
        End Sub
        ' A memo lets KeyDown handlers take Tab first (e.g. to insert spaces).
        Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
            If keyData = Keys.Tab AndAlso Multiline Then
                Dim e As New KeyEventArgs(keyData)
                _owner.RaiseEditorKeyDown(e)
                If e.Handled OrElse e.SuppressKeyPress Then Return True
            End If
            Return MyBase.ProcessDialogKey(keyData)
        End Function
    End Class

    ' A text box with the editor's buttons and, in advanced mode, its label above the text.
    Public Class TextEdit
        Inherits BaseEdit
        Private ReadOnly _box As EditBox, _label As Label
        Private ReadOnly _btns As New List(Of Control)
        Private _btnKey As String, _labelShown, _heightSet, _autoSizing, _setting, _dirty, _committing As Boolean
        Private _drop As ToolStripDropDown, _popup As Control
        Public Event QueryPopUp As CancelEventHandler
        Public Sub New()
            _box = New EditBox(Me) With {.Dock = DockStyle.Fill}
            _label = New Label With {.Dock = DockStyle.Top, .Height = 14, .Visible = False, .ForeColor = SystemColors.GrayText, .Font = New Font(Font.FontFamily, 7.0F)}
            Controls.Add(_box) : Controls.Add(_label)
            AddHandler _box.TextChanged, AddressOf BoxTextChanged
            AddHandler _box.Leave, Sub() CommitText(True)
            AddHandler _box.KeyDown, Sub(s, e) OnEditorKeyDown(e)
            AddHandler _box.MouseDown, Sub() If _box.ReadOnly AndAlso HasDropDown AndAlso Not Properties.ReadOnly Then ShowPopup()
            _heightSet = False
            OnPropertiesChanged()
        End Sub
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemTextEdit()
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemTextEdit)
            End Get
        End Property
        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(100, 20)
            End Get
        End Property
        Protected Friend ReadOnly Property MaskBox As TextBox
            Get
                Return _box
            End Get
        End Property
        Public Overrides Property Text As String
            Get
                Return If(_box Is Nothing, "", _box.Text)
            End Get
            Set(value As String)
                If _box Is Nothing Then Return
                Try
                    EditValue = ParseEditValue(value)
                Catch ex As FormatException
                End Try
                RefreshText()
            End Set
        End Property
        Public Property [ReadOnly] As Boolean
            Get
                Return Properties.ReadOnly
            End Get
            Set(value As Boolean)
                Properties.ReadOnly = value
            End Set
        End Property
        Public Property SelectionStart As Integer
            Get
                Return _box.SelectionStart
            End Get
            Set(value As Integer)
                _box.SelectionStart = value
            End Set
        End Property
        Protected Overridable Function FormatEditValue(value As Object) As String
            Return Properties.GetDisplayText(value)
        End Function
        Protected Overridable Function ParseEditValue(text As String) As Object
            Return Properties.ParseEditValue(text)
        End Function
        ' False: typed text becomes EditValue only when the editor is left or Enter is pressed.
        Protected Overridable ReadOnly Property CommitWhileTyping As Boolean
            Get
                Return True
            End Get
        End Property
        Protected Overridable ReadOnly Property HasDropDown As Boolean
            Get
                Return False
            End Get
        End Property
        Protected Friend Overrides Sub RefreshText()
            If _committing OrElse _box Is Nothing Then Return
            _dirty = False
            _setting = True : _box.Text = FormatEditValue(EditValue) : _setting = False
        End Sub
        Private Sub BoxTextChanged(sender As Object, e As EventArgs)
            If _setting Then Return
            _dirty = True
            If CommitWhileTyping Then CommitText(False)
        End Sub
        Private Sub CommitText(reformat As Boolean)
            If _dirty Then
                Try
                    Dim v = ParseEditValue(_box.Text)
                    _committing = True
                    EditValue = v
                Catch ex As FormatException
                Finally
                    _committing = False
                End Try
            End If
            If reformat Then RefreshText()
        End Sub
        Protected Overrides Sub OnEditorKeyDown(e As KeyEventArgs)
            If e.KeyCode = Keys.Enter AndAlso _box.Multiline Then OnKeyDown(e) : Return
            If e.KeyCode = Keys.Enter Then CommitText(True)
            If HasDropDown AndAlso (e.KeyCode = Keys.F4 OrElse (e.Alt AndAlso e.KeyCode = Keys.Down)) Then
                ShowPopup() : e.Handled = True
            Else
                MyBase.OnEditorKeyDown(e)
            End If
        End Sub
        Protected Overrides Sub SetBoundsCore(x As Integer, y As Integer, width As Integer, height As Integer, specified As BoundsSpecified)
            If Not _autoSizing AndAlso (specified And BoundsSpecified.Height) <> 0 Then _heightSet = True
            MyBase.SetBoundsCore(x, y, width, height, specified)
        End Sub
        Protected Friend Overrides Sub OnPropertiesChanged()
            If _box Is Nothing Then Return
            Dim p = Properties, be = TryCast(p, RepositoryItemButtonEdit)
            _box.ReadOnly = p.ReadOnly OrElse (be IsNot Nothing AndAlso be.TextEditStyle <> TextEditStyles.Standard)
            _box.BackColor = If(_box.ReadOnly AndAlso Not p.ReadOnly, SystemColors.Window, Color.Empty) ' a pick-only box is not greyed
            _box.CharacterCasing = p.CharacterCasing
            ' A MaxLength of zero or less leaves the box at the TextBox limit of 32767 characters,
            ' where DevExpress treats zero as no limit.
            _box.MaxLength = If(p.MaxLength > 0, p.MaxLength, 32767)
            _label.Text = p.AdvancedModeOptions.Label
            Dim show = p.UseAdvancedMode = DefaultBoolean.True AndAlso p.AdvancedModeOptions.Label <> ""
            If show <> _labelShown Then
                _labelShown = show : _label.Visible = show
                If Not _heightSet AndAlso p.AutoHeight AndAlso Not _box.Multiline Then
                    _autoSizing = True : Height = _box.PreferredHeight + If(show, _label.Height, 0) : _autoSizing = False
                End If
            End If
            RebuildButtons()
            RefreshText()
        End Sub
        Private Sub RebuildButtons()
            Dim be = TryCast(MyBase.Properties, RepositoryItemButtonEdit)
            Dim list As New List(Of EditorButton)
            If be IsNot Nothing Then list.AddRange(be.Buttons.Where(Function(b) b.Visible))
            If HasDropDown AndAlso Not list.Any(Function(b) b.Kind = ButtonPredefines.Combo) Then list.Add(New EditorButton(ButtonPredefines.Combo))
            Dim key = String.Join("|", list.Select(Function(b) b.Kind & b.Caption & b.Enabled & b.IsLeft))
            If key = _btnKey Then Return
            _btnKey = key
            For Each c In _btns
                Controls.Remove(c) : c.Dispose()
            Next
            _btns.Clear()
            For Each b In list
                Dim eb = b
                Dim btn As New Button With {.Dock = If(b.IsLeft, DockStyle.Left, DockStyle.Right), .Width = If(b.Width > 0, b.Width, 20), .TabStop = False,
                    .Enabled = b.Enabled, .Text = ButtonText(b), .Image = b.ImageOptions?.Image, .FlatStyle = FlatStyle.Flat}
                AddHandler btn.Click, Sub() OnButtonClick(eb)
                Controls.Add(btn) : _btns.Add(btn)
            Next
            _label.SendToBack() ' docked first: the label spans the buttons too
        End Sub
        Private Shared Function ButtonText(b As EditorButton) As String
            If b.ImageOptions?.Image IsNot Nothing Then Return ""
            Select Case b.Kind
                Case ButtonPredefines.Combo : Return "▼"
                Case ButtonPredefines.Delete, ButtonPredefines.Close : Return "×"
                Case ButtonPredefines.Ellipsis : Return "…"
                Case ButtonPredefines.Plus : Return "+"
                Case ButtonPredefines.Minus : Return "-"
                Case ButtonPredefines.OK : Return "OK"
                Case Else : Return b.Caption
            End Select
        End Function
        Private Sub OnButtonClick(b As EditorButton)
            If Properties.ReadOnly Then Return
            Select Case b.Kind
                Case ButtonPredefines.Combo : ShowPopup()
                Case ButtonPredefines.Delete : EditValue = Nothing
                ' Any other button raises the settings' Click with empty event arguments, so
                ' handlers cannot tell which button was pressed; DevExpress raises ButtonClick and
                ' passes the pressed button.
                Case Else : Properties.RaiseClick(Me)
            End Select
        End Sub

        ' Popup: QueryPopUp first, then the control from CreatePopupControl is dropped down under the editor.
        Public ReadOnly Property IsPopupOpen As Boolean
            Get
                Return _drop IsNot Nothing
            End Get
        End Property
        Public Sub ShowPopup()
            If IsPopupOpen OrElse Not Enabled Then Return
            Dim e As New CancelEventArgs()
            OnQueryPopUp(e)
            If e.Cancel Then Return
            _popup = CreatePopupControl()
            If _popup Is Nothing Then Return
            Dim host As New ToolStripControlHost(_popup) With {.Margin = Padding.Empty, .Padding = Padding.Empty, .AutoSize = False, .Size = _popup.Size}
            _drop = New ToolStripDropDown With {.Padding = Padding.Empty}
            _drop.Items.Add(host)
            AddHandler _drop.Closed, AddressOf DropClosed
            _drop.Show(Me, New Point(0, Height))
            _popup.Focus()
        End Sub
        Public Sub ClosePopup()
            _drop?.Close()
        End Sub
        Private Sub DropClosed(sender As Object, e As ToolStripDropDownClosedEventArgs)
            Dim p = _popup
            _drop = Nothing : _popup = Nothing
            OnPopupClosed(p)
        End Sub
        Protected Overridable Sub OnQueryPopUp(e As CancelEventArgs)
            Properties.RaiseQueryPopUp(Me, e)
            RaiseEvent QueryPopUp(Me, e)
        End Sub
        Protected Overridable Function CreatePopupControl() As Control
            Return Nothing
        End Function
        Protected Overridable Sub OnPopupClosed(popup As Control)
        End Sub
    End Class

    Public Class MemoEdit
        Inherits TextEdit
        Public Sub New()
            MaskBox.Multiline = True : MaskBox.AcceptsReturn = True : MaskBox.ScrollBars = ScrollBars.Vertical
        End Sub
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemMemoEdit()
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemMemoEdit)
            End Get
        End Property
        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(100, 96)
            End Get
        End Property
    End Class

    ' EditValue is a Date, Nothing or DBNull; the popup is a month calendar.
    Public Class DateEdit
        Inherits TextEdit
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemDateEdit()
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemDateEdit)
            End Get
        End Property
        Protected Overrides ReadOnly Property HasDropDown As Boolean
            Get
                Return True
            End Get
        End Property
        Protected Overrides ReadOnly Property CommitWhileTyping As Boolean
            Get
                Return False
            End Get
        End Property
        Protected Overrides Function CoerceEditValue(value As Object) As Object
            If TypeOf value Is String Then
                Try
                    Return Properties.ParseEditValue(CStr(value))
                Catch ex As FormatException
                End Try
            End If
            Return value
        End Function
        Protected Overrides Function CreatePopupControl() As Control
            Dim cal As New MonthCalendar With {.MaxSelectionCount = 1}
            If TypeOf EditValue Is Date Then cal.SetDate(CDate(EditValue))
            cal.Size = cal.GetPreferredSize(Size.Empty)
            AddHandler cal.DateSelected, Sub(s, e)
                                             EditValue = e.Start.Date
                                             ClosePopup()
                                         End Sub
            AddHandler cal.KeyDown, Sub(s, e) If e.KeyCode = Keys.Escape Then ClosePopup()
            Return cal
        End Function
    End Class

    ' EditValue is a DateTime (a TimeSpan or a time string is put on today's date), Nothing or DBNull.
    Public Class TimeEdit
        Inherits TextEdit
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemTimeEdit()
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemTimeEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemTimeEdit)
            End Get
        End Property
        Protected Overrides ReadOnly Property HasDropDown As Boolean
            Get
                Return True
            End Get
        End Property
        Protected Overrides ReadOnly Property CommitWhileTyping As Boolean
            Get
                Return False
            End Get
        End Property
        Protected Overrides Function CoerceEditValue(value As Object) As Object
            If TypeOf value Is TimeSpan Then Return Date.Today.Add(CType(value, TimeSpan))
            If TypeOf value Is String Then
                Try
                    Return Properties.ParseEditValue(CStr(value))
                Catch ex As FormatException
                End Try
            End If
            Return value
        End Function
        Protected Overrides Function CreatePopupControl() As Control
            Dim p As New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = "HH:mm:ss", .ShowUpDown = True, .Width = Math.Max(Width, 100)}
            p.Value = If(TypeOf EditValue Is Date, CDate(EditValue), Date.Today)
            AddHandler p.KeyDown, Sub(s, e) If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Escape Then ClosePopup()
            AddHandler p.ValueChanged, Sub() p.Tag = True
            Return p
        End Function
        Protected Overrides Sub OnPopupClosed(popup As Control)
            If popup.Tag Is Nothing Then Return
            Dim day = If(TypeOf EditValue Is Date, CDate(EditValue).Date, Date.Today)
            EditValue = day.Add(CType(popup, DateTimePicker).Value.TimeOfDay)
        End Sub
    End Class

    ' EditValue is a Decimal (whole when IsFloatValue is False); Up/Down step it by one.
    Public Class SpinEdit
        Inherits TextEdit
        Public Sub New()
            EditValue = 0D
        End Sub
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemSpinEdit()
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemSpinEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemSpinEdit)
            End Get
        End Property
        Protected Overrides Function CoerceEditValue(value As Object) As Object
            If value Is Nothing OrElse IsDBNull(value) Then Return value
            Try
                Return Properties.ParseEditValue(Convert.ToString(value, CultureInfo.CurrentCulture))
            Catch ex As FormatException
                Return EditValue
            End Try
        End Function
        Protected Overrides Sub OnEditorKeyDown(e As KeyEventArgs)
            If (e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down) AndAlso Not Properties.ReadOnly Then
                Dim v As Decimal = If(IsNumeric(EditValue), Convert.ToDecimal(EditValue), 0D)
                ' The step is always one and nothing clamps the result, whereas DevExpress steps
                ' by Properties.Increment and keeps the value within MinValue and MaxValue when
                ' these are set.
                EditValue = v + If(e.KeyCode = Keys.Up, 1D, -1D)
                e.Handled = True
            Else
                MyBase.OnEditorKeyDown(e)
            End If
        End Sub
    End Class

    ' EditValue is the picked or typed item; the popup lists Properties.Items.
    Public Class ComboBoxEdit
        Inherits TextEdit
        Private _lastIndex As Integer = -1
        Public Event SelectedIndexChanged As EventHandler
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemComboBox()
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return CType(MyBase.Properties, RepositoryItemComboBox)
            End Get
        End Property
        Protected Overrides ReadOnly Property HasDropDown As Boolean
            Get
                Return True
            End Get
        End Property
        Public Property SelectedIndex As Integer
            Get
                Return Properties.Items.IndexOf(EditValue)
            End Get
            Set(value As Integer)
                EditValue = If(value >= 0 AndAlso value < Properties.Items.Count, Properties.Items(value), Nothing)
            End Set
        End Property
        Protected Overrides Sub OnEditValueChanged(e As EventArgs)
            MyBase.OnEditValueChanged(e)
            Dim i = SelectedIndex
            If i <> _lastIndex Then
                _lastIndex = i
                RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End If
        End Sub
        Protected Overrides Function CreatePopupControl() As Control
            Dim lb As New ListBox With {.IntegralHeight = False, .Width = Width, .Height = Math.Min(200, Math.Max(1, Properties.Items.Count) * 16 + 4)}
            For Each it In Properties.Items
                lb.Items.Add(If(it, ""))
            Next
            lb.SelectedIndex = SelectedIndex
            AddHandler lb.MouseClick, Sub() Pick(lb)
            AddHandler lb.KeyDown, Sub(s, e)
                                       If e.KeyCode = Keys.Enter Then Pick(lb)
                                       If e.KeyCode = Keys.Escape Then ClosePopup()
                                   End Sub
            Return lb
        End Function
        Private Sub Pick(lb As ListBox)
            If lb.SelectedIndex >= 0 Then SelectedIndex = lb.SelectedIndex
            ClosePopup()
        End Sub
    End Class

    ' EditValue is a Boolean shown as a check box with Properties.Caption.
    Public Class CheckEdit
        Inherits BaseEdit
        Private ReadOnly _check As New CheckBox With {.Dock = DockStyle.Fill}
        Private _setting As Boolean
        Public Sub New()
            Controls.Add(_check)
            AddHandler _check.CheckedChanged, Sub() If Not _setting Then EditValue = _check.Checked
            AddHandler _check.KeyDown, Sub(s, e) OnEditorKeyDown(e)
            EditValue = False
        End Sub
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemCheckEdit()
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemCheckEdit)
            End Get
        End Property
        Public Property AutoSizeInLayoutControl As Boolean
        Public Property Checked As Boolean
            Get
                Return _check.Checked
            End Get
            Set(value As Boolean)
                EditValue = value
            End Set
        End Property
        Public Overrides Property Text As String
            Get
                Return If(MyBase.Properties Is Nothing, "", Properties.Caption)
            End Get
            Set(value As String)
                If MyBase.Properties IsNot Nothing Then Properties.Caption = value
            End Set
        End Property
        Protected Overrides Function CoerceEditValue(value As Object) As Object
            If value Is Nothing OrElse IsDBNull(value) OrElse TypeOf value Is Boolean Then Return value
            Try
                Return Convert.ToBoolean(value)
            Catch ex As FormatException
                Return value
            End Try
        End Function
        Protected Friend Overrides Sub RefreshText()
            _setting = True
            _check.Checked = TypeOf EditValue Is Boolean AndAlso CBool(EditValue)
            _check.Text = Properties.Caption
            _check.AutoCheck = Not Properties.ReadOnly
            _setting = False
        End Sub
    End Class

    ' Properties.Items shown as radio buttons in Properties.Columns columns; EditValue is the Value of the selected item.
    Public Class RadioGroup
        Inherits BaseEdit
        Private _index As Integer = -1
        Private ReadOnly _radios As New List(Of RadioButton)
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemRadioGroup()
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemRadioGroup
            Get
                Return CType(MyBase.Properties, RepositoryItemRadioGroup)
            End Get
        End Property
        Public Property SelectedIndex As Integer
            Get
                Return _index
            End Get
            Set(value As Integer)
                _index = If(value >= 0 AndAlso value < Properties.Items.Count, value, -1)
                Dim v = If(_index >= 0, Properties.Items(_index).Value, Nothing)
                If Object.Equals(v, EditValue) Then RefreshText() Else EditValue = v
            End Set
        End Property
        Protected Friend Overrides Sub RefreshText()
            Dim items = Properties.Items
            If _index >= items.Count OrElse (_index >= 0 AndAlso Not Object.Equals(items(_index).Value, EditValue)) Then _index = -1
            If _index < 0 AndAlso EditValue IsNot Nothing Then _index = items.ToList().FindIndex(Function(i) Object.Equals(i.Value, EditValue))
            For i = 0 To _radios.Count - 1
                _radios(i).Checked = (i = _index)
            Next
        End Sub
        Protected Friend Overrides Sub OnPropertiesChanged()
            For Each r In _radios
                Controls.Remove(r) : r.Dispose()
            Next
            _radios.Clear()
            For i = 0 To Properties.Items.Count - 1
                Dim n = i
                Dim r As New RadioButton With {.Text = Properties.Items(i).Description, .AutoCheck = False}
                AddHandler r.Click, Sub() If Not Properties.ReadOnly Then SelectedIndex = n
                AddHandler r.KeyDown, Sub(s, e) OnEditorKeyDown(e)
                Controls.Add(r) : _radios.Add(r)
            Next
            LayoutRadios()
            RefreshText()
        End Sub
        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            LayoutRadios()
        End Sub
        Private Sub LayoutRadios()
            If _radios.Count = 0 Then Return
            Dim cols = If(Properties.Columns > 0, Properties.Columns, _radios.Count)
            Dim rows = CInt(Math.Ceiling(_radios.Count / cols))
            Dim w = Math.Max(1, Width \ cols), h = Math.Max(1, Height \ rows)
            For i = 0 To _radios.Count - 1
                _radios(i).SetBounds((i Mod cols) * w, (i \ cols) * h, w, h)
            Next
        End Sub
    End Class

    ' EditValue is an Image or image bytes.
    Public Class PictureEdit
        Inherits BaseEdit
        Private ReadOnly _pic As New PictureBox With {.Dock = DockStyle.Fill}
        Public Sub New()
            Controls.Add(_pic)
        End Sub
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemPictureEdit()
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemPictureEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemPictureEdit)
            End Get
        End Property
        Protected Friend Overrides Sub RefreshText()
            If _pic Is Nothing Then Return
            _pic.Image = RepositoryItemPictureEdit.GetImage(EditValue)
            _pic.SizeMode = RepositoryItemPictureEdit.GetSizeMode(Properties.SizeMode)
        End Sub
    End Class

    Public Class SimpleButton
        Inherits Button
        Public Sub New()
            ImageOptions = New SimpleButtonImageOptions(Me)
        End Sub
        Public ReadOnly Property ImageOptions As SimpleButtonImageOptions
        Public ReadOnly Property Appearance As New AppearanceObject()
        Public Property StyleController As Object
        Public Property AutoWidthInLayoutControl As Boolean
        Public Property PaintStyle As PaintStyles
    End Class
    Public Class SimpleButtonImageOptions
        Private ReadOnly _owner As ButtonBase
        Friend Sub New(owner As ButtonBase)
            _owner = owner
        End Sub
        Public Property Image As Image
            Get
                Return _owner.Image
            End Get
            Set(value As Image)
                _owner.Image = value
                _owner.TextImageRelation = TextImageRelation.ImageBeforeText
            End Set
        End Property
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
    ' A panel with its Text as a caption on top.
    Public Class GroupControl
        Inherits PanelControl
        Public Sub New()
            Padding = New Padding(2, 20, 2, 2)
            BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            TextRenderer.DrawText(e.Graphics, Text, Font, New Point(4, 3), ForeColor)
        End Sub
    End Class

    Public Class AdvancedModeOptions
        Private ReadOnly _owner As RepositoryItem
        Private _label As String = ""
        Friend Sub New(owner As RepositoryItem)
            _owner = owner
        End Sub
        Public Property Label As String
            Get
                Return _label
            End Get
            Set(value As String)
                _label = If(value, "") : _owner.OnPropertiesChanged()
            End Set
        End Property
    End Class
    Public Class ContextImageOptions
        Public Property Alignment As ContextImageAlignment
    End Class
    Public Enum ContextImageAlignment
        Near
        Far
    End Enum
    Public Enum TileItemImageScaleMode
        [Default]
        ZoomInside
    End Enum
    Public Enum TileItemContentAlignment
        [Default]
        MiddleCenter
    End Enum
End Namespace
Namespace DevExpress.XtraEditors.Mask
    Public Enum MaskType
        None
        Numeric
        DateTime
        RegEx
        Simple
    End Enum
    ' Properties.Mask: EditMask is the same setting as MaskSettings' "mask".
    Public Class MaskProperties
        Private ReadOnly _owner As RepositoryItemTextEdit
        Friend Sub New(owner As RepositoryItemTextEdit)
            _owner = owner
        End Sub
        Public Property EditMask As String
            Get
                Return _owner.MaskSettings.MaskExpression
            End Get
            Set(value As String)
                _owner.MaskSettings.MaskExpression = value
            End Set
        End Property
        Public Property UseMaskAsDisplayFormat As Boolean
            Get
                Return _owner.UseMaskAsDisplayFormat
            End Get
            Set(value As Boolean)
                _owner.UseMaskAsDisplayFormat = value
            End Set
        End Property
    End Class
End Namespace
Namespace DevExpress.Data.Mask
    Public Class NumericMaskManager
    End Class
End Namespace
Namespace DevExpress.Data.Mask.Internal
    ' Named mask settings ("mask", "MaskManagerType", ...); a change re-shows the editor's value.
    Public Class MaskSettings(Of T)
        Private ReadOnly _values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Friend Owner As RepositoryItem
        Public Sub [Set](name As String, value As Object)
            _values(name) = value
            Owner?.OnPropertiesChanged()
        End Sub
        Friend Function [Get](name As String) As Object
            Dim v As Object = Nothing
            _values.TryGetValue(name, v)
            Return v
        End Function
        Public Property MaskExpression As String
            Get
                Return If(CStr([Get]("mask")), "")
            End Get
            Set(value As String)
                [Set]("mask", value)
            End Set
        End Property
    End Class
End Namespace
Namespace DevExpress.XtraEditors.Controls
    Public Class EditorButtonCollection
        Inherits ObservedCollection(Of EditorButton)
    End Class
    Public Class ComboBoxItemCollection
        Inherits ObservedCollection(Of Object)
    End Class
    Public Class RadioGroupItemCollection
        Inherits ObservedCollection(Of RadioGroupItem)
    End Class
    Public Class EditorButton
        Public Sub New()
            Me.New(ButtonPredefines.Ellipsis)
        End Sub
        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean, imageOptions As EditorButtonImageOptions,
                       shortcut As KeyShortcut, appearance As SerializableAppearanceObject, appearanceHovered As SerializableAppearanceObject, appearancePressed As SerializableAppearanceObject,
                       appearanceDisabled As SerializableAppearanceObject, toolTip As String, tag As Object, superTip As Object, toolTipAnchor As ToolTipAnchor)
            Me.Kind = kind : Me.Caption = caption : Me.Width = width : Me.Enabled = enabled : Me.Visible = visible : Me.IsLeft = isLeft
            Me.ImageOptions = If(imageOptions, New EditorButtonImageOptions())
        End Sub
        Public Property Kind As ButtonPredefines
        Public Property Caption As String = ""
        Public Property Width As Integer = -1
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property IsLeft As Boolean
        Public Property ImageOptions As New EditorButtonImageOptions()
    End Class
    Public Class EditorButtonImageOptions
        Public Property Image As Image
    End Class
    Public Class RadioGroupItem
        Public Sub New()
        End Sub
        Public Sub New(value As Object, description As String)
            Me.Value = value : Me.Description = description
        End Sub
        Public Property Value As Object
        Public Property Description As String = ""
    End Class
    Public Enum ButtonPredefines
        Ellipsis
        Combo
        Glyph
        Delete
        Search
        Plus
        Minus
        OK
        Close
    End Enum
    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum
    Public Enum BorderStyles
        [Default]
        NoBorder
        HotFlat
        Flat
        Simple
    End Enum
    Public Enum PaintStyles
        [Default]
        Light
    End Enum
    Public Enum PictureSizeMode
        Clip
        Stretch
        Zoom
        Squeeze
    End Enum
End Namespace
Namespace DevExpress.XtraEditors.Repository
    ' The settings of an editor; also used alone as a grid column's editor (GRID raises its events).
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Private _init As Integer, _nullText As String = "", _readOnly As Boolean
        Friend OwnerEdit As BaseEdit
        Public Event EditValueChanged As EventHandler
        Public Event QueryPopUp As CancelEventHandler
        Public Event Click As EventHandler
        Public Event Leave As EventHandler
        Public Property Name As String = ""
        Public Property AutoHeight As Boolean = True
        Public ReadOnly Property Appearance As New AppearanceObject()
        Public ReadOnly Property DisplayFormat As New FormatInfo()
        Public ReadOnly Property EditFormat As New FormatInfo()
        Public Property NullText As String
            Get
                Return _nullText
            End Get
            Set(value As String)
                _nullText = If(value, "") : OnPropertiesChanged()
            End Set
        End Property
        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value : OnPropertiesChanged()
            End Set
        End Property
        Friend ReadOnly Property IsLoading As Boolean
            Get
                Return _init > 0
            End Get
        End Property
        ' Lets the editor using these settings show them (not while BeginInit/EndInit brackets the Designer's settings).
        Protected Friend Sub OnPropertiesChanged()
            If _init = 0 Then OwnerEdit?.OnPropertiesChanged()
        End Sub
        Public Overridable Function GetDisplayText(value As Object) As String
            Return DisplayFormat.GetDisplayText(value)
        End Function
        ' Text typed by the user as an EditValue; throws FormatException when the text is not a value.
        Public Overridable Function ParseEditValue(text As String) As Object
            Return text
        End Function
        Friend Sub RaiseClick(sender As Object)
            RaiseEvent Click(sender, EventArgs.Empty)
        End Sub
        Friend Sub RaiseLeave(sender As Object)
            RaiseEvent Leave(sender, EventArgs.Empty)
        End Sub
        Friend Sub RaiseEditValueChanged(sender As Object)
            RaiseEvent EditValueChanged(sender, EventArgs.Empty)
        End Sub
        Friend Sub RaiseQueryPopUp(sender As Object, e As CancelEventArgs)
            RaiseEvent QueryPopUp(sender, e)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _init = Math.Max(0, _init - 1)
            OnPropertiesChanged()
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Private _casing As CharacterCasing, _maxLength As Integer, _advanced As DefaultBoolean, _useMask As Boolean
        Public Sub New()
            Mask = New DevExpress.XtraEditors.Mask.MaskProperties(Me)
            MaskSettings.Owner = Me
            AdvancedModeOptions = New AdvancedModeOptions(Me)
        End Sub
        Public ReadOnly Property Mask As DevExpress.XtraEditors.Mask.MaskProperties
        Public ReadOnly Property MaskSettings As New DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)
        Public ReadOnly Property AdvancedModeOptions As AdvancedModeOptions
        Public ReadOnly Property ContextImageOptions As New ContextImageOptions()
        Public Property BeepOnError As Boolean
        Public Property NullValuePrompt As String = ""
        Public Property UseMaskAsDisplayFormat As Boolean
            Get
                Return _useMask
            End Get
            Set(value As Boolean)
                _useMask = value : OnPropertiesChanged()
            End Set
        End Property
        Public Property CharacterCasing As CharacterCasing
            Get
                Return _casing
            End Get
            Set(value As CharacterCasing)
                _casing = value : OnPropertiesChanged()
            End Set
        End Property
        Public Property MaxLength As Integer
            Get
                Return _maxLength
            End Get
            Set(value As Integer)
                _maxLength = value : OnPropertiesChanged()
            End Set
        End Property
        Public Property UseAdvancedMode As DefaultBoolean
            Get
                Return _advanced
            End Get
            Set(value As DefaultBoolean)
                _advanced = If(CInt(value) = -1, DefaultBoolean.True, value) : OnPropertiesChanged() ' code also assigns a Boolean True (-1)
            End Set
        End Property
        ' Numeric when the mask manager is the numeric one (the Designer's MaskSettings) or the editor is a spin edit.
        Friend Overridable ReadOnly Property IsNumericMask As Boolean
            Get
                Return Object.Equals(MaskSettings.Get("MaskManagerType"), GetType(DevExpress.Data.Mask.NumericMaskManager))
            End Get
        End Property
        ' A date, or a number (also a numeric string under a numeric mask), is shown in the mask's format.
        Public Overrides Function GetDisplayText(value As Object) As String
            Dim m = MaskSettings.MaskExpression
            If m <> "" AndAlso value IsNot Nothing Then
                Dim d As Decimal
                If TypeOf value Is String AndAlso IsNumericMask AndAlso Decimal.TryParse(CStr(value), NumberStyles.Any, CultureInfo.CurrentCulture, d) Then value = d
                Dim code = Type.GetTypeCode(value.GetType())
                If code >= TypeCode.Single AndAlso code <= TypeCode.Decimal AndAlso "dD".Contains(m(0)) Then value = Convert.ToInt64(value) : code = TypeCode.Int64 ' "d": whole digits
                If code = TypeCode.DateTime OrElse (code >= TypeCode.SByte AndAlso code <= TypeCode.Decimal) Then
                    Try
                        Return CType(value, IFormattable).ToString(m, CultureInfo.CurrentCulture)
                    Catch ex As FormatException ' a mask that is no .NET format: shown plain
                    End Try
                End If
            End If
            Return MyBase.GetDisplayText(value)
        End Function
        Public Overrides Function ParseEditValue(text As String) As Object
            If Not IsNumericMask Then Return text
            If String.IsNullOrWhiteSpace(text) Then Return If(CStr(MaskSettings.Get("MaskManagerSignature"))?.Contains("allowNull=False"), CObj(0D), Nothing)
            Dim d As Decimal
            If Not Decimal.TryParse(text, NumberStyles.Any, CultureInfo.CurrentCulture, d) Then Throw New FormatException()
            Return d
        End Function
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Private _style As TextEditStyles
        Public Sub New()
            Buttons.Changed = AddressOf OnPropertiesChanged
        End Sub
        Public ReadOnly Property Buttons As New EditorButtonCollection()
        Public Property TextEditStyle As TextEditStyles
            Get
                Return _style
            End Get
            Set(value As TextEditStyles)
                _style = value : OnPropertiesChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property Items As New ComboBoxItemCollection()
        Public ReadOnly Property AppearanceDropDown As New AppearanceObject()
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemButtonEdit
        Public Property NullDate As Object = Date.MinValue
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemButtonEdit()
        ' Nothing, DBNull and NullDate show NullText; a date shows in DisplayFormat, else the mask, else the short date.
        Public Overrides Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) OrElse Object.Equals(value, NullDate) Then Return NullText
            If Not TypeOf value Is Date Then Return MyBase.GetDisplayText(value)
            Dim f = If(DisplayFormat.FormatString <> "", DisplayFormat.FormatString, MaskSettings.MaskExpression)
            Return CDate(value).ToString(If(f = "", "d", f), CultureInfo.CurrentCulture)
        End Function
        Public Overrides Function ParseEditValue(text As String) As Object
            If String.IsNullOrWhiteSpace(text) Then Return Nothing
            Dim d As Date
            If Date.TryParseExact(text.Trim(), MaskSettings.MaskExpression, CultureInfo.CurrentCulture, DateTimeStyles.None, d) OrElse
               Date.TryParse(text, CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then Return d
            Throw New FormatException()
        End Function
    End Class

    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemButtonEdit
        Public Overrides Function GetDisplayText(value As Object) As String
            If TypeOf value Is TimeSpan Then value = Date.Today.Add(CType(value, TimeSpan))
            If Not TypeOf value Is Date Then Return MyBase.GetDisplayText(value)
            Dim m = MaskSettings.MaskExpression
            Return CDate(value).ToString(If(m = "", "HH:mm:ss", m), CultureInfo.CurrentCulture)
        End Function
        Public Overrides Function ParseEditValue(text As String) As Object
            If String.IsNullOrWhiteSpace(text) Then Return Nothing
            Dim d As Date
            If Date.TryParse(text, CultureInfo.CurrentCulture, DateTimeStyles.NoCurrentDateDefault, d) Then Return Date.Today.Add(d.TimeOfDay)
            Throw New FormatException()
        End Function
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit
        Public Property IsFloatValue As Boolean = True
        Friend Overrides ReadOnly Property IsNumericMask As Boolean
            Get
                Return True
            End Get
        End Property
        Public Overrides Function ParseEditValue(text As String) As Object
            Dim v = MyBase.ParseEditValue(text)
            Return If(v Is Nothing OrElse IsFloatValue, v, Math.Round(CDec(v)))
        End Function
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Private _caption As String = ""
        Public Property AutoWidth As Boolean
        Public Property BorderStyle As BorderStyles
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "") : OnPropertiesChanged()
            End Set
        End Property
        Public Overrides Function GetDisplayText(value As Object) As String
            Return If(TypeOf value Is Boolean AndAlso CBool(value), "Checked", "Unchecked")
        End Function
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem
        Private _columns As Integer
        Public Sub New()
            Items.Changed = AddressOf OnPropertiesChanged
        End Sub
        Public ReadOnly Property Items As New RadioGroupItemCollection()
        Public Property Columns As Integer
            Get
                Return _columns
            End Get
            Set(value As Integer)
                _columns = value : OnPropertiesChanged()
            End Set
        End Property
        Public Overrides Function GetDisplayText(value As Object) As String
            Dim it = Items.FirstOrDefault(Function(i) Object.Equals(i.Value, value))
            Return If(it Is Nothing, MyBase.GetDisplayText(value), it.Description)
        End Function
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem
        Public Property SizeMode As PictureSizeMode
        Public Property BorderStyle As BorderStyles
        ' An Image, or image file bytes (Nothing when they are not an image).
        Friend Shared Function GetImage(value As Object) As Image
            If TypeOf value Is Image Then Return CType(value, Image)
            If TypeOf value Is Byte() Then
                Try
                    Return Image.FromStream(New IO.MemoryStream(CType(value, Byte())))
                Catch ex As ArgumentException
                End Try
            End If
            Return Nothing
        End Function
        Friend Shared Function GetSizeMode(mode As PictureSizeMode) As PictureBoxSizeMode
            Select Case mode
                ' Squeeze maps to Zoom, so a picture smaller than the box is enlarged; in
                ' DevExpress, Squeeze shows such a picture at its actual size and only shrinks
                ' pictures that do not fit.
                Case PictureSizeMode.Zoom, PictureSizeMode.Squeeze : Return PictureBoxSizeMode.Zoom
                Case PictureSizeMode.Stretch : Return PictureBoxSizeMode.StretchImage
                Case Else : Return PictureBoxSizeMode.Normal
            End Select
        End Function
        Public Overrides Function GetDisplayText(value As Object) As String
            Return ""
        End Function
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem
    End Class
End Namespace
