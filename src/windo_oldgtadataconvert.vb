''' <summary>
''' Takes a pasted default line, handling line or car-colour line, splits it into fields and writes
''' the values into the textboxes, combo boxes and checkboxes of the windo_carXML form. Each convert
''' button cleans the text and picks a field layout from the checked radio button. It then checks
''' the field count, copies the fields across and calls windo_carXML.updateBTN_Click so that form's
''' update runs on the new values. The colour converter writes through three 16-slot arrays of
''' windo_carXML controls held as fields of this form, and for palette layouts it looks each colour
''' index up as a line of a text resource. The TextChanged handlers re-normalise pasted text, and
''' the radio-button handlers set note labels and resize the form so the extra colour options show
''' only when needed.
''' </summary>
Public Class windo_oldgtadataconvert

#Region " Conversion Script "

    'Default Data Conversion

    Private Sub btn_defaultide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_defaultide.Click
        Dim ccode As String = txt_defaultide.Text
        ' Tabs, CRLF pairs and every space are stripped and the text is lowercased before
        ' splitting, so "Taxi, 10" becomes "taxi,10" and the name matches below ignore case; the
        ' ", " spacing added by txt_defaultide_TextChanged is removed again here.
        Dim cleanLine As String = ccode.Replace(ChrW(9), "").Replace(ChrW(13) & ChrW(10), "").Replace(" ", "").ToLower

        If rb_def_iii.Checked = True Then
            Dim spc() As Object = cleanLine.Split(New Char() {","c})
            ' The rb_def_iii layout needs exactly 12 comma-separated fields; any other count, such
            ' as 13, shows the error message at the Else instead.
            If spc.Length = 12 Then
                ' idecode(i) stays Nothing for a filled field and becomes the index as a string
                ' for an empty one; under late binding Nothing compares as 0, so only empty fields
                ' can pass the test below.
                Dim idecode(11) As Object
                Dim idemsg As String = "The following sections don't have a value to Convert." & ChrW(13) & ChrW(10) & ChrW(13) & ChrW(10)

                'Check for empty sections
                For i = 0 To 11
                    If spc(i) = "" Then
                        idecode(i) = CStr(i)
                    End If
                    ' Only empty fields 3 and 6 to 11 add a line to the message, and an empty
                    ' field 0, 1, 2, 4 or 5 passes silently. Example: an empty field 8 gives
                    ' idecode(8) = "8", which is >= 6 and adds the AI Level line.
                    If idecode(i) = 3 Or idecode(i) >= 6 Then
                        If idecode(i) = 3 Then
                            idemsg &= "Vehicle Type" & ChrW(9) & "[Value 4]" & ChrW(13) & ChrW(10)
                        End If
                        If idecode(i) = 6 Then
                            idemsg &= "AI Class Type" & ChrW(9) & "[Value 7]" & ChrW(13) & ChrW(10)
                        End If
                        If idecode(i) = 7 Then
                            idemsg &= "AI Frequency" & ChrW(9) & "[Value 8]" & ChrW(13) & ChrW(10)
                        End If
                        If idecode(i) = 8 Then
                            idemsg &= "AI Level" & ChrW(9) & ChrW(9) & "[Value 9]" & ChrW(13) & ChrW(10)
                        End If
                        If idecode(i) = 9 Then
                            idemsg &= "Comprules" & ChrW(9) & "[Value 10]" & ChrW(13) & ChrW(10)
                        End If
                        If idecode(i) = 10 Then
                            idemsg &= "Wheel Model" & ChrW(9) & "[Value 11]" & ChrW(13) & ChrW(10)
                        End If
                        If idecode(i) = 11 Then
                            idemsg &= "Wheel Scale" & ChrW(9) & "[Value 12]" & ChrW(13) & ChrW(10)
                        End If
                    End If
                Next

                ' qmsg "0" means write the values and "1" means stop; it stays "0" when no section
                ' was listed, so a complete line converts without any prompt.
                Dim qmsg As String = "0"
                ' Comparing the message with its starting header tells whether any empty section
                ' was appended.
                If idemsg <> "The following sections don't have a value to Convert." & ChrW(13) & ChrW(10) & ChrW(13) & ChrW(10) Then
                    idemsg &= ChrW(13) & ChrW(10) & "Proceed anyway and set no values for them?"
                    Dim ide As DialogResult = MessageBox.Show(idemsg, "Default IDE Conversion Errror", MessageBoxButtons.YesNo)
                    ' Answering No sets qmsg to "1", so nothing on windo_carXML is changed.
                    If ide = Windows.Forms.DialogResult.No Then
                        qmsg = "1"
                    ElseIf ide = Windows.Forms.DialogResult.Yes Then
                        qmsg = "0"
                    End If
                End If

                If qmsg = "0" Then
                    ' Fields 7 to 11 go to the matching windo_carXML textboxes; fields 0 to 5 are
                    ' not copied in this layout.
                    windo_carXML.Eaifrequ.Text = spc(7)
                    windo_carXML.Eailevel.Text = spc(8)
                    windo_carXML.Ecomprule.Text = spc(9)
                    ' The wheel model text is added to 90 numerically through late-bound
                    ' conversion, so "10" is written back as "100".
                    windo_carXML.Ewheelmodel.Text = spc(10) + 90
                    windo_carXML.Ewheelscale.Text = spc(11)

                    ' Field 6 is matched against eight class names, giving combo indexes 0 to 7 in
                    ' list order; an unknown name falls back to index 0, the same as "ignore".
                    If spc(6) = "ignore" Then
                        windo_carXML.combo_classtype.SelectedIndex = 0
                    ElseIf spc(6) = "normal" Then
                        windo_carXML.combo_classtype.SelectedIndex = 1
                    ElseIf spc(6) = "poorfamily" Then
                        windo_carXML.combo_classtype.SelectedIndex = 2
                    ElseIf spc(6) = "richfamily" Then
                        windo_carXML.combo_classtype.SelectedIndex = 3
                    ElseIf spc(6) = "executive" Then
                        windo_carXML.combo_classtype.SelectedIndex = 4
                    ElseIf spc(6) = "worker" Then
                        windo_carXML.combo_classtype.SelectedIndex = 5
                    ElseIf spc(6) = "big" Then
                        windo_carXML.combo_classtype.SelectedIndex = 6
                    ElseIf spc(6) = "taxi" Then
                        windo_carXML.combo_classtype.SelectedIndex = 7
                    Else
                        windo_carXML.combo_classtype.SelectedIndex = 0
                    End If

                    ' Runs windo_carXML's update button handler directly, with no sender or event
                    ' args, once all its fields are set.
                    windo_carXML.updateBTN_Click(Nothing, Nothing)
                End If
            Else
                MsgBox("The entered Default Line is not a valid GTA III Default Line" & ChrW(13) & ChrW(10) & _
                       "and cannot be converted, please review what you entered.")
            End If
        End If

        If rb_def_vc.Checked = True Then
            Dim spc() As Object = cleanLine.Split(New Char() {","c})
            ' The rb_def_vc layout has 13 fields, one more than the rb_def_iii layout, because
            ' field 6 holds the anims value and every later field moves up by one.
            If spc.Length = 13 Then
                Dim idecode(12) As Object
                Dim idemsg As String = "The following sections don't have a value to Convert." & ChrW(13) & ChrW(10) & ChrW(13) & ChrW(10)
                ' vcarray(i - 5) gives the label for an empty field i from 6 to 12, so i = 6 picks
                ' "Anims Type" and i = 12 picks "Wheel Scale"; entry 0 is written out separately
                ' for field 3, and AI Level carries an extra tab to line up the message columns.
                Dim vcarray() As String = {"Vehicle Type", "Anims Type", "AI Class Type", "AI Frequency", "AI Level" & ChrW(9), "Comprules", "Wheel Model", "Wheel Scale"}

                'Check for empty sections
                For i = 0 To 12
                    If spc(i) = "" Then
                        idecode(i) = CStr(i)
                    End If
                    ' Same empty-field filter as the rb_def_iii branch, but it covers fields 6 to
                    ' 12; the inner loop finds the q equal to i and appends one line.
                    If idecode(i) = "3" Or idecode(i) >= 6 Then
                        If idecode(i) = 3 Then
                            idemsg &= "Vehicle Type" & ChrW(9) & "[Value 4]" & ChrW(13) & ChrW(10)
                        End If
                        For q = 6 To 12
                            If idecode(i) = q Then
                                idemsg &= vcarray(i - 5) & ChrW(9) & "[Value " & CStr(i + 1) & "]" & ChrW(13) & ChrW(10)
                            End If
                        Next
                    End If
                Next

                Dim qmsg As String = "0"
                If idemsg <> "The following sections don't have a value to Convert." & ChrW(13) & ChrW(10) & ChrW(13) & ChrW(10) Then
                    idemsg &= ChrW(13) & ChrW(10) & "Proceed anyway and set no values for them?"
                    Dim ide As DialogResult = MessageBox.Show(idemsg, "Default IDE Conversion Errror", MessageBoxButtons.YesNo)
                    If ide = Windows.Forms.DialogResult.No Then
                        qmsg = "1"
                    ElseIf ide = Windows.Forms.DialogResult.Yes Then
                        qmsg = "0"
                    End If
                End If

                If qmsg = "0" Then
                    ' Fields 8 to 12 are copied as text; unlike the rb_def_iii branch, the wheel
                    ' model gets no offset.
                    windo_carXML.Eaifrequ.Text = spc(8)
                    windo_carXML.Eailevel.Text = spc(9)
                    windo_carXML.Ecomprule.Text = spc(10)
                    windo_carXML.Ewheelmodel.Text = spc(11)
                    windo_carXML.Ewheelscale.Text = spc(12)

                    ' Field 6 maps null, van and coach to anims indexes 0, 1 and 2, and any other
                    ' value becomes 0.
                    If spc(6) = "null" Then
                        windo_carXML.combo_anims.SelectedIndex = 0
                    ElseIf spc(6) = "van" Then
                        windo_carXML.combo_anims.SelectedIndex = 1
                    ElseIf spc(6) = "coach" Then
                        windo_carXML.combo_anims.SelectedIndex = 2
                    Else
                        windo_carXML.combo_anims.SelectedIndex = 0
                    End If

                    ' Field 7 uses the same eight-name class table as field 6 of the rb_def_iii
                    ' layout.
                    If spc(7) = "ignore" Then
                        windo_carXML.combo_classtype.SelectedIndex = 0
                    ElseIf spc(7) = "normal" Then
                        windo_carXML.combo_classtype.SelectedIndex = 1
                    ElseIf spc(7) = "poorfamily" Then
                        windo_carXML.combo_classtype.SelectedIndex = 2
                    ElseIf spc(7) = "richfamily" Then
                        windo_carXML.combo_classtype.SelectedIndex = 3
                    ElseIf spc(7) = "executive" Then
                        windo_carXML.combo_classtype.SelectedIndex = 4
                    ElseIf spc(7) = "worker" Then
                        windo_carXML.combo_classtype.SelectedIndex = 5
                    ElseIf spc(7) = "big" Then
                        windo_carXML.combo_classtype.SelectedIndex = 6
                    ElseIf spc(7) = "taxi" Then
                        windo_carXML.combo_classtype.SelectedIndex = 7
                    Else
                        windo_carXML.combo_classtype.SelectedIndex = 0
                    End If

                    windo_carXML.updateBTN_Click(Nothing, Nothing)
                End If
            Else
                MsgBox("The entered Default Line is not a valid Vice City Default Line" & ChrW(13) & ChrW(10) & _
                       "and cannot be converted, please review what you entered.")
            End If
        End If
    End Sub

    'Handling Cfg Dat Conversion

    Private Sub btn_handlingcfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_handlingcfg.Click
        Dim ccode As String = txt_handlingcfg.Text
        ' Tabs and CRLF pairs are removed and each remaining space becomes "#", so the line splits
        ' on single spaces; two spaces in a row leave an empty token and change the token count
        ' checked below.
        Dim cleanLine As String = ccode.Replace(ChrW(9), "").Replace(ChrW(13) & ChrW(10), "").Replace(" ", "#").ToLower
        If rb_han_vc.Checked = True Then
            Dim spc() As Object = cleanLine.Split(New Char() {"#"c})
            ' hantb lists the 32 target textboxes in handling-line order, so token xx lands in
            ' hantb(xx - 1).
            Dim hantb As TextBox() = {windo_carXML.Emass, windo_carXML.EdimenX, windo_carXML.EdimenY, windo_carXML.EdimenZ, _
                                   windo_carXML.EcomassX, windo_carXML.EcomassY, windo_carXML.EcomassZ, windo_carXML.Esubmerg, _
                                   windo_carXML.Etractmulti, windo_carXML.Etractloss, windo_carXML.Etractbias, windo_carXML.Enumgears, _
                                   windo_carXML.Emaxspeed, windo_carXML.Eacceleration, windo_carXML.Etransmission, windo_carXML.Engintype, _
                                   windo_carXML.Edeceleration, windo_carXML.Ebrakebias, windo_carXML.EbrakeABS, windo_carXML.Esteerlock, _
                                   windo_carXML.Esuspforcelevl, windo_carXML.Esuspdamp, windo_carXML.Eseatoffset, windo_carXML.Edamagemul, _
                                   windo_carXML.Ecostvalue, windo_carXML.Esuspupper, windo_carXML.Esusplower, windo_carXML.Esuspbias, _
                                   windo_carXML.Esuspantidive, windo_carXML.Ehandlingflag, windo_carXML.Efrontlight, windo_carXML.Erearlight}
            ' A valid rb_han_vc line has 33 tokens: token 0, which is skipped, followed by 32
            ' values.
            If spc.Length = 33 Then
                For xx = 1 To 32
                    hantb(xx - 1).Text = spc(xx)
                Next
                windo_carXML.updateBTN_Click(Nothing, Nothing)
            Else
                MsgBox("The entered Handling Line is not a valid Vice City Handling Line" & ChrW(13) & ChrW(10) & _
                       "and cannot be converted, please review what you entered.")
            End If
        End If

        If rb_han_iii.Checked = True Then
            Dim spc() As Object = cleanLine.Split(New Char() {"#"c})
            ' The rb_han_iii line has 32 tokens. Tokens 1 to 28 go to the same boxes as in hantb,
            ' then token 29 goes to Ehandlingflag rather than Esuspantidive, which keeps its old
            ' text.
            If spc.Length = 32 Then
                windo_carXML.Emass.Text = spc(1)
                windo_carXML.EdimenX.Text = spc(2)
                windo_carXML.EdimenY.Text = spc(3)
                windo_carXML.EdimenZ.Text = spc(4)
                windo_carXML.EcomassX.Text = spc(5)
                windo_carXML.EcomassY.Text = spc(6)
                windo_carXML.EcomassZ.Text = spc(7)
                windo_carXML.Esubmerg.Text = spc(8)
                windo_carXML.Etractmulti.Text = spc(9)
                windo_carXML.Etractloss.Text = spc(10)
                windo_carXML.Etractbias.Text = spc(11)
                windo_carXML.Enumgears.Text = spc(12)
                windo_carXML.Emaxspeed.Text = spc(13)
                windo_carXML.Eacceleration.Text = spc(14)
                windo_carXML.Etransmission.Text = spc(15)
                windo_carXML.Engintype.Text = spc(16)
                windo_carXML.Edeceleration.Text = spc(17)
                windo_carXML.Ebrakebias.Text = spc(18)
                windo_carXML.EbrakeABS.Text = spc(19)
                windo_carXML.Esteerlock.Text = spc(20)
                windo_carXML.Esuspforcelevl.Text = spc(21)
                windo_carXML.Esuspdamp.Text = spc(22)
                windo_carXML.Eseatoffset.Text = spc(23)
                windo_carXML.Edamagemul.Text = spc(24)
                windo_carXML.Ecostvalue.Text = spc(25)
                windo_carXML.Esuspupper.Text = spc(26)
                windo_carXML.Esusplower.Text = spc(27)
                windo_carXML.Esuspbias.Text = spc(28)
                windo_carXML.Ehandlingflag.Text = spc(29)
                windo_carXML.Efrontlight.Text = spc(30)
                windo_carXML.Erearlight.Text = spc(31)
                windo_carXML.updateBTN_Click(Nothing, Nothing)
            Else
                MsgBox("The entered Handling Line is not a valid III Handling Line" & ChrW(13) & ChrW(10) & _
                       "and cannot be converted, please review what you entered.")
            End If
        End If
    End Sub

    'Car Colors Dat Conversion

    Private Sub btn_carcolsdat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_carcolsdat.Click
        Dim ccode As String = txt_carcolsdat.Text
        ' Lone LF characters are removed as well as tabs, CRLF pairs and spaces, so a line pasted
        ' with either line ending splits the same way.
        Dim cleanLine As String = ccode.Replace(ChrW(9), "").Replace(ChrW(13) & ChrW(10), "").Replace(" ", "").Replace(ChrW(10), "").ToLower
        ' carray holds up to 16 converted colour pairs, one for each colour slot on windo_carXML.
        Dim carray(15) As Object
        If rb_col_vc.Checked = True Then
            Dim spc() As Object = cleanLine.Split(New Char() {","c})
            ' At least three tokens are needed: token 0, which is never read, and one colour pair.
            If spc.Length > 2 Then
                ' 33 tokens is the most allowed: token 0 plus 16 pairs, matching the 16 slots.
                If spc.Length > 33 Then
                    MsgBox("Too Many Carcols!")
                ElseIf spc(1) <> "" And spc(2) <> "" Then
                    Dim q As Integer = 0
                    Dim vctext As String = My.Resources.carcol_vc
                    ' Double quotes and LF are removed and the resource is split on CR, so line n
                    ' of the text is the entry looked up for colour index n.
                    Dim vcsplit As String() = vctext.Replace(ChrW(34), "").Replace(ChrW(10), "").Split(ChrW(13))
                    ' coltyp is the combo index given to every filled slot: 0 for the raw index
                    ' pair and 2 for the resource-mapped pair. If neither colour-type radio is
                    ' checked it stays -1 and q stays 0, so every slot is cleared.
                    Dim coltyp As Integer = -1

                    If rb_VCcolTyp_CC.Checked = True Then
                        ' Pairs are read from odd tokens, and with an even token count the last
                        ' unpaired token is dropped. Example: "car,1,2,,,3,4" gives carray(0) =
                        ' "1,2" and carray(1) = "3,4", with q = 2.
                        For i = 1 To spc.Length - 2 Step 2
                            If spc(i) = "" Or spc(i + 1) = "" Then
                                Continue For
                            End If
                            carray(q) = spc(i) + "," + spc(i + 1)
                            q += 1
                        Next
                        coltyp = 0
                    ElseIf rb_VCcolTyp_RGB.Checked = True Then
                        For i = 1 To spc.Length - 2 Step 2
                            If spc(i) = "" Or spc(i + 1) = "" Then
                                Continue For
                            End If
                            ' Each colour token is converted late-bound to a line index into
                            ' vcsplit, and the two looked-up entries are joined with " ,".
                            carray(q) = vcsplit(spc(i)) & " ," & vcsplit(spc(i + 1))
                            q += 1
                        Next
                        coltyp = 2
                    End If
                    ' All 16 slots are cleared first and then only the first q are checked, typed
                    ' and filled, so nothing from an earlier conversion is left in the later
                    ' slots.
                    For wph = 0 To 15
                        cb_carcols(wph).Checked = False
                        combo_coltype(wph).SelectedIndex = -1
                        Ecarcol(wph).Text = ""
                        If q >= wph + 1 Then
                            cb_carcols(wph).Checked = True
                            combo_coltype(wph).SelectedIndex = coltyp
                            Ecarcol(wph).Text = CStr(carray(wph))
                        End If
                    Next
                    windo_carXML.updateBTN_Click(Nothing, Nothing)
                End If
            End If
        End If

        If rb_col_iii.Checked = True Then
            Dim spc() As Object = cleanLine.Split(New Char() {","c})
            If spc.Length > 2 Then
                If spc.Length > 33 Then
                    MsgBox("Too Many Carcols!")
                ElseIf spc(1) <> "" And spc(2) <> "" Then
                    ' The rb_col_iii branch always maps indexes through the carcol_3 resource and
                    ' gives every filled slot combo index 2.
                    Dim threetext As String = My.Resources.carcol_3
                    Dim threesplit As String() = threetext.Replace(ChrW(34), "").Replace(ChrW(10), "").Split(ChrW(13))
                    Dim q As Integer = 0

                    For i = 1 To spc.Length - 2 Step 2
                        If spc(i) = "" Or spc(i + 1) = "" Then
                            Continue For
                        End If
                        carray(q) = threesplit(spc(i)) & " ," & threesplit(spc(i + 1))
                        q += 1
                    Next
                    For wph = 0 To 15
                        cb_carcols(wph).Checked = False
                        combo_coltype(wph).SelectedIndex = -1
                        Ecarcol(wph).Text = ""
                        If q >= wph + 1 Then
                            cb_carcols(wph).Checked = True
                            combo_coltype(wph).SelectedIndex = 2
                            Ecarcol(wph).Text = carray(wph)
                        End If
                    Next
                    windo_carXML.updateBTN_Click(Nothing, Nothing)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each of these radio handlers acts only when its own button becomes checked, because
    ''' CheckedChanged also fires on the button that loses the check; the newly checked button sets
    ''' the note label.
    ''' </summary>
    Private Sub rb_def_iii_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_def_iii.CheckedChanged
        If rb_def_iii.Checked = True Then
            Label2.Text = "Note: GTA 3 does not have an ANIMS Value"
        End If
    End Sub

    Private Sub rb_def_vc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_def_vc.CheckedChanged
        If rb_def_vc.Checked = True Then
            Label2.Text = ""
        End If
    End Sub

    Private Sub rb_def_sa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_def_sa.CheckedChanged
        If rb_def_sa.Checked = True Then
            Label2.Text = "Note: GTA SA does not set a WHEEL MODEL ID, and WHEEL SCALE is taken from the Front Wheel Value"
        End If
    End Sub

    Private Sub rb_han_iii_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_han_iii.CheckedChanged
        If rb_han_iii.Checked = True Then
            Label3.Text = "Note: GTA 3 does not have a SUSPENSION ANTI-DIVE Value"
        End If
    End Sub

    Private Sub rb_han_vc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_han_vc.CheckedChanged
        If rb_han_vc.Checked = True Then
            Label3.Text = ""
        End If
    End Sub

    Private Sub rb_han_sa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_han_sa.CheckedChanged
        If rb_han_sa.Checked = True Then
            Label3.Text = "Note: GTA SA does not have DIMENSIONS or FLAGS that can be Converted"
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Ecarcol, combo_coltype and cb_carcols hold windo_carXML's 16 colour controls, slots 1 to 16
    ''' at indexes 0 to 15. They are built when this form is created, from windo_carXML's default
    ''' instance, and because they are typed Object their members are resolved by late binding.
    ''' </summary>
    Dim Ecarcol As Object() = New Object() {windo_carXML.Ecarcol1, windo_carXML.Ecarcol2, windo_carXML.Ecarcol3, _
                                            windo_carXML.Ecarcol4, windo_carXML.Ecarcol5, windo_carXML.Ecarcol6, _
                                            windo_carXML.Ecarcol7, windo_carXML.Ecarcol8, windo_carXML.Ecarcol9, _
                                            windo_carXML.Ecarcol10, windo_carXML.Ecarcol11, windo_carXML.Ecarcol12, _
                                            windo_carXML.Ecarcol13, windo_carXML.Ecarcol14, windo_carXML.Ecarcol15, _
                                            windo_carXML.Ecarcol16}

    Dim combo_coltype As Object() = New Object() {windo_carXML.combo_coltyp1, windo_carXML.combo_coltyp2, _
                                                  windo_carXML.combo_coltyp3, windo_carXML.combo_coltyp4, _
                                                  windo_carXML.combo_coltyp5, windo_carXML.combo_coltyp6, _
                                                  windo_carXML.combo_coltyp7, windo_carXML.combo_coltyp8, _
                                                  windo_carXML.combo_coltyp9, windo_carXML.combo_coltyp10, _
                                                  windo_carXML.combo_coltyp11, windo_carXML.combo_coltyp12, _
                                                  windo_carXML.combo_coltyp13, windo_carXML.combo_coltyp14, _
                                                  windo_carXML.combo_coltyp15, windo_carXML.combo_coltyp16}

    Dim cb_carcols As Object() = New Object() {windo_carXML.cb_carcol1, windo_carXML.cb_carcol2, windo_carXML.cb_carcol3, _
                                               windo_carXML.cb_carcol4, windo_carXML.cb_carcol5, windo_carXML.cb_carcol6, _
                                               windo_carXML.cb_carcol7, windo_carXML.cb_carcol8, windo_carXML.cb_carcol9, _
                                               windo_carXML.cb_carcol10, windo_carXML.cb_carcol11, windo_carXML.cb_carcol12, _
                                               windo_carXML.cb_carcol13, windo_carXML.cb_carcol14, windo_carXML.cb_carcol15, _
                                               windo_carXML.cb_carcol16}

    ''' <summary>
    ''' The form starts at the collapsed sizes that carcol_rb_changed uses when no colour option
    ''' group is needed, and both note labels start empty.
    ''' </summary>
    Private Sub windo_oldgtadataconvert_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label2.Text = ""
        Label3.Text = ""
        Me.Height = 328
        GroupBox3.Height = 71
    End Sub

    Private Sub btn_defaultclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_defaultclear.Click
        txt_defaultide.Text = ""
    End Sub

    ''' <summary>
    ''' Strips tabs, CRLF pairs and spaces, then puts one space after each comma, so "A,B" shows as
    ''' "a, b". Setting Text raises TextChanged again, but a second pass produces the same text.
    ''' </summary>
    Private Sub txt_defaultide_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_defaultide.TextChanged
        txt_defaultide.Text = txt_defaultide.Text.Replace(ChrW(9), "").Replace(ChrW(13) & ChrW(10), "").Replace(" ", "").ToLower.Replace(",", ", ")
    End Sub
    ''' <summary>
    ''' Lowercases the text, turns tabs into spaces, drops CRLF pairs and collapses each pair of
    ''' spaces to one, so fields stay space-separated for the "#" split in btn_handlingcfg_Click.
    ''' </summary>
    Private Sub txt_handlingcfg_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_handlingcfg.TextChanged
        txt_handlingcfg.Text = (txt_handlingcfg.Text).ToLower.Replace(ChrW(9), " ").Replace(ChrW(13) & ChrW(10), "").Replace("  ", " ")
    End Sub
    Private Sub btn_handlingclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_handlingclear.Click
        txt_handlingcfg.Text = ""
    End Sub
    Private Sub btn_carcolclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_carcolclear.Click
        txt_carcolsdat.Text = ""
    End Sub

    ''' <summary>
    ''' One handler serves all three colour radios. rb_col_vc enables GroupBox5 and rb_col_sa
    ''' enables GroupBox6, and each grows GroupBox3 and the form to 157 and 414. rb_col_iii, or no
    ''' radio checked, disables both groups and restores the 71 and 328 sizes set on load.
    ''' </summary>
    Public Sub carcol_rb_changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_col_sa.CheckedChanged, rb_col_vc.CheckedChanged, rb_col_iii.CheckedChanged
        If rb_col_vc.Checked = True Then
            GroupBox5.Enabled = True
            GroupBox6.Enabled = False
            GroupBox3.Height = 157
            Me.Height = 414
        ElseIf rb_col_sa.Checked = True Then
            GroupBox6.Enabled = True
            GroupBox5.Enabled = False
            GroupBox3.Height = 157
            Me.Height = 414
        ElseIf rb_col_iii.Checked = True Then
            GroupBox6.Enabled = False
            GroupBox5.Enabled = False
            Me.Height = 328
            GroupBox3.Height = 71
        Else
            GroupBox6.Enabled = False
            GroupBox5.Enabled = False
            Me.Height = 328
            GroupBox3.Height = 71
        End If
    End Sub
End Class
