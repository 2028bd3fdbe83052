' Collects car-definition values from the form's controls into XML text fragments kept in form
' fields, for use elsewhere in the form. Each colour checkbox stores one element line for its
' slot. The specials handlers rebuild specials_output_xml from whichever light kind is checked,
' using emlighttype, emcolour and emposition as shared scratch state, and enable only the inputs
' that kind uses. Two buttons pick RGB colours through a single shared colour dialog. Two toggle
' buttons switch the colour area between sixteen single-value boxes with type combos and
' sixty-four per-slot colour boxes.
Partial Public Class windo_carXML
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Checking the box freezes slot 8's line from the current colour8type and Ecarcol8.Text. For
	''' example, type "colour" and text "3" give two tabs, then "&lt;colour&gt;3&lt;/colour&gt;" and
	''' a newline. Later edits to the text box are not picked up until the box is unchecked and
	''' checked again. Unchecking empties the field, so the slot adds nothing.
	''' </summary>
	Private Sub cb_carcol8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_carcol8.CheckedChanged
		If cb_carcol8.Checked Then
			colour8output = "		<" + colour8type + ">" + Ecarcol8.Text + "</" + colour8type + ">" + vbNewLine
		Else
			colour8output = ""
		End If
	End Sub

	''' <summary>
	''' Same pattern as slot 8, for slot 9's type, text box and output field.
	''' </summary>
	Private Sub cb_carcol9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_carcol9.CheckedChanged
		If cb_carcol9.Checked Then
			colour9output = "		<" + colour9type + ">" + Ecarcol9.Text + "</" + colour9type + ">" + vbNewLine
		Else
			colour9output = ""
		End If
	End Sub

	''' <summary>
	''' Same pattern as slot 8, for slot 10.
	''' </summary>
	Private Sub cb_carcol10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_carcol10.CheckedChanged
		If cb_carcol10.Checked Then
			colour10output = "		<" + colour10type + ">" + Ecarcol10.Text + "</" + colour10type + ">" + vbNewLine
		Else
			colour10output = ""
		End If
	End Sub

	''' <summary>
	''' Same pattern as slot 8, for slot 11.
	''' </summary>
	Private Sub cb_carcol11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_carcol11.CheckedChanged
		If cb_carcol11.Checked Then
			colour11output = "		<" + colour11type + ">" + Ecarcol11.Text + "</" + colour11type + ">" + vbNewLine
		Else
			colour11output = ""
		End If
	End Sub

	''' <summary>
	''' Same pattern as slot 8, for slot 12.
	''' </summary>
	Private Sub cb_carcol12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_carcol12.CheckedChanged
		If cb_carcol12.Checked Then
			colour12output = "		<" + colour12type + ">" + Ecarcol12.Text + "</" + colour12type + ">" + vbNewLine
		Else
			colour12output = ""
		End If
	End Sub

	''' <summary>
	''' Same pattern as slot 8, for slot 13.
	''' </summary>
	Private Sub cb_carcol13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_carcol13.CheckedChanged
		If cb_carcol13.Checked Then
			colour13output = "		<" + colour13type + ">" + Ecarcol13.Text + "</" + colour13type + ">" + vbNewLine
		Else
			colour13output = ""
		End If
	End Sub

	''' <summary>
	''' Same pattern as slot 8, for slot 14.
	''' </summary>
	Private Sub cb_carcol14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_carcol14.CheckedChanged
		If cb_carcol14.Checked Then
			colour14output = "		<" + colour14type + ">" + Ecarcol14.Text + "</" + colour14type + ">" + vbNewLine
		Else
			colour14output = ""
		End If
	End Sub

	''' <summary>
	''' Same pattern as slot 8, for slot 15.
	''' </summary>
	Private Sub cb_carcol15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_carcol15.CheckedChanged
		If cb_carcol15.Checked Then
			colour15output = "		<" + colour15type + ">" + Ecarcol15.Text + "</" + colour15type + ">" + vbNewLine
		Else
			colour15output = ""
		End If
	End Sub

	''' <summary>
	''' Same pattern as slot 8, for slot 16.
	''' </summary>
	Private Sub cb_carcol16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_carcol16.CheckedChanged
		If cb_carcol16.Checked Then
			colour16output = "		<" + colour16type + ">" + Ecarcol16.Text + "</" + colour16type + ">" + vbNewLine
		Else
			colour16output = ""
		End If
	End Sub

#Region "Specials Lights"

	''' <summary>
	''' Appends one specials block to specials_output_xml without clearing it first, so the caller
	''' must empty the field beforehand, as SpecialsOutput does. It reads emlighttype, emcolour and
	''' emposition, which the caller must set before calling. Those fragments already end in their
	''' own newlines.
	''' </summary>
	Private Sub SpecialsDataOutput()
		specials_output_xml += "	<specials>" + vbNewLine
		specials_output_xml += "		<" + emlighttype + ">" + vbNewLine
		specials_output_xml += "			<alwayson>" + EspecialAlwaysOn.Text + "</alwayson>" & vbNewLine
		specials_output_xml += emcolour
		specials_output_xml += emposition
		specials_output_xml += "		</" + emlighttype + ">" + vbNewLine
		specials_output_xml += "	</specials>" + vbNewLine + vbNewLine
	End Sub

	''' <summary>
	''' Builds both position variants first: a single x/y/z position, and a left/right pair. It then
	''' resets the shared fields and checks the four light-kind boxes in order. Only the first
	''' checked box counts. When none is checked, the output stays empty and the enabled state of
	''' the inputs is not changed.
	''' </summary>
	Private Sub SpecialsOutput()
		Dim emcolour1 As String = "			<colour>" + EspecialColour1.Text + "</colour>" + vbNewLine + vbNewLine
		Dim emposition1, emposition2 As String
		emposition1 = "			<position>" + vbNewLine
		emposition1 += "				<x>" + EspecialPx.Text + "</x>" + vbNewLine
		emposition1 += "				<y>" + EspecialPy.Text + "</y>" + vbNewLine
		emposition1 += "				<z>" + EspecialPz.Text + "</z>" + vbNewLine
		emposition1 += "			</position>" + vbNewLine + vbNewLine

		emposition2 = "			<posleft>" + vbNewLine
		emposition2 += "				<x>" + EspecialPLx.Text + "</x>" + vbNewLine
		emposition2 += "				<y>" + EspecialPLy.Text + "</y>" + vbNewLine
		emposition2 += "				<z>" + EspecialPLz.Text + "</z>" + vbNewLine
		emposition2 += "			</posleft>" + vbNewLine + vbNewLine
		emposition2 += "			<posright>" + vbNewLine
		emposition2 += "				<x>" + EspecialPRx.Text + "</x>" + vbNewLine
		emposition2 += "				<y>" + EspecialPRy.Text + "</y>" + vbNewLine
		emposition2 += "				<z>" + EspecialPRz.Text + "</z>" + vbNewLine
		emposition2 += "			</posright>" + vbNewLine + vbNewLine

		' Clearing here is what makes the append-only SpecialsDataOutput produce exactly one block
		' per rebuild.
		specials_output_xml = ""
		emcolour = ""
		emposition = ""

		' The first box means no special light. The element name is blanked, every input is
		' disabled, and no XML is written.
		If cb_emergnclite1.Checked = True Then
			emlighttype = ""
			SpecialsDiableAll()
		ElseIf cb_emergnclite2.Checked = True Then
			emlighttype = "taxilight"
			' The taxilight block uses the single colour and the single position.
			SpecialsDiable1()
			emcolour = emcolour1
			emposition = emposition1
			SpecialsDataOutput()
		ElseIf cb_emergnclite3.Checked = True Then
			emlighttype = "emlights"
			' emcolour was emptied above, so these two appends form the whole colour part:
			' colourone, then colourtwo and a blank line.
			emcolour += "			<colourone>" + EspecialColour1.Text + "</colourone>" + vbNewLine
			emcolour += "			<colourtwo>" + EspecialColour2.Text + "</colourtwo>" + vbNewLine + vbNewLine
			' Only this kind uses the posleft/posright pair and the second colour.
			emposition = emposition2
			SpecialsDiable2()
			SpecialsDataOutput()
		ElseIf cb_emergnclite4.Checked = True Then
			' Same layout as taxilight, with only the element name changed.
			emlighttype = "emlightsingle"
			emcolour = emcolour1
			emposition = emposition1
			SpecialsDiable1()
			SpecialsDataOutput()
		End If
	End Sub

	''' <summary>
	''' CheckedChanged fires on both check and uncheck. After the rebuild, this handler always
	''' disables every special input and empties specials_output_xml.
	''' </summary>
	Private Sub cb_emergnclite1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_emergnclite1.CheckedChanged
		SpecialsOutput()
		SpecialsDiableAll()
		specials_output_xml = ""
	End Sub

	''' <summary>
	''' This runs on check and on uncheck. SpecialsOutput sets the enabled state for whichever box
	''' is checked, and this call then applies the single-position layout.
	''' </summary>
	Private Sub cb_emergnclite2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_emergnclite2.CheckedChanged
		SpecialsOutput()
		SpecialsDiable1()
	End Sub

	''' <summary>
	''' Re-applies the two-colour, left/right layout after the rebuild, on check or uncheck.
	''' </summary>
	Private Sub cb_emergnclite3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_emergnclite3.CheckedChanged
		SpecialsOutput()
		SpecialsDiable2()
	End Sub

	''' <summary>
	''' Re-applies the single-position layout after the rebuild, on check or uncheck.
	''' </summary>
	Private Sub cb_emergnclite4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_emergnclite4.CheckedChanged
		SpecialsOutput()
		SpecialsDiable1()
	End Sub

	''' <summary>
	''' Besides disabling every input and both colour buttons, this also empties
	''' specials_output_xml. Any caller that runs it after SpecialsDataOutput discards that block.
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
	''' Layout for the kinds that use one colour and one x/y/z position. The second colour and the
	''' left/right coordinates are disabled.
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
	''' Layout for the two-colour kind. The single position boxes are disabled and the left/right
	''' coordinate boxes are enabled.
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
	''' The text holds "R,G,B", for example "255,0,0" for red. With fewer than three parts the
	''' dialog keeps whatever colour it last held, and that dialog is shared with the second button.
	''' Parts beyond the third are ignored, and so is text with a non-numeric part or a number
	''' outside 0 to 255.
	''' </summary>
	Private Sub Button_coplightcolour1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_coplight1.Click
		If EspecialColour1.Text <> "" Then
			Dim colpart As String() = EspecialColour1.Text.Split(CChar(","))
			' The bounds checks compare each string part with numbers through late-bound
			' conversion. IsNumeric runs first, so AndAlso never compares non-numeric text.
			If colpart.Length >= 3 AndAlso colpart.Take(3).All(Function(part) IsNumeric(part) AndAlso part >= 0 AndAlso part <= 255) Then
				' FromArgb with three arguments sets alpha to 255. "0,128,255" presets the dialog
				' to that opaque colour.
				coplight_coldialog.Color = Color.FromArgb(CInt(colpart(0)), CInt(colpart(1)), CInt(colpart(2)))
			End If
		End If

		' On Cancel, neither the swatch nor the text box changes.
		If (coplight_coldialog.ShowDialog() = DialogResult.OK) Then
			pol_colour1.BackColor = coplight_coldialog.Color
			' The text is written back as decimal "R,G,B" with alpha dropped. For example, a pick
			' of (10, 20, 30) becomes "10,20,30". The same text round-trips through the parse
			' above on the next click.
			EspecialColour1.Text = CStr(pol_colour1.BackColor.R) + "," + CStr(pol_colour1.BackColor.G) + "," + CStr(pol_colour1.BackColor.B)
		End If
	End Sub

	''' <summary>
	''' Mirrors the first colour button for the second colour and pol_colour2. Because it shares
	''' coplight_coldialog, invalid text here opens on the last colour picked by either button.
	''' </summary>
	Private Sub Button_coplightcolour2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_coplight2.Click
		If EspecialColour2.Text <> "" Then
			Dim colpart As String() = EspecialColour2.Text.Split(CChar(","))
			If colpart.Length >= 3 AndAlso colpart.Take(3).All(Function(part) IsNumeric(part) AndAlso part >= 0 AndAlso part <= 255) Then
				coplight_coldialog.Color = Color.FromArgb(CInt(colpart(0)), CInt(colpart(1)), CInt(colpart(2)))
			End If
		End If

		If (coplight_coldialog.ShowDialog() = DialogResult.OK) Then
			pol_colour2.BackColor = coplight_coldialog.Color
			EspecialColour2.Text = CStr(pol_colour2.BackColor.R) + "," + CStr(pol_colour2.BackColor.G) + "," + CStr(pol_colour2.BackColor.B)
		End If
	End Sub

#End Region

	''' <summary>
	''' Opens the form's default instance from My.Forms rather than creating a new one.
	''' </summary>
	Private Sub CarcolsV2HToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CarcolsV2HToolStripMenuItem.Click
		My.Forms.windo_carcols1.Show()
	End Sub

#Region "Custom Carcols Form & Button Swapper"

	''' <summary>
	''' Switches to single-value mode. It shows Ecarcol1 to Ecarcol16, enables their type combos and
	''' hides the sixty-four per-slot boxes, then swaps which toggle button is visible. Slot n's
	''' four boxes sit at indices 4(n-1) to 4n-1 of c.
	''' </summary>
	Private Sub btn_carcol_text0colour1toggle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_carcol_text0colour1toggle.Click
		btn_carcol_text0colour1toggle.Visible = False
		btn_carcol_text0colour0toggle.Visible = True
		Dim a() As System.Windows.Forms.TextBox = {Ecarcol1, Ecarcol2, Ecarcol3, Ecarcol4, Ecarcol5, Ecarcol6, Ecarcol7, Ecarcol8, Ecarcol9, Ecarcol10, Ecarcol11, Ecarcol12, Ecarcol13, Ecarcol14, Ecarcol15, Ecarcol16}
		Dim b() As System.Windows.Forms.ComboBox = {combo_coltyp1, combo_coltyp2, combo_coltyp3, combo_coltyp4, combo_coltyp5, combo_coltyp6, combo_coltyp7, combo_coltyp8, combo_coltyp9, combo_coltyp10, combo_coltyp11, combo_coltyp12, combo_coltyp13, combo_coltyp14, combo_coltyp15, combo_coltyp16}

		Dim c() As System.Windows.Forms.TextBox = {Carcol1Colour_1, Carcol1Colour_2, Carcol1Colour_3, Carcol1Colour_4, Carcol2Colour_1, Carcol2Colour_2, Carcol2Colour_3, Carcol2Colour_4, Carcol3Colour_1, Carcol3Colour_2, Carcol3Colour_3, Carcol3Colour_4, Carcol4Colour_1, Carcol4Colour_2, Carcol4Colour_3, Carcol4Colour_4, Carcol5Colour_1, Carcol5Colour_2, Carcol5Colour_3, Carcol5Colour_4, Carcol6Colour_1, Carcol6Colour_2, Carcol6Colour_3, Carcol6Colour_4, Carcol7Colour_1, Carcol7Colour_2, Carcol7Colour_3, Carcol7Colour_4, Carcol8Colour_1, Carcol8Colour_2, Carcol8Colour_3, Carcol8Colour_4, Carcol9Colour_1, Carcol9Colour_2, Carcol9Colour_3, Carcol9Colour_4, Carcol10Colour_1, Carcol10Colour_2, Carcol10Colour_3, Carcol10Colour_4, Carcol11Colour_1, Carcol11Colour_2, Carcol11Colour_3, Carcol11Colour_4, Carcol12Colour_1, Carcol12Colour_2, Carcol12Colour_3, Carcol12Colour_4, Carcol13Colour_1, Carcol13Colour_2, Carcol13Colour_3, Carcol13Colour_4, Carcol14Colour_1, Carcol14Colour_2, Carcol14Colour_3, Carcol14Colour_4, Carcol15Colour_1, Carcol15Colour_2, Carcol15Colour_3, Carcol15Colour_4, Carcol16Colour_1, Carcol16Colour_2, Carcol16Colour_3, Carcol16Colour_4} '64

		' The bounds 15 and 63 are fixed. Each array must keep exactly 16 and 64 entries, or the
		' loops will miss controls or go out of range.
		For i As Integer = 0 To 15
			a(i).Visible = True
			b(i).Enabled = True
		Next

		For i As Integer = 0 To 63
			c(i).Visible = False
		Next

		' Called after the visibility changes, so it sees the new mode.
		CarcolDisplaySwapper()

	End Sub

	''' <summary>
	''' The inverse of the other toggle. It hides the sixteen single-value boxes, disables their
	''' type combos, and shows all sixty-four per-slot colour boxes.
	''' </summary>
	Private Sub btn_carcol_text0colour0toggle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_carcol_text0colour0toggle.Click
		btn_carcol_text0colour0toggle.Visible = False
		btn_carcol_text0colour1toggle.Visible = True
		Dim a() As System.Windows.Forms.TextBox = {Ecarcol1, Ecarcol2, Ecarcol3, Ecarcol4, Ecarcol5, Ecarcol6, Ecarcol7, Ecarcol8, Ecarcol9, Ecarcol10, Ecarcol11, Ecarcol12, Ecarcol13, Ecarcol14, Ecarcol15, Ecarcol16}
		Dim b() As System.Windows.Forms.ComboBox = {combo_coltyp1, combo_coltyp2, combo_coltyp3, combo_coltyp4, combo_coltyp5, combo_coltyp6, combo_coltyp7, combo_coltyp8, combo_coltyp9, combo_coltyp10, combo_coltyp11, combo_coltyp12, combo_coltyp13, combo_coltyp14, combo_coltyp15, combo_coltyp16}

		Dim c() As System.Windows.Forms.TextBox = {Carcol1Colour_1, Carcol1Colour_2, Carcol1Colour_3, Carcol1Colour_4, Carcol2Colour_1, Carcol2Colour_2, Carcol2Colour_3, Carcol2Colour_4, Carcol3Colour_1, Carcol3Colour_2, Carcol3Colour_3, Carcol3Colour_4, Carcol4Colour_1, Carcol4Colour_2, Carcol4Colour_3, Carcol4Colour_4, Carcol5Colour_1, Carcol5Colour_2, Carcol5Colour_3, Carcol5Colour_4, Carcol6Colour_1, Carcol6Colour_2, Carcol6Colour_3, Carcol6Colour_4, Carcol7Colour_1, Carcol7Colour_2, Carcol7Colour_3, Carcol7Colour_4, Carcol8Colour_1, Carcol8Colour_2, Carcol8Colour_3, Carcol8Colour_4, Carcol9Colour_1, Carcol9Colour_2, Carcol9Colour_3, Carcol9Colour_4, Carcol10Colour_1, Carcol10Colour_2, Carcol10Colour_3, Carcol10Colour_4, Carcol11Colour_1, Carcol11Colour_2, Carcol11Colour_3, Carcol11Colour_4, Carcol12Colour_1, Carcol12Colour_2, Carcol12Colour_3, Carcol12Colour_4, Carcol13Colour_1, Carcol13Colour_2, Carcol13Colour_3, Carcol13Colour_4, Carcol14Colour_1, Carcol14Colour_2, Carcol14Colour_3, Carcol14Colour_4, Carcol15Colour_1, Carcol15Colour_2, Carcol15Colour_3, Carcol15Colour_4, Carcol16Colour_1, Carcol16Colour_2, Carcol16Colour_3, Carcol16Colour_4} '64

		' The same fixed bounds as the other toggle. Both arrays must hold 16 entries and c must
		' hold 64.
		For i As Integer = 0 To 15
			a(i).Visible = False
			b(i).Enabled = False
		Next

		For i As Integer = 0 To 63
			c(i).Visible = True
		Next

		' Runs once the per-slot boxes are visible, matching the order used by the other toggle.
		CarcolDisplaySwapper()

	End Sub

#End Region

End Class
