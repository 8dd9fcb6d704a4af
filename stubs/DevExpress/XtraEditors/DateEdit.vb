' Stands in for the DevExpress type DevExpress.XtraEditors.DateEdit (plain stand-in written from the program's calls).
Imports DevExpress.XtraEditors.Popup
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>A date editor with a drop-down calendar; EditValue is a Date (or Nothing).</summary>
    Public Class DateEdit
        Inherits PopupBaseEdit

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemDateEdit()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemDateEdit)
            End Get
        End Property

        <Browsable(False)>
        Public Property DateTime As Date
            Get
                Dim v = EditValue
                If TypeOf v Is Date Then Return CDate(v)
                If v IsNot Nothing AndAlso Not TypeOf v Is DBNull Then
                    Dim d As Date
                    If Date.TryParse(v.ToString(), d) Then Return d
                End If
                Return Date.MinValue
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property

        Public Property DateOnly As Date
            Get
                Return DateTime.Date
            End Get
            Set(value As Date)
                EditValue = value.Date
            End Set
        End Property

        Protected Overrides Function CreatePopupForm() As PopupBaseForm
            Return New PopupDateEditForm(Me)
        End Function

        Protected Overrides Function ParseEditorText(text As String) As Object
            If String.IsNullOrWhiteSpace(text) Then Return Nothing
            Dim v = Properties.Mask.ParseText(text)
            If TypeOf v Is Date Then Return v
            Dim d As Date
            If Date.TryParse(text, d) Then Return d
            Return EditValue
        End Function

        Protected Overrides Function EditTextOf(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            If TypeOf value Is Date AndAlso CDate(value) = Date.MinValue Then Return ""
            If TypeOf value Is Date AndAlso Not String.IsNullOrEmpty(Properties.Mask.EditMask) Then Return Properties.Mask.FormatValue(value)
            Return Properties.GetDisplayText(value)
        End Function

        Protected Overrides Sub OnLeave(e As EventArgs)
            MyBase.OnLeave(e)
            RefreshDisplay()
        End Sub
    End Class

End Namespace
