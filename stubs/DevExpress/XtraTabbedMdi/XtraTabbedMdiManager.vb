' Stands in for the DevExpress type DevExpress.XtraTabbedMdi.XtraTabbedMdiManager (plain stand-in written from the program's calls).
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraTabbedMdi

    ''' <summary>
    ''' Shows the MDI children of a form as tabs: a tab strip at the top of the MDI area lists the open children; the
    ''' active child fills the area; clicking a tab activates its form, the close button closes it.
    ''' </summary>
    Public Class XtraTabbedMdiManager
        Inherits Component
        Implements ISupportInitialize

        ''' <summary>
        ''' The MDI children appear as tabs of a plain TabControl in a bar docked on the parent,
        ''' with one close button for the selected page. ClosePageButtonShowMode,
        ''' UseFormIconAsPageImage, HeaderButtons, HeaderButtonsShowMode and PinPageButtonShowMode
        ''' are stored but never read. In DevExpress, these properties set the per-tab close
        ''' buttons, the form icon as tab image, and the header and pin buttons.
        ''' </summary>
        Private _parent As Form
        Private ReadOnly _strip As New TabControl() With {.Dock = DockStyle.Fill}
        Private ReadOnly _bar As New Panel() With {.Dock = DockStyle.Top, .Height = 24}
        Private ReadOnly _pages As New List(Of XtraMdiTabPage)()
        Private _closeButton As Button
        Private _syncing As Boolean

        Public Event SelectedPageChanged As EventHandler
        Public Event PageAdded As EventHandler
        Public Event PageRemoved As EventHandler

        Public Sub New()
            AddHandler _strip.SelectedIndexChanged, AddressOf OnTabSelected
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property ClosePageButtonShowMode As DevExpress.XtraTab.ClosePageButtonShowMode
        Public Property UseFormIconAsPageImage As DevExpress.Utils.DefaultBoolean
        Public Property HeaderButtons As Integer
        Public Property HeaderButtonsShowMode As Integer
        Public Property PinPageButtonShowMode As Integer
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property AppearancePage As New DevExpress.Utils.AppearanceObject()

        Public ReadOnly Property Pages As List(Of XtraMdiTabPage)
            Get
                Return _pages
            End Get
        End Property

        Public Property MdiParent As Form
            Get
                Return _parent
            End Get
            Set(value As Form)
                If _parent IsNot Nothing Then
                    RemoveHandler _parent.MdiChildActivate, AddressOf OnChildActivate
                    _parent.Controls.Remove(_bar)
                End If
                _parent = value
                If value Is Nothing Then Return
                AddHandler value.MdiChildActivate, AddressOf OnChildActivate
                _bar.Visible = False
                value.Controls.Add(_bar)
                _closeButton = New Button() With {.Text = "x", .Dock = DockStyle.Right, .Width = 24, .FlatStyle = FlatStyle.Flat, .TabStop = False}
                AddHandler _closeButton.Click, Sub(s, e)
                                                   Dim p = SelectedPage
                                                   If p IsNot Nothing Then p.MdiChild.Close()
                                               End Sub
                _bar.Controls.Add(_strip)
            _bar.Controls.Add(_closeButton)
            End Set
        End Property

        Public Property SelectedPage As XtraMdiTabPage
            Get
                If _parent IsNot Nothing AndAlso _parent.ActiveMdiChild IsNot Nothing Then Return EnsurePage(_parent.ActiveMdiChild)
                If _strip.SelectedTab IsNot Nothing Then Return _pages.FirstOrDefault(Function(p) p.Tab Is _strip.SelectedTab)
                If _parent IsNot Nothing AndAlso _parent.MdiChildren.Length > 0 Then Return EnsurePage(_parent.MdiChildren(_parent.MdiChildren.Length - 1))
                Return Nothing
            End Get
            Set(value As XtraMdiTabPage)
                If value IsNot Nothing Then value.MdiChild.Activate()
            End Set
        End Property

        Private Sub OnChildActivate(sender As Object, e As EventArgs)
            Dim child = _parent.ActiveMdiChild
            If child Is Nothing Then Return
            Dim page = EnsurePage(child)
            _bar.Visible = True
            _bar.BringToFront()
            _syncing = True
            Try
                ' A tab control takes the focus when its tab changes (Mono): the child's control keeps it.
                _strip.Enabled = False
                _strip.SelectedTab = page.Tab
            Finally
                _strip.Enabled = True
                _syncing = False
            End Try
            If child.WindowState <> FormWindowState.Maximized Then child.WindowState = FormWindowState.Maximized
            RaiseEvent SelectedPageChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>The tab of a child form, made when the form has none yet.</summary>
        Private Function EnsurePage(child As Form) As XtraMdiTabPage
            Dim page = _pages.FirstOrDefault(Function(p) p.MdiChild Is child)
            If page Is Nothing Then
                Dim tab As New TabPage(child.Text)
                page = New XtraMdiTabPage(child, tab)
                _pages.Add(page)
                _strip.TabPages.Add(tab)
                AddHandler child.TextChanged, Sub(s, a) tab.Text = child.Text
                AddHandler child.FormClosed, Sub(s, a) RemovePage(page)
                child.FormBorderStyle = FormBorderStyle.None
                child.WindowState = FormWindowState.Maximized
                RaiseEvent PageAdded(Me, EventArgs.Empty)
            End If
            Return page
        End Function

        Private Sub RemovePage(page As XtraMdiTabPage)
            _pages.Remove(page)
            _strip.TabPages.Remove(page.Tab)
            _bar.Visible = _pages.Count > 0
            RaiseEvent PageRemoved(Me, EventArgs.Empty)
        End Sub

        Private Sub OnTabSelected(sender As Object, e As EventArgs)
            If _syncing OrElse _strip.SelectedTab Is Nothing Then Return
            Dim p = _pages.FirstOrDefault(Function(x) x.Tab Is _strip.SelectedTab)
            If p IsNot Nothing AndAlso Not p.MdiChild.IsDisposed Then p.MdiChild.Activate()
        End Sub

        Private Sub ISupportInitialize_BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub ISupportInitialize_EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
