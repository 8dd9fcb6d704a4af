' Stands in for the DevExpress type DevExpress.XtraGrid.Views.Base.BaseView (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraGrid.Views.Base

    ''' <summary>A way of showing a grid's data; attached to a GridControl (MainView or ViewCollection).</summary>
    <DesignTimeVisible(False), ToolboxItem(False)>
    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Private _grid As GridControl
        Private _updateCount As Integer

        Public Event Click As EventHandler
        Public Event DoubleClick As EventHandler
        Public Event MouseDown As MouseEventHandler
        Public Event MouseUp As MouseEventHandler
        Public Event MouseMove As MouseEventHandler
        Public Event MouseWheel As MouseEventHandler
        Public Event KeyDown As KeyEventHandler
        Public Event KeyPress As KeyPressEventHandler
        Public Event GotFocus As EventHandler
        Public Event LostFocus As EventHandler

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property ViewCaption As String = ""

        ''' <summary>The grid that shows this view.</summary>
        Public Property GridControl As GridControl
            Get
                Return _grid
            End Get
            Set(value As GridControl)
                If value Is _grid Then Return
                _grid = value
                If value IsNot Nothing AndAlso Not value.ViewCollection.Contains(Me) Then value.ViewCollection.Add(Me)
                OnGridChanged()
            End Set
        End Property

        ''' <summary>True between BeginUpdate/BeginInit and the matching EndUpdate/EndInit.</summary>
        <Browsable(False)>
        Public ReadOnly Property IsLockUpdate As Boolean
            Get
                Return _updateCount > 0
            End Get
        End Property

        Public Overridable Sub BeginUpdate()
            _updateCount += 1
        End Sub

        Public Overridable Sub EndUpdate()
            If _updateCount > 0 Then _updateCount -= 1
            If _updateCount = 0 Then OnLayoutChanged()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            BeginUpdate()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            EndUpdate()
        End Sub

        Public Sub BeginDataUpdate()
            BeginUpdate()
        End Sub

        Public Sub EndDataUpdate()
            EndUpdate()
            RefreshData()
        End Sub

        Public Sub BeginSort()
            BeginUpdate()
        End Sub

        ''' <summary>
        ''' This stub's EndSort only releases the lock that BeginSort took, and it skips the
        ''' RefreshData call that EndDataUpdate makes. In DevExpress, EndSort also re-sorts the
        ''' view's data at once.
        ''' </summary>
        Public Sub EndSort()
            EndUpdate()
        End Sub

        ''' <summary>Re-reads the rows of the data source.</summary>
        Public Overridable Sub RefreshData()
            OnLayoutChanged()
        End Sub

        ''' <summary>Redraws the view.</summary>
        Public Overridable Sub Invalidate()
            If _grid IsNot Nothing Then _grid.RefreshView(Me, False)
        End Sub

        Public Sub LayoutChanged()
            OnLayoutChanged()
        End Sub

        ''' <summary>Moves the keyboard focus to the grid.</summary>
        Public Function Focus() As Boolean
            If _grid Is Nothing Then Return False
            Return _grid.Focus()
        End Function

        ''' <summary>True when this view is the one its grid shows.</summary>
        <Browsable(False)>
        Public ReadOnly Property IsVisible As Boolean
            Get
                Return _grid IsNot Nothing AndAlso _grid.MainView Is Me
            End Get
        End Property

        ''' <summary>Called when the view's columns, options or appearance change: the grid redraws it.</summary>
        Friend Overridable Sub OnLayoutChanged()
            If IsLockUpdate OrElse _grid Is Nothing Then Return
            _grid.RefreshView(Me, True)
        End Sub

        ''' <summary>Called when the grid's data source changes.</summary>
        Friend Overridable Sub OnDataSourceChanged()
        End Sub

        Protected Overridable Sub OnGridChanged()
            OnDataSourceChanged()
        End Sub

        Friend Sub RaiseClick(e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub

        Friend Sub RaiseDoubleClick(e As EventArgs)
            RaiseEvent DoubleClick(Me, e)
        End Sub

        Friend Sub RaiseMouseDown(e As MouseEventArgs)
            RaiseEvent MouseDown(Me, e)
        End Sub

        Friend Sub RaiseMouseUp(e As MouseEventArgs)
            RaiseEvent MouseUp(Me, e)
        End Sub

        Friend Sub RaiseMouseMove(e As MouseEventArgs)
            RaiseEvent MouseMove(Me, e)
        End Sub

        Friend Sub RaiseMouseWheel(e As MouseEventArgs)
            RaiseEvent MouseWheel(Me, e)
        End Sub

        Friend Sub RaiseKeyDown(e As KeyEventArgs)
            RaiseEvent KeyDown(Me, e)
        End Sub

        Friend Sub RaiseKeyPress(e As KeyPressEventArgs)
            RaiseEvent KeyPress(Me, e)
        End Sub

        Friend Sub RaiseGotFocus(e As EventArgs)
            RaiseEvent GotFocus(Me, e)
        End Sub

        Friend Sub RaiseLostFocus(e As EventArgs)
            RaiseEvent LostFocus(Me, e)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso _grid IsNot Nothing Then
                _grid.ViewCollection.Remove(Me)
                If _grid.MainView Is Me Then _grid.MainView = Nothing
                _grid = Nothing
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
