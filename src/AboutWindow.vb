''' <summary>
''' The program's name, version and credits. OK closes it.
''' </summary>
Public Class AboutWindow

    Private Sub btn_aboutok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_aboutok.Click
        Me.Close()
    End Sub

End Class
