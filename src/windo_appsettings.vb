''' <summary>
''' The program's settings window. Nothing reads a setting from it yet, so it only opens and closes.
''' </summary>
Public Class windo_appsettings

End Class
