' Stands in for the DevExpress type DevExpress.XtraEditors.Mask.TextBoxMaskBox (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraEditors.Mask

    ''' <summary>The WinForms text box inside a text editor.</summary>
    <ToolboxItem(False)>
    Public Class TextBoxMaskBox
        Inherits TextBox

        Public Sub New(owner As BaseEdit)
            OwnerEdit = owner
        End Sub

        Public ReadOnly Property OwnerEdit As BaseEdit

        ''' <summary>A press of the left button moves the focus once, as a Windows text box does: Mono's TextBox moves it on
        ''' the press and Control's handler again, taking it back from wherever a Validated handler had just put it.</summary>
        Protected Overrides Sub WndProc(ByRef m As Message)
            If m.Msg = &H201 AndAlso Not Focused Then
                Focus()
                If Not Focused Then Return
            End If
            MyBase.WndProc(m)
        End Sub

        Public Property MaskBoxText As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property
    End Class

End Namespace
