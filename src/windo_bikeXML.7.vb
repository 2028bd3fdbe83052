' Resets the bike editor form to the values of a built-in empty bike template once the user
' confirms. The handler takes the template string from the project resources and flattens it by
' stripping tabs and CRLF pairs, and for most lookups also spaces and letter case. It then pulls
' each tag's text out with a regular expression and writes it into the matching text box, combo
' box or check box. A template whose type is not bike stops the handler before any control is
' written. Color entries are packed into one list and spread over sixteen rows of controls, the
' specials block selects one light mode, and XMLPrintOutFunction is called last, once every
' control holds its template value.
Imports System.Text.RegularExpressions

Partial Public Class windo_bikeXML
    Inherits System.Windows.Forms.Form

    Private Sub NewXMLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewXMLToolStripMenuItem.Click

        ' Confirmation comes first because every control below is overwritten; answering No leaves
        ' the form as it was.
        Dim response = MessageBox.Show("This will clear any entered Data, Do you want to proceed?", "Start New XML File?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' Only No is tested, so any other result takes the load branch; with a Yes/No box that
        ' means only Yes reaches it.
        If response = DialogResult.No Then

        Else
            ' The template is a string resource; if it yields Nothing, the whole load is skipped,
            ' including the final print-out call.
            Dim base = My.Resources.Empty_Bike
            If Not base Is Nothing Then

                Dim blank = base
                ' Lookup copy: tabs, CRLF pairs and every space are removed and the text is
                ' lowercased, so "<Type> Bike </Type>" on its own line becomes "<type>bike</type>"
                ' and no pattern needs whitespace handling. Values read from it therefore reach
                ' the form in lower case, with inner spaces gone.
                Dim blankL = blank.Replace(vbTab, "").Replace(vbCrLf, "").Replace(" ", "").ToLower
                ' Second copy keeps case and inner spaces; only the vehicle name is read from it,
                ' so a name such as "My Bike" is shown as written rather than as "mybike".
                Dim blankK = blank.Replace(vbTab, "").Replace(vbCrLf, "")

                ' Because CRLF pairs are stripped, . can match across what were line breaks, so
                ' this pattern runs from the first <basic> to the last </basic>, and group 4 is
                ' the text between <type> and </type>.
                Dim regexbasic As String = "(<basic>)(.*)(<type>)(.*)(</type>)(.*)(</basic>)"          'value 1=basic, value2=content, value 3=type, value4=core, value5=/type, value6 extras, value7=/basic
                ' Run on the lowercased, space-free copy, so the check ignores case and padding:
                ' "<Type> BIKE </Type>" also passes.
                Dim matches As MatchCollection = Regex.Matches(blankL, regexbasic)
                For Each matchh As Match In matches
                    ' Any match whose type is not exactly "bike" aborts before a single control is
                    ' written; if no <basic> block matches at all, the loop does nothing and the
                    ' load goes on.
                    If matchh.Groups(4).Value = "bike" Then
                    Else
                        ' The message is shown once and the handler returns, leaving every control
                        ' unchanged.
                        Beep()
                        MsgBox("Not a ""BIKE"" Type XML")
                        Exit Sub
                    End If
                Next

                ' Each lookup below puts a greedy .* between an opening and a closing tag. In the
                ' flattened text that runs from the first opening tag to the last closing tag, so
                ' each collection holds at most one match and each For Each loop runs zero times
                ' or once. A tag missing from the template leaves its control untouched.
                Dim regextype As String = "(<type>)(.*)(</type>)"
                Dim regextype2 As String = "(<name>)(.*)(</name>)"
                Dim regexanims As String = "(<anims>)(.*)(</anims>)"
                Dim regexcomprules As String = "(<comprules>)(.*)(</comprules>)"
                ' Captures the text between </comprules> and <extraflags>; its loop treats an
                ' empty gap as a missing <maxpassengers> element.
                Dim regexcomprules2 As String = "(</comprules>)(.*)(<extraflags>)"
                Dim regexmaxpassen As String = "(<maxpassengers>)(.*)(</maxpassengers>)"
                Dim regexextraflags As String = "(<extraflags>)(.*)(</extraflags>)"
                Dim regexwheelmodel As String = "(<wheelmodel>)(.*)(</wheelmodel>)"
                Dim regexwheelscale As String = "(<wheelscale>)(.*)(</wheelscale>)"
                Dim regexwheelscale2 As String = "(</wheelrotangle>)(.*)(<immunity>)"
                Dim regexwheelcorrection As String = "(<wheelcorrection>)(.*)(</wheelcorrection>)"
                Dim regexwheelrotangle As String = "(<wheelrotangle>)(.*)(</wheelrotangle>)"
                Dim regeximmunity As String = "(<immunity>)(.*)(</immunity>)"

                Dim matchestype As MatchCollection = Regex.Matches(blankL, regextype)
                ' Only lookup run on the case-preserving copy; every other one reads blankL.
                Dim matchestype2 As MatchCollection = Regex.Matches(blankK, regextype2)
                Dim matchesanims As MatchCollection = Regex.Matches(blankL, regexanims)
                Dim matchescomprules As MatchCollection = Regex.Matches(blankL, regexcomprules)
                Dim matchescomprules2 As MatchCollection = Regex.Matches(blankL, regexcomprules2)
                Dim matchesmaxpassen As MatchCollection = Regex.Matches(blankL, regexmaxpassen)
                Dim matchesextraflags As MatchCollection = Regex.Matches(blankL, regexextraflags)
                Dim matcheswheelmodel As MatchCollection = Regex.Matches(blankL, regexwheelmodel)
                Dim matcheswheelscale As MatchCollection = Regex.Matches(blankL, regexwheelscale)
                Dim matcheswheelscale2 As MatchCollection = Regex.Matches(blankL, regexwheelscale2)
                Dim matcheswheelcorrection As MatchCollection = Regex.Matches(blankL, regexwheelcorrection)
                Dim matcheswheelrotangle As MatchCollection = Regex.Matches(blankL, regexwheelrotangle)
                Dim matchesimmunity As MatchCollection = Regex.Matches(blankL, regeximmunity)


                ' Group 2 is the name with its original case and spaces kept.
                For Each matchh As Match In matchestype2   'type
                    Evehiclename.Text = matchh.Groups(2).Value
                Next

                For Each matchh As Match In matchesanims  'animgroup
                    ' List order must match the items in combo_anims, because the matching
                    ' position becomes SelectedIndex. The loop bound 3 must stay equal to the list
                    ' length minus one. A value not in the list falls back to index 0.
                    Dim mylist As String() = {"angel", "faggio", "pcj600", "sanchez"}
                    Dim matchyes As Integer = 0
                    For i As Integer = 0 To 3
                        If matchh.Groups(2).Value = mylist(i) Then
                            combo_anims.SelectedIndex = i
                            matchyes = 1
                        End If
                    Next
                    If matchyes = 0 Then
                        combo_anims.SelectedIndex = 0
                    End If
                Next
                For Each matchh As Match In matchescomprules  'comprules
                    Ecomprule.Text = matchh.Groups(2).Value
                Next

                ' Only the absent case is handled here: with no <maxpassengers> element, the
                ' lookup for that tag finds nothing, so this is where the option gets cleared.
                For Each matchh As Match In matchescomprules2  'comprules2
                    If matchh.Groups(2).Value = "" Then
                        CBmaxpassen.Checked = False
                        Emaxpassen.Text = ""
                    End If
                Next
                ' An element that exists but is empty, such as <maxpassengers></maxpassengers>,
                ' unticks the option; any content ticks it, and the text box receives the content
                ' either way.
                For Each matchh As Match In matchesmaxpassen  'maxpassengers
                    If matchh.Groups(2).Value = "" Then
                        CBmaxpassen.Checked = False
                    Else
                        CBmaxpassen.Checked = True
                    End If
                    Emaxpassen.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchesextraflags  'extraflags
                    Eextraflag.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matcheswheelmodel  'wheelmodel
                    Ewheelmodel.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matcheswheelscale  'wheelscale
                    Ewheelscale.Text = matchh.Groups(2).Value
                Next

                For Each matchh As Match In matcheswheelscale2  'wheelscale2
                    ' An empty gap between </wheelrotangle> and <immunity> means <wheelcorrection> is
                    ' absent, so the option is switched off and its text cleared. The next loop
                    ' handles the present case.
                    If matchh.Groups(2).Value = "" Then
                        CBwhlsclcorrec.Checked = False
                        Ewhlsclcorrec.Text = ""
                    End If
                Next
                ' Same rule as for max passengers: empty content unticks, any content ticks, and
                ' the text is copied in both cases.
                For Each matchh As Match In matcheswheelcorrection 'wheelcorrec
                    If matchh.Groups(2).Value = "" Then
                        CBwhlsclcorrec.Checked = False
                    Else
                        CBwhlsclcorrec.Checked = True
                    End If
                    Ewhlsclcorrec.Text = matchh.Groups(2).Value
                Next

                For Each matchh As Match In matcheswheelrotangle  'wheelrotatang
                    Ewheelrotatang.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchesimmunity  'immunity
                    Eimmunity.Text = matchh.Groups(2).Value
                Next
                ' The AI lookups use the same one-match patterns; class and gang go to combo boxes
                ' instead of text boxes.
                Dim regexaidata As String = "(<class>)(.*)(</class>)"     'aidata
                Dim regexaidata2 As String = "(<freq>)(.*)(</freq>)"
                Dim regexaidata3 As String = "(<level>)(.*)(</level>)"
                ' Text between </level> and </aidata>; an empty gap means no <gang> element
                ' follows the level, which clears the gang option.
                Dim regexaidata4 As String = "(</level>)(.*)(</aidata>)"
                Dim regexaidata5 As String = "(<gang>)(.*)(</gang>)"
                Dim matchesaiclass As MatchCollection = Regex.Matches(blankL, regexaidata)
                Dim matchesaifreq As MatchCollection = Regex.Matches(blankL, regexaidata2)
                Dim matchesailevel As MatchCollection = Regex.Matches(blankL, regexaidata3)
                Dim matchesailevel2 As MatchCollection = Regex.Matches(blankL, regexaidata4)
                Dim matchesaigang As MatchCollection = Regex.Matches(blankL, regexaidata5)

                For Each matchh As Match In matchesaiclass 'AIclass
                    ' List order must match the items in combo_classtype. The three entries go
                    ' with the loop bound 2. An unknown class falls back to index 0.
                    Dim mylist As String() = {"ignore", "motorbike", "moped"}
                    Dim matchyes As Integer = 0
                    For i As Integer = 0 To 2
                        If matchh.Groups(2).Value = mylist(i) Then
                            combo_classtype.SelectedIndex = i
                            matchyes = 1
                        End If
                    Next
                    If matchyes = 0 Then
                        combo_classtype.SelectedIndex = 0
                    End If
                Next
                For Each matchh As Match In matchesaifreq  'AIfreq
                    Eaifrequ.Text = matchh.Groups(2).Value
                Next

                For Each matchh As Match In matchesailevel 'AIlevel
                    Eailevel.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchesailevel2  'ailevel2
                    If matchh.Groups(2).Value = "" Then
                        CBgangid.Checked = False
                        ' SelectedIndex -1 leaves the gang combo box with no selection.
                        combo_gangid.SelectedIndex = -1
                    End If
                Next
                For Each matchh As Match In matchesaigang  'aigangid
                    If matchh.Groups(2).Value = "" Then
                        CBgangid.Checked = False
                        combo_gangid.SelectedIndex = -1
                    Else
                        CBgangid.Checked = True
                        ' The gang text is used directly as the list position, so "2" selects the
                        ' third item. CInt raises an exception for text that is not a number, and
                        ' the combo box rejects an index past its item count.
                        combo_gangid.SelectedIndex = CInt(matchh.Groups(2).Value)
                    End If
                Next

                ' Starts empty so that, without a <colors> block, every color lookup below finds
                ' nothing and all sixteen rows end up blank and unticked.
                Dim colorcontent As String = ""
                Dim regexcarcol As String = "(<colors>)(.*)(</colors>)"
                Dim matchescarcol As MatchCollection = Regex.Matches(blankL, regexcarcol)
                ' Only the text inside <colors> is searched for entries, so color tags anywhere
                ' else are ignored.
                For Each matchh As Match In matchescarcol
                    colorcontent = matchh.Groups(2).Value
                Next
                ' Putting a CRLF between adjacent tags gives each color entry its own line. Since
                ' . does not match the line feed, the greedy .* in the entry patterns then stops
                ' at that entry's own closing tag. For example,
                ' "<carcol>1,2</carcol><carcol>3,4</carcol>" yields two matches, 1,2 and 3,4,
                ' instead of one match spanning both.
                Dim colorcontent2 As String = colorcontent.Replace("><", ">" & vbCrLf & "<")

                ' Packed list shared by all four color kinds. Slot 0 is never written, because
                ' is_set is raised before each store, so the n-th collected entry sits at index n
                ' and its kind label sits at the same index in dimencontent2. is_set ends as the
                ' count of all non-empty entries.
                Dim dimencontent(16), dimencontent2(16) As Object
                Dim is_set As Integer = 0

                ' Raw carcol values in document order, one slot per form row, sixteen in all.
                Dim dimencontent4(15) As Object
                Dim y As Integer = 0

                ' The literal > right after carcol keeps <carcol4> entries out of this pattern;
                ' the same holds for rgbcol versus rgbcol4.
                Dim regexcarcol2 As String = "(<carcol>)(.*)(</carcol>)"       'different
                ' Searched in the split copy rather than blankL, so each entry is its own match.
                Dim matchescarcol2 As MatchCollection = Regex.Matches(colorcontent2, regexcarcol2)
                For Each matchh As Match In matchescarcol2
                    dimencontent4(y) = matchh.Groups(2).Value
                    y = y + 1
                Next
                y = 0

                y = 0
                For y = 0 To 15
                    ' Slots never filled hold Nothing, which VB compares equal to an empty string,
                    ' so both unused slots and empty tags are skipped and take no row.
                    If dimencontent4(y) <> "" Then
                        is_set = is_set + 1
                        dimencontent(is_set) = dimencontent4(y)
                        dimencontent2(is_set) = "Carcol"
                    End If
                Next

                Dim dimencontent3(15) As Object
                y = 0

                ' Entries are appended by kind, not by document order: all carcol values first,
                ' then carcol4, then rgbcol, then rgbcol4.
                Dim regexcarcol4 As String = "(<carcol4>)(.*)(</carcol4>)"       'different
                Dim matchescarcol4 As MatchCollection = Regex.Matches(colorcontent2, regexcarcol4)
                For Each matchh As Match In matchescarcol4
                    dimencontent3(y) = matchh.Groups(2).Value
                    y = y + 1
                Next
                y = 0

                y = 0
                ' is_set carries on from the carcol pass, so carcol4 rows start right after the
                ' last carcol row.
                For y = 0 To 15
                    If dimencontent3(y) <> "" Then
                        is_set = is_set + 1
                        dimencontent(is_set) = dimencontent3(y)
                        dimencontent2(is_set) = "Carcol4"
                    End If
                Next

                Dim dimencontent6(15) As Object
                y = 0

                Dim regexcarcol6 As String = "(<rgbcol>)(.*)(</rgbcol>)"       'different
                Dim matchescarcol6 As MatchCollection = Regex.Matches(colorcontent2, regexcarcol6)
                For Each matchh As Match In matchescarcol6
                    dimencontent6(y) = matchh.Groups(2).Value
                    y = y + 1
                Next
                y = 0

                y = 0
                For y = 0 To 15
                    If dimencontent6(y) <> "" Then
                        is_set = is_set + 1
                        dimencontent(is_set) = dimencontent6(y)
                        dimencontent2(is_set) = "RGBcol"
                    End If
                Next


                Dim dimencontent5(15) As Object
                y = 0

                Dim regexcarcol5 As String = "(<rgbcol4>)(.*)(</rgbcol4>)"       'different
                Dim matchescarcol5 As MatchCollection = Regex.Matches(colorcontent2, regexcarcol5)
                For Each matchh As Match In matchescarcol5
                    dimencontent5(y) = matchh.Groups(2).Value
                    y = y + 1
                Next
                y = 0

                y = 0
                For y = 0 To 15
                    If dimencontent5(y) <> "" Then
                        is_set = is_set + 1
                        dimencontent(is_set) = dimencontent5(y)
                        dimencontent2(is_set) = "RGBcol4"
                    End If
                Next

                ' Row controls in display order, so the fill loop can reach one row's text box,
                ' type combo box and check box through the same index.
                Dim dimencontent7(15) As TextBox
                dimencontent7(0) = Ecarcol1
                dimencontent7(1) = Ecarcol2
                dimencontent7(2) = Ecarcol3
                dimencontent7(3) = Ecarcol4
                dimencontent7(4) = Ecarcol5
                dimencontent7(5) = Ecarcol6
                dimencontent7(6) = Ecarcol7
                dimencontent7(7) = Ecarcol8
                dimencontent7(8) = Ecarcol9
                dimencontent7(9) = Ecarcol10
                dimencontent7(10) = Ecarcol11
                dimencontent7(11) = Ecarcol12
                dimencontent7(12) = Ecarcol13
                dimencontent7(13) = Ecarcol14
                dimencontent7(14) = Ecarcol15
                dimencontent7(15) = Ecarcol16


                ' Type combo box for each row; its Text receives the kind label stored with the
                ' entry.
                Dim dimencontent8(15) As ComboBox
                dimencontent8(0) = combo_coltyp1
                dimencontent8(1) = combo_coltyp2
                dimencontent8(2) = combo_coltyp3
                dimencontent8(3) = combo_coltyp4
                dimencontent8(4) = combo_coltyp5
                dimencontent8(5) = combo_coltyp6
                dimencontent8(6) = combo_coltyp7
                dimencontent8(7) = combo_coltyp8
                dimencontent8(8) = combo_coltyp9
                dimencontent8(9) = combo_coltyp10
                dimencontent8(10) = combo_coltyp11
                dimencontent8(11) = combo_coltyp12
                dimencontent8(12) = combo_coltyp13
                dimencontent8(13) = combo_coltyp14
                dimencontent8(14) = combo_coltyp15
                dimencontent8(15) = combo_coltyp16


                ' Check box for each row, ticked only when the row holds an entry.
                Dim dimencontent9(15) As CheckBox
                dimencontent9(0) = cb_carcol1
                dimencontent9(1) = cb_carcol2
                dimencontent9(2) = cb_carcol3
                dimencontent9(3) = cb_carcol4
                dimencontent9(4) = cb_carcol5
                dimencontent9(5) = cb_carcol6
                dimencontent9(6) = cb_carcol7
                dimencontent9(7) = cb_carcol8
                dimencontent9(8) = cb_carcol9
                dimencontent9(9) = cb_carcol10
                dimencontent9(10) = cb_carcol11
                dimencontent9(11) = cb_carcol12
                dimencontent9(12) = cb_carcol13
                dimencontent9(13) = cb_carcol14
                dimencontent9(14) = cb_carcol15
                dimencontent9(15) = cb_carcol16


                Dim carcolcount As Integer = 0
                ' Every one of the sixteen rows is rewritten, so rows left from earlier data are
                ' cleared as well.
                For carcolcount = 0 To 15
                    ' Row n takes packed entry n+1; past the last entry the slots hold Nothing,
                    ' which leaves the row's text and type empty.
                    dimencontent7(carcolcount).Text = CStr(dimencontent(carcolcount + 1))
                    dimencontent8(carcolcount).Text = CStr(dimencontent2(carcolcount + 1))
                    dimencontent9(carcolcount).Checked = False
                    ' Rows below is_set are ticked and the rest unticked. Example: two carcol
                    ' entries and one rgbcol give is_set 3, so rows 0 and 1 read Carcol, row 2
                    ' reads RGBcol, rows 0 to 2 are ticked, and rows 3 to 15 are emptied and
                    ' unticked.
                    If is_set >= carcolcount + 1 Then
                        dimencontent9(carcolcount).Checked = True
                    End If
                Next


                ' Sound, handling, traction, brake, suspension and lean values are plain
                ' single-tag lookups copied straight into text boxes, in lower case with spaces
                ' removed.
                Dim regexenginfar As String = "(<enginefarsample>)(.*)(</enginefarsample>)"  'sound
                Dim regexenginnear As String = "(<enginenearsample>)(.*)(</enginenearsample>)"
                Dim regexhornsample As String = "(<hornsample>)(.*)(</hornsample>)"
                Dim regexhornfreq As String = "(<hornfreq>)(.*)(</hornfreq>)"
                Dim regexsirensample As String = "(<sirensample>)(.*)(</sirensample>)"
                Dim regexsirenfreq As String = "(<sirenfreq>)(.*)(</sirenfreq>)"
                Dim regexdoorsounds As String = "(<doorsounds>)(.*)(</doorsounds>)"

                Dim matchesenginfar As MatchCollection = Regex.Matches(blankL, regexenginfar)
                Dim matchesenginnear As MatchCollection = Regex.Matches(blankL, regexenginnear)
                Dim matcheshornsample As MatchCollection = Regex.Matches(blankL, regexhornsample)
                Dim matcheshornfreq As MatchCollection = Regex.Matches(blankL, regexhornfreq)
                Dim matchessirensample As MatchCollection = Regex.Matches(blankL, regexsirensample)
                Dim matchessirenfreq As MatchCollection = Regex.Matches(blankL, regexsirenfreq)
                Dim matchesdoorsounds As MatchCollection = Regex.Matches(blankL, regexdoorsounds)


                For Each matchh As Match In matchesenginfar
                    Enginfar.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchesenginnear
                    Enginnear.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matcheshornsample
                    Ehornsample.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matcheshornfreq
                    Ehornfreq.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchessirensample
                    Esirensample.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchessirenfreq
                    Esirenfreq.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchesdoorsounds
                    Edoorsound.Text = matchh.Groups(2).Value
                Next


                Dim regexmass As String = "(<mass>)(.*)(</mass>)"  'handlingram
                Dim regexpercentsubmerged As String = "(<percentsubmerged>)(.*)(</percentsubmerged>)"
                Dim regexsteeringlock As String = "(<steeringlock>)(.*)(</steeringlock>)"
                Dim regexseatoffset As String = "(<seatoffset>)(.*)(</seatoffset>)"
                Dim regexdamagemultiplier As String = "(<damagemultiplier>)(.*)(</damagemultiplier>)"
                Dim regexvalue As String = "(<value>)(.*)(</value>)"
                Dim regexflags As String = "(<flags>)(.*)(</flags>)"
                Dim regexfront As String = "(<front>)(.*)(</front>)"
                Dim regexrear As String = "(<rear>)(.*)(</rear>)"

                Dim matchesmass As MatchCollection = Regex.Matches(blankL, regexmass)
                Dim matchespercentsubmerged As MatchCollection = Regex.Matches(blankL, regexpercentsubmerged)
                Dim matchessteeringlock As MatchCollection = Regex.Matches(blankL, regexsteeringlock)
                Dim matchesseatoffset As MatchCollection = Regex.Matches(blankL, regexseatoffset)
                Dim matchesdamagemultiplier As MatchCollection = Regex.Matches(blankL, regexdamagemultiplier)
                Dim matchesvalue As MatchCollection = Regex.Matches(blankL, regexvalue)
                Dim matchesflags As MatchCollection = Regex.Matches(blankL, regexflags)
                Dim matchesfront As MatchCollection = Regex.Matches(blankL, regexfront)
                Dim matchesrear As MatchCollection = Regex.Matches(blankL, regexrear)

                ' Each value is copied as found; nothing is parsed or range-checked here.
                For Each matchh As Match In matchesmass
                    Emass.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchespercentsubmerged
                    Esubmerg.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchessteeringlock
                    Esteerlock.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchesseatoffset
                    Eseatoffset.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchesdamagemultiplier
                    Edamagemul.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchesvalue
                    Ecostvalue.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchesflags
                    Ehandlingflag.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchesfront
                    Efrontlight.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchesrear
                    Erearlight.Text = matchh.Groups(2).Value
                Next

                ' <x>, <y> and <z> also appear in centre of mass and in the special light
                ' positions, so this pattern anchors on <dimensions> and </dimensions>. Groups 2,
                ' 4 and 6 carry x, y and z, and the .* gaps allow other text between the tags.
                Dim regexdimensions As String = "(<dimensions>.*<x>)(.*)(</x>.*<y>)(.*)(</y>.*<z>)(.*)(</z>.*</dimensions>)"  'dimensionvector
                Dim matchesdimensions As MatchCollection = Regex.Matches(blankL, regexdimensions)
                For Each matchh As Match In matchesdimensions
                    EdimenX.Text = matchh.Groups(2).Value
                    EdimenY.Text = matchh.Groups(4).Value
                    EdimenZ.Text = matchh.Groups(6).Value
                Next

                ' Same shape as the dimensions pattern, anchored on <centreofmass> instead.
                Dim regexcentreofmass As String = "(<centreofmass>.*<x>)(.*)(</x>.*<y>)(.*)(</y>.*<z>)(.*)(</z>.*</centreofmass>)"  'centerofmass
                Dim matchescentreofmass As MatchCollection = Regex.Matches(blankL, regexcentreofmass)
                For Each matchh As Match In matchescentreofmass
                    EcomassX.Text = matchh.Groups(2).Value
                    EcomassY.Text = matchh.Groups(4).Value
                    EcomassZ.Text = matchh.Groups(6).Value
                Next


                Dim regextractmulti As String = "(<multiplier>)(.*)(</multiplier>)"      'handling_tract
                Dim regextractloss As String = "(<loss>)(.*)(</loss>)"
                ' <bias> occurs under traction, brakes and suspension, so each bias lookup names
                ' its enclosing element on both sides to pick the right one.
                Dim regextractbias As String = "(<traction>.*<bias>)(.*)(</bias>.*</traction>)"
                Dim regexnumgears As String = "(<numofgears>)(.*)(</numofgears>)"
                Dim regexmaxspeed As String = "(<maxspeed>)(.*)(</maxspeed>)"
                Dim regexacceleration As String = "(<acceleration>)(.*)(</acceleration>)"
                Dim regexdrivetype As String = "(<drivetype>)(.*)(</drivetype>)"
                Dim regexenginetype As String = "(<enginetype>)(.*)(</enginetype>)"

                Dim matchestractmulti As MatchCollection = Regex.Matches(blankL, regextractmulti)
                Dim matchestractloss As MatchCollection = Regex.Matches(blankL, regextractloss)
                Dim matchestractbias As MatchCollection = Regex.Matches(blankL, regextractbias)
                Dim matchesnumgears As MatchCollection = Regex.Matches(blankL, regexnumgears)
                Dim matchesmaxspeed As MatchCollection = Regex.Matches(blankL, regexmaxspeed)
                Dim matchesacceleration As MatchCollection = Regex.Matches(blankL, regexacceleration)
                Dim matchestransmission As MatchCollection = Regex.Matches(blankL, regexdrivetype)
                Dim matchesengintype As MatchCollection = Regex.Matches(blankL, regexenginetype)

                For Each matchh As Match In matchestractmulti
                    Etractmulti.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchestractloss
                    Etractloss.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchestractbias
                    Etractbias.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchesnumgears
                    Enumgears.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchesmaxspeed
                    Emaxspeed.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchesacceleration
                    Eacceleration.Text = matchh.Groups(2).Value
                Next
                ' The <drivetype> value is shown in the transmission box.
                For Each matchh As Match In matchestransmission
                    Etransmission.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchesengintype
                    Engintype.Text = matchh.Groups(2).Value
                Next


                ' Brakes and suspension use the same lookup shape; only their bias values need the
                ' enclosing element.
                Dim regexdeceleration As String = "(<deceleration>)(.*)(</deceleration>)"
                Dim regexbrakebias As String = "(<brakes>.*<bias>)(.*)(</bias>.*</brakes>)"
                Dim regexbrakeabs As String = "(<abs>)(.*)(</abs>)"
                Dim regexsuspfsl As String = "(<forcelevel>)(.*)(</forcelevel>)"
                Dim regexsuspdamp As String = "(<dampening>)(.*)(</dampening>)"
                Dim regexupperlimit As String = "(<upperlimit>)(.*)(</upperlimit>)"
                Dim regexlowerlimit As String = "(<lowerlimit>)(.*)(</lowerlimit>)"
                Dim regexsuspbias As String = "(<suspension>.*<bias>)(.*)(</bias>.*</suspension>)"
                Dim regexbarnticd As String = "(<antidive>)(.*)(</antidive>)"

                Dim matchesdeceleration As MatchCollection = Regex.Matches(blankL, regexdeceleration)
                Dim matchesbrakebias As MatchCollection = Regex.Matches(blankL, regexbrakebias)
                Dim matchesbrakeabs As MatchCollection = Regex.Matches(blankL, regexbrakeabs)
                Dim matchessuspfsl As MatchCollection = Regex.Matches(blankL, regexsuspfsl)
                Dim matchessuspdamp As MatchCollection = Regex.Matches(blankL, regexsuspdamp)
                Dim matchesupperlimit As MatchCollection = Regex.Matches(blankL, regexupperlimit)
                Dim matcheslowerlimit As MatchCollection = Regex.Matches(blankL, regexlowerlimit)
                Dim matchessuspbias As MatchCollection = Regex.Matches(blankL, regexsuspbias)
                Dim matchesantidive As MatchCollection = Regex.Matches(blankL, regexbarnticd)

                For Each matchh As Match In matchesdeceleration
                    Edeceleration.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchesbrakebias
                    Ebrakebias.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchesbrakeabs
                    EbrakeABS.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchessuspfsl
                    Esuspforcelevl.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchessuspdamp
                    Esuspdamp.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchesupperlimit
                    Esuspupper.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matcheslowerlimit
                    Esusplower.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchessuspbias
                    Esuspbias.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchesantidive
                    Esuspantidive.Text = matchh.Groups(2).Value
                Next

                Dim regexleanfwdcom As String = "(<leanfwdcom>)(.*)(</leanfwdcom>)"
                Dim regexleanfwdforce As String = "(<leanfwdforce>)(.*)(</leanfwdforce>)"
                Dim regexleanbackcom As String = "(<leanbackcom>)(.*)(</leanbackcom>)"
                Dim regexleanbackforce As String = "(<leanbackforce>)(.*)(</leanbackforce>)"
                Dim regexmaxlean As String = "(<maxlean>)(.*)(</maxlean>)"
                Dim regexfulllean As String = "(<fullanimlean>)(.*)(</fullanimlean>)"
                Dim regexdeslean As String = "(<deslean>)(.*)(</deslean>)"
                Dim regexspeedsteer As String = "(<speedsteer>)(.*)(</speedsteer>)"
                Dim regexslipsteer As String = "(<slipsteer>)(.*)(</slipsteer>)"

                Dim regexnoplayercomz As String = "(<noplayercomz>)(.*)(</noplayercomz>)"
                Dim regexwheelieang As String = "(<wheelieang>)(.*)(</wheelieang>)"
                Dim regexstoppieang As String = "(<stoppieang>)(.*)(</stoppieang>)"
                Dim regexwheeliesteer As String = "(<wheeliesteer>)(.*)(</wheeliesteer>)"
                Dim regexwheeliestabmult As String = "(<wheeliestabmult>)(.*)(</wheeliestabmult>)"
                Dim regexstoppiestabmult As String = "(<stoppiestabmult>)(.*)(</stoppiestabmult>)"

                Dim matchesleanfwdcom As MatchCollection = Regex.Matches(blankL, regexleanfwdcom)
                Dim matchesleanfwdforce As MatchCollection = Regex.Matches(blankL, regexleanfwdforce)
                Dim matchesleanbackcom As MatchCollection = Regex.Matches(blankL, regexleanbackcom)
                Dim matchesleanbackforce As MatchCollection = Regex.Matches(blankL, regexleanbackforce)
                Dim matchesmaxlean As MatchCollection = Regex.Matches(blankL, regexmaxlean)
                Dim matchesfulllean As MatchCollection = Regex.Matches(blankL, regexfulllean)
                Dim matchesdeslean As MatchCollection = Regex.Matches(blankL, regexdeslean)
                Dim matchesspeedsteer As MatchCollection = Regex.Matches(blankL, regexspeedsteer)
                Dim matchesslipsteer As MatchCollection = Regex.Matches(blankL, regexslipsteer)

                Dim matchesnoplayercomz As MatchCollection = Regex.Matches(blankL, regexnoplayercomz)
                Dim matcheswheelieang As MatchCollection = Regex.Matches(blankL, regexwheelieang)
                Dim matchesstoppieang As MatchCollection = Regex.Matches(blankL, regexstoppieang)
                Dim matcheswheeliesteer As MatchCollection = Regex.Matches(blankL, regexwheeliesteer)
                Dim matcheswheeliestabmult As MatchCollection = Regex.Matches(blankL, regexwheeliestabmult)
                Dim matchesstoppiestabmult As MatchCollection = Regex.Matches(blankL, regexstoppiestabmult)

                For Each matchh As Match In matchesleanfwdcom
                    Eleanfwdcom.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchesleanfwdforce
                    Eleanfwdforce.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchesleanbackcom
                    Eleanbackcom.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchesleanbackforce
                    Eleanbackforce.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchesmaxlean
                    Emaxlean.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchesfulllean
                    Efullanimlean.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchesdeslean
                    Edeslean.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchesspeedsteer
                    Espeedsteer.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchesslipsteer
                    Eslipsteer.Text = matchh.Groups(2).Value
                Next

                For Each matchh As Match In matchesnoplayercomz
                    Enoplayercomz.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matcheswheelieang
                    Ewheelieang.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchesstoppieang
                    Estoppieang.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matcheswheeliesteer
                    Ewheeliesteer.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matcheswheeliestabmult
                    Ewheeliestabmult.Text = matchh.Groups(2).Value
                Next
                For Each matchh As Match In matchesstoppiestabmult
                    Estoppiestabmult.Text = matchh.Groups(2).Value
                Next


                ' The specials block is captured only to test which light mode it names; the
                ' colour and position values are looked up in the whole text.
                Dim specialcontent As String = ""
                Dim specialcontent2 As String = ""
                Dim regexspecial As String = "(<specials>)(.*)(</specials>)"    'specials
                ' As elsewhere, the greedy .* captures everything from the first <specials> to the
                ' last </specials>.
                Dim matchesspecial As MatchCollection = Regex.Matches(blankL, regexspecial)
                For Each matchh As Match In matchesspecial
                    specialcontent = matchh.Groups(2).Value
                Next

                Dim regexspecAO As String = "(<alwayson>)(.*)(</alwayson>)"
                Dim regexspecC1 As String = "(<colourone>)(.*)(</colourone>)"
                Dim regexspecC2 As String = "(<colourtwo>)(.*)(</colourtwo>)"
                Dim regexspecCOL As String = "(<colour>)(.*)(</colour>)"
                ' No .* between the tags here: with all whitespace stripped, the pattern expects
                ' <x> right after <position>, and x, y and z land in groups 3, 6 and 9.
                Dim regexspecVL As String = "(<position>)(<x>)(.*)(</x>)(<y>)(.*)(</y>)(<z>)(.*)(</z>)(</position>)"
                Dim regexspecPL As String = "(<posleft>)(<x>)(.*)(</x>)(<y>)(.*)(</y>)(<z>)(.*)(</z>)(</posleft>)"
                Dim regexspecPR As String = "(<posright>)(<x>)(.*)(</x>)(<y>)(.*)(</y>)(<z>)(.*)(</z>)(</posright>)"

                ' These lookups run over the whole text whatever the mode; only the branch taken
                ' decides which of them are copied into the form.
                Dim matchesspecCOL As MatchCollection = Regex.Matches(blankL, regexspecCOL)
                Dim matchesspecC1 As MatchCollection = Regex.Matches(blankL, regexspecC1)
                Dim matchesspecC2 As MatchCollection = Regex.Matches(blankL, regexspecC2)
                Dim matchesspecVL As MatchCollection = Regex.Matches(blankL, regexspecVL)
                Dim matchesspecPL As MatchCollection = Regex.Matches(blankL, regexspecPL)
                Dim matchesspecPR As MatchCollection = Regex.Matches(blankL, regexspecPR)

                Dim matchesspecAO As MatchCollection = Regex.Matches(blankL, regexspecAO)


                ' <alwayson> is copied before the mode test, so it is read for every mode.
                For Each matchh As Match In matchesspecAO
                    EspecialAlwaysOn.Text = matchh.Groups(2).Value
                Next

                ' Order matters: "emlightsingle" contains "emlights", so the single-light test
                ' must come first or a single light would be read as the two-colour mode. A
                ' template with none of the three words, including one with no specials block,
                ' ticks the first option.
                If specialcontent.Contains("emlightsingle") Then
                    cb_emergnclite4.Checked = True
                    'coltype 1
                    For Each matchh As Match In matchesspecCOL
                        ' Single-light mode reads one <colour> and one <position>.
                        EspecialColour1.Text = matchh.Groups(2).Value
                    Next
                    For Each matchh As Match In matchesspecVL
                        EspecialPx.Text = matchh.Groups(3).Value
                        EspecialPy.Text = matchh.Groups(6).Value
                        EspecialPz.Text = matchh.Groups(9).Value
                    Next

                ElseIf specialcontent.Contains("emlights") Then
                    ' Two-light mode reads two colours plus separate left and right positions.
                    cb_emergnclite3.Checked = True
                    'coltype 2
                    For Each matchh As Match In matchesspecC1
                        EspecialColour1.Text = matchh.Groups(2).Value
                    Next
                    For Each matchh As Match In matchesspecC2
                        EspecialColour2.Text = matchh.Groups(2).Value
                    Next
                    For Each matchh As Match In matchesspecPL
                        EspecialPLx.Text = matchh.Groups(3).Value
                        EspecialPLy.Text = matchh.Groups(6).Value
                        EspecialPLz.Text = matchh.Groups(9).Value
                    Next
                    For Each matchh As Match In matchesspecPR
                        EspecialPRx.Text = matchh.Groups(3).Value
                        EspecialPRy.Text = matchh.Groups(6).Value
                        EspecialPRz.Text = matchh.Groups(9).Value
                    Next

                ElseIf specialcontent.Contains("taxilight") Then
                    ' Taxi light uses the single-light layout: one colour and one position.
                    cb_emergnclite2.Checked = True
                    'coltype 1
                    For Each matchh As Match In matchesspecCOL
                        EspecialColour1.Text = matchh.Groups(2).Value
                    Next
                    For Each matchh As Match In matchesspecVL
                        EspecialPx.Text = matchh.Groups(3).Value
                        EspecialPy.Text = matchh.Groups(6).Value
                        EspecialPz.Text = matchh.Groups(9).Value
                    Next
                Else
                    ' No mode named: only the check box is set, and no colour or position field is
                    ' written.
                    cb_emergnclite1.Checked = True
                End If


                ' Reached only on this path, after every lookup, so it never runs when the user
                ' cancels, the template is not a bike, or the resource yields Nothing.
                Call XMLPrintOutFunction()
            End If
        End If
    End Sub


End Class
