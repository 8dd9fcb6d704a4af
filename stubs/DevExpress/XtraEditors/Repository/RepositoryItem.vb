' Stands in for the DevExpress type DevExpress.XtraEditors.Repository.RepositoryItem (plain stand-in written from the program's calls).
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>
    ''' Settings of an editor. A standalone editor owns one; grids and bars share one among the in-place editors they
    ''' create (CreateEditor), whose events then come out of the repository item.
    ''' </summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Private _readOnly As Boolean
        Private _nullText As String = ""
        Private _ownerEdit As BaseEdit
        Private _updateCount As Integer

        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler
        Public Event PropertiesChanged As EventHandler
        Public Event CustomDisplayText As EventHandler(Of CustomDisplayTextEventArgs)
        Public Event Validating As CancelEventHandler
        Public Event Click As EventHandler
        Public Event DoubleClick As EventHandler
        Public Event KeyDown As KeyEventHandler
        Public Event Leave As EventHandler
        Public Event Enter As EventHandler

        Public Sub New()
        End Sub

        Public Property Name As String = ""
        Public Property AutoHeight As Boolean = True
        Public Property AllowFocused As Boolean = True
        Public Property AllowMouseWheel As Boolean = True
        Public Property AccessibleRole As AccessibleRole = AccessibleRole.Default
        Public Property AccessibleName As String
        Public Property BorderStyle As BorderStyles = BorderStyles.Default
        Public Property EditValueChangedFiringMode As EditValueChangedFiringMode = EditValueChangedFiringMode.Default
        Public Property EditValueChangedDelay As Integer
        ''' <summary>
        ''' This is an Integer in this stub, while DevExpress types this property with its
        ''' ExportMode enum.
        ''' </summary>
        Public Property ExportMode As Integer
        Public Property Tag As Object
        Public Property NullText As String
            Get
                Return _nullText
            End Get
            Set(value As String)
                If _nullText = value Then Return
                _nullText = value
                OnPropertiesChanged()
            End Set
        End Property
        Public Property AllowHtmlDraw As DefaultBoolean = DefaultBoolean.Default

        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                If _readOnly = value Then Return
                _readOnly = value
                OnPropertiesChanged()
            End Set
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appearance As New AppearanceObject()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property AppearanceFocused As New AppearanceObject()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property AppearanceReadOnly As New AppearanceObject()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property DisplayFormat As New FormatInfo()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property EditFormat As New FormatInfo()

        ''' <summary>The editor this item belongs to (the last one that used it for a shared item).</summary>
        Public ReadOnly Property OwnerEdit As BaseEdit
            Get
                Return _ownerEdit
            End Get
        End Property

        Friend Sub SetOwnerEdit(edit As BaseEdit)
            _ownerEdit = edit
        End Sub

        Public Overridable ReadOnly Property EditorTypeName As String
            Get
                Return GetType(BaseEdit).Name
            End Get
        End Property

        Public ReadOnly Property IsLockUpdate As Boolean
            Get
                Return _updateCount > 0
            End Get
        End Property

        Public Sub BeginUpdate()
            _updateCount += 1
        End Sub

        Public Sub EndUpdate()
            If _updateCount > 0 Then _updateCount -= 1
            If _updateCount = 0 Then OnPropertiesChanged()
        End Sub

        Public Sub CancelUpdate()
            If _updateCount > 0 Then _updateCount -= 1
        End Sub

        ''' <summary>Copies the settings of another item.</summary>
        Public Overridable Sub Assign(item As RepositoryItem)
            If item Is Nothing Then Return
            BeginUpdate()
            Try
                Name = item.Name : AutoHeight = item.AutoHeight : _readOnly = item._readOnly : NullText = item.NullText
                AllowFocused = item.AllowFocused : BorderStyle = item.BorderStyle : EditValueChangedFiringMode = item.EditValueChangedFiringMode
                Appearance.Assign(item.Appearance) : AppearanceFocused.Assign(item.AppearanceFocused)
                AppearanceReadOnly.Assign(item.AppearanceReadOnly) : AppearanceDisabled.Assign(item.AppearanceDisabled)
                DisplayFormat.Assign(item.DisplayFormat) : EditFormat.Assign(item.EditFormat)
            Finally
                EndUpdate()
            End Try
        End Sub

        ''' <summary>Makes an editor that uses this item (in-place editing in grids and bars).</summary>
        Public Overridable Function CreateEditor() As BaseEdit
            Dim e = CreateEditorCore()
            e.AttachRepositoryItem(Me)
            Return e
        End Function

        Protected Overridable Function CreateEditorCore() As BaseEdit
            Return New TextEdit()
        End Function

        ''' <summary>The text this editor kind shows for a value.</summary>
        Public Overridable Function GetDisplayText(editValue As Object) As String
            Return RaiseCustomDisplayText(editValue, GetDisplayTextCore(editValue))
        End Function

        Public Function GetDisplayText(format As FormatInfo, editValue As Object) As String
            If format Is Nothing Then Return GetDisplayText(editValue)
            Return RaiseCustomDisplayText(editValue, If(editValue Is Nothing OrElse TypeOf editValue Is DBNull, NullText, format.GetDisplayText(editValue)))
        End Function

        Protected Overridable Function GetDisplayTextCore(editValue As Object) As String
            If editValue Is Nothing OrElse TypeOf editValue Is DBNull Then Return NullText
            Return DisplayFormat.GetDisplayText(editValue)
        End Function

        Protected Function RaiseCustomDisplayText(value As Object, text As String) As String
            Dim e As New CustomDisplayTextEventArgs(value, text)
            RaiseEvent CustomDisplayText(Me, e)
            Return e.DisplayText
        End Function

        Protected Overridable Sub OnPropertiesChanged()
            If _updateCount > 0 Then Return
            RaiseEvent PropertiesChanged(Me, EventArgs.Empty)
            If _ownerEdit IsNot Nothing Then _ownerEdit.OnPropertiesChanged()
        End Sub

        ''' <summary>Lets subclasses report a settings change.</summary>
        Protected Sub NotifyChanged()
            OnPropertiesChanged()
        End Sub

        Protected Friend Sub RaiseEditValueChanged(sender As Object, e As EventArgs)
            RaiseEvent EditValueChanged(sender, e)
        End Sub

        Protected Friend Sub RaiseEditValueChanging(sender As Object, e As ChangingEventArgs)
            RaiseEvent EditValueChanging(sender, e)
        End Sub

        Private _loading As Boolean

        ''' <summary>True between the designer's BeginInit and EndInit: the editor then raises no value events.</summary>
        Public ReadOnly Property IsLoading As Boolean
            Get
                Return _loading
            End Get
        End Property

        Private Sub ISupportInitialize_BeginInit() Implements ISupportInitialize.BeginInit
            _loading = True
        End Sub

        Private Sub ISupportInitialize_EndInit() Implements ISupportInitialize.EndInit
            _loading = False
            OnPropertiesChanged()
        End Sub
    End Class

End Namespace
