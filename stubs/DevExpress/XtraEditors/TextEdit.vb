' Stands in for the DevExpress type DevExpress.XtraEditors.TextEdit (plain stand-in written from the program's calls).
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>A single-line text editor over a WinForms TextBox; masks turn typed text into numbers or dates.</summary>
    Public Class TextEdit
        Inherits BaseEdit

        Private ReadOnly _box As TextBoxMaskBox
        Private _fromBox As Boolean
        ''' <summary>True from the box's Enter, or its GotFocus (Mono sends no Enter for the first focus a form gives), to its Leave
        ''' (under Mono, Focused is not yet True on Enter and still True on Leave).</summary>
        Private _boxEntered As Boolean

        Public Sub New()
            _box = New TextBoxMaskBox(Me) With {.Dock = DockStyle.Fill, .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle}
            Controls.Add(_box)
            ForwardEvents(_box)
            AddHandler _box.TextChanged, AddressOf BoxTextChanged
            AddHandler _box.Enter, Sub(s, e) ShowBoxText(True)
            AddHandler _box.GotFocus, Sub(s, e) ShowBoxText(True)
            AddHandler _box.Leave, Sub(s, e) ShowBoxText(False)
            Size = New System.Drawing.Size(100, 20)
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemTextEdit()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemTextEdit)
            End Get
        End Property

        ''' <summary>The inner text box.</summary>
        Public ReadOnly Property MaskBox As TextBoxMaskBox
            Get
                Return _box
            End Get
        End Property

        Public Overrides Property Text As String
            Get
                Return _box.Text
            End Get
            Set(value As String)
                EditValue = ParseEditorText(value)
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

        Public Property SelectionLength As Integer
            Get
                Return _box.SelectionLength
            End Get
            Set(value As Integer)
                _box.SelectionLength = value
            End Set
        End Property

        Public Property SelectedText As String
            Get
                Return _box.SelectedText
            End Get
            Set(value As String)
                _box.SelectedText = value
            End Set
        End Property

        Public Overrides Sub SelectAll()
            _box.SelectAll()
        End Sub

        Public Sub DeselectAll()
            _box.SelectionLength = 0
        End Sub

        Public Sub Copy()
            _box.Copy()
        End Sub

        Public Sub Paste()
            _box.Paste()
        End Sub

        Public Sub Cut()
            _box.Cut()
        End Sub

        Public Sub ScrollToCaret()
            _box.ScrollToCaret()
        End Sub

        Protected Overrides Function ParseEditorText(text As String) As Object
            Return Properties.Mask.ParseText(text)
        End Function

        ''' <summary>True when the user can type into the box.</summary>
        Protected Overridable ReadOnly Property TextEditable As Boolean
            Get
                Return Not Properties.ReadOnly
            End Get
        End Property

        Protected Overrides Sub UpdateDisplay()
            Dim p = Properties
            _box.ReadOnly = Not TextEditable
            ' A MaxLength of 0 or less caps the box at 32767 characters, the WinForms TextBox
            ' default, whereas in DevExpress a MaxLength of 0 means the text length is not
            ' limited.
            _box.MaxLength = If(p.MaxLength > 0, p.MaxLength, 32767)
            _box.CharacterCasing = p.CharacterCasing
            _box.PasswordChar = p.PasswordChar
            _box.UseSystemPasswordChar = p.UseSystemPasswordChar
            _box.TextAlign = If(p.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far, HorizontalAlignment.Right,
                                If(p.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center, HorizontalAlignment.Center, HorizontalAlignment.Left))
            If p.Appearance.Options.UseFont AndAlso p.Appearance.HasFont Then _box.Font = p.Appearance.Font
            _box.BackColor = If(p.ReadOnly AndAlso Not p.AppearanceReadOnly.BackColor.IsEmpty, p.AppearanceReadOnly.BackColor,
                                If(Not p.Appearance.BackColor.IsEmpty, p.Appearance.BackColor, If(BackColor = DefaultBackColor, System.Drawing.SystemColors.Window, BackColor)))
            If Not p.Appearance.ForeColor.IsEmpty Then _box.ForeColor = p.Appearance.ForeColor Else _box.ForeColor = ForeColor
            If _fromBox Then Return
            Dim t = If(_boxEntered, EditTextOf(EditValue), Properties.GetDisplayText(EditValue))
            If _box.Text <> t Then _box.Text = t
        End Sub

        Protected Overridable Function EditTextOf(value As Object) As String
            Return Properties.GetEditText(value)
        End Function

        ''' <summary>The box shows the edit text while entered, else the display text (NullText for no value).</summary>
        Private Sub ShowBoxText(entered As Boolean)
            _boxEntered = entered
            If IsUpdatingDisplay Then Return
            RefreshDisplay()
        End Sub

        Private Sub BoxTextChanged(sender As Object, e As EventArgs)
            If IsUpdatingDisplay Then Return
            _fromBox = True
            Try
                SetEditValueFromUser(ParseEditorText(_box.Text))
            Finally
                _fromBox = False
            End Try
            OnTextChanged(EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnBackColorChanged(e As EventArgs)
            MyBase.OnBackColorChanged(e)
            RefreshDisplay()
        End Sub

        Protected Overrides Sub OnForeColorChanged(e As EventArgs)
            MyBase.OnForeColorChanged(e)
            RefreshDisplay()
        End Sub
    End Class

End Namespace
