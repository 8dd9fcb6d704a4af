' Stands in for the DevExpress type DevExpress.XtraEditors.Repository.RepositoryItemToggleSwitch (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Settings of a toggle switch: a check box with on/off texts.</summary>
    Public Class RepositoryItemToggleSwitch
        Inherits RepositoryItemCheckEdit

        Public Property OnText As String = "On"
        Public Property OffText As String = "Off"
        Public Property ShowText As Boolean = True

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "ToggleSwitch"
            End Get
        End Property

        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New ToggleSwitch()
        End Function
    End Class

End Namespace
