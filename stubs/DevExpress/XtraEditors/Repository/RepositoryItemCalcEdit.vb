' Stands in for the DevExpress type DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Settings of a calculator editor (a numeric text editor in the stand-in).</summary>
    Public Class RepositoryItemCalcEdit
        Inherits RepositoryItemPopupBase

        Public Sub New()
            Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        End Sub

        Public Property Precision As Integer = 6
        Public Property ShowCloseButton As Boolean

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "CalcEdit"
            End Get
        End Property

        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New CalcEdit()
        End Function
    End Class

End Namespace
