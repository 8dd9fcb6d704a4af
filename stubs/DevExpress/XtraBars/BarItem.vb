' Stands in for the DevExpress type DevExpress.XtraBars.BarItem (plain stand-in written from the program's calls).
Imports System.Drawing
Imports DevExpress.XtraBars.Ribbon
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars

    ''' <summary>
    ''' A command of a bar, menu or ribbon. Its links show it as WinForms tool strip items; a click raises ItemClick on the
    ''' item and on its manager (bar manager or ribbon).
    ''' </summary>
    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class BarItem
        Inherits Component

        Private _caption As String = ""
        Private _enabled As Boolean = True
        Private _visibility As BarItemVisibility = BarItemVisibility.Always
        Private _manager As BarManager

        Public Event ItemClick As ItemClickEventHandler
        Public Event ItemPress As ItemClickEventHandler
        Public Event ItemDoubleClick As ItemClickEventHandler

        ''' <summary>Raised when the caption, state or image changes, so the shown tool strip items follow.</summary>
        Public Event Changed As EventHandler

        Public Sub New()
            AddHandler ImageOptions.Changed, Sub(s, e) OnChanged()
        End Sub

        Public Sub New(manager As BarManager, caption As String)
            Me.New()
            _caption = caption
            If manager IsNot Nothing Then manager.Items.Add(Me)
        End Sub

        Public Sub New(manager As BarManager, caption As String, imageIndex As Integer)
            Me.New(manager, caption)
            ImageOptions.ImageIndex = imageIndex
        End Sub

        Public Property Id As Integer
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property Description As String
        Public Property Hint As String
        Public Property AllowHtmlText As DevExpress.Utils.DefaultBoolean
        Public Property CausesValidation As Boolean
        Public Property PaintStyle As BarItemPaintStyle
        Public Property RibbonStyle As RibbonItemStyles = RibbonItemStyles.All
        Public Property Alignment As BarItemLinkAlignment
        Public Property ItemShortcut As DevExpress.Utils.KeyShortcut
        Public Property SuperTip As Object
        Public Property ShortcutKeyDisplayString As String
        Public Property AllowRightClickInMenu As Boolean = True
        Public Property CategoryGuid As Guid
        Public Property MergeType As Integer
        Public Property MergeOrder As Integer
        Public Property Size As Size
        Public Property Width As Integer
        Public Property VisibleInSearchMenu As Boolean = True
        Public Property KeyTip As String

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ImageOptions As New BarItemImageOptions()

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "") : OnChanged()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value : OnChanged()
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return _visibility
            End Get
            Set(value As BarItemVisibility)
                _visibility = value : OnChanged()
            End Set
        End Property

        Public Property Glyph As Image
            Get
                Return ImageOptions.Image
            End Get
            Set(value As Image)
                ImageOptions.Image = value
            End Set
        End Property

        Public Property ImageIndex As Integer
            Get
                Return ImageOptions.ImageIndex
            End Get
            Set(value As Integer)
                ImageOptions.ImageIndex = value
            End Set
        End Property

        ''' <summary>The bar manager (or ribbon manager) the item belongs to.</summary>
        Public Property Manager As BarManager
            Get
                Return _manager
            End Get
            Set(value As BarManager)
                If _manager Is value Then Return
                If value IsNot Nothing AndAlso Not value.Items.Contains(Me) Then
                    value.Items.Add(Me)
                Else
                    _manager = value
                End If
            End Set
        End Property

        Friend Sub SetManager(m As BarManager)
            _manager = m
        End Sub

        ''' <summary>True when the item is shown at run time.</summary>
        Public ReadOnly Property IsVisible As Boolean
            Get
                Return _visibility = BarItemVisibility.Always OrElse _visibility = BarItemVisibility.OnlyInRuntime
            End Get
        End Property

        Public ReadOnly Property Links As New List(Of BarItemLink)()

        Public Sub PerformClick()
            PerformClick(Nothing)
        End Sub

        Public Sub PerformClick(link As BarItemLink)
            If Not _enabled Then Return
            OnClick(link)
        End Sub

        Protected Overridable Sub OnClick(link As BarItemLink)
            If CausesValidation Then
                Dim f = Form.ActiveForm
                If f IsNot Nothing Then f.Validate()
            End If
            ' The item takes no focus, and .NET's EndCurrentEdit (unlike Mono's) first pulls the bound controls' values
            ' changed since they were last pushed: the editors of the item's form so changed (the one still focused, one
            ' set in code) write their value now, before a handler ends the edit.
            Dim c As Control = If(TypeOf _manager Is RibbonBarManager, DirectCast(_manager, RibbonBarManager).Ribbon, If(_manager Is Nothing, Nothing, _manager.Form))
            If c IsNot Nothing AndAlso c.FindForm() IsNot Nothing Then WriteModifiedValues(c.FindForm())
            Dim e As New ItemClickEventArgs(Me, link)
            RaiseEvent ItemPress(Me, e)
            RaiseEvent ItemClick(Me, e)
            If _manager IsNot Nothing Then _manager.RaiseItemClick(e)
        End Sub

        Private Shared Sub WriteModifiedValues(c As Control)
            For Each child As Control In c.Controls
                Dim edit = TryCast(child, DevExpress.XtraEditors.BaseEdit)
                If edit IsNot Nothing AndAlso edit.IsModified Then edit.DataBindings.Cast(Of Binding)().ToList().ForEach(Sub(b) b.WriteValue())
                WriteModifiedValues(child)
            Next
        End Sub

        Protected Overridable Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Makes the tool strip item showing this item on a bar, a ribbon group or a menu.</summary>
        Public Overridable Function CreateToolStripItem(link As BarItemLink, inMenu As Boolean) As ToolStripItem
            Dim b As ToolStripItem = If(inMenu, DirectCast(New ToolStripMenuItem(), ToolStripItem), New ToolStripButton())
            AddHandler b.Click, Sub(s, e) PerformClick(link)
            Return b
        End Function

        ''' <summary>Writes caption, state and image into a tool strip item.</summary>
        Public Overridable Sub UpdateToolStripItem(ti As ToolStripItem, link As BarItemLink)
            ti.Text = If(link IsNot Nothing AndAlso Not String.IsNullOrEmpty(link.UserCaption), link.UserCaption, _caption)
            ti.Enabled = _enabled
            ti.Visible = IsVisible AndAlso (link Is Nothing OrElse link.Visible)
            ti.Image = ImageOptions.Image
            ti.AutoToolTip = False
            ti.ToolTipText = If(String.IsNullOrEmpty(Hint), Description, Hint)
            ti.Tag = Me
            If ti.Image IsNot Nothing AndAlso (RibbonStyle And RibbonItemStyles.Large) <> 0 AndAlso Not TypeOf ti Is ToolStripMenuItem Then
                ti.TextImageRelation = TextImageRelation.ImageAboveText
            End If
            ti.Alignment = If(Alignment = BarItemLinkAlignment.Right, ToolStripItemAlignment.Right, ToolStripItemAlignment.Left)
        End Sub
    End Class

End Namespace
