''' <summary>
''' Splash window with the program's name. A click anywhere on it closes it.
''' </summary>
Public Class SplashLoader

    Private Sub SplashLoader_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click, lbl_splashname.Click
        Me.Close()
    End Sub

End Class
