' Stands in for the DevExpress type DevExpress.XtraEditors.ToggleSwitch (plain stand-in written from the program's calls).
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>An on/off switch (a check box showing the on or off text).</summary>
    Public Class ToggleSwitch
        Inherits CheckEdit

        Public Event Toggled As EventHandler

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemToggleSwitch()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemToggleSwitch
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemToggleSwitch)
            End Get
        End Property

        Public Property IsOn As Boolean
            Get
                Return Checked
            End Get
            Set(value As Boolean)
                Checked = value
            End Set
        End Property

        Protected Overrides Function DisplayCaption() As String
            If Not Properties.ShowText Then Return Properties.Caption
            Return If(Checked, Properties.OnText, Properties.OffText)
        End Function

        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            If MyBase.Properties.IsLoading Then Return
            RaiseEvent Toggled(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace
