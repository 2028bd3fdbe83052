' Builds the vehicle definition XML for a car from the form's input boxes and shows it in
' xml_outputTXT. The update button first refreshes every optional fragment and pushes the flag
' values into the immunity, extra-flags and handling-flags windows, then joins fixed tags, box
' text and those fragments into one document. The optional fragments cover the passenger limit,
' wheel correction, gang, the sixteen colour slots and the specials. Each of the three checkbox
' handlers here keeps a field that holds either a finished element line or an empty string, and
' enables or disables the matching input, so an unchecked option leaves no element at all. Those
' fields are built from box text at the moment of the call, so they must be rebuilt before
' joining, which is why the button calls the handlers itself.
Partial Public Class windo_carXML
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Regenerates the whole output on each click. Every step that fills a fragment field or a
    ''' dependent window runs before the first write to xml_outputTXT, because the joining below
    ''' reads those fields as they stand. If a fragment step ran after the joining, the output would
    ''' show stale values from the last checkbox toggle.
    ''' </summary>
    Public Sub updateBTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updateBTN.Click
        Call CarcolDisplaySwapper()
        ' Calls the checkbox handlers directly rather than waiting for a CheckedChanged event. A
        ' checked box whose text was edited after it was ticked would otherwise still hold the old
        ' value in its fragment. The handlers shown here never read sender or e, so passing the
        ' button as sender is harmless.
        CBmaxpassen_CheckedChanged(sender, New System.EventArgs)
        CBwhlsclcorrec_CheckedChanged(sender, New System.EventArgs)
        CBgangid_CheckedChanged(sender, New System.EventArgs)
        ' The sixteen colour handlers are called in the same way and in slot order, before
        ' colour1output to colour16output are appended inside the colors element.
        cb_carcol1_CheckedChanged(sender, New System.EventArgs)
        cb_carcol2_CheckedChanged(sender, New System.EventArgs)
        cb_carcol3_CheckedChanged(sender, New System.EventArgs)
        cb_carcol4_CheckedChanged(sender, New System.EventArgs)
        cb_carcol5_CheckedChanged(sender, New System.EventArgs)
        cb_carcol6_CheckedChanged(sender, New System.EventArgs)
        cb_carcol7_CheckedChanged(sender, New System.EventArgs)
        cb_carcol8_CheckedChanged(sender, New System.EventArgs)
        cb_carcol9_CheckedChanged(sender, New System.EventArgs)
        cb_carcol10_CheckedChanged(sender, New System.EventArgs)
        cb_carcol11_CheckedChanged(sender, New System.EventArgs)
        cb_carcol12_CheckedChanged(sender, New System.EventArgs)
        cb_carcol13_CheckedChanged(sender, New System.EventArgs)
        cb_carcol14_CheckedChanged(sender, New System.EventArgs)
        cb_carcol15_CheckedChanged(sender, New System.EventArgs)
        cb_carcol16_CheckedChanged(sender, New System.EventArgs)

        ' Copies each flag number into the text box of its own window and runs that window's
        ' conversion method. This keeps those windows in step with the values that are written
        ' into the XML below.
        windo_immunity.windo_immun_calc_txtbx.Text = Eimmunity.Text
        windo_immunity.Convert_Num_To_Boxes()

        windo_extraflags.extraflags_txtbx.Text = Eextraflag.Text
        windo_extraflags.ConvertNumToBoxesEF()

        windo_handlingflags.txt_handflagenter.Text = Ehandlingflag.Text
        windo_handlingflags.HandlingFlagsTXT2CB()

        Dim specialC1, specialC2 As String
        specialC1 = EspecialColour1.Text
        specialC2 = EspecialColour2.Text
        ' "primary", "secondary" or an empty field leave the preview panel unchanged. Any other
        ' text sets the panel only when it is "r,g,b" with at least three comma-separated numbers
        ' from 0 to 255, such as "255,128,0"; fewer parts, non-numeric parts or out-of-range
        ' values leave the panel as it was. Parts after the third are ignored.
        If specialC1 = "primary" Or specialC1 = "secondary" Or specialC1 = "" Then
        Else
            Dim arrEC1 As String()
            arrEC1 = EspecialColour1.Text.Split(New [Char]() {","c})
            ' AndAlso short-circuits, so the range comparisons run only on parts that IsNumeric
            ' has accepted; the three strings are then converted implicitly when passed to
            ' Color.FromArgb. For example, "255,128,0,9" passes and paints the panel 255,128,0.
            If arrEC1.Length >= 3 AndAlso arrEC1.Take(3).All(Function(part) IsNumeric(part) AndAlso part >= 0 AndAlso part <= 255) Then pol_colour1.BackColor = Color.FromArgb(arrEC1(0), arrEC1(1), arrEC1(2))
        End If
        If specialC2 = "primary" Or specialC2 = "secondary" Or specialC2 = "" Then
        Else
            Dim arrEC2 As String()
            arrEC2 = EspecialColour2.Text.Split(New [Char]() {","c})
            If arrEC2.Length >= 3 AndAlso arrEC2.Take(3).All(Function(part) IsNumeric(part) AndAlso part >= 0 AndAlso part <= 255) Then pol_colour2.BackColor = Color.FromArgb(arrEC2(0), arrEC2(1), arrEC2(2))
        End If

        ' Must run before the concatenation reaches specials_output_xml near the end, since that
        ' field is only read, never built, in this method.
        SpecialsOutput()

        ' The plain assignment wipes the previous output. Every following line appends with +=, so
        ' this line must stay first.
        xml_outputTXT.Text = "<?xml version='1.0' encoding='ASCII'?>" & vbNewLine
        xml_outputTXT.Text += "<!-- Created with XML Builder dotNet by SampleAuthor -->" & vbNewLine
        xml_outputTXT.Text += "<vehicle>" & vbNewLine
        xml_outputTXT.Text += vbTab & "<basic>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & "<type>car</type>" & vbNewLine
        ' Only the name is escaped. The ampersand is replaced first; otherwise the "&lt;" and
        ' "&gt;" produced afterwards would become "&amp;lt;" and "&amp;gt;". For example, "A&B<C>"
        ' becomes "A&amp;B&lt;C&gt;".
        xml_outputTXT.Text += vbTab & vbTab & "<name>" & Evehiclename.Text.Replace("&", "&amp;").Replace("<", "&lt;").Replace(">", "&gt;") & "</name>" & vbNewLine
        ' ToLower runs before Replace, so the lowercase " (regular)" pattern matches whatever case
        ' the list uses. For example, "Standard (Regular)" becomes "standard".
        xml_outputTXT.Text += vbTab & vbTab & "<anims>" & combo_anims.Text.ToLower.Replace(" (regular)", "") & "</anims>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & "<comprules>" & Ecomprule.Text & "</comprules>" & vbNewLine
        ' Omaxpassen is either empty or a complete indented line with its own newline, so nothing
        ' else is added here.
        xml_outputTXT.Text += Omaxpassen
        xml_outputTXT.Text += vbTab & vbTab & "<extraflags>" & Eextraflag.Text & "</extraflags>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & "<wheelmodel>" & Ewheelmodel.Text & "</wheelmodel>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & "<wheelscale>" & Ewheelscale.Text & "</wheelscale>" & vbNewLine
        xml_outputTXT.Text += Owhlsclcorrec
        xml_outputTXT.Text += vbTab & vbTab & "<immunity>" & Eimmunity.Text & "</immunity>" & vbNewLine
        xml_outputTXT.Text += vbTab & "</basic>" & vbNewLine & vbNewLine

        xml_outputTXT.Text += vbTab & "<aidata>" & vbNewLine
        ' Lowercases the class and removes every space, so "Sports Car" is written as "sportscar".
        xml_outputTXT.Text += vbTab & vbTab & "<class>" & combo_classtype.Text.ToLower.Replace(" ", "") & "</class>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & "<freq>" & Eaifrequ.Text & "</freq>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & "<level>" & Eailevel.Text & "</level>" & vbNewLine

        ' Ogangid is empty when the gang checkbox is off, leaving aidata with only class, freq and
        ' level.
        xml_outputTXT.Text += Ogangid
        xml_outputTXT.Text += vbTab & "</aidata>" & vbNewLine & vbNewLine

        xml_outputTXT.Text += vbTab & "<colors>" & vbNewLine
        xml_outputTXT.Text += colour1output
        xml_outputTXT.Text += colour2output
        xml_outputTXT.Text += colour3output
        xml_outputTXT.Text += colour4output
        xml_outputTXT.Text += colour5output
        xml_outputTXT.Text += colour6output
        xml_outputTXT.Text += colour7output
        xml_outputTXT.Text += colour8output
        xml_outputTXT.Text += colour9output
        xml_outputTXT.Text += colour10output
        xml_outputTXT.Text += colour11output
        xml_outputTXT.Text += colour12output
        xml_outputTXT.Text += colour13output
        xml_outputTXT.Text += colour14output
        xml_outputTXT.Text += colour15output
        xml_outputTXT.Text += colour16output
        xml_outputTXT.Text += vbTab & "</colors>" & vbNewLine & vbNewLine

        xml_outputTXT.Text += vbTab & "<audio>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & "<enginefarsample>" & Enginfar.Text & "</enginefarsample>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & "<enginenearsample>" & Enginnear.Text & "</enginenearsample>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & "<hornsample>" & Ehornsample.Text & "</hornsample>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & "<hornfreq>" & Ehornfreq.Text & "</hornfreq>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & "<sirensample>" & Esirensample.Text & "</sirensample>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & "<sirenfreq>" & Esirenfreq.Text & "</sirenfreq>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & "<doorsounds>" & Edoorsound.Text & "</doorsounds>" & vbNewLine
        xml_outputTXT.Text += vbTab & "</audio>" & vbNewLine & vbNewLine

        xml_outputTXT.Text += vbTab & "<handling>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & "<mass>" & Emass.Text & "</mass>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & "<percentsubmerged>" & Esubmerg.Text & "</percentsubmerged>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & "<steeringlock>" & Esteerlock.Text & "</steeringlock>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & "<seatoffset>" & Eseatoffset.Text & "</seatoffset>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & "<damagemultiplier>" & Edamagemul.Text & "</damagemultiplier>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & "<value>" & Ecostvalue.Text & "</value>" & vbNewLine
        ' The extra vbNewLine leaves a blank line before the nested handling groups, matching the
        ' spacing used between the top-level sections.
        xml_outputTXT.Text += vbTab & vbTab & "<flags>" & Ehandlingflag.Text & "</flags>" & vbNewLine & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & "<dimensions>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & vbTab & "<x>" & EdimenX.Text & "</x>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & vbTab & "<y>" & EdimenY.Text & "</y>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & vbTab & "<z>" & EdimenZ.Text & "</z>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & "</dimensions>" & vbNewLine & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & "<centreofmass>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & vbTab & "<x>" & EcomassX.Text & "</x>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & vbTab & "<y>" & EcomassY.Text & "</y>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & vbTab & "<z>" & EcomassZ.Text & "</z>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & "</centreofmass>" & vbNewLine & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & "<traction>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & vbTab & "<multiplier>" & Etractmulti.Text & "</multiplier>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & vbTab & "<loss>" & Etractloss.Text & "</loss>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & vbTab & "<bias>" & Etractbias.Text & "</bias>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & "</traction>" & vbNewLine & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & "<transmission>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & vbTab & "<numofgears>" & Enumgears.Text & "</numofgears>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & vbTab & "<maxspeed>" & Emaxspeed.Text & "</maxspeed>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & vbTab & "<acceleration>" & Eacceleration.Text & "</acceleration>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & vbTab & "<drivetype>" & Etransmission.Text & "</drivetype>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & vbTab & "<enginetype>" & Engintype.Text & "</enginetype>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & "</transmission>" & vbNewLine & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & "<brakes>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & vbTab & "<deceleration>" & Edeceleration.Text & "</deceleration>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & vbTab & "<bias>" & Ebrakebias.Text & "</bias>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & vbTab & "<abs>" & EbrakeABS.Text & "</abs>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & "</brakes>" & vbNewLine & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & "<suspension>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & vbTab & "<forcelevel>" & Esuspforcelevl.Text & "</forcelevel>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & vbTab & "<dampening>" & Esuspdamp.Text & "</dampening>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & vbTab & "<upperlimit>" & Esuspupper.Text & "</upperlimit>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & vbTab & "<lowerlimit>" & Esusplower.Text & "</lowerlimit>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & vbTab & "<bias>" & Esuspbias.Text & "</bias>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & vbTab & "<antidive>" & Esuspantidive.Text & "</antidive>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & "</suspension>" & vbNewLine & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & "<lights>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & vbTab & "<front>" & Efrontlight.Text & "</front>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & vbTab & "<rear>" & Erearlight.Text & "</rear>" & vbNewLine
        xml_outputTXT.Text += vbTab & vbTab & "</lights>" & vbNewLine
        xml_outputTXT.Text += vbTab & "</handling>" & vbNewLine & vbNewLine

        ' Appended just before the closing root tag, so whatever SpecialsOutput produced becomes
        ' the last child of vehicle.
        xml_outputTXT.Text += specials_output_xml

        xml_outputTXT.Text += "</vehicle>" & vbNewLine & vbNewLine

        ' These comment lines follow the closing root element. XML allows comments after the root,
        ' so the document stays well-formed.
        xml_outputTXT.Text += "<!-- Generated Using XML Builder dotNet - Beta 1.0 -->" & vbNewLine
        xml_outputTXT.Text += "<!-- Support at http://sampleauthor.example -->" & vbNewLine
        xml_outputTXT.Text += "<!-- Resources at http://sampleauthor.example/blog/welcome/2012-12-23-4 -->" & vbNewLine

    End Sub
    ''' <summary>
    ''' Also runs on a real checkbox toggle. Checked builds the line from the current Emaxpassen
    ''' text and enables the box for editing; unchecked empties the fragment and greys out the box,
    ''' so the element is dropped from the XML.
    ''' </summary>
    Private Sub CBmaxpassen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBmaxpassen.CheckedChanged
        If CBmaxpassen.Checked = True Then
            Omaxpassen = vbTab & vbTab & "<maxpassengers>" & Emaxpassen.Text & "</maxpassengers>" & vbNewLine
            Emaxpassen.Enabled = True
        End If
        If CBmaxpassen.Checked = False Then
            Omaxpassen = ""
            Emaxpassen.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Follows the same pattern as the passenger handler. When checked, the fragment is placed
    ''' right after wheelscale in the basic section.
    ''' </summary>
    Private Sub CBwhlsclcorrec_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBwhlsclcorrec.CheckedChanged
        If CBwhlsclcorrec.Checked = True Then
            Owhlsclcorrec = vbTab & vbTab & "<wheelcorrection>" & Ewhlsclcorrec.Text & "</wheelcorrection>" & vbNewLine
            Ewhlsclcorrec.Enabled = True
        End If
        If CBwhlsclcorrec.Checked = False Then
            Owhlsclcorrec = ""
            Ewhlsclcorrec.Enabled = False
        End If
    End Sub
    Private Sub CBgangid_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBgangid.CheckedChanged
        If CBgangid.Checked = True Then
            ' SelectedIndex is -1 when nothing is chosen. CStr turns that into "-1", which the
            ' Replace removes, giving "<gang></gang>". Index 3 gives "<gang>3</gang>". A
            ' non-negative index never contains "-1", so other values pass through unchanged. The
            ' written value is the list position, not the item text.
            Ogangid = vbTab & vbTab & "<gang>" & CStr(combo_gangid.SelectedIndex).Replace("-1", "") & "</gang>" & vbNewLine
            combo_gangid.Enabled = True
        End If
        If CBgangid.Checked = False Then
            Ogangid = ""
            combo_gangid.Enabled = False
        End If
    End Sub
End Class
