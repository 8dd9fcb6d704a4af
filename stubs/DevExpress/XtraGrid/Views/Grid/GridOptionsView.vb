' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Grid.GridOptionsView (plain stand-in written from the program's calls).
Imports System.ComponentModel

Namespace DevExpress.XtraGrid.Views.Grid

    ''' <summary>What a grid view shows: footer, group panel, new item row...</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class GridOptionsView

        ''' <summary>
        ''' Only NewItemRowPosition raises Changed here, so setting any other option, such as
        ''' ShowFooter, does not lay the view out again, whereas DevExpress updates the view on each
        ''' option change.
        ''' </summary>
        Public Property ShowFooter As Boolean
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowAutoFilterRow As Boolean
        Public Property ShowIndicator As Boolean = True
        Public Property ShowColumnHeaders As Boolean = True
        Public Property ShowGroupedColumns As Boolean
        Public Property ShowHorizontalLines As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property ShowVerticalLines As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default

        ''' <summary>NewItemRowPosition changed: the view shows or hides its new item row at once.</summary>
        Friend Event Changed As EventHandler
        Private _newItemRowPosition As NewItemRowPosition = NewItemRowPosition.None

        Public Property NewItemRowPosition As NewItemRowPosition
            Get
                Return _newItemRowPosition
            End Get
            Set(value As NewItemRowPosition)
                _newItemRowPosition = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property GroupFooterShowMode As GroupFooterShowMode = GroupFooterShowMode.VisibleIfExpanded
        Public Property EnableAppearanceOddRow As Boolean
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property AllowCellMerge As Boolean
        Public Property ColumnAutoWidth As Boolean = True
        Public Property RowAutoHeight As Boolean
        Public Property ColumnHeaderAutoHeight As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property ShowFilterPanelMode As DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Default
        Public Property ShowDetailButtons As Boolean = True
    End Class

End Namespace
