' Stands in for the DevExpress type DevExpress.XtraNavBar.NavBarItemCollection (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraNavBar

    ''' <summary>Items of a navigation bar.</summary>
    Public Class NavBarItemCollection
        Inherits DevExpress.Utils.StandInCollection(Of NavBarItem)

        Private ReadOnly _owner As NavBarControl

        Public Sub New(owner As NavBarControl)
            _owner = owner
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As NavBarItem
            Get
                For Each i In Me
                    If i.Name = name Then Return i
                Next
                Return Nothing
            End Get
        End Property

        Protected Overrides Sub OnItemAdded(item As NavBarItem)
            item.NavBar = _owner
        End Sub
    End Class

End Namespace
