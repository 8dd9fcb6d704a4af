' Stands in for the DevExpress type DevExpress.XtraEditors.Registrator.EditorClassInfo (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Registrator

    ''' <summary>Registration record of an editor kind.</summary>
    Public Class EditorClassInfo
        Public Sub New(name As String, editorType As Type, propertiesType As Type, viewInfoType As Type, painter As Object, designTimeVisible As Boolean, image As System.Drawing.Image)
            Me.Name = name : Me.EditorType = editorType : Me.PropertiesType = propertiesType : Me.ViewInfoType = viewInfoType
            Me.Painter = painter : Me.DesignTimeVisible = designTimeVisible : Me.Image = image
        End Sub

        Public ReadOnly Property Name As String
        Public ReadOnly Property EditorType As Type
        Public ReadOnly Property PropertiesType As Type
        Public ReadOnly Property ViewInfoType As Type
        ''' <summary>
        ''' Painter is typed as any object here and goes unchecked, while DevExpress types it as a
        ''' BaseEditPainter.
        ''' </summary>
        Public ReadOnly Property Painter As Object
        Public ReadOnly Property DesignTimeVisible As Boolean
        Public ReadOnly Property Image As System.Drawing.Image
    End Class

End Namespace
