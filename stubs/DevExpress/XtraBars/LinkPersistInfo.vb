' Stands in for the DevExpress type DevExpress.XtraBars.LinkPersistInfo (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars

    ''' <summary>Designer description of a link: its item and link settings.</summary>
    Public Class LinkPersistInfo
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub

        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.New(item)
            Me.BeginGroup = beginGroup
        End Sub

        ''' <summary>
        ''' mostRecentlyUsed and edit are accepted but not kept in this stub, while DevExpress
        ''' applies both to the link it describes.
        ''' </summary>
        Public Sub New(userDefines As BarLinkUserDefines, item As BarItem, caption As String, beginGroup As Boolean, visible As Boolean, mostRecentlyUsed As Boolean, width As Integer, edit As DevExpress.XtraEditors.Repository.RepositoryItem, paintStyle As BarItemPaintStyle)
            Me.New(item, beginGroup)
            Me.UserDefines = userDefines : Me.Caption = caption : Me.Visible = visible : Me.Width = width : Me.PaintStyle = paintStyle
        End Sub

        ''' <summary>
        ''' dropDownKeyTip is ignored here, unlike DevExpress, which keeps it as the key tip of the
        ''' link's drop-down.
        ''' </summary>
        Public Sub New(userDefines As BarLinkUserDefines, item As BarItem, caption As String, beginGroup As Boolean, visible As Boolean, mostRecentlyUsed As Boolean, width As Integer, edit As DevExpress.XtraEditors.Repository.RepositoryItem, paintStyle As BarItemPaintStyle, keyTip As String, dropDownKeyTip As String)
            Me.New(userDefines, item, caption, beginGroup, visible, mostRecentlyUsed, width, edit, paintStyle)
            Me.KeyTip = keyTip
        End Sub

        Public Property Item As BarItem
        Public Property BeginGroup As Boolean
        Public Property UserDefines As BarLinkUserDefines
        Public Property Caption As String
        Public Property Visible As Boolean = True
        Public Property Width As Integer
        Public Property PaintStyle As BarItemPaintStyle
        Public Property KeyTip As String
    End Class

End Namespace
