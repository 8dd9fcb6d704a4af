' Stands in for the DevExpress type DevExpress.XtraScheduler.SchedulerControl (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevExpress.XtraReports.UI

Namespace DevExpress.XtraScheduler

    ''' <summary>
    ''' Shows the storage's appointments in a plain list grouped by resource: subject, start, end,
    ''' percent complete and description, read through the storage's mappings.
    ''' </summary>
    Public Class SchedulerControl
        Inherits UserControl
        Implements ISupportInitialize

        ''' <summary>
        ''' Unlike the DevExpress SchedulerControl, which draws calendar views, this stub shows
        ''' appointments only as rows of a ListView.
        ''' </summary>
        Private ReadOnly _list As New ListView() With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True, .HideSelection = False}
        Private _storage As SchedulerStorage

        Public Sub New()
            _list.Columns.Add("Ressource", 140)
            _list.Columns.Add("Libellé", 220)
            _list.Columns.Add("Début", 120)
            _list.Columns.Add("Fin", 120)
            _list.Columns.Add("%", 50)
            _list.Columns.Add("Description", 260)
            Controls.Add(_list)
        End Sub

        ''' <summary>
        ''' ActiveViewType and Start are only stored and never read, so the stub shows the same list
        ''' for every view type, unlike DevExpress, which switches the displayed view.
        ''' </summary>
        Public Property ActiveViewType As SchedulerViewType = SchedulerViewType.Day
        ''' <summary>
        ''' Only the Resource value has an effect: it puts rows into ListView groups per resource.
        ''' Date grouping is ignored in this stub.
        ''' </summary>
        Public Property GroupType As SchedulerGroupType = SchedulerGroupType.None
        Public Property Start As Date = Date.Today
        Public Property MenuManager As Object
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property OptionsCustomization As New SchedulerOptionsCustomization()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property OptionsView As New SchedulerOptionsView()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Views As New SchedulerViewRepository()

        Public Property Storage As SchedulerStorage
            Get
                Return _storage
            End Get
            Set(value As SchedulerStorage)
                _storage = value
                If IsHandleCreated Then RefreshData()
            End Set
        End Property

        ''' <summary>The rows on display, in list order (each item's Tag is its appointment row).</summary>
        Public ReadOnly Property Items As ListView.ListViewItemCollection
            Get
                Return _list.Items
            End Get
        End Property

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            RefreshData()
        End Sub

        ''' <summary>Reads the appointments and resources again and refills the list.</summary>
        Public Sub RefreshData()
            _list.BeginUpdate()
            Try
                _list.Items.Clear()
                _list.Groups.Clear()
                If _storage Is Nothing Then Return
                Dim resMap = _storage.Resources.Mappings
                Dim captions As New Dictionary(Of String, String)
                Dim order As New List(Of String)
                For Each r In ReportDataHelper.GetRows(_storage.Resources.DataSource, _storage.Resources.DataMember)
                    Dim id = Convert.ToString(_storage.MappedValue(r, resMap.Id))
                    If Not captions.ContainsKey(id) Then
                        captions(id) = Convert.ToString(_storage.MappedValue(r, resMap.Caption))
                        order.Add(id)
                    End If
                Next
                Dim map = _storage.Appointments.Mappings
                Dim rows = ReportDataHelper.GetRows(_storage.Appointments.DataSource, _storage.Appointments.DataMember)
                Dim groups As New Dictionary(Of String, ListViewGroup)
                Dim entries = rows.Select(Function(r) New With {
                    .Row = r,
                    .Resource = Convert.ToString(_storage.MappedValue(r, map.ResourceId)),
                    .Start = _storage.MappedValue(r, map.Start)}).
                    OrderBy(Function(x) If(order.IndexOf(x.Resource) < 0, Integer.MaxValue, order.IndexOf(x.Resource))).
                    ThenBy(Function(x) If(TypeOf x.Start Is Date, CDate(x.Start), Date.MaxValue)).ToList()
                For Each x In entries
                    Dim caption As String = Nothing
                    If Not captions.TryGetValue(x.Resource, caption) Then caption = x.Resource
                    Dim g As ListViewGroup = Nothing
                    If GroupType = SchedulerGroupType.Resource AndAlso Not groups.TryGetValue(x.Resource, g) Then
                        g = New ListViewGroup(caption)
                        groups(x.Resource) = g
                        _list.Groups.Add(g)
                    End If
                    Dim item As New ListViewItem(New String() {
                        caption,
                        Convert.ToString(_storage.MappedValue(x.Row, map.Subject)),
                        ReportDataHelper.FormatValue(x.Start, "{0:g}"),
                        ReportDataHelper.FormatValue(_storage.MappedValue(x.Row, map.End), "{0:g}"),
                        Convert.ToString(_storage.MappedValue(x.Row, map.PercentComplete)),
                        Convert.ToString(_storage.MappedValue(x.Row, map.Description))})
                    item.Tag = x.Row
                    If g IsNot Nothing Then item.Group = g
                    _list.Items.Add(item)
                Next
            Finally
                _list.EndUpdate()
            End Try
        End Sub

        ''' <summary>
        ''' BeginInit and EndInit do nothing in this stub. In DevExpress they hold back updates
        ''' until initialization ends.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
