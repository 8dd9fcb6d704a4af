' Stands in for the DevExpress type DevExpress.XtraBars.Alerter.AlertControl (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Alerter

    ''' <summary>Shows notice windows; AlertFormList holds those still open.</summary>
    Public Class AlertControl
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly _forms As New List(Of AlertForm)()
        Private _timer As Timer

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>
        ''' Only AutoFormDelay is applied. The button, location and appearance settings are stored
        ''' and change nothing, while DevExpress uses them to build the alert window.
        ''' </summary>
        Public Property AutoFormDelay As Integer = 7000
        Public Property ShowPinButton As Boolean = True
        Public Property ShowCloseButton As Boolean = True
        Public Property FormLocation As Integer
        Public Property AllowHtmlText As Boolean
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property AppearanceCaption As New DevExpress.Utils.AppearanceObject()
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property AppearanceText As New DevExpress.Utils.AppearanceObject()

        Public ReadOnly Property AlertFormList As List(Of AlertForm)
            Get
                _forms.RemoveAll(Function(f) f.IsDisposed)
                Return _forms
            End Get
        End Property

        Public Sub Show(owner As Form, caption As String, text As String)
            Dim f As New AlertForm(caption, text)
            _forms.Add(f)
            If owner IsNot Nothing AndAlso Not owner.IsDisposed Then f.Show(owner) Else f.Show()
            If AutoFormDelay > 0 Then
                Dim t As New Timer() With {.Interval = AutoFormDelay}
                AddHandler t.Tick, Sub(s, e)
                                       t.Dispose()
                                       If Not f.IsDisposed Then f.Close()
                                   End Sub
                t.Start()
            End If
        End Sub

        ''' <summary>
        ''' The image is dropped; DevExpress shows it in the alert window.
        ''' </summary>
        Public Sub Show(owner As Form, caption As String, text As String, image As System.Drawing.Image)
            Show(owner, caption, text)
        End Sub

        Private Sub ISupportInitialize_BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub ISupportInitialize_EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
