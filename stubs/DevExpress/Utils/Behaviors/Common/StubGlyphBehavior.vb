' Stands in for the DevExpress type DevExpress.Utils.Behaviors.Common.StubGlyphBehavior (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.Utils.Behaviors.Common

    ''' <summary>The placeholder-glyph behaviour.</summary>
    Public Class StubGlyphBehavior
        Inherits Behavior

        Private Sub New(sourceType As Type, options As Object)
            MyBase.New(sourceType, options)
        End Sub

        Public Shared Function Create(sourceType As Type, options As DevExpress.Utils.Drawing.StubGlyphOptions, size As System.Drawing.Size) As Behavior
            Return New StubGlyphBehavior(sourceType, options)
        End Function

        Public Shared Function Create(sourceType As Type) As Behavior
            Return New StubGlyphBehavior(sourceType, Nothing)
        End Function
    End Class

End Namespace
