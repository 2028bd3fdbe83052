''' <summary>
''' Help text for the 7z Vehicle Archive Builder. OK closes it.
''' </summary>
Public Class Help_7z

End Class
