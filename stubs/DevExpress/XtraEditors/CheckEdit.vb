' Stands in for the DevExpress type DevExpress.XtraEditors.CheckEdit (plain stand-in written from the program's calls).
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>A check box; EditValue is ValueChecked or ValueUnchecked of its settings.</summary>
    Public Class CheckEdit
        Inherits BaseEdit

        Private ReadOnly _box As New CheckBox()

        Public Event CheckedChanged As EventHandler
        Public Event CheckStateChanged As EventHandler

        Public Sub New()
            _box.Dock = DockStyle.Fill
            _box.AutoEllipsis = True
            Controls.Add(_box)
            ForwardEvents(_box)
            AddHandler _box.CheckStateChanged, AddressOf BoxChanged
            EditValue = Properties.ValueUnchecked
            Size = New System.Drawing.Size(75, 20)
        End Sub

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemCheckEdit()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemCheckEdit)
            End Get
        End Property

        Public Property Checked As Boolean
            Get
                Return CheckState = CheckState.Checked
            End Get
            Set(value As Boolean)
                CheckState = If(value, CheckState.Checked, CheckState.Unchecked)
            End Set
        End Property

        Public Property CheckState As CheckState
            Get
                Return Properties.GetStateByValue(EditValue)
            End Get
            Set(value As CheckState)
                EditValue = Properties.GetValueByState(value)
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

        Public Sub Toggle()
            Checked = Not Checked
        End Sub

        Private Sub BoxChanged(sender As Object, e As EventArgs)
            If IsUpdatingDisplay Then Return
            If Properties.ReadOnly Then
                RefreshDisplay()
                Return
            End If
            SetEditValueFromUser(Properties.GetValueByState(_box.CheckState))
        End Sub

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            If MyBase.Properties.IsLoading Then Return
            RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            RaiseEvent CheckStateChanged(Me, EventArgs.Empty)
            Properties.RaiseCheckedChanged(Me)
        End Sub

        Protected Overrides Sub UpdateDisplay()
            _box.Text = DisplayCaption()
            _box.ThreeState = Properties.AllowGrayed
            _box.CheckState = CheckState
            _box.AutoCheck = Not Properties.ReadOnly
            If Properties.Appearance.HasFont Then _box.Font = Properties.Appearance.Font
            If Not Properties.Appearance.ForeColor.IsEmpty Then _box.ForeColor = Properties.Appearance.ForeColor
            If Not Properties.Appearance.BackColor.IsEmpty Then _box.BackColor = Properties.Appearance.BackColor
            _box.CheckAlign = If(Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far, System.Drawing.ContentAlignment.MiddleRight,
                                 If(Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center, System.Drawing.ContentAlignment.MiddleCenter, System.Drawing.ContentAlignment.MiddleLeft))
        End Sub

        ''' <summary>The caption of the bar or ribbon item hosting this editor, shown beside the box.</summary>
        Friend Property BarCaption As String

        Protected Overridable Function DisplayCaption() As String
            Return If(BarCaption, Properties.Caption)
        End Function
    End Class

End Namespace
