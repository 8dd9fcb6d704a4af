' Stands in for the DevExpress type DevExpress.Utils.SerializableAppearanceObject (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.Utils

    ''' <summary>An appearance that the designer writes out.</summary>
    Public Class SerializableAppearanceObject
        Inherits AppearanceObject

        Public Sub New()
        End Sub

        Public Sub New(source As AppearanceObject)
            MyBase.New(source)
        End Sub
    End Class

End Namespace
