' Stands in for the DevExpress type DevExpress.XtraEditors.Controls.LookUpColumnInfoCollection (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Controls

    ''' <summary>Columns of a lookup's drop-down list.</summary>
    Public Class LookUpColumnInfoCollection
        Inherits DevExpress.Utils.StandInCollection(Of LookUpColumnInfo)

        Default Public Overloads ReadOnly Property Item(fieldName As String) As LookUpColumnInfo
            Get
                For Each c In Me
                    If String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) Then Return c
                Next
                Return Nothing
            End Get
        End Property
    End Class

End Namespace
