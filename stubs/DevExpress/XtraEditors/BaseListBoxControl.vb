' Stands in for the DevExpress type DevExpress.XtraEditors.BaseListBoxControl (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>Base of list box controls.</summary>
    Public Class BaseListBoxControl
        Inherits ListBox
        Implements ISupportInitialize

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()

        Public Sub New()
            AddHandler Appearance.Changed, Sub(s, e) Appearance.ApplyTo(Me)
        End Sub

        Public Property StyleController As Object
        Public Property ImageList As Object
        Public Property HotTrackItems As Boolean
        Public Property SortOrder As DevExpress.Data.ColumnSortOrder

        Public ReadOnly Property ItemCount As Integer
            Get
                Return MyBase.Items.Count
            End Get
        End Property

        Private Sub ISupportInitialize_BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub ISupportInitialize_EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
