' Stands in for the DevExpress type DevExpress.XtraEditors.Registrator.EditorClassInfoCollection (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Registrator

    ''' <summary>Registered editor kinds.</summary>
    Public Class EditorClassInfoCollection
        Inherits System.Collections.ObjectModel.Collection(Of EditorClassInfo)

        Default Public Overloads ReadOnly Property Item(name As String) As EditorClassInfo
            Get
                For Each e In Me
                    If e.Name = name Then Return e
                Next
                Return Nothing
            End Get
        End Property
    End Class

End Namespace
