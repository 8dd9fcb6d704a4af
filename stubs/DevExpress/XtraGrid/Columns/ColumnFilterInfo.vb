' Stands in for the DevExpress type DevExpress.XtraGrid.Columns.ColumnFilterInfo (plain stand-in written from the program's calls).
Namespace DevExpress.XtraGrid.Columns

    ''' <summary>A column's filter: a criteria string (e.g. "[edi_user] = 'X'") and the text shown for it.</summary>
    Public Class ColumnFilterInfo

        Public Sub New()
            Me.New("", "")
        End Sub

        Public Sub New(filterString As String, displayText As String)
            Me.FilterString = If(filterString, "")
            Me.DisplayText = If(displayText, "")
        End Sub

        Public ReadOnly Property FilterString As String
        Public ReadOnly Property DisplayText As String

        Public Shared ReadOnly Property Empty As ColumnFilterInfo
            Get
                Return New ColumnFilterInfo()
            End Get
        End Property
    End Class

End Namespace
