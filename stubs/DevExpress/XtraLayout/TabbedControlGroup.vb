' Stands in for the DevExpress type DevExpress.XtraLayout.TabbedControlGroup (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraLayout

    ''' <summary>Layout groups shown as tabs: only the selected page's items are visible.</summary>
    Public Class TabbedControlGroup
        Inherits LayoutControlGroup

        Private _selected As LayoutControlGroup

        Public Event SelectedPageChanged As EventHandler

        Public Sub New()
            TabPages = New TabbedGroupPageCollection(Me)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property TabPages As TabbedGroupPageCollection
        Public Property HeaderAutoFill As DevExpress.Utils.DefaultBoolean
        ''' <summary>
        ''' HeaderOrientation is a plain Integer in this stub, whereas DevExpress types it as its
        ''' TabOrientation enum.
        ''' </summary>
        Public Property HeaderOrientation As Integer
        Public Property ShowTabHeader As DevExpress.Utils.DefaultBoolean

        Public Property SelectedTabPage As LayoutControlGroup
            Get
                ' A hidden page shows no tab: the first shown page is selected instead.
                If _selected IsNot Nothing AndAlso (_selected.Visible OrElse Not TabPages.Contains(_selected)) Then Return _selected
                Return If(TabPages.FirstOrDefault(Function(p) p.Visible), _selected)
            End Get
            Set(value As LayoutControlGroup)
                If _selected Is value Then Return
                _selected = value
                OnLayoutChanged()
                RaiseEvent SelectedPageChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property SelectedTabPageIndex As Integer
            Get
                Return TabPages.IndexOf(SelectedTabPage)
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < TabPages.Count Then SelectedTabPage = TabPages(value)
            End Set
        End Property

        Friend Overrides Function ShowsChild(child As BaseLayoutItem) As Boolean
            If Not IsShown Then Return False
            Dim page = TryCast(child, LayoutControlGroup)
            If page IsNot Nothing AndAlso TabPages.Contains(page) Then Return page Is SelectedTabPage
            Return True
        End Function
    End Class

End Namespace
