' Stands in for the DevExpress type DevExpress.XtraEditors.Controls.EditorButtonCollection (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Controls

    ''' <summary>Buttons of a button editor.</summary>
    Public Class EditorButtonCollection
        Inherits DevExpress.Utils.StandInCollection(Of EditorButton)

        Public Event CollectionChanged As EventHandler

        ''' <summary>Renumbers the buttons.</summary>
        Protected Overrides Sub OnItemsChanged()
            For i = 0 To Count - 1
                Me(i).Index = i
            Next
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace
