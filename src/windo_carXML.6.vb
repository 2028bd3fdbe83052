' Partial form code that filters typed input, resets the form, and builds one XML line for each
' colour slot. Two TextChanged handlers strip any character that is not in an allowed-character
' list and keep the cursor where the user expects it. The menu handler blanks every input and then
' clicks updateBTN. Each combo_coltypN handler stores a tag name in colourNtype, and each
' cb_carcolN handler reads that field when its box is toggled to build colourNoutput. A slot's
' type should therefore be chosen before its box is checked.
Imports System.Windows.Forms
Imports System.Security.Permissions

Partial Public Class windo_carXML
    Inherits System.Windows.Forms.Form

#Region "Error / Format Checking"

    ''' <summary>
    ''' Filters Eimmunity so it holds only characters found in NumberConstraint. The loop walks
    ''' Eimmunity.Text, which stays unchanged until the loop ends, while the edits go into
    ''' originalText. Because Replace removes every copy, a character that repeats is stripped on
    ''' its first visit, and each later copy still adds to offset when it lies before the cursor.
    ''' For example, "1a2a" with the cursor at 4 counts both a's, giving "12" and a cursor at 2.
    ''' Writing back a different Text raises TextChanged again, and that second pass finds nothing
    ''' to remove.
    ''' </summary>
    Private Sub Eimmunity_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Eimmunity.TextChanged
        'Retrieve the current amount of text from the textbox.
        Dim originalText As String = Eimmunity.Text
        'Retrieve the location of the cursor.
        Dim selectionStart As Integer = Eimmunity.SelectionStart
        'Declare variables for this procedure.
        Dim character As String
        ' offset counts the rejected characters that stood before the cursor. For example, typing a
        ' letter at the end of "12" leaves the cursor at 3, the letter is stripped, and the cursor
        ' goes back to 2. Replace removes every copy of a rejected character at once, not just the
        ' one at position i.
        Dim offset As Integer
        'Loop through each character within the string.
        For i As Integer = 0 To Eimmunity.Text.Length - 1
            'Retrieve a single character from the string.
            character = Eimmunity.Text.Substring(i, 1)
            'Determine whether the character is a member of our acceptable list
            'of characters.
            If NumberConstraint.Contains(character) = False Then
                'The character is not a member of our list of acceptable characters,
                'so remove the character from the string.
                originalText = originalText.Replace(character, String.Empty)
                'Any characters that are removed from the textbox’s text will move
                'the cursor back to the left. The variable, offset, maintains the
                '“new” location of the cursor.
                If i < selectionStart Then offset += 1
            End If
        Next
        'Set the textbox text to only the acceptable characters.
        Eimmunity.Text = originalText
        'Set the cursor to the location it should be after removing any
        'unacceptable characters.
        Eimmunity.Select(selectionStart - offset, 0)

        ' Stores the filtered text in Eimmuneinput, so other code can read the cleaned value
        ' without touching the textbox. The nested call caused by the Text assignment has already
        ' stored the same value.
        Eimmuneinput = Eimmunity.Text

    End Sub

    ''' <summary>
    ''' Does the same filtering as Eimmunity_TextChanged, using EExtraFlagLimiter as the allowed
    ''' set, but does not copy the result into any field. On empty text the loop runs zero times and
    ''' the cursor is set to 0.
    ''' </summary>
    Private Sub Eextraflag_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Eextraflag.TextChanged
        'Retrieve the current amount of text from the textbox.
        Dim originalText As String = Eextraflag.Text
        'Retrieve the location of the cursor.
        Dim selectionStart As Integer = Eextraflag.SelectionStart
        'Declare variables for this procedure.
        Dim character As String
        ' As in Eimmunity_TextChanged, offset counts the rejected characters before the cursor,
        ' and the cursor is moved back by that many places.
        Dim offset As Integer
        'Loop through each character within the string.
        For i As Integer = 0 To Eextraflag.Text.Length - 1
            'Retrieve a single character from the string.
            character = Eextraflag.Text.Substring(i, 1)
            'Determine whether the character is a member of our acceptable list
            'of characters.
            If EExtraFlagLimiter.Contains(character) = False Then
                'The character is not a member of our list of acceptable characters,
                'so remove the character from the string.
                originalText = originalText.Replace(character, String.Empty)
                'Any characters that are removed from the textbox’s text will move
                'the cursor back to the left. The variable, offset, maintains the
                '“new” location of the cursor.
                If i < selectionStart Then offset += 1
            End If
        Next
        'Set the textbox text to only the acceptable characters.
        Eextraflag.Text = originalText
        'Set the cursor to the location it should be after removing any
        'unacceptable characters.
        Eextraflag.Select(selectionStart - offset, 0)

    End Sub

#End Region

#Region "Menu Strip"
    ''' <summary>
    ''' Returns every input on the form to blank, then refreshes through updateBTN. Clearing
    ''' Eimmunity and Eextraflag runs their TextChanged filters on empty text, which sets
    ''' Eimmuneinput to empty. Setting Text on a box that is already empty raises no event.
    ''' </summary>
    Private Sub CarXMLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'General
        Evehiclename.Text = ""
        ' A SelectedIndex of -1 clears the combo's selection instead of picking an item.
        combo_anims.SelectedIndex = -1
        Ecomprule.Text = ""
        Eextraflag.Text = ""
        CBmaxpassen.Checked = False
        Emaxpassen.Text = ""
        Ewheelmodel.Text = ""
        Ewheelscale.Text = ""
        CBwhlsclcorrec.Checked = False
        Ewhlsclcorrec.Text = ""
        Eimmunity.Text = ""
        ' The colour type combos are not reset here, so colour1type and the other type fields keep
        ' their last values.
        combo_classtype.SelectedIndex = -1

        'Gameplay
        Eaifrequ.Text = ""
        Eailevel.Text = ""
        CBgangid.Checked = False
        combo_gangid.SelectedIndex = -1
        ' Unchecking a box that was checked raises its CheckedChanged handler, which blanks the
        ' matching colourNoutput. Boxes that were already unchecked raise no event, and their
        ' outputs were already blank.
        cb_carcol1.Checked = False
        cb_carcol2.Checked = False
        cb_carcol3.Checked = False
        cb_carcol4.Checked = False
        cb_carcol5.Checked = False
        cb_carcol6.Checked = False
        cb_carcol7.Checked = False
        cb_carcol8.Checked = False
        cb_carcol9.Checked = False
        cb_carcol10.Checked = False
        cb_carcol11.Checked = False
        cb_carcol12.Checked = False
        cb_carcol13.Checked = False
        cb_carcol14.Checked = False
        cb_carcol15.Checked = False
        cb_carcol16.Checked = False
        ' The colour text is cleared after the boxes are unchecked. Output is rebuilt only when a
        ' box is toggled, so clearing these texts alone would not change any colourNoutput.
        Ecarcol1.Text = ""
        Ecarcol2.Text = ""
        Ecarcol3.Text = ""
        Ecarcol4.Text = ""
        Ecarcol5.Text = ""
        Ecarcol6.Text = ""
        Ecarcol7.Text = ""
        Ecarcol8.Text = ""
        Ecarcol9.Text = ""
        Ecarcol10.Text = ""
        Ecarcol11.Text = ""
        Ecarcol12.Text = ""
        Ecarcol13.Text = ""
        Ecarcol14.Text = ""
        Ecarcol15.Text = ""
        Ecarcol16.Text = ""
 
        'Sounds
        Enginfar.Text = ""
        Enginnear.Text = ""
        Ehornsample.Text = ""
        Ehornfreq.Text = ""
        Esirensample.Text = ""
        Esirenfreq.Text = ""
        Edoorsound.Text = ""

        'Handling
        Emass.Text = ""
        Esubmerg.Text = ""
        Esteerlock.Text = ""
        Eseatoffset.Text = ""
        Edamagemul.Text = ""
        Ecostvalue.Text = ""
        Ehandlingflag.Text = ""
        EdimenX.Text = ""
        EdimenY.Text = ""
        EdimenZ.Text = ""
        EcomassX.Text = ""
        EcomassY.Text = ""
        EcomassZ.Text = ""
        Etractmulti.Text = ""
        Etractloss.Text = ""
        Etractbias.Text = ""
        Enumgears.Text = ""
        Emaxspeed.Text = ""
        Eacceleration.Text = ""
        Etransmission.Text = ""
        Engintype.Text = ""
        Edeceleration.Text = ""
        Ebrakebias.Text = ""
        EbrakeABS.Text = ""
        Esuspforcelevl.Text = ""
        Esuspdamp.Text = ""
        Esuspupper.Text = ""
        Esusplower.Text = ""
        Esuspbias.Text = ""
        Esuspantidive.Text = ""

        'lights
        Efrontlight.Text = ""
        Erearlight.Text = ""
        ' Unlike every other box in this reset, this one is set to checked, so the reset state has
        ' it switched on.
        cb_emergnclite1.Checked = True

        'Colours
        EspecialColour1.Text = ""
        EspecialColour2.Text = ""

        'Dummies
        EspecialPx.Text = ""
        EspecialPy.Text = ""
        EspecialPz.Text = ""
        EspecialPLx.Text = ""
        EspecialPLy.Text = ""
        EspecialPLz.Text = ""
        EspecialPRx.Text = ""
        EspecialPRy.Text = ""
        EspecialPRz.Text = ""

        ' Raises updateBTN's Click event only after every field is reset, so its handlers see the
        ' cleared values. Moving this call earlier would let them read stale input.
        updateBTN.PerformClick()

    End Sub

#End Region

#Region "Colour System"

    ''' <summary>
    ''' Maps the chosen type text for slot 1 to a tag name in colour1type. The match is exact and
    ''' case-sensitive, and any other text leaves colour1type unchanged. "Carcol" maps to
    ''' carcol2frame and "RGBcol" maps to rgbcol2frame. Changing the type does not rebuild
    ''' colour1output; that happens only when cb_carcol1 is toggled.
    ''' </summary>
    Private Sub combo_coltyp1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles combo_coltyp1.SelectedIndexChanged
        If combo_coltyp1.Text = "Carcol" Then


            colour1type = carcol2frame

        ElseIf combo_coltyp1.Text = "Carcol4" Then

            colour1type = carcol4frame

        ElseIf combo_coltyp1.Text = "RGBcol" Then

            colour1type = rgbcol2frame

        ElseIf combo_coltyp1.Text = "RGBcol4" Then

            colour1type = rgbcol4frame

        End If


    End Sub

    ''' <summary>
    ''' Same mapping as for slot 1, written to colour2type.
    ''' </summary>
    Private Sub combo_coltyp2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles combo_coltyp2.SelectedIndexChanged

        If combo_coltyp2.Text = "Carcol" Then


            colour2type = carcol2frame

        ElseIf combo_coltyp2.Text = "Carcol4" Then

            colour2type = carcol4frame

        ElseIf combo_coltyp2.Text = "RGBcol" Then

            colour2type = rgbcol2frame

        ElseIf combo_coltyp2.Text = "RGBcol4" Then

            colour2type = rgbcol4frame

        End If

    End Sub

    ''' <summary>
    ''' Same mapping for slot 3, written to colour3type, which cb_carcol3_CheckedChanged reads.
    ''' </summary>
    Private Sub combo_coltyp3_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles combo_coltyp3.SelectedIndexChanged
        If combo_coltyp3.Text = "Carcol" Then


            colour3type = carcol2frame

        ElseIf combo_coltyp3.Text = "Carcol4" Then

            colour3type = carcol4frame

        ElseIf combo_coltyp3.Text = "RGBcol" Then

            colour3type = rgbcol2frame

        ElseIf combo_coltyp3.Text = "RGBcol4" Then

            colour3type = rgbcol4frame

        End If

    End Sub

    ''' <summary>
    ''' Same mapping for slot 4, written to colour4type.
    ''' </summary>
    Private Sub combo_coltyp4_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles combo_coltyp4.SelectedIndexChanged
        If combo_coltyp4.Text = "Carcol" Then


            colour4type = carcol2frame

        ElseIf combo_coltyp4.Text = "Carcol4" Then

            colour4type = carcol4frame

        ElseIf combo_coltyp4.Text = "RGBcol" Then

            colour4type = rgbcol2frame

        ElseIf combo_coltyp4.Text = "RGBcol4" Then

            colour4type = rgbcol4frame

        End If

    End Sub

    ''' <summary>
    ''' Same mapping for slot 5, written to colour5type.
    ''' </summary>
    Private Sub combo_coltyp5_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles combo_coltyp5.SelectedIndexChanged
        If combo_coltyp5.Text = "Carcol" Then


            colour5type = carcol2frame

        ElseIf combo_coltyp5.Text = "Carcol4" Then

            colour5type = carcol4frame

        ElseIf combo_coltyp5.Text = "RGBcol" Then

            colour5type = rgbcol2frame

        ElseIf combo_coltyp5.Text = "RGBcol4" Then

            colour5type = rgbcol4frame

        End If

    End Sub

    ''' <summary>
    ''' Same mapping for slot 6, written to colour6type.
    ''' </summary>
    Private Sub combo_coltyp6_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles combo_coltyp6.SelectedIndexChanged
        If combo_coltyp6.Text = "Carcol" Then


            colour6type = carcol2frame

        ElseIf combo_coltyp6.Text = "Carcol4" Then

            colour6type = carcol4frame

        ElseIf combo_coltyp6.Text = "RGBcol" Then

            colour6type = rgbcol2frame

        ElseIf combo_coltyp6.Text = "RGBcol4" Then

            colour6type = rgbcol4frame

        End If

    End Sub

    ''' <summary>
    ''' Same mapping for slot 7, written to colour7type, which cb_carcol7_CheckedChanged reads.
    ''' </summary>
    Private Sub combo_coltyp7_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles combo_coltyp7.SelectedIndexChanged
        If combo_coltyp7.Text = "Carcol" Then


            colour7type = carcol2frame

        ElseIf combo_coltyp7.Text = "Carcol4" Then

            colour7type = carcol4frame

        ElseIf combo_coltyp7.Text = "RGBcol" Then

            colour7type = rgbcol2frame

        ElseIf combo_coltyp7.Text = "RGBcol4" Then

            colour7type = rgbcol4frame

        End If
    End Sub

    ''' <summary>
    ''' Same mapping for slot 8, written to colour8type.
    ''' </summary>
    Private Sub combo_coltyp8_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles combo_coltyp8.SelectedIndexChanged
        If combo_coltyp8.Text = "Carcol" Then


            colour8type = carcol2frame

        ElseIf combo_coltyp8.Text = "Carcol4" Then

            colour8type = carcol4frame

        ElseIf combo_coltyp8.Text = "RGBcol" Then

            colour8type = rgbcol2frame

        ElseIf combo_coltyp8.Text = "RGBcol4" Then

            colour8type = rgbcol4frame

        End If
    End Sub

    ''' <summary>
    ''' Same mapping for slot 9, written to colour9type.
    ''' </summary>
    Private Sub combo_coltyp9_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles combo_coltyp9.SelectedIndexChanged
        If combo_coltyp9.Text = "Carcol" Then


            colour9type = carcol2frame

        ElseIf combo_coltyp9.Text = "Carcol4" Then

            colour9type = carcol4frame

        ElseIf combo_coltyp9.Text = "RGBcol" Then

            colour9type = rgbcol2frame

        ElseIf combo_coltyp9.Text = "RGBcol4" Then

            colour9type = rgbcol4frame

        End If
    End Sub

    ''' <summary>
    ''' Same mapping for slot 10, written to colour10type.
    ''' </summary>
    Private Sub combo_coltyp10_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles combo_coltyp10.SelectedIndexChanged
        If combo_coltyp10.Text = "Carcol" Then


            colour10type = carcol2frame

        ElseIf combo_coltyp10.Text = "Carcol4" Then

            colour10type = carcol4frame

        ElseIf combo_coltyp10.Text = "RGBcol" Then

            colour10type = rgbcol2frame

        ElseIf combo_coltyp10.Text = "RGBcol4" Then

            colour10type = rgbcol4frame

        End If
    End Sub

    ''' <summary>
    ''' Same mapping for slot 11, written to colour11type.
    ''' </summary>
    Private Sub combo_coltyp11_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles combo_coltyp11.SelectedIndexChanged
        If combo_coltyp11.Text = "Carcol" Then


            colour11type = carcol2frame

        ElseIf combo_coltyp11.Text = "Carcol4" Then

            colour11type = carcol4frame

        ElseIf combo_coltyp11.Text = "RGBcol" Then

            colour11type = rgbcol2frame

        ElseIf combo_coltyp11.Text = "RGBcol4" Then

            colour11type = rgbcol4frame

        End If
    End Sub

    ''' <summary>
    ''' Same mapping for slot 12, written to colour12type.
    ''' </summary>
    Private Sub combo_coltyp12_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles combo_coltyp12.SelectedIndexChanged
        If combo_coltyp12.Text = "Carcol" Then


            colour12type = carcol2frame

        ElseIf combo_coltyp12.Text = "Carcol4" Then

            colour12type = carcol4frame

        ElseIf combo_coltyp12.Text = "RGBcol" Then

            colour12type = rgbcol2frame

        ElseIf combo_coltyp12.Text = "RGBcol4" Then

            colour12type = rgbcol4frame

        End If
    End Sub

    ''' <summary>
    ''' Same mapping for slot 13, written to colour13type.
    ''' </summary>
    Private Sub combo_coltyp13_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles combo_coltyp13.SelectedIndexChanged
        If combo_coltyp13.Text = "Carcol" Then


            colour13type = carcol2frame

        ElseIf combo_coltyp13.Text = "Carcol4" Then

            colour13type = carcol4frame

        ElseIf combo_coltyp13.Text = "RGBcol" Then

            colour13type = rgbcol2frame

        ElseIf combo_coltyp13.Text = "RGBcol4" Then

            colour13type = rgbcol4frame

        End If
    End Sub

    ''' <summary>
    ''' Same mapping for slot 14, written to colour14type.
    ''' </summary>
    Private Sub combo_coltyp14_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles combo_coltyp14.SelectedIndexChanged
        If combo_coltyp14.Text = "Carcol" Then


            colour14type = carcol2frame

        ElseIf combo_coltyp14.Text = "Carcol4" Then

            colour14type = carcol4frame

        ElseIf combo_coltyp14.Text = "RGBcol" Then

            colour14type = rgbcol2frame

        ElseIf combo_coltyp14.Text = "RGBcol4" Then

            colour14type = rgbcol4frame

        End If
    End Sub

    ''' <summary>
    ''' Same mapping for slot 15, written to colour15type.
    ''' </summary>
    Private Sub combo_coltyp15_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles combo_coltyp15.SelectedIndexChanged
        If combo_coltyp15.Text = "Carcol" Then


            colour15type = carcol2frame

        ElseIf combo_coltyp15.Text = "Carcol4" Then

            colour15type = carcol4frame

        ElseIf combo_coltyp15.Text = "RGBcol" Then

            colour15type = rgbcol2frame

        ElseIf combo_coltyp15.Text = "RGBcol4" Then

            colour15type = rgbcol4frame

        End If
    End Sub

    ''' <summary>
    ''' Same mapping for slot 16, written to colour16type.
    ''' </summary>
    Private Sub combo_coltyp16_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles combo_coltyp16.SelectedIndexChanged
        If combo_coltyp16.Text = "Carcol" Then


            colour16type = carcol2frame

        ElseIf combo_coltyp16.Text = "Carcol4" Then

            colour16type = carcol4frame

        ElseIf combo_coltyp16.Text = "RGBcol" Then

            colour16type = rgbcol2frame

        ElseIf combo_coltyp16.Text = "RGBcol4" Then

            colour16type = rgbcol4frame

        End If
    End Sub

    ''' <summary>
    ''' Picks one of the sixteen type combos using Changed_colcombo as a zero-based index.
    ''' </summary>
    Sub coltypesetter()

        ' The order of this array sets the index meaning: 0 is combo_coltyp1 and 15 is
        ' combo_coltyp16. Any Changed_colcombo outside 0 to 15 throws an IndexOutOfRangeException
        ' at the lookup below.
        Dim comboctrls As ComboBox() = {combo_coltyp1, combo_coltyp2, combo_coltyp3, combo_coltyp4, combo_coltyp5, combo_coltyp6, combo_coltyp7, combo_coltyp8, combo_coltyp9, combo_coltyp10, combo_coltyp11, _
                           combo_coltyp12, combo_coltyp13, combo_coltyp14, combo_coltyp15, combo_coltyp16}

        ' The array holds the values colour1type to colour3type had at this moment. Assigning new
        ' values to those fields later does not change the array's elements.
        Dim coltypearrays() = {colour1type, colour2type, colour3type}

        If comboctrls(Changed_colcombo).Text = "Carcol" Then

        End If

    End Sub

    ''' <summary>
    ''' Builds slot 1's XML line from colour1type and Ecarcol1.Text as they stand at the moment of
    ''' the toggle. The leading empty string adds nothing.
    ''' </summary>
    Private Sub cb_carcol1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cb_carcol1.CheckedChanged

        If cb_carcol1.Checked = True Then

            ' The line is two tabs, the opening tag named by colour1type, the box text inserted
            ' unescaped, the closing tag, then a newline. For example, text 12 gives the tabs,
            ' then 12 wrapped in the two tags, then the line break. Later edits to the text or the
            ' type are picked up only when the box is toggled again.
            colour1output = "" + vbTab + vbTab + "<" + colour1type + ">" + Ecarcol1.Text + "</" + colour1type + ">" + vbNewLine

        Else

            ' An unchecked slot contributes an empty string, so it adds no line to the output.
            colour1output = ""

        End If



    End Sub

    ''' <summary>
    ''' Same line building as slot 1, from colour2type and Ecarcol2.Text into colour2output.
    ''' </summary>
    Private Sub cb_carcol2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cb_carcol2.CheckedChanged
        If cb_carcol2.Checked = True Then

            colour2output = "" + vbTab + vbTab + "<" + colour2type + ">" + Ecarcol2.Text + "</" + colour2type + ">" + vbNewLine

        Else

            colour2output = ""

        End If
    End Sub

    ''' <summary>
    ''' Same line building for slot 3, from colour3type and Ecarcol3.Text into colour3output.
    ''' </summary>
    Private Sub cb_carcol3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cb_carcol3.CheckedChanged
        If cb_carcol3.Checked = True Then

            colour3output = "" + vbTab + vbTab + "<" + colour3type + ">" + Ecarcol3.Text + "</" + colour3type + ">" + vbNewLine

        Else

            colour3output = ""

        End If
    End Sub

    ''' <summary>
    ''' Same line building for slot 4, from colour4type and Ecarcol4.Text into colour4output.
    ''' </summary>
    Private Sub cb_carcol4_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cb_carcol4.CheckedChanged
        If cb_carcol4.Checked = True Then

            colour4output = "" + vbTab + vbTab + "<" + colour4type + ">" + Ecarcol4.Text + "</" + colour4type + ">" + vbNewLine

        Else

            colour4output = ""

        End If
    End Sub

    ''' <summary>
    ''' Same line building for slot 5, from colour5type and Ecarcol5.Text into colour5output.
    ''' </summary>
    Private Sub cb_carcol5_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cb_carcol5.CheckedChanged
        If cb_carcol5.Checked = True Then

            colour5output = "" + vbTab + vbTab + "<" + colour5type + ">" + Ecarcol5.Text + "</" + colour5type + ">" + vbNewLine

        Else

            colour5output = ""

        End If
    End Sub

    ''' <summary>
    ''' Same line building for slot 6, from colour6type and Ecarcol6.Text into colour6output.
    ''' </summary>
    Private Sub cb_carcol6_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cb_carcol6.CheckedChanged
        If cb_carcol6.Checked = True Then

            colour6output = "" + vbTab + vbTab + "<" + colour6type + ">" + Ecarcol6.Text + "</" + colour6type + ">" + vbNewLine

        Else

            colour6output = ""

        End If
    End Sub

    ''' <summary>
    ''' Same line building for slot 7, from colour7type and Ecarcol7.Text into colour7output.
    ''' Unchecking the box clears colour7output to an empty string.
    ''' </summary>
    Private Sub cb_carcol7_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cb_carcol7.CheckedChanged
        If cb_carcol7.Checked = True Then

            colour7output = "" + vbTab + vbTab + "<" + colour7type + ">" + Ecarcol7.Text + "</" + colour7type + ">" + vbNewLine

        Else

            colour7output = ""

        End If
    End Sub

#End Region

End Class
