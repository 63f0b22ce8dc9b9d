''' <summary>
''' Centres a form on the primary screen's working area using integer halves.
''' </summary>
Public Class RepositionTo
    Public Shared Sub CenterScreen(ByRef Target As Form)
        Dim ScreenInfo As Rectangle = Screen.PrimaryScreen.WorkingArea
        Target.Top = ScreenInfo.Height \ 2 - Target.Height \ 2
        Target.Left = ScreenInfo.Width \ 2 - Target.Width \ 2
    End Sub
End Class
