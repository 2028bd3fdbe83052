''' <summary>
''' The hidden Messin Round window. Nothing reads a setting from it yet, so it only opens and closes.
''' </summary>
Public Class windo_messinroundsettings

End Class
