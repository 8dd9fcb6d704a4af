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
        ''' <summary>
        ''' HotTrackItems, ImageList, StyleController and SortOrder are only stored here and change
        ''' nothing in the list. In DevExpress, these properties do affect it, for example by
        ''' hot-tracking items and sorting them.
        ''' </summary>
        Public Property HotTrackItems As Boolean
        Public Property SortOrder As DevExpress.Data.ColumnSortOrder

        Private _toolTipController As DevExpress.Utils.ToolTipController

        ''' <summary>Controller whose GetActiveObjectInfo gives this list's tooltip.</summary>
        Public Property ToolTipController As DevExpress.Utils.ToolTipController
            Get
                Return _toolTipController
            End Get
            Set(value As DevExpress.Utils.ToolTipController)
                If _toolTipController IsNot Nothing Then _toolTipController.Detach(Me)
                _toolTipController = value
                If value IsNot Nothing Then value.Attach(Me)
            End Set
        End Property

        Public ReadOnly Property ItemCount As Integer
            Get
                Return MyBase.Items.Count
            End Get
        End Property

        ''' <summary>
        ''' BeginInit and EndInit are empty here, so no update is held back while the designer sets
        ''' properties. DevExpress defers those updates until EndInit.
        ''' </summary>
        Private Sub ISupportInitialize_BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub ISupportInitialize_EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
