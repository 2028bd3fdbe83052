''' <summary>
''' Lets the user pick one of ten wheel model ids and keeps the car editor's wheel model text box in
''' step with that pick. On load it reads the editor's text and checks the button whose id matches.
''' Clicking any of ten named controls checks its button, and each button's CheckedChanged handler
''' stores the id in the shared public field and copies it into the editor's box at once. On
''' closing, the field is written back once more and the editor's update handler is called. The
''' id-to-button pairs appear in both Load and the CheckedChanged handlers, so a change to one must
''' be made in the other.
''' </summary>
Public Class windo_wheelmodel

    ''' <summary>
    ''' Holds the current id as text: first the editor's text at load, then the digits of whichever
    ''' id was last checked; on a new form it is Nothing until one of those sets it.
    ''' </summary>
    Public windo_wheelmodelid As String

    Private Sub windo_wheelmodel_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' With empty text the field keeps its prior value and no button is checked, so on a new
        ' form closing writes Nothing back.
        If windo_carXML.Ewheelmodel.Text = "" Then

        Else
            ' Taken as-is, so text like "0237" is kept until a button check replaces it.
            windo_wheelmodelid = windo_carXML.Ewheelmodel.Text
            ' The text is compared with numbers, so it is converted to a number first; text that
            ' isn't numeric is skipped, and it or a number outside the ten ids leaves every button
            ' unchecked.
            If Not IsNumeric(windo_wheelmodelid) Then

            ElseIf windo_wheelmodelid = 237 Then
                ' Checking a button here raises its CheckedChanged handler, which rewrites the
                ' field and the editor box; for text "0237" the match with 237 checks wheel_1, and
                ' the handler stores and writes back "237".
                wheel_1.Checked = True

            ElseIf windo_wheelmodelid = 238 Then
                wheel_2.Checked = True

            ElseIf windo_wheelmodelid = 239 Then
                wheel_3.Checked = True

            ElseIf windo_wheelmodelid = 250 Then
                wheel_4.Checked = True

            ElseIf windo_wheelmodelid = 251 Then
                wheel_5.Checked = True

            ElseIf windo_wheelmodelid = 252 Then
                wheel_6.Checked = True

            ElseIf windo_wheelmodelid = 253 Then
                wheel_7.Checked = True

            ElseIf windo_wheelmodelid = 254 Then
                wheel_8.Checked = True

            ElseIf windo_wheelmodelid = 255 Then
                wheel_9.Checked = True

            ElseIf windo_wheelmodelid = 256 Then
                wheel_10.Checked = True

            End If
        End If
        
    End Sub

    ''' <summary>
    ''' Each click only checks the matching button; the id is set by that button's CheckedChanged
    ''' handler. If the button is already checked, no change event fires and nothing is rewritten.
    ''' </summary>
    Private Sub wheel_rim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles wheel_rim.Click
        wheel_1.Checked = True
    End Sub

    Private Sub wheel_offroad_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles wheel_offroad.Click
        wheel_2.Checked = True
    End Sub

    Private Sub wheel_truck_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles wheel_truck.Click
        wheel_3.Checked = True
    End Sub

    Private Sub wheel_sport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles wheel_sport.Click
        wheel_4.Checked = True
    End Sub

    Private Sub wheel_saloon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles wheel_saloon.Click
        wheel_5.Checked = True
    End Sub

    Private Sub wheel_lightvan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles wheel_lightvan.Click
        wheel_6.Checked = True
    End Sub

    Private Sub wheel_classic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles wheel_classic.Click
        wheel_7.Checked = True
    End Sub

    Private Sub wheel_alloy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles wheel_alloy.Click
        wheel_8.Checked = True
    End Sub

    Private Sub wheel_lighttruck_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles wheel_lighttruck.Click
        wheel_9.Checked = True
    End Sub

    Private Sub wheel_smallcar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles wheel_smallcar.Click
        wheel_10.Checked = True
    End Sub

    ''' <summary>
    ''' Only the change to checked acts; a button becoming unchecked leaves the field alone, so it
    ''' always holds the last id checked.
    ''' </summary>
    Private Sub wheel_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles wheel_1.CheckedChanged
        If wheel_1.Checked = True Then
            ' Assigning the Integer to the String field stores its digits, "237".
            windo_wheelmodelid = 237
            updatewheelmodelidinmainform()
        End If
    End Sub

    Private Sub wheel_2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles wheel_2.CheckedChanged
        If wheel_2.Checked = True Then
            windo_wheelmodelid = 238
            updatewheelmodelidinmainform()
        End If
    End Sub

    Private Sub wheel_3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles wheel_3.CheckedChanged
        If wheel_3.Checked = True Then
            windo_wheelmodelid = 239
            updatewheelmodelidinmainform()
        End If
    End Sub

    Private Sub wheel_4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles wheel_4.CheckedChanged
        If wheel_4.Checked = True Then
            windo_wheelmodelid = 250
            updatewheelmodelidinmainform()
        End If
    End Sub

    Private Sub wheel_5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles wheel_5.CheckedChanged
        If wheel_5.Checked = True Then
            windo_wheelmodelid = 251
            updatewheelmodelidinmainform()
        End If
    End Sub

    Private Sub wheel_6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles wheel_6.CheckedChanged
        If wheel_6.Checked = True Then
            windo_wheelmodelid = 252
            updatewheelmodelidinmainform()
        End If
    End Sub

    Private Sub wheel_7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles wheel_7.CheckedChanged
        If wheel_7.Checked = True Then
            windo_wheelmodelid = 253
            updatewheelmodelidinmainform()
        End If
    End Sub

    Private Sub wheel_8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles wheel_8.CheckedChanged
        If wheel_8.Checked = True Then
            windo_wheelmodelid = 254
            updatewheelmodelidinmainform()
        End If
    End Sub

    Private Sub wheel_9_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles wheel_9.CheckedChanged
        If wheel_9.Checked = True Then
            windo_wheelmodelid = 255
          
            updatewheelmodelidinmainform()
        End If
    End Sub

    Private Sub wheel_10_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles wheel_10.CheckedChanged
        If wheel_10.Checked = True Then
            windo_wheelmodelid = 256
            updatewheelmodelidinmainform()
        End If
    End Sub

    Sub updatewheelmodelidinmainform()
        ' Copying on every check keeps the editor's box current while this window is still open.
        windo_carXML.Ewheelmodel.Text = windo_wheelmodelid
    End Sub

    ''' <summary>
    ''' This runs however the window is closed, so the editor update runs even when no choice was
    ''' made. The id is written again before the update so the update sees it.
    ''' </summary>
    Sub CloseWindoWheelmodel() Handles Me.FormClosing
        ' If no button was ever checked, whatever text was read at load goes back unchanged, for
        ' example "abc".
        windo_carXML.Ewheelmodel.Text = windo_wheelmodelid
        ' Called directly with Nothing for sender and event arguments, since no click took place.
        windo_carXML.updateBTN_Click(Nothing, Nothing)
    End Sub


End Class
