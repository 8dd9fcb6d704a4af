' Stands in for the DevExpress type DevExpress.XtraEditors.Controls.EditorButton (plain stand-in written from the program's calls).
Imports DevExpress.Utils
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Controls

    ''' <summary>A button of a button editor.</summary>
    Public Class EditorButton
        ''' <summary>
        ''' Setting a property never raises Changed in this stub, whereas the DevExpress
        ''' EditorButton raises it when its settings change.
        ''' </summary>
        Public Event Changed As EventHandler

        Public Sub New()
            Me.New(ButtonPredefines.Ellipsis)
        End Sub

        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        Public Sub New(kind As ButtonPredefines, caption As String)
            Me.New(kind)
            Me.Caption = caption
        End Sub

        ''' <summary>
        ''' This stub stores neither appearanceHovered, appearancePressed, appearanceDisabled,
        ''' superTip nor toolTipAnchor, although the DevExpress EditorButton keeps each of them.
        ''' </summary>
        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean,
                       imageOptions As EditorButtonImageOptions, shortcut As KeyShortcut,
                       appearance As AppearanceObject, appearanceHovered As AppearanceObject, appearancePressed As AppearanceObject, appearanceDisabled As AppearanceObject,
                       toolTip As String, tag As Object, superTip As Object, toolTipAnchor As ToolTipAnchor)
            Me.New(kind, caption)
            Me.Width = width : Me.Enabled = enabled : Me.Visible = visible : Me.IsLeft = isLeft
            If imageOptions IsNot Nothing Then Me.ImageOptions = imageOptions
            Me.Shortcut = shortcut : Me.ToolTip = toolTip : Me.Tag = tag
            If appearance IsNot Nothing Then Me.Appearance.Assign(appearance)
        End Sub

        Public Property Kind As ButtonPredefines
        Public Property Caption As String = ""
        Public Property Width As Integer = -1
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property IsLeft As Boolean
        Public Property ImageOptions As New EditorButtonImageOptions()
        Public Property Shortcut As KeyShortcut
        Public Property ToolTip As String
        Public Property Tag As Object
        Public ReadOnly Property Appearance As New AppearanceObject()
        Public Property Index As Integer

        ''' <summary>Text shown on the stand-in's button.</summary>
        Public Function DisplayText() As String
            If Not String.IsNullOrEmpty(Caption) Then Return Caption
            Select Case Kind
                Case ButtonPredefines.Combo, ButtonPredefines.DropDown, ButtonPredefines.Down : Return "v"
                Case ButtonPredefines.Ellipsis : Return "..."
                Case ButtonPredefines.Clear, ButtonPredefines.Delete, ButtonPredefines.Close : Return "x"
                Case ButtonPredefines.Up, ButtonPredefines.SpinUp : Return "^"
                Case ButtonPredefines.Plus : Return "+"
                Case ButtonPredefines.Minus : Return "-"
                Case ButtonPredefines.Ok : Return "OK"
                Case ButtonPredefines.Search : Return "?"
                Case Else : Return "..."
            End Select
        End Function
    End Class

End Namespace
