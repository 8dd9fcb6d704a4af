' Stands in for the DevExpress type DevExpress.LookAndFeel.UserLookAndFeel (plain stand-in written from the program's calls).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.LookAndFeel

    ''' <summary>Skin and style settings of a control or of the application.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class UserLookAndFeel
        Private Shared ReadOnly _default As New UserLookAndFeel()

        Public Event StyleChanged As EventHandler

        Public Shared ReadOnly Property [Default] As UserLookAndFeel
            Get
                Return _default
            End Get
        End Property

        Private _skinName As String = "Office 2019 Colorful"

        Public Property SkinName As String
            Get
                Return _skinName
            End Get
            Set(value As String)
                _skinName = value : RaiseEvent StyleChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public ReadOnly Property ActiveSkinName As String
            Get
                Return If(UseDefaultLookAndFeel AndAlso Me IsNot _default, _default.SkinName, SkinName)
            End Get
        End Property

        ''' <summary>
        ''' Only setting SkinName raises StyleChanged in this stub, while DevExpress also raises it
        ''' when Style or UseDefaultLookAndFeel change.
        ''' </summary>
        Public Property Style As LookAndFeelStyle = LookAndFeelStyle.Skin
        Public Property UseDefaultLookAndFeel As Boolean = True
        Public Property UseWindowsXPTheme As Boolean
        Public Property TouchUIMode As TouchUIMode = TouchUIMode.Default
        Public Property TouchScaleFactor As Single = 1.0F

        Public Sub SetSkinStyle(skinName As String)
            Me.SkinName = skinName
        End Sub

        ''' <summary>
        ''' This stub ignores paletteName, while DevExpress also applies that skin palette.
        ''' </summary>
        Public Sub SetSkinStyle(skinName As String, paletteName As String)
            Me.SkinName = skinName
        End Sub
    End Class

End Namespace
