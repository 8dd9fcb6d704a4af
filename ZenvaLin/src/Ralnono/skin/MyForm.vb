' Sizes a form as a percentage of the primary screen's full bounds, then centres it on the working
' area of whichever screen holds the form's current top-left corner. The two overloads behave
' alike; the shorter one applies one percentage to both width and height.
Namespace Ralnono.skin
	Public Class myForm

        ''' <summary>
        ''' redimensionne à la taille donnée
        ''' </summary>
        ''' <param name="frm"></param>
        ''' <param name="percent"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function SizePercentageScreen(frm As Form, percent As Integer) As Boolean
            Dim PrimaryScreenX As Integer = Screen.PrimaryScreen.Bounds.Width
            Dim PrimaryScreenY As Integer = Screen.PrimaryScreen.Bounds.Height
            ' `/` gives a Double that is narrowed to Integer with banker's rounding, e.g. a
            ' 1366-pixel-wide screen at 75 gives 1024.5, which becomes 1024.
            frm.Size = New Size(PrimaryScreenX * percent / 100, PrimaryScreenY * percent / 100)
            'Center 
            Dim vScreen As Rectangle = Screen.FromPoint(frm.Location).WorkingArea
            ' Integer division halves the spare space, e.g. a 1920 working width and a 1536 form
            ' put the left edge 192 pixels in; a form wider than the area gets a negative offset.
            Dim vLeftX As Integer = vScreen.Left + ((vScreen.Width - frm.Width) \ 2)
            Dim vTopY As Integer = vScreen.Top + ((vScreen.Height - frm.Height) \ 2)
            frm.Location = New Point(vLeftX, vTopY)
            ' There is no failure path, so the result is always True.
            Return True
        End Function

        ''' <summary>
        ''' redimensionne à la taille donnée
        ''' </summary>
        ''' <param name="frm"></param>
        ''' <param name="percentWidth"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function SizePercentageScreen(frm As Form, percentWidth As Integer, percentHeight As Integer) As Boolean
            Dim PrimaryScreenX As Integer = Screen.PrimaryScreen.Bounds.Width
            Dim PrimaryScreenY As Integer = Screen.PrimaryScreen.Bounds.Height
            ' Width and height scale separately, e.g. 50 and 100 on a 1920x1080 screen give
            ' 960x1080.
            frm.Size = New Size(PrimaryScreenX * percentWidth / 100, PrimaryScreenY * percentHeight / 100)
            'Center 
            Dim vScreen As Rectangle = Screen.FromPoint(frm.Location).WorkingArea
            Dim vLeftX As Integer = vScreen.Left + ((vScreen.Width - frm.Width) \ 2)
            Dim vTopY As Integer = vScreen.Top + ((vScreen.Height - frm.Height) \ 2)
            frm.Location = New Point(vLeftX, vTopY)
            Return True
        End Function
    End Class

End Namespace
