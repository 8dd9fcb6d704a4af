' Stands in for the DevExpress type DevExpress.Data.CustomSummaryEventArgs (plain stand-in written from the program's calls).
Namespace DevExpress.Data

    ''' <summary>One step of a custom summary: Start once, Calculate per row, Finalize once; the handler sets TotalValue.</summary>
    Public Class CustomSummaryEventArgs
        Inherits EventArgs

        Public Sub New(item As Object, process As CustomSummaryProcess, rowHandle As Integer, fieldValue As Object, isTotal As Boolean, totalValue As Object)
            Me.Item = item
            SummaryProcess = process
            Me.RowHandle = rowHandle
            Me.FieldValue = fieldValue
            IsTotalSummary = isTotal
            Me.TotalValue = totalValue
        End Sub

        ''' <summary>The summary item being computed.</summary>
        Public ReadOnly Property Item As Object
        Public ReadOnly Property SummaryProcess As CustomSummaryProcess
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property FieldValue As Object
        Public ReadOnly Property IsTotalSummary As Boolean
        Public ReadOnly Property IsGroupSummary As Boolean
            Get
                Return Not IsTotalSummary
            End Get
        End Property
        Public Property TotalValue As Object
        Public Property TotalValueReady As Boolean
    End Class

End Namespace
