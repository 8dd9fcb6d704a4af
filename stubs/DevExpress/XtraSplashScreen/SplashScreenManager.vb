' Stands in for the DevExpress type DevExpress.XtraSplashScreen.SplashScreenManager (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraSplashScreen

    ''' <summary>
    ''' Shows a wait form over a parent while work runs. The stand-in shows it on the calling thread (modeless, refreshed
    ''' when its texts change) and closes it on CloseForm.
    ''' </summary>
    Public Class SplashScreenManager
        Inherits Component

        Private Shared _default As SplashScreenManager
        Private _form As Form
        Private ReadOnly _parent As Form
        Private ReadOnly _formType As Type

        Public Sub New()
        End Sub

        ''' <summary>
        ''' useFadeIn and useFadeOut are ignored in this stub, so the wait form appears and
        ''' disappears at once, whereas DevExpress fades it in and out when they are set.
        ''' </summary>
        Public Sub New(parentForm As Form, formType As Type, useFadeIn As Boolean, useFadeOut As Boolean)
            _parent = parentForm : _formType = formType
        End Sub

        Public Property ClosingDelay As Integer
        Public Property ActiveGlassForm As Object

        ''' <summary>The manager of the wait form currently shown (Nothing when none).</summary>
        Public Shared ReadOnly Property [Default] As SplashScreenManager
            Get
                Return _default
            End Get
        End Property

        Public ReadOnly Property IsSplashFormVisible As Boolean
            Get
                Return _form IsNot Nothing AndAlso Not _form.IsDisposed
            End Get
        End Property

        Public Shared Sub ShowForm(formType As Type)
            ShowForm(Nothing, formType, True, True, False)
        End Sub

        Public Shared Sub ShowForm(parentForm As Form, formType As Type)
            ShowForm(parentForm, formType, True, True, False)
        End Sub

        Public Shared Sub ShowForm(parentForm As Form, formType As Type, useFadeIn As Boolean, useFadeOut As Boolean)
            ShowForm(parentForm, formType, useFadeIn, useFadeOut, False)
        End Sub

        Public Shared Sub ShowForm(parentForm As Form, formType As Type, useFadeIn As Boolean, useFadeOut As Boolean, throwExceptionIfAlreadyOpened As Boolean)
            If _default IsNot Nothing AndAlso _default.IsSplashFormVisible Then
                If throwExceptionIfAlreadyOpened Then Throw New InvalidOperationException("Splash Form has already been displayed")
                Return
            End If
            Dim m As New SplashScreenManager(parentForm, formType, useFadeIn, useFadeOut)
            _default = m
            m.ShowWaitForm()
        End Sub

        Public Shared Sub CloseForm()
            CloseForm(True)
        End Sub

        Public Shared Sub CloseForm(throwExceptionIfAlreadyClosed As Boolean)
            If _default Is Nothing OrElse Not _default.IsSplashFormVisible Then
                If throwExceptionIfAlreadyClosed Then Throw New InvalidOperationException("Splash Form has already been closed")
                Return
            End If
            _default.CloseWaitForm()
        End Sub

        ''' <summary>
        ''' closingDelay and parentForm are ignored here, so the form closes immediately, whereas
        ''' DevExpress waits the given number of milliseconds before closing it; the ClosingDelay
        ''' property is likewise stored but never read.
        ''' </summary>
        Public Shared Sub CloseForm(throwExceptionIfAlreadyClosed As Boolean, closingDelay As Integer, parentForm As Form)
            CloseForm(throwExceptionIfAlreadyClosed)
        End Sub

        Public Sub ShowWaitForm()
            If IsSplashFormVisible OrElse _formType Is Nothing Then Return
            _default = Me
            _form = DirectCast(Activator.CreateInstance(_formType), Form)
            If _parent IsNot Nothing AndAlso Not _parent.IsDisposed AndAlso _parent.Visible Then
                _form.StartPosition = FormStartPosition.Manual
                _form.Location = New System.Drawing.Point(_parent.Left + (_parent.Width - _form.Width) \ 2, _parent.Top + (_parent.Height - _form.Height) \ 2)
            End If
            _form.Show()
            _form.Refresh()
        End Sub

        Public Sub CloseWaitForm()
            If _form IsNot Nothing Then
                _form.Close()
                _form.Dispose()
                _form = Nothing
            End If
            If _default Is Me Then _default = Nothing
        End Sub

        Public Sub SetWaitFormCaption(caption As String)
            Dim wf = TryCast(_form, DevExpress.XtraWaitForm.WaitForm)
            If wf IsNot Nothing Then wf.SetCaption(caption) : wf.Refresh()
        End Sub

        Public Sub SetWaitFormDescription(description As String)
            Dim wf = TryCast(_form, DevExpress.XtraWaitForm.WaitForm)
            If wf IsNot Nothing Then wf.SetDescription(description) : wf.Refresh()
        End Sub

        Public Sub SendCommand(cmd As [Enum], arg As Object)
            Dim wf = TryCast(_form, DevExpress.XtraWaitForm.WaitForm)
            If wf IsNot Nothing Then wf.ProcessCommand(cmd, arg)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then CloseWaitForm()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
