' Stands in for the DevExpress type DevExpress.XtraGrid.StyleFormatCondition (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.Data.Filtering.Helpers

Namespace DevExpress.XtraGrid

    ''' <summary>Colours a column's cells (or whole rows) whose value meets a comparison or whose row meets an
    ''' expression.</summary>
    Public Class StyleFormatCondition

        Public Sub New()
        End Sub

        Public Sub New(condition As FormatConditionEnum, column As DevExpress.XtraGrid.Columns.GridColumn, tag As Object, val1 As Object)
            Me.Condition = condition
            Me.Column = column
            Me.Tag = tag
            Value1 = val1
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appearance As New AppearanceObject()
        Public Property ApplyToRow As Boolean
        Public Property Column As DevExpress.XtraGrid.Columns.GridColumn
        Public Property Condition As FormatConditionEnum = FormatConditionEnum.None
        Public Property Expression As String = ""
        Public Property Value1 As Object
        Public Property Value2 As Object
        Public Property Enabled As Boolean = True
        Public Property Tag As Object

        Private _evaluatorText As String
        Private _evaluator As ExpressionEvaluator

        ''' <summary>True when the row (for Expression) or the column's value meets the condition.</summary>
        Public Function Matches(row As Object, value As Object) As Boolean
            If Not Enabled Then Return False
            Select Case Condition
                Case FormatConditionEnum.None
                    Return False
                Case FormatConditionEnum.Expression
                    If String.IsNullOrEmpty(Expression) OrElse row Is Nothing Then Return False
                    Try
                        If _evaluator Is Nothing OrElse _evaluatorText <> Expression Then
                            _evaluator = New ExpressionEvaluator(Expression)
                            _evaluatorText = Expression
                        End If
                        Return _evaluator.Fit(row)
                    Catch ex As Exception
                        Return False
                    End Try
            End Select
            Dim c1 = Compare(value, Value1)
            Select Case Condition
                Case FormatConditionEnum.Equal : Return c1 = 0
                Case FormatConditionEnum.NotEqual : Return c1 <> 0
                Case FormatConditionEnum.Less : Return c1 <> Integer.MinValue AndAlso c1 < 0
                Case FormatConditionEnum.Greater : Return c1 <> Integer.MinValue AndAlso c1 > 0 AndAlso c1 <> Integer.MaxValue
                Case FormatConditionEnum.LessOrEqual : Return c1 <> Integer.MinValue AndAlso c1 <= 0
                Case FormatConditionEnum.GreaterOrEqual : Return c1 <> Integer.MinValue AndAlso c1 >= 0 AndAlso c1 <> Integer.MaxValue
                Case FormatConditionEnum.Between, FormatConditionEnum.NotBetween
                    Dim c2 = Compare(value, Value2)
                    Dim inside = c1 <> Integer.MinValue AndAlso c1 >= 0 AndAlso c2 <= 0 AndAlso c2 <> Integer.MinValue
                    Return If(Condition = FormatConditionEnum.Between, inside, Not inside)
            End Select
            Return False
        End Function

        ''' <summary>Compares a cell value to a condition value; Integer.MinValue when either is empty.</summary>
        Private Shared Function Compare(a As Object, b As Object) As Integer
            If a Is Nothing OrElse TypeOf a Is DBNull OrElse b Is Nothing OrElse TypeOf b Is DBNull Then
                Return If((a Is Nothing OrElse TypeOf a Is DBNull) AndAlso (b Is Nothing OrElse TypeOf b Is DBNull), 0, Integer.MinValue)
            End If
            Try
                If IsNumeric(a) AndAlso IsNumeric(b) AndAlso Not TypeOf a Is String Then Return Decimal.Compare(Convert.ToDecimal(a), Convert.ToDecimal(b))
                If TypeOf a Is DateTime Then Return DateTime.Compare(CDate(a), Convert.ToDateTime(b))
                Return String.Compare(Convert.ToString(a), Convert.ToString(b), StringComparison.CurrentCulture)
            Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is FormatException
                Return Integer.MinValue
            End Try
        End Function
    End Class

End Namespace
