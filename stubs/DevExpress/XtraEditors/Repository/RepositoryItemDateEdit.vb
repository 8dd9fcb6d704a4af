' Stands in for the DevExpress type DevExpress.XtraEditors.Repository.RepositoryItemDateEdit (plain stand-in written from the program's calls).
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Settings of a date editor.</summary>
    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemPopupBase

        Public Sub New()
            Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTime
            Mask.EditMask = "d"
            Mask.UseMaskAsDisplayFormat = False
            DisplayFormat.FormatType = FormatType.DateTime : DisplayFormat.FormatString = "d"
            EditFormat.FormatType = FormatType.DateTime : EditFormat.FormatString = "d"
        End Sub

        Public Property CalendarTimeEditing As DefaultBoolean = DefaultBoolean.Default
        Public Property CalendarView As CalendarView = CalendarView.Default
        Public Property VistaDisplayMode As DefaultBoolean = DefaultBoolean.Default
        Public Property VistaEditTime As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowWeekNumbers As Boolean
        Public Property WeekNumberRule As WeekNumberRule
        Public Property ShowClear As Boolean = True
        Public Property ShowToday As Boolean = True
        Public Property MinValue As Date = Date.MinValue
        Public Property MaxValue As Date = Date.MaxValue
        Public Property NullDate As Object
        Public Property FirstDayOfWeek As DayOfWeek = DayOfWeek.Monday

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemTimeEdit()

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "DateEdit"
            End Get
        End Property

        Public Overrides Sub Assign(item As RepositoryItem)
            MyBase.Assign(item)
            Dim src = TryCast(item, RepositoryItemDateEdit)
            If src Is Nothing Then Return
            ' Only these six date settings are copied here, so ShowClear, ShowToday,
            ' FirstDayOfWeek, the week-number options and VistaEditTime keep the target's own
            ' values. DevExpress's Assign copies the item's settings as a whole.
            CalendarTimeEditing = src.CalendarTimeEditing : CalendarView = src.CalendarView : VistaDisplayMode = src.VistaDisplayMode
            MinValue = src.MinValue : MaxValue = src.MaxValue : NullDate = src.NullDate
        End Sub

        Protected Overrides Function CreateEditorCore() As BaseEdit
            Return New DateEdit()
        End Function

        Protected Overrides Function GetDisplayTextCore(editValue As Object) As String
            If editValue Is Nothing OrElse TypeOf editValue Is DBNull Then Return NullText
            If TypeOf editValue Is Date AndAlso (CDate(editValue) = Date.MinValue OrElse (NullDate IsNot Nothing AndAlso editValue.Equals(NullDate))) Then Return NullText
            If TypeOf editValue Is Date AndAlso Mask.UseMaskAsDisplayFormat AndAlso Not String.IsNullOrEmpty(Mask.EditMask) Then Return Mask.FormatValue(editValue)
            Return DisplayFormat.GetDisplayText(editValue)
        End Function
    End Class

End Namespace
