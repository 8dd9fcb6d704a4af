' Stands in for the DevExpress type DevExpress.XtraLayout.LayoutControlGroup (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraLayout

    ''' <summary>A group of layout items, optionally with a caption and border, that can be collapsed.</summary>
    Public Class LayoutControlGroup
        Inherits BaseLayoutItem

        Private _expanded As Boolean = True
        Private _owner As LayoutControl

        Public Sub New()
            Items = New LayoutGroupItemCollection(Me)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Items As LayoutGroupItemCollection
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property CaptionImageOptions As New GroupElementImageOptions()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property AppearanceGroup As New DevExpress.Utils.AppearanceObject()

        Public Property AllowDrawBackground As Boolean = True
        Public Property CaptionImage As System.Drawing.Image
        Public Property EnableIndentsWithoutBorders As DevExpress.Utils.DefaultBoolean
        Public Property ExpandButtonVisible As Boolean
        Public Property GroupBordersVisible As Boolean = True
        Public Property GroupStyle As DevExpress.Utils.GroupStyle
        ''' <summary>
        ''' LayoutMode and DefaultLayoutType are plain Integers in this stub, whereas DevExpress
        ''' types them as its LayoutMode and LayoutType enums.
        ''' </summary>
        Public Property DefaultLayoutType As Integer
        Public Property LayoutMode As Integer
        Public Property TabPageIndex As Integer

        Protected Overrides Sub ApplyEnabled(value As Boolean)
            For Each it In AllItems()
                it.Enabled = value
            Next
        End Sub

        Public Property Expanded As Boolean
            Get
                Return _expanded
            End Get
            Set(value As Boolean)
                _expanded = value : OnLayoutChanged()
            End Set
        End Property

        ''' <summary>The layout control whose root this group is (or whose root holds it).</summary>
        Public Overrides ReadOnly Property Owner As LayoutControl
            Get
                If _owner IsNot Nothing Then Return _owner
                Return MyBase.Owner
            End Get
        End Property

        Friend Sub SetOwner(o As LayoutControl)
            _owner = o
        End Sub

        ''' <summary>True when a child of this group is shown (the group is shown and expanded).</summary>
        Friend Overridable Function ShowsChild(child As BaseLayoutItem) As Boolean
            Return _expanded AndAlso IsShown
        End Function

        ''' <summary>All items below this group.</summary>
        Public Function AllItems() As List(Of BaseLayoutItem)
            Dim res As New List(Of BaseLayoutItem)()
            For Each i In Items
                res.Add(i)
                Dim g = TryCast(i, LayoutControlGroup)
                If g IsNot Nothing Then res.AddRange(g.AllItems())
                Dim t = TryCast(i, TabbedControlGroup)
                If t IsNot Nothing Then
                    For Each p In t.TabPages
                        res.Add(p)
                        res.AddRange(p.AllItems())
                    Next
                End If
            Next
            Return res
        End Function

        Public Function AddItem() As LayoutControlItem
            Dim it As New LayoutControlItem()
            Items.Add(it)
            Return it
        End Function

        Public Function AddItem(text As String, control As Control) As LayoutControlItem
            Dim it As New LayoutControlItem() With {.Text = text, .Control = control}
            Items.Add(it)
            Return it
        End Function
    End Class

End Namespace
