' A DevExpress wait form that passes caption and description text to both the base form and its
' progress panel, so an ongoing wait can show new text.
Imports DevExpress.XtraWaitForm

Public Class WaitForm1
    Inherits WaitForm

    Public Enum WaitFormCommand
        SomeCommandId
    End Enum

    Sub New()
        InitializeComponent()
    End Sub
    ' Обновление значений на идущем ожидании через свойства.
    Public Overrides Sub SetCaption(caption As String)
        MyBase.SetCaption(caption)
        Me.progressPanel1.Caption = caption
    End Sub
    Public Overrides Sub SetDescription(description As String)
        MyBase.SetDescription(description)
        Me.progressPanel1.Description = description
    End Sub
    ''' <summary>
    ''' Commands go straight to the base form, and no WaitFormCommand value is handled here.
    ''' </summary>
    Public Overrides Sub ProcessCommand(cmd As [Enum], arg As Object)
        MyBase.ProcessCommand(cmd, arg)
    End Sub

End Class
