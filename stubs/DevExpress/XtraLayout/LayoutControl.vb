' Stands in for the DevExpress type DevExpress.XtraLayout.LayoutControl (plain stand-in written from the program's calls).
Imports System.Drawing
Imports System.Xml.Linq
Imports DevExpress.XtraLayout.Utils
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraLayout

    ''' <summary>
    ''' Holds controls at the places the designer gave them, and shows each item's caption beside its control, group
    ''' borders and captions, and a tab strip for tabbed groups. Hidden items hide their controls.
    ''' </summary>
    Public Class LayoutControl
        Inherits Panel
        Implements ISupportInitialize, DevExpress.XtraEditors.IStyleController

        Private _root As LayoutControlGroup
        Private _initCount As Integer
        Private _pending As Boolean
        Private ReadOnly _labels As New Dictionary(Of BaseLayoutItem, Label)()
        Private ReadOnly _tabStrips As New Dictionary(Of TabbedControlGroup, ToolStrip)()
        Private ReadOnly _groupFrames As New List(Of KeyValuePair(Of LayoutControlGroup, Rectangle))()
        Private _focusedControl As Control

        Public Sub New()
            AutoScroll = True
            SetStyle(ControlStyles.ResizeRedraw, True)
            Root = New LayoutControlGroup() With {.Name = "Root", .GroupBordersVisible = False, .TextVisible = False}
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property OptionsCustomizationForm As New OptionsCustomizationForm()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property OptionsItemText As New OptionsItemText()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property OptionsView As New OptionsView()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appearance As New LayoutAppearanceCollection()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property HiddenItems As New HiddenItemsCollection()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()

        Public Property AllowCustomizationMenu As Boolean = True
        Public Property MenuManager As Object
        Public Property OptionsFocus As Object

        Public Property Root As LayoutControlGroup
            Get
                Return _root
            End Get
            Set(value As LayoutControlGroup)
                If _root IsNot Nothing Then _root.SetOwner(Nothing)
                _root = value
                If value IsNot Nothing Then value.SetOwner(Me)
                RequestLayout()
            End Set
        End Property

        ''' <summary>All items of the layout, hidden ones included.</summary>
        Public ReadOnly Property Items As List(Of BaseLayoutItem)
            Get
                Dim res As New List(Of BaseLayoutItem)()
                If _root IsNot Nothing Then res.Add(_root) : res.AddRange(_root.AllItems())
                res.AddRange(HiddenItems)
                Return res
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _initCount > 0 Then _initCount -= 1
            RequestLayout()
        End Sub

        Public Sub BeginUpdate()
            _initCount += 1
        End Sub

        Public Sub EndUpdate()
            EndInit()
        End Sub

        ''' <summary>The item holding a control.</summary>
        Public Function GetItemByControl(ctl As Control) As LayoutControlItem
            Return Items.OfType(Of LayoutControlItem)().FirstOrDefault(Function(i) i.Control Is ctl)
        End Function

        Friend Sub RequestLayout()
            If _initCount > 0 Then Return
            If IsHandleCreated Then
                If Not _pending Then
                    _pending = True
                    BeginInvoke(New Action(AddressOf ApplyLayout))
                End If
            Else
                ApplyLayout()
            End If
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            ApplyLayout()
        End Sub

        ''' <summary>Shows or hides the items' controls and places their captions, tab strips and group frames.</summary>
        Public Sub ApplyLayout()
            ' This stub never moves or sizes the controls, which keep the bounds they were given;
            ' it only shows or hides them and places captions, tab strips and group frames around
            ' them. DevExpress LayoutControl instead positions and sizes each control from its
            ' item and the layout tree.
            _pending = False
            If _root Is Nothing Then Return
            SuspendLayout()
            Dim all = _root.AllItems()
            For Each h In HiddenItems
                Dim ci = TryCast(h, LayoutControlItem)
                If ci IsNot Nothing AndAlso ci.Control IsNot Nothing Then ci.Control.Visible = False
            Next
            For Each it In all
                Dim ci = TryCast(it, LayoutControlItem)
                If ci Is Nothing OrElse ci.Control Is Nothing Then Continue For
                Dim shown = ci.IsShown
                ci.Control.Visible = shown
                Dim lbl As Label = Nothing
                _labels.TryGetValue(ci, lbl)
                Dim wantLabel = shown AndAlso ci.TextVisible AndAlso Not String.IsNullOrEmpty(ci.Text)
                If wantLabel Then
                    If lbl Is Nothing Then
                        lbl = New Label() With {.AutoSize = False, .TextAlign = ContentAlignment.MiddleLeft, .AutoEllipsis = True, .BackColor = Color.Transparent}
                        _labels(ci) = lbl
                        Controls.Add(lbl)
                    End If
                    PlaceLabel(ci, lbl)
                    lbl.Visible = True
                ElseIf lbl IsNot Nothing Then
                    lbl.Visible = False
                End If
            Next
            For Each t In all.OfType(Of TabbedControlGroup)()
                PlaceTabStrip(t)
            Next
            _groupFrames.Clear()
            For Each g In all.OfType(Of LayoutControlGroup)()
                If TypeOf g Is TabbedControlGroup OrElse Not g.IsShown OrElse Not g.GroupBordersVisible Then Continue For
                If TypeOf g.Parent Is TabbedControlGroup Then Continue For
                Dim r = ControlsBounds(g)
                If r.IsEmpty Then Continue For
                r.Inflate(6, 6)
                r.Y -= If(g.TextVisible, 18, 0)
                r.Height += If(g.TextVisible, 18, 0)
                _groupFrames.Add(New KeyValuePair(Of LayoutControlGroup, Rectangle)(g, r))
            Next
            ResumeLayout()
            Invalidate()
        End Sub

        Private Sub PlaceLabel(ci As LayoutControlItem, lbl As Label)
            Dim c = ci.Control
            lbl.Text = ci.Text
            If ci.AppearanceItemCaption.HasFont Then lbl.Font = ci.AppearanceItemCaption.Font
            If Not ci.AppearanceItemCaption.ForeColor.IsEmpty Then lbl.ForeColor = ci.AppearanceItemCaption.ForeColor
            Dim dist = If(ci.TextToControlDistance > 0, ci.TextToControlDistance, 5)
            Dim pref = TextRenderer.MeasureText(ci.Text, lbl.Font)
            If ci.TextLocation = DevExpress.Utils.Locations.Top Then
                lbl.SetBounds(c.Left, c.Top - pref.Height - 2, Math.Max(c.Width, pref.Width), pref.Height)
            Else
                Dim w = If(ci.TextSize.Width > 0, ci.TextSize.Width, pref.Width)
                Dim h = Math.Max(pref.Height, 13)
                lbl.SetBounds(Math.Max(0, c.Left - dist - w), c.Top + Math.Max(0, (Math.Min(c.Height, 24) - h) \ 2), w, h)
            End If
        End Sub

        Private Function ControlsBounds(g As LayoutControlGroup) As Rectangle
            Dim r = Rectangle.Empty
            For Each it In g.AllItems()
                Dim ci = TryCast(it, LayoutControlItem)
                If ci Is Nothing OrElse ci.Control Is Nothing Then Continue For
                Dim b = ci.Control.Bounds
                Dim lbl As Label = Nothing
                If _labels.TryGetValue(ci, lbl) AndAlso lbl.Visible Then b = Rectangle.Union(b, lbl.Bounds)
                r = If(r.IsEmpty, b, Rectangle.Union(r, b))
            Next
            Return r
        End Function

        Private Sub PlaceTabStrip(t As TabbedControlGroup)
            Dim strip As ToolStrip = Nothing
            If Not _tabStrips.TryGetValue(t, strip) Then
                strip = New ToolStrip() With {.GripStyle = ToolStripGripStyle.Hidden, .Dock = DockStyle.None, .AutoSize = True, .CanOverflow = False, .RenderMode = ToolStripRenderMode.System, .ShowItemToolTips = False}
                _tabStrips(t) = strip
                Controls.Add(strip)
            End If
            If strip.Items.Count <> t.TabPages.Count Then
                strip.Items.Clear()
                For Each p In t.TabPages
                    Dim b As New ToolStripButton(p.Text) With {.Tag = p, .AutoToolTip = False}
                    AddHandler b.Click, Sub(s, e) t.SelectedTabPage = p
                    strip.Items.Add(b)
                Next
            End If
            For i = 0 To t.TabPages.Count - 1
                Dim b = DirectCast(strip.Items(i), ToolStripButton)
                b.Text = t.TabPages(i).Text
                b.Visible = t.TabPages(i).Visible
                b.Checked = t.TabPages(i) Is t.SelectedTabPage
                b.Font = New Font(Font, If(b.Checked, FontStyle.Bold, FontStyle.Regular))
            Next
            strip.Visible = t.IsShown AndAlso t.TabPages.Count > 0
            If Not strip.Visible Then Return
            Dim r = Rectangle.Empty
            For Each p In t.TabPages
                Dim b = ControlsBounds(p)
                If Not b.IsEmpty Then r = If(r.IsEmpty, b, Rectangle.Union(r, b))
            Next
            If r.IsEmpty Then r = New Rectangle(10, 30, Math.Max(100, ClientSize.Width - 20), 10)
            Dim h = strip.PreferredSize.Height
            strip.Location = New Point(Math.Max(0, r.Left - 4), Math.Max(0, r.Top - h - 4))
            strip.BringToFront()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each kv In _groupFrames
                Dim g = kv.Key
                Dim r = kv.Value
                r.Offset(AutoScrollPosition)
                e.Graphics.DrawRectangle(SystemPens.ControlDark, r)
                If g.TextVisible AndAlso Not String.IsNullOrEmpty(g.Text) Then
                    Dim cap As New Rectangle(r.X + 1, r.Y + 1, r.Width - 1, 17)
                    e.Graphics.FillRectangle(SystemBrushes.ControlLight, cap)
                    ' The expand button is drawn here as "[+] " or "[-] " text before the caption,
                    ' unlike DevExpress, which draws a button glyph in the group header.
                    TextRenderer.DrawText(e.Graphics, If(g.ExpandButtonVisible, If(g.Expanded, "[-] ", "[+] "), "") & g.Text, If(g.AppearanceGroup.HasFont, g.AppearanceGroup.Font, Font), cap, SystemColors.ControlText, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter)
                End If
            Next
        End Sub

        Private Function GroupAt(p As Point) As LayoutControlGroup
            p.Offset(-AutoScrollPosition.X, -AutoScrollPosition.Y)
            For i = _groupFrames.Count - 1 To 0 Step -1
                If _groupFrames(i).Value.Contains(p) Then Return _groupFrames(i).Key
            Next
            Return Nothing
        End Function

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            Dim g = GroupAt(e.Location)
            If g Is Nothing Then Return
            ' The caption of a group with an expand button expands or collapses the group.
            Dim r = _groupFrames.First(Function(kv) kv.Key Is g).Value
            If g.ExpandButtonVisible AndAlso g.TextVisible AndAlso e.Y - AutoScrollPosition.Y < r.Top + 18 Then g.Expanded = Not g.Expanded
            g.RaiseClick()
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            Dim g = GroupAt(e.Location)
            If g IsNot Nothing Then g.RaiseDoubleClick()
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            AddHandler e.Control.Enter, AddressOf OnChildEnter
            AddHandler e.Control.Leave, AddressOf OnChildLeave
        End Sub

        Private _savedBack As Color

        Private Sub OnChildEnter(sender As Object, e As EventArgs)
            If Not OptionsView.HighlightFocusedItem OrElse Appearance.ControlFocused.BackColor.IsEmpty Then Return
            _focusedControl = DirectCast(sender, Control)
            _savedBack = _focusedControl.BackColor
            _focusedControl.BackColor = Appearance.ControlFocused.BackColor
        End Sub

        Private Sub OnChildLeave(sender As Object, e As EventArgs)
            If _focusedControl Is sender Then
                _focusedControl.BackColor = _savedBack
                _focusedControl = Nothing
            End If
        End Sub

        ''' <summary>Writes the items' visibility, captions and bounds to an XML file.</summary>
        Public Sub SaveLayoutToXml(path As String)
            Dim doc As New XDocument(New XElement("Layout",
                Items.Where(Function(i) Not String.IsNullOrEmpty(i.Name)).Select(Function(i) New XElement("Item",
                    New XAttribute("Name", i.Name), New XAttribute("Visibility", i.Visibility.ToString()),
                    New XAttribute("Text", i.Text), New XAttribute("TextVisible", i.TextVisible),
                    New XAttribute("Location", i.Location.X & "," & i.Location.Y), New XAttribute("Size", i.Size.Width & "," & i.Size.Height)))))
            doc.Save(path)
        End Sub

        Public Sub SaveLayoutToStream(stream As IO.Stream)
            Dim tmp = IO.Path.GetTempFileName()
            Try
                SaveLayoutToXml(tmp)
                Dim bytes = IO.File.ReadAllBytes(tmp)
                stream.Write(bytes, 0, bytes.Length)
            Finally
                IO.File.Delete(tmp)
            End Try
        End Sub

        ''' <summary>Reads back what SaveLayoutToXml wrote: visibility and captions of the named items.</summary>
        Public Sub RestoreLayoutFromXml(path As String)
            If Not IO.File.Exists(path) Then Return
            Dim doc = XDocument.Load(path)
            Dim byName = Items.Where(Function(i) Not String.IsNullOrEmpty(i.Name)).GroupBy(Function(i) i.Name).ToDictionary(Function(g) g.Key, Function(g) g.First())
            BeginUpdate()
            Try
                ' Only visibility, caption and caption visibility are read back; the Location and
                ' Size that SaveLayoutToXml writes are ignored, unlike DevExpress, whose restore
                ' also brings back the items' sizes and placement.
                For Each x In doc.Root.Elements("Item")
                    Dim it As BaseLayoutItem = Nothing
                    If Not byName.TryGetValue(CStr(x.Attribute("Name")), it) Then Continue For
                    Dim vis As LayoutVisibility
                    If [Enum].TryParse(CStr(x.Attribute("Visibility")), vis) Then it.Visibility = vis
                    If x.Attribute("Text") IsNot Nothing Then it.Text = CStr(x.Attribute("Text"))
                    If x.Attribute("TextVisible") IsNot Nothing Then it.TextVisible = CBool(x.Attribute("TextVisible"))
                Next
            Finally
                EndUpdate()
            End Try
        End Sub
    End Class

End Namespace
