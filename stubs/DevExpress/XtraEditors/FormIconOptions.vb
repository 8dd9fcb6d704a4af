' Stands in for the DevExpress type DevExpress.XtraEditors.FormIconOptions (plain stand-in written from the program's calls).
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>Icon settings of a form.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class FormIconOptions
        Private ReadOnly _form As Form

        Public Sub New(form As Form)
            _form = form
        End Sub

        Public Property Icon As Icon
            Get
                Return _form.Icon
            End Get
            Set(value As Icon)
                If value IsNot Nothing Then _form.Icon = value
            End Set
        End Property

        Public Property Image As Image
        Public Property SvgImage As DevExpress.Utils.Svg.SvgImage
        Public Property ShowIcon As Boolean = True
    End Class

End Namespace
