' Stands in for the DevExpress type DevExpress.XtraBars.Ribbon.RibbonPage (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Ribbon

    ''' <summary>A tab of a ribbon, holding groups.</summary>
    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class RibbonPage
        Inherits Component

        Private _text As String = ""
        Private _visible As Boolean = True

        Public Event Changed As EventHandler

        Public Sub New()
            Groups = New RibbonPageGroupCollection(Me)
        End Sub

        Public Sub New(text As String)
            Me.New()
            _text = text
        End Sub

        Public ReadOnly Property Groups As RibbonPageGroupCollection
        Public ReadOnly Property ReduceOperations As New List(Of ReduceOperation)()
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property KeyTip As String
        Public Property Category As RibbonPageCategory
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ImageOptions As New DevExpress.Utils.ImageOptions()

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value : OnChildChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value : OnChildChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Friend Sub OnChildChanged(sender As Object, e As EventArgs)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace
