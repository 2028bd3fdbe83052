' Turns the form's car-colour and special-light inputs into indented XML text, and keeps the
' special-light inputs enabled to match the chosen light type. Carcol_Checkbox_Checking turns
' sixteen checkbox and text-box slots into one element string each, stored in the colourNoutput
' fields. SpecialsOutput fills the shared fields emlighttype, emcolour and emposition and then
' calls SpecialsDataOutput, which reads them into specials_output_xml, so those fields must be set
' before that call. The light-type checkbox handlers rebuild the XML on every change. The colour
' buttons edit "R,G,B" text through one shared colour dialog, and the toggle buttons switch
' between one text box per slot and four per slot.
Imports System.DirectoryServices

Partial Public Class windo_bikeXML
    Inherits System.Windows.Forms.Form

    Sub Carcol_Checkbox_Checking()

        Dim colourtextoption(16) As Object
        Dim Carcol_Checkboxes() As CheckBox = {cb_carcol1, cb_carcol2, cb_carcol3, cb_carcol4, cb_carcol5, cb_carcol6, cb_carcol7, cb_carcol8, _
                                               cb_carcol9, cb_carcol10, cb_carcol11, cb_carcol12, cb_carcol13, cb_carcol14, cb_carcol15, cb_carcol16}
        Dim Carcol_Textboxes() As TextBox = {Ecarcol1, Ecarcol2, Ecarcol3, Ecarcol4, Ecarcol5, Ecarcol6, Ecarcol7, Ecarcol8, _
                                             Ecarcol9, Ecarcol10, Ecarcol11, Ecarcol12, Ecarcol13, Ecarcol14, Ecarcol15, Ecarcol16}
        ' Declared as Object, so each colourNtype value is turned into a string by late-bound +
        ' concatenation when it is used as a tag name.
        Dim Carcolour_Textboxes() As Object = {colour1type, colour2type, colour3type, colour4type, colour5type, colour6type, colour7type, colour8type, _
                                               colour9type, colour10type, colour11type, colour12type, colour13type, colour14type, colour15type, colour16type}

        ' A checked slot gives two tabs, an element named by that slot's colourNtype value and
        ' wrapping the text box content, then CRLF. An unchecked slot gives an empty string, so
        ' joining all outputs leaves that slot out.
        For count As Integer = 0 To 15 Step 1
            If Carcol_Checkboxes(count).Checked = True Then
                colourtextoption(count) = "" + vbTab + vbTab + _
                                    "<" + Carcolour_Textboxes(count) + ">" + Carcol_Textboxes(count).Text + _
                                    "</" + Carcolour_Textboxes(count) + ">" + vbCrLf
            Else
                colourtextoption(count) = ""
            End If
        Next count

        ' Slot index n-1 goes into colourNoutput, so slot 0 fills colour1output and slot 15 fills
        ' colour16output.
        colour1output = colourtextoption(0)
        colour2output = colourtextoption(1)
        colour3output = colourtextoption(2)
        colour4output = colourtextoption(3)
        colour5output = colourtextoption(4)
        colour6output = colourtextoption(5)
        colour7output = colourtextoption(6)
        colour8output = colourtextoption(7)
        colour9output = colourtextoption(8)
        colour10output = colourtextoption(9)
        colour11output = colourtextoption(10)
        colour12output = colourtextoption(11)
        colour13output = colourtextoption(12)
        colour14output = colourtextoption(13)
        colour15output = colourtextoption(14)
        colour16output = colourtextoption(15)

    End Sub

    Private Sub SpecialsDataOutput()
        ' Appends rather than assigns, so the caller must clear specials_output_xml first;
        ' SpecialsOutput does this. With emlighttype "taxilight" the result is specials wrapping
        ' taxilight, which wraps alwayson, then the colour and position fragments.
        specials_output_xml += vbTab + "<specials>" + vbCrLf
        specials_output_xml += vbTab + vbTab + "<" + emlighttype + ">" + vbCrLf
        specials_output_xml += vbTab + vbTab + vbTab + "<alwayson>" + EspecialAlwaysOn.Text + "</alwayson>" + vbCrLf
        specials_output_xml += emcolour
        specials_output_xml += emposition
        specials_output_xml += vbTab + vbTab + "</" + emlighttype + ">" + vbCrLf
        specials_output_xml += vbTab + "</specials>" + vbCrLf + vbCrLf
    End Sub

    Private Sub SpecialsOutput()
        Dim emcol As String
        Dim empos, emposleft As String

        ' The single-colour fragment, used by the taxilight and emlightsingle types.
        emcol = "" + vbTab + vbTab + vbTab + "<colour>" +
                EspecialColour1.Text + "</colour>" + _
                vbCrLf + vbCrLf

        ' The centre-position fragment, used with the single-colour fragment.
        empos = "" + vbTab + vbTab + vbTab + "<position>" + vbCrLf
        empos += vbTab + vbTab + vbTab + vbTab + "<x>" + EspecialPx.Text + "</x>" + vbCrLf
        empos += vbTab + vbTab + vbTab + vbTab + "<y>" + EspecialPy.Text + "</y>" + vbCrLf
        empos += vbTab + vbTab + vbTab + vbTab + "<z>" + EspecialPz.Text + "</z>" + vbCrLf
        empos += vbTab + vbTab + vbTab + "</position>" + vbCrLf + vbCrLf

        ' Ends up holding both the posleft and the posright blocks, and is used as the whole
        ' position part for emlights.
        emposleft = "" + vbTab + vbTab + vbTab + "<posleft>" + vbCrLf
        emposleft += vbTab + vbTab + vbTab + vbTab + "<x>" + EspecialPLx.Text + "</x>" + vbCrLf
        emposleft += vbTab + vbTab + vbTab + vbTab + "<y>" + EspecialPLy.Text + "</y>" + vbCrLf
        emposleft += vbTab + vbTab + vbTab + vbTab + "<z>" + EspecialPLz.Text + "</z>" + vbCrLf
        emposleft += vbTab + vbTab + vbTab + "</posleft>" + vbCrLf + vbCrLf

        emposleft += vbTab + vbTab + vbTab + "<posright>" + vbCrLf
        emposleft += vbTab + vbTab + vbTab + vbTab + "<x>" + EspecialPRx.Text + "</x>" + vbCrLf
        emposleft += vbTab + vbTab + vbTab + vbTab + "<y>" + EspecialPRy.Text + "</y>" + vbCrLf
        emposleft += vbTab + vbTab + vbTab + vbTab + "<z>" + EspecialPRz.Text + "</z>" + vbCrLf
        emposleft += vbTab + vbTab + vbTab + "</posright>" + vbCrLf + vbCrLf

        ' Resets everything so each call rebuilds from scratch. emcolour must be empty because the
        ' emlights branch appends to it with +=.
        specials_output_xml = ""
        emcolour = ""
        emposition = ""

        ' ElseIf chain: the first checked box from 1 to 4 decides the type. If none is checked,
        ' all outputs stay empty and no specials XML is written.
        If cb_emergnclite1.Checked = True Then
            ' Type 1 means no special light, so nothing is written and every special-light input
            ' is disabled.
            emlighttype = ""
            SpecialsDiableAll()
        ElseIf cb_emergnclite2.Checked = True Then
            emlighttype = "taxilight"
            SpecialsDiable1()
            emcolour = emcol
            emposition = empos
            SpecialsDataOutput()
        ElseIf cb_emergnclite3.Checked = True Then
            ' emlights writes two separate colour elements from both colour boxes instead of the
            ' single colour fragment.
            emlighttype = "emlights"
            emcolour += vbTab + vbTab + vbTab + "<colourone>" + EspecialColour1.Text + "</colourone>" + vbCrLf
            emcolour += vbTab + vbTab + vbTab + "<colourtwo>" + EspecialColour2.Text + "</colourtwo>" + vbCrLf + vbCrLf
            emposition = emposleft
            SpecialsDiable2()
            SpecialsDataOutput()
        ElseIf cb_emergnclite4.Checked = True Then
            emlighttype = "emlightsingle"
            emcolour = emcol
            emposition = empos
            SpecialsDiable1()
            SpecialsDataOutput()
        End If
        
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when a box is checked and when it is unchecked, so these handlers
    ''' also run for the box being cleared.
    ''' </summary>
    Private Sub cb_emergnclite1_CheckedChanged(sender As Object, e As System.EventArgs) Handles cb_emergnclite1.CheckedChanged
        SpecialsOutput()
        SpecialsDiableAll()
        ' Clears the XML again after the rebuild, so any change to box 1 leaves the specials XML
        ' empty, whichever other box is checked.
        specials_output_xml = ""
    End Sub
    Private Sub cb_emergnclite2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_emergnclite2.CheckedChanged
        SpecialsOutput()
        ' Applies the single-colour layout whenever box 2 changes, including when it is being
        ' unchecked.
        SpecialsDiable1()
    End Sub
    Private Sub cb_emergnclite3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_emergnclite3.CheckedChanged
        SpecialsOutput()
        ' Applies the two-colour, left and right position layout whenever box 3 changes.
        SpecialsDiable2()
    End Sub
    Private Sub cb_emergnclite4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_emergnclite4.CheckedChanged
        SpecialsOutput()
        SpecialsDiable1()
    End Sub
                        
    ''' <summary>
    ''' Disables every special-light input and also clears the XML, so no specials block stays
    ''' behind once inputs are locked.
    ''' </summary>
    Private Sub SpecialsDiableAll()
        specials_output_xml = ""
        EspecialAlwaysOn.Enabled = False
        EspecialColour1.Enabled = False
        EspecialColour2.Enabled = False
        btn_coplight1.Enabled = False
        btn_coplight2.Enabled = False
        EspecialPx.Enabled = False
        EspecialPy.Enabled = False
        EspecialPz.Enabled = False
        EspecialPLx.Enabled = False
        EspecialPLy.Enabled = False
        EspecialPLz.Enabled = False
        EspecialPRx.Enabled = False
        EspecialPRy.Enabled = False
        EspecialPRz.Enabled = False
    End Sub

    ''' <summary>
    ''' Layout for taxilight and emlightsingle: one colour and the centre x, y and z, with the
    ''' second colour and the left and right positions locked.
    ''' </summary>
    Private Sub SpecialsDiable1()
        EspecialAlwaysOn.Enabled = True
        EspecialColour1.Enabled = True
        EspecialColour2.Enabled = False
        btn_coplight1.Enabled = True
        btn_coplight2.Enabled = False
        EspecialPx.Enabled = True
        EspecialPy.Enabled = True
        EspecialPz.Enabled = True
        EspecialPLx.Enabled = False
        EspecialPLy.Enabled = False
        EspecialPLz.Enabled = False
        EspecialPRx.Enabled = False
        EspecialPRy.Enabled = False
        EspecialPRz.Enabled = False
    End Sub

    ''' <summary>
    ''' Layout for emlights: both colours and both left and right positions, with the centre
    ''' position locked.
    ''' </summary>
    Private Sub SpecialsDiable2()
        EspecialAlwaysOn.Enabled = True
        EspecialColour1.Enabled = True
        EspecialColour2.Enabled = True
        btn_coplight1.Enabled = True
        btn_coplight2.Enabled = True
        EspecialPx.Enabled = False
        EspecialPy.Enabled = False
        EspecialPz.Enabled = False
        EspecialPLx.Enabled = True
        EspecialPLy.Enabled = True
        EspecialPLz.Enabled = True
        EspecialPRx.Enabled = True
        EspecialPRy.Enabled = True
        EspecialPRz.Enabled = True
    End Sub

    ''' <summary>
    ''' Preloads the dialog from text of the form "R,G,B", for example "255,128,0". With fewer than
    ''' three parts, a non-numeric part or a value outside 0 to 255, the dialog keeps the last
    ''' colour it showed, and extra parts are ignored.
    ''' </summary>
    Private Sub Button_coplightcolour1(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_coplight1.Click
        If EspecialColour1.Text <> "" Then
            Dim RGB_Values1() As String = EspecialColour1.Text.Split(","c)
            ' AndAlso short-circuits, so a non-numeric part never reaches the range test, where
            ' the string is converted to a number. Decimals pass IsNumeric, so "254.6" is
            ' accepted.
            If RGB_Values1.Length >= 3 AndAlso RGB_Values1.Take(3).All(Function(part) IsNumeric(part) AndAlso part >= 0 AndAlso part <= 255) Then
                ' CInt rounds decimal parts, so "254.6" becomes 255. For "255,128,0" the dialog
                ' opens on (255,128,0).
                coplight_coldialog.Color = Color.FromArgb(CInt(RGB_Values1(0)), CInt(RGB_Values1(1)), CInt(RGB_Values1(2)))
            End If
        End If


        ' On Cancel the text box and swatch keep their earlier values.
        If coplight_coldialog.ShowDialog() = DialogResult.OK Then
            pol_colour1.BackColor = coplight_coldialog.Color
            ' Writes the colour back in the same "R,G,B" form the preload reads. A dialog colour
            ' of (255,128,0) becomes "255,128,0", so reopening starts on that colour.
            EspecialColour1.Text = (CStr(pol_colour1.BackColor.R) + "," + CStr(pol_colour1.BackColor.G) + "," + CStr(pol_colour1.BackColor.B))
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the first colour button, for the second colour box and swatch. Both buttons
    ''' share coplight_coldialog, so invalid text opens the dialog on whichever colour was picked
    ''' last by either button.
    ''' </summary>
    Private Sub Button_coplightcolour2(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_coplight2.Click
        If EspecialColour2.Text <> "" Then
            Dim RGB_Values1() As String = EspecialColour2.Text.Split(","c)
            If RGB_Values1.Length >= 3 AndAlso RGB_Values1.Take(3).All(Function(part) IsNumeric(part) AndAlso part >= 0 AndAlso part <= 255) Then
                coplight_coldialog.Color = Color.FromArgb(CInt(RGB_Values1(0)), CInt(RGB_Values1(1)), CInt(RGB_Values1(2)))
            End If
        End If

        If coplight_coldialog.ShowDialog() = DialogResult.OK Then
            pol_colour2.BackColor = coplight_coldialog.Color
            EspecialColour2.Text = (CStr(pol_colour2.BackColor.R) + "," + CStr(pol_colour2.BackColor.G) + "," + CStr(pol_colour2.BackColor.B))
        End If
    End Sub

    Private Sub btn_carcol_text0colour1toggle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_carcol_text0colour1toggle.Click
        'Inside (Show Text)
        btn_carcol_text0colour1toggle.Visible = False
        ' The two toggle buttons swap visibility, so only the one for the other mode is shown.
        btn_carcol_text0colour0toggle.Visible = True

        Dim Carcol_textboxes() As TextBox = {Ecarcol1, Ecarcol2, Ecarcol3, Ecarcol4, Ecarcol5, Ecarcol6, Ecarcol7, Ecarcol8, _
                                             Ecarcol9, Ecarcol10, Ecarcol11, Ecarcol12, Ecarcol13, Ecarcol14, Ecarcol15, Ecarcol16}
        Dim Carcol_comboboxes() As ComboBox = {combo_coltyp1, combo_coltyp2, combo_coltyp3, combo_coltyp4, combo_coltyp5, combo_coltyp6, combo_coltyp7, combo_coltyp8, _
                                               combo_coltyp9, combo_coltyp10, combo_coltyp11, combo_coltyp12, combo_coltyp13, combo_coltyp14, combo_coltyp15, combo_coltyp16}
        ' Four boxes per slot in slot order, so slot s, part k sits at index (s-1)*4+(k-1). For
        ' example, Carcol3Colour_2 is at index 9.
        Dim Carcol_text0textboxes() As TextBox = {Carcol1Colour_1, Carcol1Colour_2, Carcol1Colour_3, Carcol1Colour_4, Carcol2Colour_1, Carcol2Colour_2, Carcol2Colour_3, Carcol2Colour_4, _
                                                  Carcol3Colour_1, Carcol3Colour_2, Carcol3Colour_3, Carcol3Colour_4, Carcol4Colour_1, Carcol4Colour_2, Carcol4Colour_3, Carcol4Colour_4, _
                                                  Carcol5Colour_1, Carcol5Colour_2, Carcol5Colour_3, Carcol5Colour_4, Carcol6Colour_1, Carcol6Colour_2, Carcol6Colour_3, Carcol6Colour_4, _
                                                  Carcol7Colour_1, Carcol7Colour_2, Carcol7Colour_3, Carcol7Colour_4, Carcol8Colour_1, Carcol8Colour_2, Carcol8Colour_3, Carcol8Colour_4, _
                                                  Carcol9Colour_1, Carcol9Colour_2, Carcol9Colour_3, Carcol9Colour_4, Carcol10Colour_1, Carcol10Colour_2, Carcol10Colour_3, Carcol10Colour_4, _
                                                  Carcol11Colour_1, Carcol11Colour_2, Carcol11Colour_3, Carcol11Colour_4, Carcol12Colour_1, Carcol12Colour_2, Carcol12Colour_3, Carcol12Colour_4, _
                                                  Carcol13Colour_1, Carcol13Colour_2, Carcol13Colour_3, Carcol13Colour_4, Carcol14Colour_1, Carcol14Colour_2, Carcol14Colour_3, Carcol14Colour_4, _
                                                  Carcol15Colour_1, Carcol15Colour_2, Carcol15Colour_3, Carcol15Colour_4, Carcol16Colour_1, Carcol16Colour_2, Carcol16Colour_3, Carcol16Colour_4}
        ' Shows the single text box for each slot and makes its colour-type combo usable.
        For CarCount As Integer = 0 To 15 Step 1
            Carcol_textboxes(CarCount).Visible = True
            Carcol_comboboxes(CarCount).Enabled = True
        Next CarCount

        ' Hides all 64 per-part boxes, covering four parts for each of the 16 slots.
        For Carcol_RGB_SwapCount As Integer = 0 To 63 Step 1
            Carcol_text0textboxes(Carcol_RGB_SwapCount).Visible = False
        Next Carcol_RGB_SwapCount
        ' Runs after all visibility changes, so it sees the new mode.
        CarcolDisplaySwapper()
    End Sub
    ''' <summary>
    ''' Reverse of the show-text handler: hides the single text boxes, locks the combos and shows
    ''' the four per-part boxes.
    ''' </summary>
    Private Sub btn_carcol_text0colour0toggle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_carcol_text0colour0toggle.Click
        'Outside(Hide Text)
        btn_carcol_text0colour0toggle.Visible = False
        btn_carcol_text0colour1toggle.Visible = True

        Dim Carcol_textboxes() As TextBox = {Ecarcol1, Ecarcol2, Ecarcol3, Ecarcol4, Ecarcol5, Ecarcol6, Ecarcol7, Ecarcol8, _
                                             Ecarcol9, Ecarcol10, Ecarcol11, Ecarcol12, Ecarcol13, Ecarcol14, Ecarcol15, Ecarcol16}
        Dim Carcol_comboboxes() As ComboBox = {combo_coltyp1, combo_coltyp2, combo_coltyp3, combo_coltyp4, combo_coltyp5, combo_coltyp6, combo_coltyp7, combo_coltyp8, _
                                               combo_coltyp9, combo_coltyp10, combo_coltyp11, combo_coltyp12, combo_coltyp13, combo_coltyp14, combo_coltyp15, combo_coltyp16}
        Dim Carcol_text0textboxes() As TextBox = {Carcol1Colour_1, Carcol1Colour_2, Carcol1Colour_3, Carcol1Colour_4, Carcol2Colour_1, Carcol2Colour_2, Carcol2Colour_3, Carcol2Colour_4, _
                                                  Carcol3Colour_1, Carcol3Colour_2, Carcol3Colour_3, Carcol3Colour_4, Carcol4Colour_1, Carcol4Colour_2, Carcol4Colour_3, Carcol4Colour_4, _
                                                  Carcol5Colour_1, Carcol5Colour_2, Carcol5Colour_3, Carcol5Colour_4, Carcol6Colour_1, Carcol6Colour_2, Carcol6Colour_3, Carcol6Colour_4, _
                                                  Carcol7Colour_1, Carcol7Colour_2, Carcol7Colour_3, Carcol7Colour_4, Carcol8Colour_1, Carcol8Colour_2, Carcol8Colour_3, Carcol8Colour_4, _
                                                  Carcol9Colour_1, Carcol9Colour_2, Carcol9Colour_3, Carcol9Colour_4, Carcol10Colour_1, Carcol10Colour_2, Carcol10Colour_3, Carcol10Colour_4, _
                                                  Carcol11Colour_1, Carcol11Colour_2, Carcol11Colour_3, Carcol11Colour_4, Carcol12Colour_1, Carcol12Colour_2, Carcol12Colour_3, Carcol12Colour_4, _
                                                  Carcol13Colour_1, Carcol13Colour_2, Carcol13Colour_3, Carcol13Colour_4, Carcol14Colour_1, Carcol14Colour_2, Carcol14Colour_3, Carcol14Colour_4, _
                                                  Carcol15Colour_1, Carcol15Colour_2, Carcol15Colour_3, Carcol15Colour_4, Carcol16Colour_1, Carcol16Colour_2, Carcol16Colour_3, Carcol16Colour_4}
        For CarCount As Integer = 0 To 15 Step 1
            Carcol_textboxes(CarCount).Visible = False
            Carcol_comboboxes(CarCount).Enabled = False
        Next CarCount

        For Carcol_RGB_SwapCount As Integer = 0 To 63 Step 1
            Carcol_text0textboxes(Carcol_RGB_SwapCount).Visible = True
        Next Carcol_RGB_SwapCount
        ' Called last here as well, after the visibility changes.
        CarcolDisplaySwapper()
    End Sub

End Class
