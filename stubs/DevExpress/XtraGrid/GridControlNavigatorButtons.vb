' Stands in for the DevExpress type DevExpress.XtraGrid.GridControlNavigatorButtons (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports DevExpress.XtraEditors

Namespace DevExpress.XtraGrid

    ''' <summary>The buttons of a grid's embedded navigator, in display order.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class GridControlNavigatorButtons

        Public ReadOnly Property First As New NavigatorButton(NavigatorButtonType.First)
        Public ReadOnly Property PrevPage As New NavigatorButton(NavigatorButtonType.PrevPage)
        Public ReadOnly Property Prev As New NavigatorButton(NavigatorButtonType.Prev)
        Public ReadOnly Property [Next] As New NavigatorButton(NavigatorButtonType.Next)
        Public ReadOnly Property NextPage As New NavigatorButton(NavigatorButtonType.NextPage)
        Public ReadOnly Property Last As New NavigatorButton(NavigatorButtonType.Last)
        Public ReadOnly Property Append As New NavigatorButton(NavigatorButtonType.Append)
        Public ReadOnly Property Remove As New NavigatorButton(NavigatorButtonType.Remove)
        Public ReadOnly Property Edit As New NavigatorButton(NavigatorButtonType.Edit)
        Public ReadOnly Property EndEdit As New NavigatorButton(NavigatorButtonType.EndEdit)
        Public ReadOnly Property CancelEdit As New NavigatorButton(NavigatorButtonType.CancelEdit)

        ''' <summary>The images the buttons' ImageIndex refers to (an ImageList, ImageCollection or SvgImageCollection).</summary>
        Public Property ImageList As Object

        Public ReadOnly Property All As NavigatorButton()
            Get
                Return New NavigatorButton() {First, PrevPage, Prev, [Next], NextPage, Last, Append, Remove, Edit, EndEdit, CancelEdit}
            End Get
        End Property
    End Class

End Namespace
