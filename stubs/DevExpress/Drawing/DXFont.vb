' Stands in for the DevExpress type DevExpress.Drawing.DXFont (plain stand-in written from the program's calls).
Namespace DevExpress.Drawing

    ''' <summary>A font description of a report control: family, size in points and style.</summary>
    Public Class DXFont
        Public Sub New(name As String, size As Single)
            Me.New(name, size, DXFontStyle.Regular)
        End Sub

        Public Sub New(name As String, size As Single, style As DXFontStyle)
            Me.New(name, size, style, DXGraphicsUnit.Point)
        End Sub

        Public Sub New(name As String, size As Single, style As DXFontStyle, unit As DXGraphicsUnit, ParamArray additionalProperties As DXFontAdditionalProperty())
            Me.Name = name
            Me.Size = size
            Me.Style = style
            Me.Unit = unit
        End Sub

        Public ReadOnly Property Name As String
        Public ReadOnly Property Size As Single
        Public ReadOnly Property Style As DXFontStyle
        Public ReadOnly Property Unit As DXGraphicsUnit

        Public ReadOnly Property Bold As Boolean
            Get
                Return (Style And DXFontStyle.Bold) <> 0
            End Get
        End Property

        Public ReadOnly Property Italic As Boolean
            Get
                Return (Style And DXFontStyle.Italic) <> 0
            End Get
        End Property

        ''' <summary>The same font as a System.Drawing font, for printing.</summary>
        Public Function ToFont() As System.Drawing.Font
            Return New System.Drawing.Font(Name, Size, CType(CInt(Style), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point)
        End Function

        Public Shared Widening Operator CType(font As System.Drawing.Font) As DXFont
            If font Is Nothing Then Return Nothing
            Return New DXFont(font.Name, font.SizeInPoints, CType(CInt(font.Style), DXFontStyle))
        End Operator
    End Class

End Namespace
