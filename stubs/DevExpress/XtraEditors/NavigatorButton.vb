' Stands in for the DevExpress type DevExpress.XtraEditors.NavigatorButton (plain stand-in written from the program's calls).
Namespace DevExpress.XtraEditors

    ''' <summary>A predefined button of a navigator (First, Prev, Append, Remove...).</summary>
    Public Class NavigatorButton
        Inherits NavigatorButtonBase

        Public Sub New(buttonType As NavigatorButtonType)
            MyBase.New(buttonType)
        End Sub

        Public Property ImageOptionsLocation As NavigatorLocation = NavigatorLocation.Default
    End Class

End Namespace
