' Stands in for the DevExpress type DevExpress.XtraEditors.Repository.CheckEditImageOptions (plain stand-in written from the program's calls).
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Images of a check box's states.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class CheckEditImageOptions
        Public Property ImageChecked As Image
        Public Property ImageUnchecked As Image
        Public Property ImageGrayed As Image
        Public Property SvgImageChecked As DevExpress.Utils.Svg.SvgImage
        Public Property SvgImageUnchecked As DevExpress.Utils.Svg.SvgImage
    End Class

End Namespace
