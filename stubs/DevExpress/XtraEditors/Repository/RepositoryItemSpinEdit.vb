' Stands in for the DevExpress type DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Settings of a numeric spin editor.</summary>
    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemBaseSpinEdit

        Public Sub New()
            Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        End Sub

        Public Property IsFloatValue As Boolean = True
        Public Property MinValue As Decimal
        Public Property MaxValue As Decimal
        Public Property Increment As Decimal = 1D

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "SpinEdit"
            End Get
        End Property

        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New SpinEdit()
        End Function

        ''' <summary>Keeps a value within MinValue..MaxValue (when a range is set).</summary>
        Public Function CheckRange(value As Decimal) As Decimal
            If MinValue <> 0D OrElse MaxValue <> 0D Then
                If value < MinValue Then value = MinValue
                If value > MaxValue Then value = MaxValue
            End If
            If Not IsFloatValue Then value = Decimal.Truncate(value)
            Return value
        End Function
    End Class

End Namespace
