' Stands in for the DevExpress type DevExpress.XtraBars.BarEditItem (plain stand-in written from the program's calls).
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars

    ''' <summary>An editor on a bar or ribbon: Edit gives its kind, EditValue its value.</summary>
    Public Class BarEditItem
        Inherits BarItem

        Private _edit As RepositoryItem
        Private _editValue As Object
        Private ReadOnly _editors As New List(Of BaseEdit)()
        Private _syncing As Boolean

        Public Event EditValueChanged As EventHandler
        ''' <summary>
        ''' ShownEditor and HiddenEditor are never raised in this stub, unlike DevExpress, which
        ''' raises them when the item's in-place editor opens and closes.
        ''' </summary>
        Public Event ShownEditor As ItemClickEventHandler
        Public Event HiddenEditor As ItemClickEventHandler

        Public Sub New()
        End Sub

        Public Sub New(manager As BarManager, edit As RepositoryItem)
            MyBase.New(manager, "")
            Me.Edit = edit
        End Sub

        Public Sub New(manager As BarManager)
            MyBase.New(manager, "")
        End Sub

        Public Property EditWidth As Integer = 100
        Public Property EditHeight As Integer
        Public Property CaptionAlignment As DevExpress.Utils.HorzAlignment
        ''' <summary>
        ''' CanOpenEdit is never read in this stub, so the editors it creates stay editable when it
        ''' is False, unlike DevExpress, where False keeps the in-place editor from opening.
        ''' </summary>
        Public Property CanOpenEdit As Boolean = True
        Public Property AutoFillWidth As Boolean

        Public Property Edit As RepositoryItem
            Get
                Return _edit
            End Get
            Set(value As RepositoryItem)
                _edit = value : OnChanged()
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(value As Object)
                If BaseEdit.ValuesEqual(_editValue, value) Then Return
                _editValue = value
                SyncEditors()
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Private Sub SyncEditors()
            If _syncing Then Return
            _syncing = True
            Try
                For Each e In _editors
                    e.EditValue = _editValue
                Next
            Finally
                _syncing = False
            End Try
        End Sub

        ''' <summary>The in-place editor shown for this item; a check editor shows the item's caption beside its box.</summary>
        Public Overrides Function CreateToolStripItem(link As BarItemLink, inMenu As Boolean) As ToolStripItem
            Dim editor As BaseEdit = If(_edit Is Nothing, New TextEdit(), _edit.CreateEditor())
            editor.Width = If(link IsNot Nothing AndAlso link.Width > 0, link.Width, If(EditWidth > 0, EditWidth, 100))
            editor.EditValue = _editValue
            AddHandler editor.EditValueChanged, Sub(s, e)
                                                    If _syncing Then Return
                                                    EditValue = editor.EditValue
                                                End Sub
            _editors.Add(editor)
            Dim host As New ToolStripControlHost(editor) With {.AutoSize = False, .Width = editor.Width, .Margin = New Padding(2, 1, 2, 1)}
            host.Height = 22
            Dim check = TryCast(editor, CheckEdit)
            If check IsNot Nothing Then
                check.BarCaption = Caption
                check.RefreshDisplay()
                ' Wide enough for the caption in the font the strip gives it.
                AddHandler host.OwnerChanged, Sub(s, e)
                                                  If host.Owner Is Nothing Then Return
                                                  host.Width = Math.Max(host.Width, TextRenderer.MeasureText(If(Caption, ""), host.Owner.Font).Width + 30)
                                                  check.Width = host.Width
                                              End Sub
            End If
            Return host
        End Function

        Public Overrides Sub UpdateToolStripItem(ti As ToolStripItem, link As BarItemLink)
            Dim txt = ti.Text
            MyBase.UpdateToolStripItem(ti, link)
            ti.Text = txt
            ti.Image = Nothing
            ti.ToolTipText = Caption
        End Sub
    End Class

End Namespace
