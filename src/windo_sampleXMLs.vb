' Lists the sample vehicle XML files in the XmlSamples folder and copies the chosen one into the
' controls of windo_carXML. On load, each file is read and its name, type and marked comment are
' pulled out with regular expressions, giving one ListView2 row per file. The import menu item
' reads the selected row's file again and checks that its type is car. It then runs one pattern
' per element over a flattened copy of the text and writes each captured value into the matching
' control. The first column's bare file name is the only link between listing and import, and
' closing the form clears the list so the next load rebuilds it.
Imports System.IO
Imports System.Text.RegularExpressions

Public Class windo_sampleXMLs
    ''' <summary>
    ''' Imports the file named in the selected row. The steps are: confirm with the user, read the
    ''' file, build two flattened copies of the text, and reject files whose basic type is not car.
    ''' Each element is then pulled out by its own regex and written into a control on windo_carXML,
    ''' and windo_carXML's update handler runs last. Nothing on windo_carXML is touched until both
    ''' the confirmation and the type check have passed, so cancelling or rejecting leaves the
    ''' entered data as it was.
    ''' </summary>
    Private Sub LoadXMLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadXMLToolStripMenuItem.Click
        Dim dialogres As DialogResult
        ' The question is asked before the file is even opened, so answering No returns with no
        ' other side effect.
        dialogres = MessageBox.Show("Importing this file will overwrite any entered Data, Do you want to proceed?", "Import XML File?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If dialogres = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        Dim item As ListViewItem
        Dim filename As String = ""
        ' MultiSelect is off, so there is at most one selected item. With none selected, filename
        ' stays empty and the import stops here.
        For Each item In ListView2.SelectedItems
            filename = item.Text
        Next
        If filename = "" Then
            Exit Sub
        End If
        ' The relative path resolves against the current working directory, not the program's
        ' folder. The file name must match the first-column text that Load built from the file's
        ' name.
        Dim srdr As New StreamReader("XmlSamples\" & filename)
        Dim dataStr As String
        dataStr = srdr.ReadToEnd()
        srdr.Close()

        ' Tabs, CRLF pairs and every space are removed and the text is lowercased. This puts tags
        ' right next to each other and makes every tag and value comparison case-insensitive.
        ' Values lose their case and inner spaces too: a type written as "Car" compares equal to
        ' "car", and "Sports Car" would become "sportscar".
        Dim stripstr As String = dataStr.Replace(vbTab, "").Replace(vbCrLf, "").Replace(" ", "").ToLower
        ' Keeps case and inner spaces and only drops tabs and CRLF. It is used for the vehicle
        ' name alone, so "<name>My Car</name>" keeps "My Car" rather than the "mycar" that
        ' stripstr would give.
        Dim stripstro As String = dataStr.Replace(vbTab, "").Replace(vbCrLf, "")

        ' Group 4 is the text between <type> and </type> that lies inside <basic>. Because
        ' stripstr is lowercased, the comparison below is against the lowercase word.
        Dim Type_carregx As String = "(<basic>)(.*)(<type>)(.*)(</type>)(.*)(</basic>)"
        Dim matchesId As MatchCollection = Regex.Matches(stripstr, Type_carregx)
        ' Any match whose type is not "car" stops the import with a beep and a message. If the
        ' pattern finds no match at all, the loop body never runs and the import carries on.
        For Each mat As Match In matchesId
            If mat.Groups(4).Value = "car" Then
                Continue For
            Else
                Beep()
                MsgBox("Not a ""CAR"" Type XML", MsgBoxStyle.OkOnly)
                Exit Sub
            End If
        Next

        '<name> , <anims> ,<comprules> , </comprules>.<extraflags> , <maxpassengers> , <extraflags> ,
        '<wheelmodel> , <wheelscale> .<immunity> <wheelcorrection> <immunity>
        Dim Type_carregex As String = "(<type>)(.*)(</type>)"
        Dim Name_carregex As String = "(<name>)(.*)(</name>)"
        Dim animsr_carregex As String = "(<anims>)(.*)(</anims>)"
        Dim comprules_carregex As String = "(<comprules>)(.*)(</comprules>)"
        Dim comprules_rest_carregex As String = "(</comprules>)(.*)(<extraflags>)"
        Dim maxpassengers_rest_carregex As String = "(<maxpassengers>)(.*)(</maxpassengers>)"
        Dim extraflags_rest_carregex As String = "(<extraflags>)(.*)(</extraflags>)"
        Dim wheel_rest_carregex As String = "(<wheelmodel>)(.*)(</wheelmodel>)"
        Dim wheelscale_rest_carregex As String = "(<wheelscale>)(.*)(</wheelscale>)"
        Dim immunity_res_carregex As String = "(</wheelscale>)(.*)(<immunity>)"
        Dim wheelcorrec_rest_carregex As String = "(<wheelcorrection>)(.*)(</wheelcorrection>)"
        Dim immunity_rest_carregex As String = "(<immunity>)(.*)(</immunity>)"

        ' Every pattern runs against the lowercased, space-free text except the name pattern,
        ' which uses stripstro so the name keeps its original spelling.
        Dim matchesS_carregex As MatchCollection = Regex.Matches(stripstr, Type_carregex)
        Dim matchesId_carregex As MatchCollection = Regex.Matches(stripstro, Name_carregex)
        Dim matchesid2_carregex As MatchCollection = Regex.Matches(stripstr, animsr_carregex)
        Dim matchesid3_carregex As MatchCollection = Regex.Matches(stripstr, comprules_carregex)
        Dim matchesid4_carregex As MatchCollection = Regex.Matches(stripstr, comprules_rest_carregex)
        Dim matchesid6_carregex As MatchCollection = Regex.Matches(stripstr, maxpassengers_rest_carregex)
        Dim matchesid7_carregex As MatchCollection = Regex.Matches(stripstr, extraflags_rest_carregex)
        Dim matchesid8_carregex As MatchCollection = Regex.Matches(stripstr, wheel_rest_carregex)
        Dim matchesid9_carregex As MatchCollection = Regex.Matches(stripstr, wheelscale_rest_carregex)
        Dim matchidimmunity_carregex As MatchCollection = Regex.Matches(stripstr, immunity_res_carregex)
        Dim matchidw_carregex As MatchCollection = Regex.Matches(stripstr, wheelcorrec_rest_carregex)
        Dim matchidimm_carregex As MatchCollection = Regex.Matches(stripstr, immunity_rest_carregex)
        ' When a pattern matches several times, each loop overwrites the same control, so the last
        ' match's value is the one shown. HtmlDecode turns entities back into characters, for
        ' example "&amp;" into "&".
        For Each mat As Match In matchesId_carregex
            windo_carXML.Evehiclename.Text = System.Net.WebUtility.HtmlDecode(mat.Groups(2).Value)
        Next
        ' The anims value is mapped to a fixed combo position: null is 0, van is 1 and coach is 2.
        ' Any other value also falls back to 0.
        For Each mat As Match In matchesid2_carregex
            If mat.Groups(2).Value = "null" Then
                windo_carXML.combo_anims.SelectedIndex = 0
            ElseIf mat.Groups(2).Value = "van" Then
                windo_carXML.combo_anims.SelectedIndex = 1
            ElseIf mat.Groups(2).Value = "coach" Then
                windo_carXML.combo_anims.SelectedIndex = 2
            Else
                windo_carXML.combo_anims.SelectedIndex = 0
            End If
        Next
        For Each mat As Match In matchesid3_carregex
            windo_carXML.Ecomprule.Text = mat.Groups(2).Value
        Next
        ' If nothing lies between </comprules> and <extraflags>, the file has no maxpassengers
        ' element, so the option is switched off and its text cleared. This loop must run before
        ' the next one so that a real maxpassengers value, when present, wins.
        For Each mat As Match In matchesid4_carregex
            If mat.Groups(2).Value = "" Then
                windo_carXML.CBmaxpassen.Checked = False
                windo_carXML.Emaxpassen.Text = ""
            End If
        Next
        ' The checkbox follows whether the element has content. For example,
        ' "<maxpassengers>4</maxpassengers>" checks it and fills in 4, while an empty element
        ' unchecks it and leaves the text empty.
        For Each mat As Match In matchesid6_carregex
            If mat.Groups(2).Value = "" Then
                windo_carXML.CBmaxpassen.Checked = False
            Else
                windo_carXML.CBmaxpassen.Checked = True
            End If
            windo_carXML.Emaxpassen.Text = mat.Groups(2).Value
        Next
        For Each mat As Match In matchesid7_carregex
            windo_carXML.Eextraflag.Text = mat.Groups(2).Value
        Next
        For Each mat As Match In matchesid8_carregex
            windo_carXML.Ewheelmodel.Text = mat.Groups(2).Value
        Next
        For Each mat As Match In matchesid9_carregex
            windo_carXML.Ewheelscale.Text = mat.Groups(2).Value
        Next
        ' This works the same way as the maxpassengers check: if nothing lies between
        ' </wheelscale> and <immunity>, the wheel correction option is cleared. The loop after it
        ' sets the option again if the element exists.
        For Each mat As Match In matchidimmunity_carregex
            If mat.Groups(2).Value = "" Then
                windo_carXML.CBwhlsclcorrec.Checked = False
                windo_carXML.Ewhlsclcorrec.Text = ""
            End If
        Next
        For Each mat As Match In matchidw_carregex
            If mat.Groups(2).Value = "" Then
                windo_carXML.CBwhlsclcorrec.Checked = False
            Else
                windo_carXML.CBwhlsclcorrec.Checked = True
            End If
            windo_carXML.Ewhlsclcorrec.Text = mat.Groups(2).Value
        Next
        For Each mat As Match In matchidimm_carregex
            windo_carXML.Eimmunity.Text = mat.Groups(2).Value
        Next

        '<class> <freq> <level> </level> <gang>

        Dim class_carregx As String = "(<class>)(.*)(</class>)"
        Dim classr_carregx As String = "(<freq>)(.*)(</freq>)"
        Dim level_carregx As String = "(<level>)(.*)(</level>)"
        Dim level_rest_carregex As String = "(</level>)(.*)(</aidata>)"
        Dim gang_carregex As String = "(<gang>)(.*)(</gang>)"

        Dim matchesClass_carregx As MatchCollection = Regex.Matches(stripstr, class_carregx)
        Dim matchesId2_carregx As MatchCollection = Regex.Matches(stripstr, classr_carregx)
        Dim matchesId3_carregx As MatchCollection = Regex.Matches(stripstr, level_carregx)
        Dim matchesId4_carregx As MatchCollection = Regex.Matches(stripstr, level_rest_carregex)
        Dim matchesId5_carregx As MatchCollection = Regex.Matches(stripstr, gang_carregex)

        ' Class names map to fixed combo positions from ignore (0) through taxi (7). Any value not
        ' in the list is treated as ignore.
        For Each mat As Match In matchesClass_carregx
            If mat.Groups(2).Value = "ignore" Then
                windo_carXML.combo_classtype.SelectedIndex = 0
            ElseIf mat.Groups(2).Value = "normal" Then
                windo_carXML.combo_classtype.SelectedIndex = 1
            ElseIf mat.Groups(2).Value = "poorfamily" Then
                windo_carXML.combo_classtype.SelectedIndex = 2
            ElseIf mat.Groups(2).Value = "richfamily" Then
                windo_carXML.combo_classtype.SelectedIndex = 3
            ElseIf mat.Groups(2).Value = "executive" Then
                windo_carXML.combo_classtype.SelectedIndex = 4
            ElseIf mat.Groups(2).Value = "worker" Then
                windo_carXML.combo_classtype.SelectedIndex = 5
            ElseIf mat.Groups(2).Value = "big" Then
                windo_carXML.combo_classtype.SelectedIndex = 6
            ElseIf mat.Groups(2).Value = "taxi" Then
                windo_carXML.combo_classtype.SelectedIndex = 7
            Else
                windo_carXML.combo_classtype.SelectedIndex = 0
            End If
        Next
        For Each mat As Match In matchesId2_carregx
            windo_carXML.Eaifrequ.Text = mat.Groups(2).Value
        Next
        For Each mat As Match In matchesId3_carregx
            windo_carXML.Eailevel.Text = mat.Groups(2).Value
        Next
        ' An empty span after </level> means no gang element exists, so the gang option is
        ' unchecked and its combo set to no selection (-1). A gang element found by the next loop
        ' overrides this.
        For Each mat As Match In matchesId4_carregx
            If mat.Groups(2).Value = "" Then
                windo_carXML.CBgangid.Checked = False
                windo_carXML.combo_gangid.SelectedIndex = -1
            End If
        Next
        For Each mat As Match In matchesId5_carregx
            If mat.Groups(2).Value = "" Then
                windo_carXML.CBgangid.Checked = False
                windo_carXML.combo_gangid.SelectedIndex = -1
            Else
                windo_carXML.CBgangid.Checked = True
                ' The gang text is converted with CInt and used directly as the combo index. It
                ' must therefore be a whole number inside the combo's item range, or the
                ' assignment throws.
                windo_carXML.combo_gangid.SelectedIndex = CInt(mat.Groups(2).Value)
            End If

        Next
        '<colors> </colors>
        Dim color_carregex As String = "(<colors>)(.*)(</colors>)"
        Dim colors As String = ""
        Dim matchesId1s_carregex As MatchCollection = Regex.Matches(stripstr, color_carregex)
        For Each mat As Match In matchesId1s_carregex
            colors = mat.Groups(2).Value
        Next
        ' Putting a line break between every pair of adjacent tags matters because `.` in these
        ' patterns does not match a line feed. Each colour element then ends on its own line, and
        ' the per-element patterns below match once per element. For example,
        ' "<carcol>1,2</carcol><carcol>3,4</carcol>" yields the two matches "1,2" and "3,4".
        Dim colors2 As String = colors.Replace("><", ">" & vbCrLf & "<")

        '<carcol> <carcol4> <rgbcol> <rgbcol04>
        Dim Carcolors As Object() = New Object(16) {}
        Dim Coltypes As Object() = New Object(16) {}
        Dim CarcolCounter As Integer = 0
        ' Holds the raw values of up to 16 carcol matches in the order they appear in the file.
        Dim carcol As Object() = New Object(15) {}
        Dim indexK As Integer = 0
        Dim carcolX_regex As String = "(<carcol>)(.*)(</carcol>)"
        Dim matchIdcarcolX_regex As MatchCollection = Regex.Matches(colors2, carcolX_regex)
        ' The pattern requires ">" right after "carcol", so carcol4 elements do not match here,
        ' and they get their own pass below.
        For Each mat As Match In matchIdcarcolX_regex
            carcol(indexK) = mat.Groups(2).Value
            indexK = indexK + 1
        Next
        indexK = 0
        ' Copies the non-empty values into the shared slots. Slots the match loop never filled,
        ' and elements with empty content, are skipped. CarcolCounter stops adding at 16 in total
        ' across all four colour kinds.
        For indexK = 0 To 15
            If carcol(indexK) <> "" AndAlso CarcolCounter < 16 Then
                CarcolCounter += 1
                Carcolors(CarcolCounter) = carcol(indexK)
                Coltypes(CarcolCounter) = "Carcol"
            End If
        Next
        Dim carcol4 As Object() = New Object(15) {}
        indexK = 0
        Dim carcol4X_regex As String = "(<carcol4>)(.*)(</carcol4>)"
        Dim matchIdcarcol4X_regex As MatchCollection = Regex.Matches(colors2, carcol4X_regex)
        For Each mat As Match In matchIdcarcol4X_regex
            carcol4(indexK) = mat.Groups(2).Value
            indexK = indexK + 1
        Next
        indexK = 0
        For indexK = 0 To 15
            ' The counter carries on from the carcol pass, so carcol4 values take the slots after
            ' all carcol values. For example, with 3 carcol and 2 carcol4 values, the carcol4
            ' values land in slots 4 and 5.
            If carcol4(indexK) <> "" AndAlso CarcolCounter < 16 Then
                CarcolCounter += 1
                Carcolors(CarcolCounter) = carcol4(indexK)
                Coltypes(CarcolCounter) = "Carcol4"
            End If
        Next

        Dim rgbcol As Object() = New Object(15) {}
        indexK = 0
        Dim rgbcolX_regex As String = "(<rgbcol>)(.*)(</rgbcol>)"
        Dim matchIdrgbcolX_regex As MatchCollection = Regex.Matches(colors2, rgbcolX_regex)
        For Each mat As Match In matchIdrgbcolX_regex
            rgbcol(indexK) = mat.Groups(2).Value
            indexK = indexK + 1
        Next
        indexK = 0
        For indexK = 0 To 15
            ' RGB colours come third, so they only get slots if fewer than 16 carcol and carcol4
            ' values were found.
            If rgbcol(indexK) <> "" AndAlso CarcolCounter < 16 Then
                CarcolCounter += 1
                Carcolors(CarcolCounter) = rgbcol(indexK)
                Coltypes(CarcolCounter) = "RGBcol"
            End If
        Next

        Dim rgbcol4 As Object() = New Object(15) {}
        indexK = 0
        Dim rgbcol4X_regex As String = "(<rgbcol4>)(.*)(</rgbcol4>)"
        Dim matchIdrgbcol4X_regex As MatchCollection = Regex.Matches(colors2, rgbcol4X_regex)
        For Each mat As Match In matchIdrgbcol4X_regex
            rgbcol4(indexK) = mat.Groups(2).Value
            indexK = indexK + 1
        Next
        indexK = 0
        For indexK = 0 To 15
            ' rgbcol4 values fill whatever is left. Once the counter has reached 16, any further
            ' values are dropped without notice.
            If rgbcol4(indexK) <> "" AndAlso CarcolCounter < 16 Then
                CarcolCounter += 1
                Carcolors(CarcolCounter) = rgbcol4(indexK)
                Coltypes(CarcolCounter) = "RGBcol4"
            End If
        Next
        ' Slots past the last filled one are still Nothing, so every box is assigned on each
        ' import. This replaces whatever an earlier import or the user had left there.
        windo_carXML.Ecarcol1.Text = Carcolors(1)
        windo_carXML.Ecarcol2.Text = Carcolors(2)
        windo_carXML.Ecarcol3.Text = Carcolors(3)
        windo_carXML.Ecarcol4.Text = Carcolors(4)
        windo_carXML.Ecarcol5.Text = Carcolors(5)
        windo_carXML.Ecarcol6.Text = Carcolors(6)
        windo_carXML.Ecarcol7.Text = Carcolors(7)
        windo_carXML.Ecarcol8.Text = Carcolors(8)
        windo_carXML.Ecarcol9.Text = Carcolors(9)
        windo_carXML.Ecarcol10.Text = Carcolors(10)
        windo_carXML.Ecarcol11.Text = Carcolors(11)
        windo_carXML.Ecarcol12.Text = Carcolors(12)
        windo_carXML.Ecarcol13.Text = Carcolors(13)
        windo_carXML.Ecarcol14.Text = Carcolors(14)
        windo_carXML.Ecarcol15.Text = Carcolors(15)
        windo_carXML.Ecarcol16.Text = Carcolors(16)

        ' Each combo receives the kind name stored for the same slot, such as "Carcol" or
        ' "RGBcol4". It stays in step with the colour value shown in the box of the same number.
        windo_carXML.combo_coltyp1.Text = Coltypes(1)
        windo_carXML.combo_coltyp2.Text = Coltypes(2)
        windo_carXML.combo_coltyp3.Text = Coltypes(3)
        windo_carXML.combo_coltyp4.Text = Coltypes(4)
        windo_carXML.combo_coltyp5.Text = Coltypes(5)
        windo_carXML.combo_coltyp6.Text = Coltypes(6)
        windo_carXML.combo_coltyp7.Text = Coltypes(7)
        windo_carXML.combo_coltyp8.Text = Coltypes(8)
        windo_carXML.combo_coltyp9.Text = Coltypes(9)
        windo_carXML.combo_coltyp10.Text = Coltypes(10)
        windo_carXML.combo_coltyp11.Text = Coltypes(11)
        windo_carXML.combo_coltyp12.Text = Coltypes(12)
        windo_carXML.combo_coltyp13.Text = Coltypes(13)
        windo_carXML.combo_coltyp14.Text = Coltypes(14)
        windo_carXML.combo_coltyp15.Text = Coltypes(15)
        windo_carXML.combo_coltyp16.Text = Coltypes(16)

        'Check the numbers from CarcolCounter
        windo_carXML.cb_carcol1.Checked = False
        windo_carXML.cb_carcol2.Checked = False
        windo_carXML.cb_carcol3.Checked = False
        windo_carXML.cb_carcol4.Checked = False
        windo_carXML.cb_carcol5.Checked = False
        windo_carXML.cb_carcol6.Checked = False
        windo_carXML.cb_carcol7.Checked = False
        windo_carXML.cb_carcol8.Checked = False
        windo_carXML.cb_carcol9.Checked = False
        windo_carXML.cb_carcol10.Checked = False
        windo_carXML.cb_carcol11.Checked = False
        windo_carXML.cb_carcol12.Checked = False
        windo_carXML.cb_carcol13.Checked = False
        windo_carXML.cb_carcol14.Checked = False
        windo_carXML.cb_carcol15.Checked = False
        windo_carXML.cb_carcol16.Checked = False

        ' Exactly the first CarcolCounter boxes end up checked. For example, 3 carcol plus 2
        ' rgbcol values give a counter of 5, so boxes 1 to 5 are ticked and 6 to 16 stay clear.
        If CarcolCounter >= 1 Then
            windo_carXML.cb_carcol1.Checked = True
        End If
        If CarcolCounter >= 2 Then
            windo_carXML.cb_carcol2.Checked = True
        End If
        If CarcolCounter >= 3 Then
            windo_carXML.cb_carcol3.Checked = True
        End If
        If CarcolCounter >= 4 Then
            windo_carXML.cb_carcol4.Checked = True
        End If
        If CarcolCounter >= 5 Then
            windo_carXML.cb_carcol5.Checked = True
        End If
        If CarcolCounter >= 6 Then
            windo_carXML.cb_carcol6.Checked = True
        End If
        If CarcolCounter >= 7 Then
            windo_carXML.cb_carcol7.Checked = True
        End If
        If CarcolCounter >= 8 Then
            windo_carXML.cb_carcol8.Checked = True
        End If
        If CarcolCounter >= 9 Then
            windo_carXML.cb_carcol9.Checked = True
        End If
        If CarcolCounter >= 10 Then
            windo_carXML.cb_carcol10.Checked = True
        End If
        If CarcolCounter >= 11 Then
            windo_carXML.cb_carcol11.Checked = True
        End If
        If CarcolCounter >= 12 Then
            windo_carXML.cb_carcol12.Checked = True
        End If
        If CarcolCounter >= 13 Then
            windo_carXML.cb_carcol13.Checked = True
        End If
        If CarcolCounter >= 14 Then
            windo_carXML.cb_carcol14.Checked = True
        End If
        If CarcolCounter >= 15 Then
            windo_carXML.cb_carcol15.Checked = True
        End If
        If CarcolCounter >= 16 Then
            windo_carXML.cb_carcol16.Checked = True
        End If

        '<enginefarsample><enginenearsample>
        '<hornsample><hornfreq><sirensample><sirenfreq><doorsounds>
        Dim enginefarrsample_carregex As String = "(<enginefarsample>)(.*)(</enginefarsample>)"
        Dim enginenearrsample_carregex As String = "(<enginenearsample>)(.*)(</enginenearsample>)"
        Dim hornsample_carregex As String = "(<hornsample>)(.*)(</hornsample>)"
        Dim hornfreq_carregex As String = "(<hornfreq>)(.*)(</hornfreq>)"
        Dim sirensample_carregex As String = "(<sirensample>)(.*)(</sirensample>)"
        Dim sirenfreq_carregex As String = "(<sirenfreq>)(.*)(</sirenfreq>)"
        Dim doorsound_carregex As String = "(<doorsounds>)(.*)(</doorsounds>)"

        Dim enginfarx11 As MatchCollection = Regex.Matches(stripstr, enginefarrsample_carregex)
        Dim enginnearx11 As MatchCollection = Regex.Matches(stripstr, enginenearrsample_carregex)
        Dim hornx11 As MatchCollection = Regex.Matches(stripstr, hornsample_carregex)
        Dim hornfreqx11 As MatchCollection = Regex.Matches(stripstr, hornfreq_carregex)
        Dim sirensamplex11 As MatchCollection = Regex.Matches(stripstr, sirensample_carregex)
        Dim sirenfreqx11 As MatchCollection = Regex.Matches(stripstr, sirenfreq_carregex)
        Dim doorsoundx11 As MatchCollection = Regex.Matches(stripstr, doorsound_carregex)

        For Each mat As Match In enginfarx11
            windo_carXML.Enginfar.Text = mat.Groups(2).Value
        Next
        For Each mat As Match In enginnearx11
            windo_carXML.Enginnear.Text = mat.Groups(2).Value
        Next
        For Each mat As Match In hornx11
            windo_carXML.Ehornsample.Text = mat.Groups(2).Value
        Next
        For Each mat As Match In hornfreqx11
            windo_carXML.Ehornfreq.Text = mat.Groups(2).Value
        Next
        For Each mat As Match In sirensamplex11
            windo_carXML.Esirensample.Text = mat.Groups(2).Value
        Next
        For Each mat As Match In sirenfreqx11
            windo_carXML.Esirenfreq.Text = mat.Groups(2).Value
        Next
        For Each mat As Match In doorsoundx11
            windo_carXML.Edoorsound.Text = mat.Groups(2).Value
        Next

        '<mass> <percentsubmerged> <steeringlock> <seatoffset> <damagemultiplier>, <value>,
        '<flags> <front> <rear>
        Dim mass_carregex As String = "(<mass>)(.*)(</mass>)"
        Dim submerg_carregex As String = "(<percentsubmerged>)(.*)(</percentsubmerged>)"
        Dim steerlock_carregex As String = "(<steeringlock>)(.*)(</steeringlock>)"
        Dim seatoffset_carregex As String = "(<seatoffset>)(.*)(</seatoffset>)"
        Dim dmulti_carregex As String = "(<damagemultiplier>)(.*)(</damagemultiplier>)"
        Dim ctvalue_carregex As String = "(<value>)(.*)(</value>)"
        Dim handlflag_carregex As String = "(<flags>)(.*)(</flags>)"
        Dim frontlight_carregex As String = "(<front>)(.*)(</front>)"
        Dim rearlight_carregex As String = "(<rear>)(.*)(</rear>)"

        Dim mass_carx11 As MatchCollection = Regex.Matches(stripstr, mass_carregex)
        Dim submerg_carx11 As MatchCollection = Regex.Matches(stripstr, submerg_carregex)
        Dim steerlock_carx11 As MatchCollection = Regex.Matches(stripstr, steerlock_carregex)
        Dim seatoffset_carx11 As MatchCollection = Regex.Matches(stripstr, seatoffset_carregex)
        Dim dmulti_carx11 As MatchCollection = Regex.Matches(stripstr, dmulti_carregex)
        Dim ctvalue_carx11 As MatchCollection = Regex.Matches(stripstr, ctvalue_carregex)
        Dim handlflag_carx11 As MatchCollection = Regex.Matches(stripstr, handlflag_carregex)
        Dim fronlight_carx11 As MatchCollection = Regex.Matches(stripstr, frontlight_carregex)
        Dim rearlight_carx11 As MatchCollection = Regex.Matches(stripstr, rearlight_carregex)

        For Each mat As Match In mass_carx11
            windo_carXML.Emass.Text = mat.Groups(2).Value
        Next
        For Each mat As Match In submerg_carx11
            windo_carXML.Esubmerg.Text = mat.Groups(2).Value
        Next
        For Each mat As Match In steerlock_carx11
            windo_carXML.Esteerlock.Text = mat.Groups(2).Value
        Next
        For Each mat As Match In seatoffset_carx11
            windo_carXML.Eseatoffset.Text = mat.Groups(2).Value
        Next
        For Each mat As Match In dmulti_carx11
            windo_carXML.Edamagemul.Text = mat.Groups(2).Value
        Next
        For Each mat As Match In ctvalue_carx11
            windo_carXML.Ecostvalue.Text = mat.Groups(2).Value
        Next
        For Each mat As Match In handlflag_carx11
            windo_carXML.Ehandlingflag.Text = mat.Groups(2).Value
        Next
        For Each mat As Match In fronlight_carx11
            windo_carXML.Efrontlight.Text = mat.Groups(2).Value
        Next
        For Each mat As Match In rearlight_carx11
            windo_carXML.Erearlight.Text = mat.Groups(2).Value
        Next

        '<dimensions> <x> <y> <z> </dimensions>
        '<centreofmass> <x> <y> <z> </centreofmass> 
        Dim dimensions_carregex As String = "(<dimensions>.*<x>)(.*)(</x>.*<y>)(.*)(</y>.*<z>)(.*)(</z>.*</dimensions>)"
        Dim centermass_carregex As String = "(<centreofmass>.*<x>)(.*)(</x>.*<y>)(.*)(</y>.*<z>)(.*)(</z>.*</centreofmass>)"

        Dim dimensions_carx11 As MatchCollection = Regex.Matches(stripstr, dimensions_carregex)
        Dim centerfmass_carx11 As MatchCollection = Regex.Matches(stripstr, centermass_carregex)
        ' The centre of mass is read the same way, but its pattern is anchored on <centreofmass>,
        ' so its x, y and z tags are told apart from the dimension ones.
        For Each mat As Match In dimensions_carx11
            windo_carXML.EdimenX.Text = mat.Groups(2).Value
            windo_carXML.EdimenY.Text = mat.Groups(4).Value
            windo_carXML.EdimenZ.Text = mat.Groups(6).Value
        Next
        For Each mat As Match In centerfmass_carx11
            windo_carXML.EcomassX.Text = mat.Groups(2).Value
            windo_carXML.EcomassY.Text = mat.Groups(4).Value
            windo_carXML.EcomassZ.Text = mat.Groups(6).Value
        Next
        '<multiplier> <loss> <bias> </bias> <numofgears> <maxspeed> <acceleration> <drivetype>
        '<enginetype>
        Dim multipler_carregex As String = "(<multiplier>)(.*)(</multiplier>)"
        Dim tractloss_carregex As String = "(<loss>)(.*)(</loss>)"
        ' Traction, brakes and suspension each contain a <bias> element. Each bias pattern is
        ' anchored on its parent tags so it is aimed at the right one.
        Dim tractbias_carregex As String = "(<traction>.*<bias>)(.*)(</bias>.*</traction>)"
        Dim numofgears_carregex As String = "(<numofgears>)(.*)(</numofgears>)"
        Dim maxspeed_carregex As String = "(<maxspeed>)(.*)(</maxspeed>)"
        Dim acceleration_carregex As String = "(<acceleration>)(.*)(</acceleration>)"
        Dim drivetype_carregex As String = "(<drivetype>)(.*)(</drivetype>)"
        Dim enginetype_carregex As String = "(<enginetype>)(.*)(</enginetype>)"

        Dim mul_carx11 As MatchCollection = Regex.Matches(stripstr, multipler_carregex)
        Dim tlos_carx11 As MatchCollection = Regex.Matches(stripstr, tractloss_carregex)
        Dim tbias_carx11 As MatchCollection = Regex.Matches(stripstr, tractbias_carregex)
        Dim numofg_carx11 As MatchCollection = Regex.Matches(stripstr, numofgears_carregex)
        Dim maxs_carx11 As MatchCollection = Regex.Matches(stripstr, maxspeed_carregex)
        Dim acceleration_carx11 As MatchCollection = Regex.Matches(stripstr, acceleration_carregex)
        Dim dtyp_carx11 As MatchCollection = Regex.Matches(stripstr, drivetype_carregex)
        Dim enginetyp_carx11 As MatchCollection = Regex.Matches(stripstr, enginetype_carregex)

        For Each mat As Match In mul_carx11
            windo_carXML.Etractmulti.Text = mat.Groups(2).Value
        Next
        For Each mat As Match In tlos_carx11
            windo_carXML.Etractloss.Text = mat.Groups(2).Value
        Next
        For Each mat As Match In tbias_carx11
            windo_carXML.Etractbias.Text = mat.Groups(2).Value
        Next
        For Each mat As Match In numofg_carx11
            windo_carXML.Enumgears.Text = mat.Groups(2).Value
        Next
        For Each mat As Match In maxs_carx11
            windo_carXML.Emaxspeed.Text = mat.Groups(2).Value
        Next
        For Each mat As Match In acceleration_carx11
            windo_carXML.Eacceleration.Text = mat.Groups(2).Value
        Next
        ' The drivetype element goes into the transmission box, and enginetype goes into Engintype
        ' below.
        For Each mat As Match In dtyp_carx11
            windo_carXML.Etransmission.Text = mat.Groups(2).Value
        Next
        For Each mat As Match In enginetyp_carx11
            windo_carXML.Engintype.Text = mat.Groups(2).Value
        Next

        '<deceleration> <brakes><bias></bias></brakes> <abs> 
        '</forcelevel> <dampening> <upperlimit> <lowerlimit> <suspension><bias></bias></suspension>
        '<antidive>
        Dim decelerat_carregex As String = "(<deceleration>)(.*)(</deceleration>)"
        ' This is the bias belonging to the brakes. A bare <bias> pattern could pick up the
        ' traction or suspension bias instead.
        Dim bias_carregex As String = "(<brakes>.*<bias>)(.*)(</bias>.*</brakes>)"
        Dim abs_carregex As String = "(<abs>)(.*)(</abs>)"
        Dim forcellev_carregex As String = "(<forcelevel>)(.*)(</forcelevel>)"
        Dim dampen_carregex As String = "(<dampening>)(.*)(</dampening>)"
        Dim upperlimit_carregex As String = "(<upperlimit>)(.*)(</upperlimit>)"
        Dim lowerlimit_carregex As String = "(<lowerlimit>)(.*)(</lowerlimit>)"
        ' This is the bias belonging to the suspension, and it goes into the suspension bias box
        ' rather than the brake one.
        Dim sussbias_carregex As String = "(<suspension>.*<bias>)(.*)(</bias>.*</suspension>)"
        Dim antidive_carregex As String = "(<antidive>)(.*)(</antidive>)"

        Dim decele_carx11 As MatchCollection = Regex.Matches(stripstr, decelerat_carregex)
        Dim bias_carx11 As MatchCollection = Regex.Matches(stripstr, bias_carregex)
        Dim abs_carx11 As MatchCollection = Regex.Matches(stripstr, abs_carregex)
        Dim forcell_carx11 As MatchCollection = Regex.Matches(stripstr, forcellev_carregex)
        Dim dampen_carx11 As MatchCollection = Regex.Matches(stripstr, dampen_carregex)
        Dim upperlimit_carx11 As MatchCollection = Regex.Matches(stripstr, upperlimit_carregex)
        Dim lowerlimit_carx11 As MatchCollection = Regex.Matches(stripstr, lowerlimit_carregex)
        Dim sussbias_carx11 As MatchCollection = Regex.Matches(stripstr, sussbias_carregex)
        Dim antidive_carx11 As MatchCollection = Regex.Matches(stripstr, antidive_carregex)

        For Each mat As Match In decele_carx11
            windo_carXML.Edeceleration.Text = mat.Groups(2).Value
        Next
        For Each mat As Match In bias_carx11
            windo_carXML.Ebrakebias.Text = mat.Groups(2).Value
        Next
        For Each mat As Match In abs_carx11
            windo_carXML.EbrakeABS.Text = mat.Groups(2).Value
        Next
        For Each mat As Match In forcell_carx11
            windo_carXML.Esuspforcelevl.Text = mat.Groups(2).Value
        Next
        For Each mat As Match In dampen_carx11
            windo_carXML.Esuspdamp.Text = mat.Groups(2).Value
        Next
        For Each mat As Match In upperlimit_carx11
            windo_carXML.Esuspupper.Text = mat.Groups(2).Value
        Next
        For Each mat As Match In lowerlimit_carx11
            windo_carXML.Esusplower.Text = mat.Groups(2).Value
        Next
        For Each mat As Match In sussbias_carx11
            windo_carXML.Esuspbias.Text = mat.Groups(2).Value
        Next
        For Each mat As Match In antidive_carx11
            windo_carXML.Esuspantidive.Text = mat.Groups(2).Value
        Next

        '<specials> </specials>
        Dim specials_carregex As String = "(<specials>)(.*)(</specials>)"
        Dim spec As String = ""
        Dim typee As String = ""
        ' typee receives the whole content of the specials element. Which emergency-light layout
        ' to fill in is then decided by which keyword it contains.
        Dim matcheS3_carregex As MatchCollection = Regex.Matches(stripstr, specials_carregex)
        For Each mat As Match In matcheS3_carregex
            typee = mat.Groups(2).Value
        Next
        '<colour> <colourone> <colourtwo> <position> 
        '<x> <y> <z> </z> </y> </x> <posleft> <posright> <alwayson>
        Dim colour_carregex As String = "(<colour>)(.*)(</colour>)"
        Dim colorOne_carregex As String = "(<colourone>)(.*)(</colourone>)"
        Dim colorTwo_carregex As String = "(<colourtwo>)(.*)(</colourtwo>)"
        ' The tags are matched as separate groups, so x, y and z are groups 3, 6 and 9. This works
        ' only because flattening removed all whitespace between tags. For example,
        ' "<position><x>1</x><y>2</y><z>3</z></position>" gives 1, 2 and 3.
        Dim posaxis_carregex As String = "(<position>)(<x>)(.*)(</x>)(<y>)(.*)(</y>)(<z>)(.*)(</z>)(</position>)"
        Dim EmergPosL_carregex As String = "(<posleft>)(<x>)(.*)(</x>)(<y>)(.*)(</y>)(<z>)(.*)(</z>)(</posleft>)"
        Dim EmergPosR_carregex As String = "(<posright>)(<x>)(.*)(</x>)(<y>)(.*)(</y>)(<z>)(.*)(</z>)(</posright>)"
        Dim alwaysonr_carregex As String = "(<alwayson>)(.*)(</alwayson>)"

        Dim matchColourr_carregex As MatchCollection = Regex.Matches(stripstr, colour_carregex)
        Dim matcholcr_carregex As MatchCollection = Regex.Matches(stripstr, colorOne_carregex)
        Dim matchcolrr_carregex As MatchCollection = Regex.Matches(stripstr, colorTwo_carregex)
        Dim matchoaxisr_carregex As MatchCollection = Regex.Matches(stripstr, posaxis_carregex)
        Dim matchEPosL_carregex As MatchCollection = Regex.Matches(stripstr, EmergPosL_carregex)
        Dim matchEPosR_carregex As MatchCollection = Regex.Matches(stripstr, EmergPosR_carregex)
        Dim matchaonr_carregex As MatchCollection = Regex.Matches(stripstr, alwaysonr_carregex)

        ' The always-on value is copied whatever the special type is, even when no special light
        ' is found.
        For Each mat As Match In matchaonr_carregex
            windo_carXML.EspecialAlwaysOn.Text = mat.Groups(2).Value
        Next


        ' The checks must stay in this order because "emlightsingle" also contains "emlights".
        ' Testing for emlights first would send single-light files down the two-light branch.
        If typee.Contains("emlightsingle") Then
            windo_carXML.cb_emergnclite4.Checked = True
            For Each mat As Match In matchColourr_carregex
                windo_carXML.EspecialColour1.Text = mat.Groups(2).Value
            Next

            For Each mat As Match In matchoaxisr_carregex
                windo_carXML.EspecialPx.Text = mat.Groups(3).Value
                windo_carXML.EspecialPy.Text = mat.Groups(6).Value
                windo_carXML.EspecialPz.Text = mat.Groups(9).Value
            Next
        ElseIf typee.Contains("emlights") Then
            windo_carXML.cb_emergnclite3.Checked = True
            For Each mat As Match In matcholcr_carregex
                windo_carXML.EspecialColour1.Text = mat.Groups(2).Value
            Next
            For Each mat As Match In matchcolrr_carregex
                windo_carXML.EspecialColour2.Text = mat.Groups(2).Value
            Next
            For Each mat As Match In matchEPosL_carregex
                windo_carXML.EspecialPLx.Text = mat.Groups(3).Value
                windo_carXML.EspecialPLy.Text = mat.Groups(6).Value
                windo_carXML.EspecialPLz.Text = mat.Groups(9).Value
            Next
            For Each mat As Match In matchEPosR_carregex
                windo_carXML.EspecialPRx.Text = mat.Groups(3).Value
                windo_carXML.EspecialPRy.Text = mat.Groups(6).Value
                windo_carXML.EspecialPRz.Text = mat.Groups(9).Value
            Next
        ElseIf typee.Contains("taxilight") Then
            windo_carXML.cb_emergnclite2.Checked = True
            For Each mat As Match In matchColourr_carregex
                windo_carXML.EspecialColour1.Text = mat.Groups(2).Value
            Next

            For Each mat As Match In matchoaxisr_carregex
                windo_carXML.EspecialPx.Text = mat.Groups(3).Value
                windo_carXML.EspecialPy.Text = mat.Groups(6).Value
                windo_carXML.EspecialPz.Text = mat.Groups(9).Value
            Next
        Else
            windo_carXML.cb_emergnclite1.Checked = True
        End If
        ' windo_carXML's update handler runs only after every field has been written, passing
        ' Nothing for both arguments.
        windo_carXML.updateBTN_Click(Nothing, Nothing)
    End Sub


    ''' <summary>
    ''' ListView.Clear removes the columns as well as the items. The next Load, which adds the four
    ''' columns and every row again, therefore starts from an empty list.
    ''' </summary>
    Private Sub windo_sampleXMLs_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ListView2.Clear()
    End Sub

    ''' <summary>
    ''' Builds the sample list. There is one row per file, with columns for file name, vehicle name,
    ''' type and comment, and the first row is preselected.
    ''' </summary>
    Private Sub windo_sampleXMLs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ListView2.Columns.Add("XML File").Width = 90
        ListView2.Columns.Add("Vehicle Name").Width = 100
        ListView2.Columns.Add("Type").Width = 64
        ListView2.Columns.Add("Comment").Width = 234

        Dim sampleFiles As String()
        ' The relative folder is resolved against the current working directory, and every file in
        ' it is listed whatever its extension. Directory.GetFiles throws if the folder does not
        ' exist, so Load needs the XmlSamples folder to be present.
        sampleFiles = Directory.GetFiles("XmlSamples")
        Dim total As Integer = sampleFiles.Length

        Dim XmlFnames As String = ""
        For i As Integer = 0 To total - 1
            XmlFnames = XmlFnames & sampleFiles(i) & vbCrLf
        Next

        ' Holds the four cell texts for one row, in the same order as the columns added above. It
        ' is refilled on each pass of the loop.
        Dim filenames(3) As String
        Dim vname As String = ""
        Dim Sub_Index As Integer = -1
        Dim mystring As String
        mystring = ""
        For index As Integer = 0 To total - 1
            ' GetFiles returns paths starting with the folder, so only the bare file name is kept.
            ' The import rebuilds the path from this name.
            filenames(0) = Path.GetFileName(sampleFiles(index))
            Dim srdr As New StreamReader(sampleFiles(index))
            Dim dataStr As String
            dataStr = srdr.ReadToEnd()
            srdr.Close()
            ' Uses the same two flattened copies as the import. The lowercased copy serves the
            ' type match, and the case-preserving copy serves the name and the comment.
            Dim stripstr As String = dataStr.Replace(vbTab, "").Replace(vbCrLf, "").Replace(" ", "").ToLower
            Dim stripstro As String = dataStr.Replace(vbTab, "").Replace(vbCrLf, "")

            Dim itemname As String = "(<name>)(.*)(</name>)"
            Dim matchId As MatchCollection = Regex.Matches(stripstro, itemname)
            Dim vehicle As String = ""

            ' One pattern takes the type from inside <basic>, so the Type column shows it
            ' lowercased, such as "car", just as the import's check compares it.
            Dim type_idregx As String = "(<basic>.*<type>)(.*)(</type>.*</basic>)"
            Dim matchType As MatchCollection = Regex.Matches(stripstr, type_idregx)
            Dim vType As String = ""

            ' The comment is the free text between the two COMMENT markers, matched on the
            ' case-preserving copy. For example, "<!-- COMMENT --Fast car-- COMMENT -->" shows
            ' "Fast car".
            Dim comment_idregx As String = "(<!-- COMMENT --)(.*)(-- COMMENT -->)"
            Dim matchCom As MatchCollection = Regex.Matches(stripstro, comment_idregx)
            Dim vComment As String = ""

            ' Each field starts empty for every file, so a file missing an element gets a blank
            ' cell instead of the previous file's value. When several matches exist, the last one
            ' wins.
            For Each mat As Match In matchId
                vehicle = System.Net.WebUtility.HtmlDecode(mat.Groups(2).Value)
            Next
            For Each mat As Match In matchType
                vType = mat.Groups(2).Value
            Next
            For Each mat As Match In matchCom
                vComment = mat.Groups(2).Value
            Next

            filenames(1) = vehicle
            filenames(2) = vType
            filenames(3) = vComment

            Dim lvXfill As New ListViewItem(filenames)
            ListView2.Items.Add(lvXfill)
        Next
        ' Selecting the first row lets the import menu item work straight away, without the user
        ' clicking a row. An empty folder leaves nothing selected, and the import then stops at
        ' its empty-name check.
        If ListView2.Items.Count > 0 Then
            ListView2.Items(0).Selected = True
        End If
    End Sub

    Private Sub FolderDialogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
End Class
