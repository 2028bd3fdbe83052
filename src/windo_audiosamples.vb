''' <summary>
''' Sets the car editor's audio values. They are shown when the window opens, and OK writes them
''' back and refreshes the car XML.
''' </summary>
Public Class windo_audiosamples

    Private Sub windo_audiosamples_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txt_enginfar.Text = windo_carXML.Enginfar.Text
        txt_enginnear.Text = windo_carXML.Enginnear.Text
        txt_ehornsample.Text = windo_carXML.Ehornsample.Text
        txt_ehornfreq.Text = windo_carXML.Ehornfreq.Text
        txt_esirensample.Text = windo_carXML.Esirensample.Text
        txt_esirenfreq.Text = windo_carXML.Esirenfreq.Text
        txt_edoorsound.Text = windo_carXML.Edoorsound.Text
    End Sub

    Private Sub btn_audiook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_audiook.Click
        windo_carXML.Enginfar.Text = txt_enginfar.Text
        windo_carXML.Enginnear.Text = txt_enginnear.Text
        windo_carXML.Ehornsample.Text = txt_ehornsample.Text
        windo_carXML.Ehornfreq.Text = txt_ehornfreq.Text
        windo_carXML.Esirensample.Text = txt_esirensample.Text
        windo_carXML.Esirenfreq.Text = txt_esirenfreq.Text
        windo_carXML.Edoorsound.Text = txt_edoorsound.Text
        windo_carXML.updateBTN_Click(Nothing, Nothing)
        Me.Close()
    End Sub

End Class
