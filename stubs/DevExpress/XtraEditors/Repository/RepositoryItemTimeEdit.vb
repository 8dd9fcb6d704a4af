' Stands in for the DevExpress type DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Settings of a time editor.</summary>
    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemBaseSpinEdit

        Public Sub New()
            Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTime
            Mask.EditMask = "T"
            DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime : DisplayFormat.FormatString = "T"
        End Sub

        ''' <summary>
        ''' This stub types TimeEditStyle as Integer. DevExpress types it as the TimeEditStyle enum.
        ''' </summary>
        Public Property TimeEditStyle As Integer
        Public Property TimeFormat As Integer

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "TimeEdit"
            End Get
        End Property

        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New TimeEdit()
        End Function

        Protected Overrides Function GetDisplayTextCore(editValue As Object) As String
            If editValue Is Nothing OrElse TypeOf editValue Is DBNull Then Return NullText
            If TypeOf editValue Is TimeSpan Then editValue = Date.MinValue.Add(DirectCast(editValue, TimeSpan))
            If TypeOf editValue Is Date AndAlso Not String.IsNullOrEmpty(Mask.EditMask) Then Return Mask.FormatValue(editValue)
            Return DisplayFormat.GetDisplayText(editValue)
        End Function
    End Class

End Namespace
