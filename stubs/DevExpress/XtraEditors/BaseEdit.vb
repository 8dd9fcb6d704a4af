' Stands in for the DevExpress type DevExpress.XtraEditors.BaseEdit (plain stand-in written from the program's calls).
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors

    ''' <summary>
    ''' Base of all editors: holds EditValue, raises EditValueChanging (cancelable) and EditValueChanged, and shows the
    ''' value through the WinForms control that a subclass puts inside it.
    ''' </summary>
    <DefaultBindingProperty("EditValue")>
    Public Class BaseEdit
        Inherits BaseControl

        Private _properties As RepositoryItem
        Private _editValue As Object
        Private _updatingDisplay As Integer

        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler
        Public Event Modified As EventHandler

        Public Sub New()
            _properties = CreateRepositoryItem()
            _properties.SetOwnerEdit(Me)
            SetStyle(ControlStyles.Selectable, True)
            Size = New System.Drawing.Size(100, 20)
            AddHandler DataBindings.CollectionChanged, AddressOf OnDataBindingsChanged
        End Sub

        ''' <summary>
        ''' An empty editor (EditValue Nothing) writes Nothing to a bound member of a reference or nullable type. Mono's
        ''' Binding would write its DataSourceNullValue (DBNull), which such a member refuses: the validation would then be
        ''' cancelled and the form could not be left or closed.
        ''' </summary>
        Private Sub OnDataBindingsChanged(sender As Object, e As CollectionChangeEventArgs)
            Dim b = TryCast(e.Element, Binding)
            If e.Action <> CollectionChangeAction.Add OrElse b Is Nothing Then Return
            AddHandler b.Parse, AddressOf ParseEmptyValue
            ' Mono's Binding drops the formattingEnabled its constructor is given (the designer's bindings pass True): with
            ' it, as in .NET, an exception thrown while a value is pushed into the editor ends in BindingComplete
            b.FormattingEnabled = True
            ' a value pushed or pulled leaves the editor unmodified (a bar item writes the modified ones, see BarItem.OnClick)
            AddHandler b.BindingComplete, Sub(s, a) IsModified = False
            If TypeOf b.DataSource Is IBindingList Then AddHandler DirectCast(b.DataSource, IBindingList).ListChanged, Sub(s, a) ReadChangedMember(b, a)
        End Sub

        ''' <summary>
        ''' A value set in code on the current item reaches the editor bound to that member, as .NET's Binding reads its
        ''' own member again (Mono's CurrencyManager passes an item change on only while it edits the item).
        ''' </summary>
        Private Sub ReadChangedMember(b As Binding, e As ListChangedEventArgs)
            If IsDisposed OrElse e.ListChangedType <> ListChangedType.ItemChanged OrElse e.PropertyDescriptor Is Nothing OrElse b.BindingManagerBase Is Nothing Then Return
            If String.Equals(b.BindingMemberInfo.BindingMember.Split("."c, "!"c)(0), e.PropertyDescriptor.Name, StringComparison.OrdinalIgnoreCase) AndAlso BindingContext(b.DataSource).Position = e.NewIndex Then b.ReadValue()
        End Sub

        Private Shared Sub ParseEmptyValue(sender As Object, e As ConvertEventArgs)
            If Not (e.Value Is Nothing OrElse IsDBNull(e.Value)) OrElse e.DesiredType Is Nothing OrElse e.DesiredType Is GetType(Object) Then Return
            If Not e.DesiredType.IsValueType OrElse Nullable.GetUnderlyingType(e.DesiredType) IsNot Nothing Then e.Value = Nothing
        End Sub

        ''' <summary>The settings object of this editor kind.</summary>
        Protected Overridable Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItem()
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As RepositoryItem
            Get
                Return _properties
            End Get
        End Property

        ''' <summary>Uses a shared repository item (an in-place editor of a grid or a bar).</summary>
        Public Overridable Sub AttachRepositoryItem(item As RepositoryItem)
            If item Is Nothing Then Return
            _properties = item
            item.SetOwnerEdit(Me)
            OnPropertiesChanged()
        End Sub

        Public Property MenuManager As Object
        Public Property EnterMoveNextControl As Boolean
        Public Property InplaceType As Integer
        Public Property ErrorText As String
        Public Property IsModified As Boolean

        Public ReadOnly Property OldEditValue As Object

        <Bindable(True)>
        Public Overridable Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(value As Object)
                If ValuesEqual(_editValue, value) Then Return
                Dim args As New ChangingEventArgs(_editValue, value)
                OnEditValueChanging(args)
                If args.Cancel Then
                    RefreshDisplay()
                    Return
                End If
                _OldEditValue = _editValue
                _editValue = args.NewValue
                RefreshDisplay()
                OnEditValueChanged()
            End Set
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return _properties.ReadOnly
            End Get
            Set(value As Boolean)
                _properties.ReadOnly = value
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return _properties.GetDisplayText(EditValue)
            End Get
            Set(value As String)
                EditValue = ParseEditorText(value)
            End Set
        End Property

        ''' <summary>The value a text typed or assigned stands for.</summary>
        Protected Overridable Function ParseEditorText(text As String) As Object
            Return text
        End Function

        Public Function DoValidate() As Boolean
            Return Validate()
        End Function

        Private Function Validate() As Boolean
            Dim e As New CancelEventArgs()
            OnValidating(e)
            If Not e.Cancel Then MyBase.OnValidated(EventArgs.Empty)
            Return Not e.Cancel
        End Function

        Public Overridable Sub SelectAll()
        End Sub

        Public Overridable Sub Reset()
            EditValue = Nothing
        End Sub

        Public Sub SendKey(e As KeyEventArgs)
            OnKeyDown(e)
        End Sub

        Protected Overridable Sub OnEditValueChanging(e As ChangingEventArgs)
            If _properties.IsLoading Then Return
            RaiseEvent EditValueChanging(Me, e)
            If Not e.Cancel Then _properties.RaiseEditValueChanging(Me, e)
        End Sub

        Protected Overridable Sub OnEditValueChanged()
            If _properties.IsLoading Then
                OnTextChanged(EventArgs.Empty)
                Return
            End If
            IsModified = True
            If _userInput AndAlso _properties.EditValueChangedFiringMode = EditValueChangedFiringMode.Buffered Then
                ' Buffered: typing raises EditValueChanged once the user pauses (or leaves the editor).
                If _bufferTimer Is Nothing Then
                    _bufferTimer = New Timer()
                    AddHandler _bufferTimer.Tick, Sub(s, e) FlushEditValueChanged()
                End If
                _bufferTimer.Stop()
                _bufferTimer.Interval = If(_properties.EditValueChangedDelay > 0, _properties.EditValueChangedDelay, 500)
                _bufferTimer.Start()
                _changePending = True
            Else
                RaiseEditValueChangedEvents()
            End If
            OnTextChanged(EventArgs.Empty)
        End Sub

        Private _userInput As Boolean
        Private _changePending As Boolean
        Private _bufferTimer As Timer

        Private Sub RaiseEditValueChangedEvents()
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            _properties.RaiseEditValueChanged(Me, EventArgs.Empty)
            RaiseEvent Modified(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Raises a buffered EditValueChanged now.</summary>
        Protected Sub FlushEditValueChanged()
            If _bufferTimer IsNot Nothing Then _bufferTimer.Stop()
            If Not _changePending Then Return
            _changePending = False
            RaiseEditValueChangedEvents()
        End Sub

        ''' <summary>
        ''' A binding through a reference ("doe_tiers.cli_facintitule") is checked by Mono against the reference's value
        ''' and refused while the reference is unset (.NET checks its type): the editor then stays empty and the context
        ''' still reaches its inner controls (the second pass finds the binding checked).
        ''' </summary>
        Protected Overrides Sub OnBindingContextChanged(e As EventArgs)
            Try
                MyBase.OnBindingContextChanged(e)
            Catch ex As ArgumentException When ex.ParamName = "dataMember"
                MyBase.OnBindingContextChanged(e)
            End Try
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            FlushEditValueChanged()
            MyBase.OnLeave(e)
        End Sub

        Private _entered As Boolean

        Protected Overrides Sub OnEnter(e As EventArgs)
            _entered = True
            MyBase.OnEnter(e)
        End Sub

        ''' <summary>Validated belongs to leaving the editor entered: Mono also validates the form's active control when it
        ''' activates the form again, while that control stays in the editor, and every control when the form closes.</summary>
        Protected Overrides Sub OnValidated(e As EventArgs)
            Dim active = If(FindForm() IsNot Nothing, FindForm().ActiveControl, Nothing)
            If Not _entered OrElse (active IsNot Nothing AndAlso (active Is Me OrElse Contains(active))) Then Return
            _entered = False
            MyBase.OnValidated(e)
        End Sub

        Protected Overrides Sub OnValidating(e As CancelEventArgs)
            FlushEditValueChanged()
            MyBase.OnValidating(e)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso _bufferTimer IsNot Nothing Then _bufferTimer.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        ''' <summary>Sets the value as the user's input (through the changing/changed events).</summary>
        Protected Sub SetEditValueFromUser(value As Object)
            If _updatingDisplay > 0 Then Return
            _userInput = True
            Try
                EditValue = value
            Finally
                _userInput = False
            End Try
        End Sub

        ''' <summary>True while the editor itself writes its display (so the inner control's change events are its own).</summary>
        Protected ReadOnly Property IsUpdatingDisplay As Boolean
            Get
                Return _updatingDisplay > 0
            End Get
        End Property

        Public Sub RefreshDisplay()
            _updatingDisplay += 1
            Try
                UpdateDisplay()
            Finally
                _updatingDisplay -= 1
            End Try
        End Sub

        ''' <summary>Writes EditValue into the inner control.</summary>
        Protected Overridable Sub UpdateDisplay()
            Invalidate()
        End Sub

        ''' <summary>Called when the settings object changed (read-only, buttons, items...).</summary>
        Protected Friend Overridable Sub OnPropertiesChanged()
            RefreshDisplay()
        End Sub

        Public Shared Function ValuesEqual(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse TypeOf a Is DBNull Then Return b Is Nothing OrElse TypeOf b Is DBNull
            If b Is Nothing OrElse TypeOf b Is DBNull Then Return False
            If a.GetType() IsNot b.GetType() Then Return False
            Return a.Equals(b)
        End Function

        ''' <summary>Forwards keyboard and mouse events of an inner control to this editor.</summary>
        Protected Sub ForwardEvents(inner As Control)
            AddHandler inner.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler inner.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler inner.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler inner.Click, Sub(s, e) OnClick(e)
            AddHandler inner.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler inner.MouseUp, Sub(s, e) OnMouseUp(New MouseEventArgs(e.Button, e.Clicks, e.X + inner.Left, e.Y + inner.Top, e.Delta))
            AddHandler inner.MouseDown, Sub(s, e) OnMouseDown(New MouseEventArgs(e.Button, e.Clicks, e.X + inner.Left, e.Y + inner.Top, e.Delta))
            AddHandler inner.MouseClick, Sub(s, e) OnMouseClick(New MouseEventArgs(e.Button, e.Clicks, e.X + inner.Left, e.Y + inner.Top, e.Delta))
            AddHandler inner.MouseMove, Sub(s, e) OnMouseMove(New MouseEventArgs(e.Button, e.Clicks, e.X + inner.Left, e.Y + inner.Top, e.Delta))
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            For Each c As Control In Controls
                If c.CanSelect Then
                    c.Focus()
                    Exit For
                End If
            Next
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If Not e.Handled AndAlso EnterMoveNextControl AndAlso e.KeyCode = Keys.Enter AndAlso Not e.Control Then
                Dim f = FindForm()
                If f IsNot Nothing Then f.SelectNextControl(Me, True, True, True, True)
                e.Handled = True
            End If
        End Sub

        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            MyBase.OnEnabledChanged(e)
            RefreshDisplay()
        End Sub
    End Class

End Namespace
