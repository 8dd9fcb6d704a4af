' Stands in for the DevExpress type DevExpress.XtraNavBar.NavBarGroup (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraNavBar

    ''' <summary>A captioned, collapsible group of links.</summary>
    Public Class NavBarGroup
        Inherits NavElement

        Private _expanded As Boolean = True

        Public Sub New()
            ItemLinks = New NavLinkCollection(Me)
            AddHandler ItemLinks.CollectionChanged, Sub(s, e) OnChanged()
        End Sub

        Public Sub New(caption As String)
            Me.New()
            Me.Caption = caption
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ItemLinks As NavLinkCollection
        Public Property TopVisibleLinkIndex As Integer
        ''' <summary>
        ''' GroupStyle and GroupCaptionUseImage are plain Integers in this stub, whereas DevExpress
        ''' types both as enums.
        ''' </summary>
        Public Property GroupStyle As Integer
        Public Property GroupCaptionUseImage As Integer

        Public Property Expanded As Boolean
            Get
                Return _expanded
            End Get
            Set(value As Boolean)
                _expanded = value : OnChanged()
            End Set
        End Property

        Public Function AddItem() As NavBarItemLink
            Return ItemLinks.Add(New NavBarItem())
        End Function
    End Class

End Namespace
