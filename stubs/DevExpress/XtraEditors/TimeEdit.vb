' Stands in for the DevExpress type DevExpress.XtraEditors.TimeEdit (plain stand-in written from the program's calls).
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>A time editor; EditValue is a Date whose time part is edited.</summary>
    Public Class TimeEdit
        Inherits ButtonEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemTimeEdit()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemTimeEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemTimeEdit)
            End Get
        End Property

        Public Property Time As Date
            Get
                Dim v = EditValue
                If TypeOf v Is Date Then Return CDate(v)
                If TypeOf v Is TimeSpan Then Return Date.MinValue.Add(DirectCast(v, TimeSpan))
                Return Date.MinValue
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property

        Protected Overrides Function ParseEditorText(text As String) As Object
            If String.IsNullOrWhiteSpace(text) Then Return Nothing
            Dim d As Date
            If Not String.IsNullOrEmpty(Properties.Mask.EditMask) AndAlso Date.TryParseExact(text, Properties.Mask.EditMask, Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.NoCurrentDateDefault, d) Then Return Time.Date.Add(d.TimeOfDay)
            If Date.TryParse(text, Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.NoCurrentDateDefault, d) Then Return Time.Date.Add(d.TimeOfDay)
            Return EditValue
        End Function

        Protected Overrides Function EditTextOf(value As Object) As String
            Return Properties.GetDisplayText(value)
        End Function
    End Class

End Namespace
