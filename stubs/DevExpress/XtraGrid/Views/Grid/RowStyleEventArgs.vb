' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs (plain stand-in written from the program's calls).

Namespace DevExpress.XtraGrid.Views.Grid

    ''' <summary>Lets the handler colour a whole row.</summary>
    Public Class RowStyleEventArgs
        Inherits EventArgs

        Public Sub New(rowHandle As Integer, appearance As DevExpress.Utils.AppearanceObject)
            _RowHandle = rowHandle
            _Appearance = appearance
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Appearance As DevExpress.Utils.AppearanceObject
        Public Property HighPriority As Boolean
    End Class

End Namespace
