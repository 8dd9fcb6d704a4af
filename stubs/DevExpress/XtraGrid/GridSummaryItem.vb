' Stands in for the DevExpress type DevExpress.XtraGrid.GridSummaryItem (plain stand-in written from the program's calls).
Imports DevExpress.Data

Namespace DevExpress.XtraGrid

    ''' <summary>A summary (Sum/Count/Min/Max/Average/Custom) of a field over the view's rows.</summary>
    Public Class GridSummaryItem

        Public Sub New()
        End Sub

        Public Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String)
            Me.SummaryType = summaryType
            Me.FieldName = fieldName
            Me.DisplayFormat = displayFormat
        End Sub

        Public Property SummaryType As SummaryItemType = SummaryItemType.None
        Public Property FieldName As String = ""
        Public Property DisplayFormat As String = ""
        Public Property Tag As Object
        Public Property Mode As Integer

        ''' <summary>The view whose rows this summary runs over (set when the item joins a column or a view).</summary>
        Friend Property OwnerView As DevExpress.XtraGrid.Views.Base.ColumnView

        Private _version As Integer = -1
        Private _value As Object

        ''' <summary>The summary's value over the view's current rows.</summary>
        Public ReadOnly Property SummaryValue As Object
            Get
                If OwnerView Is Nothing Then Return _value
                If _version <> OwnerView.DataVersion Then
                    _value = OwnerView.CalcSummary(Me)
                    _version = OwnerView.DataVersion
                End If
                Return _value
            End Get
        End Property

        ''' <summary>The value formatted with DisplayFormat ("{0:n2}" or "n2" forms).</summary>
        Public Function GetDisplayText(value As Object) As String
            If value Is Nothing Then Return ""
            Dim fmt = If(DisplayFormat, "")
            If fmt = "" Then Return Convert.ToString(value)
            Try
                If fmt.Contains("{") Then Return String.Format(fmt, value)
                Dim f = TryCast(value, IFormattable)
                If f IsNot Nothing Then Return f.ToString(fmt, Nothing)
            Catch ex As FormatException
            End Try
            Return Convert.ToString(value)
        End Function

        Public Overrides Function ToString() As String
            Return GetDisplayText(SummaryValue)
        End Function
    End Class

End Namespace
