' Stands in for the DevExpress type DevExpress.Utils.TextOptions (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.Utils

    ''' <summary>Text placement options of an appearance.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class TextOptions
        ''' <summary>
        ''' HotkeyPrefix is not copied by Assign, while DevExpress's TextOptions.Assign copies it
        ''' along with the other options.
        ''' </summary>
        Public Property HAlignment As HorzAlignment = HorzAlignment.Default
        Public Property VAlignment As VertAlignment = VertAlignment.Default
        Public Property WordWrap As WordWrap = WordWrap.Default
        Public Property Trimming As Trimming = Trimming.Default
        Public Property HotkeyPrefix As Integer

        Public Sub Assign(source As TextOptions)
            If source Is Nothing Then Return
            HAlignment = source.HAlignment : VAlignment = source.VAlignment
            WordWrap = source.WordWrap : Trimming = source.Trimming
        End Sub

        ''' <summary>The WinForms alignment matching HAlignment.</summary>
        Public Function ToContentAlignment() As System.Drawing.ContentAlignment
            Select Case HAlignment
                Case HorzAlignment.Center : Return System.Drawing.ContentAlignment.MiddleCenter
                Case HorzAlignment.Far : Return System.Drawing.ContentAlignment.MiddleRight
                Case Else : Return System.Drawing.ContentAlignment.MiddleLeft
            End Select
        End Function
    End Class

End Namespace
