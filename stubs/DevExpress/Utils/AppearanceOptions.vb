' Stands in for the DevExpress type DevExpress.Utils.AppearanceOptions (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.Utils

    ''' <summary>Which appearance settings are in force.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseTextOptions As Boolean
        Public Property UseImage As Boolean

        Public Sub Assign(source As AppearanceOptions)
            If source Is Nothing Then Return
            UseFont = source.UseFont : UseBackColor = source.UseBackColor : UseForeColor = source.UseForeColor
            UseBorderColor = source.UseBorderColor : UseTextOptions = source.UseTextOptions : UseImage = source.UseImage
        End Sub
    End Class

End Namespace
