' Replaces every editable field of the car form with the values of a blank car template when the
' New XML menu command is confirmed. The template text comes from the embedded Empty_Car resource.
' Its text is flattened, its type is checked as "car", and then one regular expression per element
' pulls each value into its text box, combo box or check box. The colour elements are gathered
' into up to sixteen colour rows, and a marker inside the specials block chooses which
' emergency-light fields are filled. After all controls are set, the update button is clicked from
' code so that its Click handler runs on the freshly loaded values.
Imports System.Text.RegularExpressions
Partial Public Class windo_carXML
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on the menu's Click event and works only through form controls. The template is read,
    ''' checked and copied field by field, and nothing is returned. A control whose tag is absent
    ''' from the template keeps its previous value, so only fields whose tags the template contains
    ''' are actually reset.
    ''' </summary>
    Private Sub NewXMLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewXMLToolStripMenuItem.Click

        ' The confirmation comes first, so declining leaves the form exactly as it was.
        Dim someresponse As DialogResult = MessageBox.Show("This will clear any entered Data, Do you want to proceed?", "Start New XML File?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If someresponse = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ' If the resource text is Nothing, the whole block is skipped and no control changes, even
        ' though the user already agreed to clear.
        Dim Somecar_Text As String = My.Resources.Empty_Car
        If Not IsNothing(Somecar_Text) Then
            ' This copy drops tabs, CRLF pairs and every space, then lowercases. For example,
            ' "<Type> Car </Type>" becomes "<type>car</type>". Tag matching is therefore
            ' case-insensitive in effect, and nearly every pattern below runs against this copy.
            Dim Somecar_Text_NoSpace As String = Somecar_Text.Replace(vbTab, "").Replace(vbCrLf, "").Replace(" ", "").ToLower
            ' This copy keeps case and inner spaces and is used only for the vehicle name. A name
            ' like "Blue Van" therefore keeps its space and capitals instead of becoming
            ' "bluevan".
            Dim Somecar_Text_WithSpace As String = Somecar_Text.Replace(vbTab, "").Replace(vbCrLf, "")

            ' The type check needs type to sit inside basic, and group 4 carries the type value.
            ' Because .* is greedy and no CRLF breaks remain, the match runs from the first
            ' opening tag to the last closing tag.
            Dim RegexCheckType As String = "(<basic>)(.*)(<type>)(.*)(</type>)(.*)(</basic>)"
            Dim sometypeMatches As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, RegexCheckType)
            For Each sometypeMatch As Match In sometypeMatches
                ' The comparison is against lowercase "car" because the searched text was
                ' lowercased. If the template has no basic/type pair at all, this loop never runs
                ' and loading carries on.
                If sometypeMatch.Groups(4).Value = "car" Then
                    ' carry on
                Else
                    ' A wrong type stops the handler before any control is written, so the form
                    ' keeps its prior data.
                    Beep()
                    MsgBox("Not a ""CAR"" Type XML")
                    Exit Sub
                End If
            Next

            ' Each pattern captures the text between a pair of tags as group 2. The patterns
            ' written as a closing tag followed by a later opening tag capture whatever lies
            ' between two neighbouring elements. An empty capture there means the optional element
            ' expected between them is absent.
            Dim RegexCheckType2 As String = "(<type>)(.*)(</type>)"
            Dim RegexCheckName As String = "(<name>)(.*)(</name>)"
            Dim RegexCheckAnims As String = "(<anims>)(.*)(</anims>)"
            Dim Regex_BG_comprules1 As String = "(<comprules>)(.*)(</comprules>)"
            Dim Regex_BG_comprules2 As String = "(</comprules>)(.*)(<extraflags>)"
            Dim Regex_BG_maxpassengers1 As String = "(<maxpassengers>)(.*)(</maxpassengers>)"
            Dim Regex_BG_extraflags As String = "(<extraflags>)(.*)(</extraflags>)"
            Dim Regex_BG_wheelmodel As String = "(<wheelmodel>)(.*)(</wheelmodel>)"
            Dim Regex_BG_wheelscale1 As String = "(<wheelscale>)(.*)(</wheelscale>)"
            Dim Regex_BG_wheelscale2 As String = "(</wheelscale>)(.*)(<immunity>)"
            Dim Regex_BG_wheelcorrect As String = "(<wheelcorrection>)(.*)(</wheelcorrection>)"
            Dim Regex_BG_immunity As String = "(<immunity>)(.*)(</immunity>)"

            ' All patterns search the flattened lowercase copy, except the name pattern, which
            ' searches the copy that keeps spaces.
            Dim Reg_BG_matchType2 As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, RegexCheckType2)
            Dim Reg_BG_matchName As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_WithSpace, RegexCheckName)
            Dim Reg_BG_matchAnims As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, RegexCheckAnims)
            Dim Reg_BG_matchRules As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_BG_comprules1)
            Dim Reg_BG_matchRules2 As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_BG_comprules2)
            Dim Reg_BG_matchMaxPassen As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_BG_maxpassengers1)
            Dim Reg_BG_matchExtraFlags As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_BG_extraflags)
            Dim Reg_BG_matchWheelModel As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_BG_wheelmodel)
            Dim Reg_BG_matchWheelScale As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_BG_wheelscale1)
            Dim Reg_BG_matchWheelScale2 As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_BG_wheelscale2)
            Dim Reg_BG_matchWCorrection As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_BG_wheelcorrect)
            Dim Reg_BG_matchImmunity As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_BG_immunity)

            ' Each loop below runs once per match and overwrites the control, so the last match
            ' wins. With no match, the control is left as it was.
            For Each Reg_BG_match As Match In Reg_BG_matchName
                Evehiclename.Text = Reg_BG_match.Groups(2).Value
            Next

            ' The combo index is the value's position in animtypes, so "coach" selects 2. An
            ' unknown value such as "bus" leaves combocheck at 0 and selects index 0. The list
            ' order must follow the combo's item order.
            For Each Reg_BG_match As Match In Reg_BG_matchAnims
                Dim animtypes() As String = {"null", "van", "coach"}
                Dim combocheck As Integer = 0
                For strcount As Integer = 0 To 2
                    If Reg_BG_match.Groups(2).Value = animtypes(strcount) Then
                        combo_anims.SelectedIndex = strcount
                        combocheck = 1
                    End If
                Next
                If combocheck = 0 Then combo_anims.SelectedIndex = 0 'set to null after no match
            Next

            For Each Reg_BG_match As Match In Reg_BG_matchRules
                Ecomprule.Text = Reg_BG_match.Groups(2).Value
            Next

            ' This absence test must run before the maxpassengers loop. Given
            ' "</comprules><extraflags>", the capture is empty, so the check box is cleared and
            ' the text is emptied. Given
            ' "</comprules><maxpassengers>4</maxpassengers><extraflags>", nothing happens here,
            ' and the next loop checks the box and writes "4".
            For Each Reg_BG_match As Match In Reg_BG_matchRules2
                If Reg_BG_match.Groups(2).Value = "" Then 'no maxpassen
                    CBmaxpassen.Checked = False 'dont show
                    Emaxpassen.Text = "" 'no text 
                End If
            Next


            ' A maxpassengers element that exists but is empty still leaves the box unchecked. Its
            ' empty value is written into the text box either way.
            For Each Reg_BG_match As Match In Reg_BG_matchMaxPassen
                If Reg_BG_match.Groups(2).Value = "" Then 'no maxpassen
                    CBmaxpassen.Checked = False 'dont show
                Else
                    CBmaxpassen.Checked = True 'show it
                End If
                Emaxpassen.Text = Reg_BG_match.Groups(2).Value 'set into tbox
            Next

            For Each Reg_BG_match As Match In Reg_BG_matchExtraFlags
                Eextraflag.Text = Reg_BG_match.Groups(2).Value
            Next

            For Each Reg_BG_match As Match In Reg_BG_matchWheelModel
                Ewheelmodel.Text = Reg_BG_match.Groups(2).Value
            Next

            For Each Reg_BG_match As Match In Reg_BG_matchWheelScale
                Ewheelscale.Text = Reg_BG_match.Groups(2).Value
            Next

            ' This is the same two-step scheme for wheel correction. An empty span between the
            ' wheelscale close and the immunity open means no correction element, and the
            ' following loop overrides this when the element exists.
            For Each Reg_BG_match As Match In Reg_BG_matchWheelScale2
                If Reg_BG_match.Groups(2).Value = "" Then 'no wheelcorrection!
                    CBwhlsclcorrec.Checked = False 'dont show
                    Ewhlsclcorrec.Text = "" 'no text 
                End If
            Next


            ' The check box follows whether the correction value is empty, and the value is always
            ' copied into its text box.
            For Each Reg_BG_match As Match In Reg_BG_matchWCorrection
                If Reg_BG_match.Groups(2).Value = "" Then 'no wheelcorrection!
                    CBwhlsclcorrec.Checked = False 'dont show
                Else
                    CBwhlsclcorrec.Checked = True 'show it
                End If
                Ewhlsclcorrec.Text = Reg_BG_match.Groups(2).Value 'set into tbox
            Next

            For Each Reg_BG_match As Match In Reg_BG_matchImmunity
                Eimmunity.Text = Reg_BG_match.Groups(2).Value
            Next

            ' These patterns read the AI block. The level2 pattern spans from the end of level to
            ' the end of aidata, and an empty span there means no gang element follows level.
            Dim RegexCheckAIclass As String = "(<class>)(.*)(</class>)"
            Dim RegexCheckAIfreq As String = "(<freq>)(.*)(</freq>)"
            Dim RegexCheckAIlevel1 As String = "(<level>)(.*)(</level>)"
            Dim RegexCheckAIlevel2 As String = "(</level>)(.*)(</aidata>)"
            Dim RegexCheckAIgang As String = "(<gang>)(.*)(</gang>)"

            Dim Reg_Ai_matchAIclass As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, RegexCheckAIclass)
            Dim Reg_Ai_matchAIfreq As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, RegexCheckAIfreq)
            Dim Reg_Ai_matchAIlevel1 As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, RegexCheckAIlevel1)
            Dim Reg_Ai_matchAIlevel2 As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, RegexCheckAIlevel2)
            Dim Reg_Ai_matchAIgang As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, RegexCheckAIgang)

            ' This uses the same index mapping as the anims combo over eight names. For example,
            ' "taxi" selects index 7, and any unlisted class falls back to index 0.
            For Each Reg_BG_match As Match In Reg_Ai_matchAIclass
                Dim classtypes() As String = {"ignore", "normal", "poorfamily", "richfamily", "executive", "worker", "big", "taxi"}
                Dim combocheck As Integer = 0
                For strcount As Integer = 0 To 7
                    If Reg_BG_match.Groups(2).Value = classtypes(strcount) Then
                        combo_classtype.SelectedIndex = strcount
                        combocheck = 1
                    End If
                Next
                If combocheck = 0 Then combo_classtype.SelectedIndex = 0 'set to ignore after no match
            Next

            For Each Reg_BG_match As Match In Reg_Ai_matchAIfreq
                Eaifrequ.Text = Reg_BG_match.Groups(2).Value
            Next

            For Each Reg_BG_match As Match In Reg_Ai_matchAIlevel1
                Eailevel.Text = Reg_BG_match.Groups(2).Value
            Next

            ' An empty span after level clears the gang check box and deselects the gang combo
            ' with index -1. The gang loop below overrides this when a gang element exists.
            For Each Reg_BG_match As Match In Reg_Ai_matchAIlevel2
                If Reg_BG_match.Groups(2).Value = "" Then 'no level2 
                    CBgangid.Checked = False 'dont show
                    combo_gangid.SelectedIndex = -1 'no level2 
                End If
            Next

            ' A non-empty gang value is used directly as the combo index, so "3" selects the
            ' fourth item. CInt raises an exception for non-numeric text, and SelectedIndex raises
            ' one for an index outside the combo's items.
            For Each Reg_BG_match As Match In Reg_Ai_matchAIgang
                If Reg_BG_match.Groups(2).Value = "" Then 'no gang
                    CBgangid.Checked = False 'dont show
                    combo_gangid.SelectedIndex = -1 'no gang
                Else
                    CBgangid.Checked = True 'show gang group
                    combo_gangid.SelectedIndex = CInt(Reg_BG_match.Groups(2).Value)
                End If
            Next

            ' **************************************************************
            ' ********************Colors and carcol*************************
            ' **************************************************************
            
            Dim Sometempcolorstring As String = ""
            ' Only the inner text of the colors block is kept, and it is the source for every
            ' colour kind below.
            Dim RegexColor As String = "(<colors>)(.*)(</colors>)"
            Dim Regex_string As MatchCollection = Regex.Matches(Somecar_Text_NoSpace, RegexColor)
            For Each Regex_match As Match In Regex_string
                Sometempcolorstring = Regex_match.Groups(2).Value
            Next

            ' Breaking the colour elements onto separate lines is what makes per-element matching
            ' work, because . does not match a line feed. For example,
            ' "<carcol>1,1</carcol><carcol>2,2</carcol>" then yields two matches, "1,1" and "2,2",
            ' instead of one greedy capture "1,1</carcol><carcol>2,2".
            Dim Colorstring2 As String = Sometempcolorstring.Replace("><", ">" & vbCrLf & "<")


            ' Realcolor holds the colour values and Realcolor2 their kind labels, both indexed
            ' from 1 to finalcount with index 0 unused. finalcount is raised before each store.
            ' Each tempcolor array holds up to 16 raw matches of one kind. More than 16 of one
            ' kind, or more than 16 non-empty colours across all four kinds together, overruns
            ' these bounds and raises an exception.
            Dim Realcolor() As Object
            Dim Realcolor2() As Object
            ReDim Realcolor(16)
            ReDim Realcolor2(16)
            Dim finalcount As Integer = 0
            Dim tempcolor() As Object
            ReDim tempcolor(15)
            Dim tempcount As Integer = 0

            Dim Regex1_string_carcol As String = "(<carcol>)(.*)(</carcol>)"
            ' This search runs on the line-split text, so each carcol element is its own match.
            ' The pattern does not catch carcol4, because ">" must follow "carcol" directly.
            Dim Regex_carcol As MatchCollection = Regex.Matches(Colorstring2, Regex1_string_carcol)
            For Each Regex_match As Match In Regex_carcol
                tempcolor(tempcount) = Regex_match.Groups(2).Value
                tempcount = tempcount + 1
            Next
            tempcount = 0
            ' This compacts the values into Realcolor. Slots never filled (Nothing) and elements
            ' with empty values are both skipped, because Visual Basic treats Nothing as equal to
            ' "" in this comparison.
            For tempcount = 0 To 15
                If tempcolor(tempcount) <> "" Then
                    finalcount = finalcount + 1
                    Realcolor(finalcount) = tempcolor(tempcount)
                    Realcolor2(finalcount) = "Carcol"
                End If
            Next
            'carcol4
            Dim tempcolor1() As Object
            ' Carcol4 values are appended after all carcol values. The rows are therefore grouped
            ' by kind in the fixed order carcol, carcol4, rgbcol, rgbcol4, whatever their order in
            ' the file. For example, two carcol values and one rgbcol value fill rows 1 and 2 as
            ' Carcol and row 3 as RGBcol.
            ReDim tempcolor1(15)
            tempcount = 0
            Dim Regex1_string_carcol1 As String = "(<carcol4>)(.*)(</carcol4>)"
            Dim Regex_carcol1 As MatchCollection = Regex.Matches(Colorstring2, Regex1_string_carcol1)
            For Each Regex_match As Match In Regex_carcol1
                tempcolor1(tempcount) = Regex_match.Groups(2).Value
                tempcount = tempcount + 1
            Next
            tempcount = 0
            For tempcount = 0 To 15
                If tempcolor1(tempcount) <> "" Then
                    finalcount = finalcount + 1
                    Realcolor(finalcount) = tempcolor1(tempcount)
                    Realcolor2(finalcount) = "Carcol4"
                End If
            Next
            Dim tempcolor3() As Object
            ' The rgbcol pass fills the same shared arrays and counter. The rgbcol pattern does
            ' not match rgbcol4 elements, for the same reason the carcol pattern does not match
            ' carcol4.
            ReDim tempcolor3(15)
            tempcount = 0
            Dim Regex1_string_rgbcol As String = "(<rgbcol>)(.*)(</rgbcol>)"
            Dim Regex_rgbcol As MatchCollection = Regex.Matches(Colorstring2, Regex1_string_rgbcol)
            For Each Regex_match As Match In Regex_rgbcol
                tempcolor3(tempcount) = Regex_match.Groups(2).Value
                tempcount = tempcount + 1
            Next
            tempcount = 0
            For tempcount = 0 To 15
                If tempcolor3(tempcount) <> "" Then
                    finalcount = finalcount + 1
                    Realcolor(finalcount) = tempcolor3(tempcount)
                    Realcolor2(finalcount) = "RGBcol"
                End If
            Next
            Dim tempcolor4() As Object
            ' The rgbcol4 pass is the last, so its values take the highest row numbers.
            ReDim tempcolor4(15)
            tempcount = 0

            Dim Regex1_string_rgbcol4 As String = "(<rgbcol4>)(.*)(</rgbcol4>)"
            Dim Regex_rgbcol4 As MatchCollection = Regex.Matches(Colorstring2, Regex1_string_rgbcol4)
            For Each Regex_match As Match In Regex_rgbcol4
                tempcolor4(tempcount) = Regex_match.Groups(2).Value
                tempcount = tempcount + 1
            Next
            tempcount = 0
            For tempcount = 0 To 15
                If tempcolor4(tempcount) <> "" Then
                    finalcount = finalcount + 1
                    Realcolor(finalcount) = tempcolor4(tempcount)
                    Realcolor2(finalcount) = "RGBcol4"
                End If
            Next

       
            ' These three arrays are parallel: the same index in each refers to the same colour
            ' row on the form. Each must list its controls in matching order.
            Dim colorbox() As TextBox = {Ecarcol1, Ecarcol2, Ecarcol3, Ecarcol4, Ecarcol5, Ecarcol6, Ecarcol7, Ecarcol8, _
                                         Ecarcol9, Ecarcol10, Ecarcol11, Ecarcol12, Ecarcol13, Ecarcol14, Ecarcol15, Ecarcol16}

            Dim colortyp() As ComboBox = {combo_coltyp1, combo_coltyp2, combo_coltyp3, combo_coltyp4, combo_coltyp5, combo_coltyp6, combo_coltyp7, combo_coltyp8, _
                                          combo_coltyp9, combo_coltyp10, combo_coltyp11, combo_coltyp12, combo_coltyp13, combo_coltyp14, combo_coltyp15, combo_coltyp16}

            Dim colorcheck() As CheckBox = {cb_carcol1, cb_carcol2, cb_carcol3, cb_carcol4, cb_carcol5, cb_carcol6, cb_carcol7, cb_carcol8, _
                                            cb_carcol9, cb_carcol10, cb_carcol11, cb_carcol12, cb_carcol13, cb_carcol14, cb_carcol15, cb_carcol16}

            ' Row i shows entry i + 1, because Realcolor starts at 1. With finalcount = 3, rows 0
            ' to 2 get values and labels and are checked. Rows 3 to 15 receive Nothing and are
            ' left unchecked.
            For temp_carcol3 As Integer = 0 To 15
                colorbox(temp_carcol3).Text = Realcolor(temp_carcol3 + 1)
                colortyp(temp_carcol3).Text = Realcolor2(temp_carcol3 + 1)
                colorcheck(temp_carcol3).Checked = False
                If finalcount >= temp_carcol3 + 1 Then colorcheck(temp_carcol3).Checked = True
            Next

            ' **************************************************************
            ' ********************audio part********************************
            ' **************************************************************

            Dim Regex_BG_enginfar As String = "(<enginefarsample>)(.*)(</enginefarsample>)"
            ' Each audio value is a plain single element copied into its text box as flattened
            ' text.
            Dim Regex_BG_enginnear As String = "(<enginenearsample>)(.*)(</enginenearsample>)"
            Dim Regex_BG_hornsample As String = "(<hornsample>)(.*)(</hornsample>)"
            Dim Regex_BG_hornfreq As String = "(<hornfreq>)(.*)(</hornfreq>)"
            Dim Regex_BG_sirensample As String = "(<sirensample>)(.*)(</sirensample>)"
            Dim Regex_BG_sirenfreq As String = "(<sirenfreq>)(.*)(</sirenfreq>)"
            Dim Regex_BG_doorsound As String = "(<doorsounds>)(.*)(</doorsounds>)"

            Dim Reg_BG_matchEnginFar As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_BG_enginfar)
            Dim Reg_BG_matchEnginNear As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_BG_enginnear)
            Dim Reg_BG_matchHornsample As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_BG_hornsample)
            Dim Reg_BG_matchHornfreq As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_BG_hornfreq)
            Dim Reg_BG_matchSirensample As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_BG_sirensample)
            Dim Reg_BG_matchSirenfreq As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_BG_sirenfreq)
            Dim Reg_BG_matchDoorsound As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_BG_doorsound)

            ' The engine, horn, siren and door values are copied as found. Frequencies stay as
            ' text and are not parsed here.
            For Each Reg_BG_match As Match In Reg_BG_matchEnginFar
                Enginfar.Text = Reg_BG_match.Groups(2).Value
            Next

            For Each Reg_BG_match As Match In Reg_BG_matchEnginNear
                Enginnear.Text = Reg_BG_match.Groups(2).Value
            Next

            For Each Reg_BG_match As Match In Reg_BG_matchHornsample
                Ehornsample.Text = Reg_BG_match.Groups(2).Value
            Next

            For Each Reg_BG_match As Match In Reg_BG_matchHornfreq
                Ehornfreq.Text = Reg_BG_match.Groups(2).Value
            Next

            For Each Reg_BG_match As Match In Reg_BG_matchSirensample
                Esirensample.Text = Reg_BG_match.Groups(2).Value
            Next

            For Each Reg_BG_match As Match In Reg_BG_matchSirenfreq
                Esirenfreq.Text = Reg_BG_match.Groups(2).Value
            Next

            For Each Reg_BG_match As Match In Reg_BG_matchDoorsound
                Edoorsound.Text = Reg_BG_match.Groups(2).Value
            Next

            ' **************************************************************
            ' ******************** physical part*********************
            ' **************************************************************

            'mass
            Dim Regex_ph_mass As String = "(<mass>)(.*)(</mass>)"
            ' These physical patterns carry no parent tag, so each reads the span from the first
            ' opening tag to the last closing tag of that name.
            Dim Regex_ph_percentsubmerged As String = "(<percentsubmerged>)(.*)(</percentsubmerged>)"
            Dim Regex_ph_steeringlock As String = "(<steeringlock>)(.*)(</steeringlock>)"
            Dim Regex_ph_seatoffset As String = "(<seatoffset>)(.*)(</seatoffset>)"
            Dim Regex_ph_damagemultiplier As String = "(<damagemultiplier>)(.*)(</damagemultiplier>)"
            Dim Regex_ph_value As String = "(<value>)(.*)(</value>)"
            Dim Regex_ph_flags As String = "(<flags>)(.*)(</flags>)"
            Dim Regex_ph_front As String = "(<front>)(.*)(</front>)"
            Dim Regex_ph_rear As String = "(<rear>)(.*)(</rear>)"


            Dim Reg_BG_matchPhMass As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_ph_mass)
            Dim Reg_BG_matchPhSubmerged As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_ph_percentsubmerged)
            Dim Reg_BG_matchPhSteeringlock As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_ph_steeringlock)
            Dim Reg_BG_matchPhSeatoffset As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_ph_seatoffset)
            Dim Reg_BG_matchPhPhDamageMulti As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_ph_damagemultiplier)
            Dim Reg_BG_matchPhCostValue As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_ph_value)
            Dim Reg_BG_matchPhHandlingFlag As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_ph_flags)
            Dim Reg_BG_matchPhFrontLight As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_ph_front)
            Dim Reg_BG_matchPhRearLight As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_ph_rear)

            ' The mass, submersion, steering, seat, damage, value, flags and front/rear values are
            ' copied verbatim as text, with spaces already stripped.
            For Each Reg_BG_match As Match In Reg_BG_matchPhMass
                Emass.Text = Reg_BG_match.Groups(2).Value
            Next

            For Each Reg_BG_match As Match In Reg_BG_matchPhSubmerged
                Esubmerg.Text = Reg_BG_match.Groups(2).Value
            Next

            For Each Reg_BG_match As Match In Reg_BG_matchPhSteeringlock
                Esteerlock.Text = Reg_BG_match.Groups(2).Value
            Next

            For Each Reg_BG_match As Match In Reg_BG_matchPhSeatoffset
                Eseatoffset.Text = Reg_BG_match.Groups(2).Value
            Next


            For Each Reg_BG_match As Match In Reg_BG_matchPhPhDamageMulti
                Edamagemul.Text = Reg_BG_match.Groups(2).Value
            Next

            For Each Reg_BG_match As Match In Reg_BG_matchPhCostValue
                Ecostvalue.Text = Reg_BG_match.Groups(2).Value
            Next

            For Each Reg_BG_match As Match In Reg_BG_matchPhHandlingFlag
                Ehandlingflag.Text = Reg_BG_match.Groups(2).Value
            Next


            For Each Reg_BG_match As Match In Reg_BG_matchPhFrontLight
                Efrontlight.Text = Reg_BG_match.Groups(2).Value
            Next

            For Each Reg_BG_match As Match In Reg_BG_matchPhRearLight
                Erearlight.Text = Reg_BG_match.Groups(2).Value
            Next

            'dimentions
            Dim Regex_dimentions As String = "(<dimensions>.*<x>)(.*)(</x>.*<y>)(.*)(</y>.*<z>)(.*)(</z>.*</dimensions>)"
            ' The dimensions pattern has seven groups. Groups 1, 3, 5 and 7 take the tags and any
            ' text between them, while groups 2, 4 and 6 hold x, y and z. For example,
            ' "<dimensions><x>2.0</x><y>5.0</y><z>1.5</z></dimensions>" gives 2.0, 5.0 and 1.5.
            ' The parent tags at both ends tie the capture to this block.
            Dim Reg_BG_matchPhDimensions As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_dimentions)
            For Each Reg_BG_match As Match In Reg_BG_matchPhDimensions
                EdimenX.Text = Reg_BG_match.Groups(2).Value
                EdimenY.Text = Reg_BG_match.Groups(4).Value
                EdimenZ.Text = Reg_BG_match.Groups(6).Value
            Next

            'Centreof mass
            Dim Regex_comass As String = "(<centreofmass>.*<x>)(.*)(</x>.*<y>)(.*)(</y>.*<z>)(.*)(</z>.*</centreofmass>)"
            ' The centre of mass uses the same seven-group layout, with x, y and z taken from
            ' groups 2, 4 and 6.
            Dim Reg_BG_matchPhcomass As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_comass)
            For Each Reg_BG_match As Match In Reg_BG_matchPhcomass
                EcomassX.Text = Reg_BG_match.Groups(2).Value
                EcomassY.Text = Reg_BG_match.Groups(4).Value
                EcomassZ.Text = Reg_BG_match.Groups(6).Value
            Next

            Dim Regex_ph_tractionmulti As String = "(<multiplier>)(.*)(</multiplier>)"
            Dim Regex_ph_tractionloss As String = "(<loss>)(.*)(</loss>)"
            ' Bias appears under traction, brakes and suspension. Each bias pattern therefore
            ' includes its parent tag so the value comes from the right block, while multiplier
            ' and loss are matched by their own tags alone.
            Dim Regex_ph_tractionbias As String = "(<traction>.*<bias>)(.*)(</bias>.*</traction>)"
            Dim Regex_ph_numgear As String = "(<numofgears>)(.*)(</numofgears>)"
            Dim Regex_ph_maxspeed As String = "(<maxspeed>)(.*)(</maxspeed>)"
            Dim Regex_ph_acceleration As String = "(<acceleration>)(.*)(</acceleration>)"
            Dim Regex_ph_drivetype As String = "(<drivetype>)(.*)(</drivetype>)"
            Dim Regex_ph_enginetype As String = "(<enginetype>)(.*)(</enginetype>)"

            Dim Reg_BG_matchPhtraction As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_ph_tractionmulti)
            Dim Reg_BG_matchPhtractionloss As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_ph_tractionloss)
            Dim Reg_BG_matchPhbias As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_ph_tractionbias)
            Dim Reg_BG_matchPhnumgear As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_ph_numgear)
            Dim Reg_BG_matchPhmaxspeed As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_ph_maxspeed)
            Dim Reg_BG_matchPhaccel As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_ph_acceleration)
            Dim Reg_BG_matchPhdrivetype As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_ph_drivetype)
            Dim Reg_BG_matchPhenginetype As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_ph_enginetype)

            ' The traction, gearing, speed, acceleration, drive type and engine type values go
            ' straight into their text boxes.
            For Each Reg_BG_match As Match In Reg_BG_matchPhtraction
                Etractmulti.Text = Reg_BG_match.Groups(2).Value
            Next

            For Each Reg_BG_match As Match In Reg_BG_matchPhtractionloss
                Etractloss.Text = Reg_BG_match.Groups(2).Value
            Next

            For Each Reg_BG_match As Match In Reg_BG_matchPhbias
                Etractbias.Text = Reg_BG_match.Groups(2).Value
            Next

            For Each Reg_BG_match As Match In Reg_BG_matchPhnumgear
                Enumgears.Text = Reg_BG_match.Groups(2).Value
            Next

            For Each Reg_BG_match As Match In Reg_BG_matchPhmaxspeed
                Emaxspeed.Text = Reg_BG_match.Groups(2).Value
            Next

            For Each Reg_BG_match As Match In Reg_BG_matchPhaccel
                Eacceleration.Text = Reg_BG_match.Groups(2).Value
            Next

            For Each Reg_BG_match As Match In Reg_BG_matchPhdrivetype
                Etransmission.Text = Reg_BG_match.Groups(2).Value
            Next

            For Each Reg_BG_match As Match In Reg_BG_matchPhenginetype
                Engintype.Text = Reg_BG_match.Groups(2).Value
            Next

            Dim Regex_ph_declerate As String = "(<deceleration>)(.*)(</deceleration>)"
            ' Brake bias and suspension bias are told apart only by the parent tag written into
            ' each pattern.
            Dim Regex_ph_brakebias As String = "(<brakes>.*<bias>)(.*)(</bias>.*</brakes>)"
            Dim Regex_ph_abs As String = "(<abs>)(.*)(</abs>)"
            Dim Regex_ph_force As String = "(<forcelevel>)(.*)(</forcelevel>)"
            Dim Regex_ph_dampen As String = "(<dampening>)(.*)(</dampening>)"
            Dim Regex_ph_uppernum As String = "(<upperlimit>)(.*)(</upperlimit>)"
            Dim Regex_ph_lowernum As String = "(<lowerlimit>)(.*)(</lowerlimit>)"
            Dim Regex_ph_suspentionbias As String = "(<suspension>.*<bias>)(.*)(</bias>.*</suspension>)"
            Dim Regex_ph_antidive As String = "(<antidive>)(.*)(</antidive>)"

            Dim Reg_BG_matchPhdeclerat As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_ph_declerate)
            Dim Reg_BG_matchPhbrakebias As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_ph_brakebias)
            Dim Reg_BG_matchPhABS As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_ph_abs)
            Dim Reg_BG_matchPhBrakeForce As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_ph_force)
            Dim Reg_BG_matchPhSuspenDampen As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_ph_dampen)
            Dim Reg_BG_matchPhSuspenUpper As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_ph_uppernum)
            Dim Reg_BG_matchPhSuspenlower As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_ph_lowernum)
            Dim Reg_BG_matchPhSuspenbias As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_ph_suspentionbias)
            Dim Reg_BG_matchPhSuspenantidive As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, Regex_ph_antidive)

            For Each Reg_BG_match As Match In Reg_BG_matchPhdeclerat
                Edeceleration.Text = Reg_BG_match.Groups(2).Value
            Next

            For Each Reg_BG_match As Match In Reg_BG_matchPhbrakebias
                Ebrakebias.Text = Reg_BG_match.Groups(2).Value
            Next

            For Each Reg_BG_match As Match In Reg_BG_matchPhABS
                EbrakeABS.Text = Reg_BG_match.Groups(2).Value
            Next

            ' The forcelevel value is written into Esuspforcelevl.
            For Each Reg_BG_match As Match In Reg_BG_matchPhBrakeForce
                Esuspforcelevl.Text = Reg_BG_match.Groups(2).Value
            Next

            For Each Reg_BG_match As Match In Reg_BG_matchPhSuspenDampen
                Esuspdamp.Text = Reg_BG_match.Groups(2).Value
            Next

            For Each Reg_BG_match As Match In Reg_BG_matchPhSuspenUpper
                Esuspupper.Text = Reg_BG_match.Groups(2).Value
            Next

            For Each Reg_BG_match As Match In Reg_BG_matchPhSuspenlower
                Esusplower.Text = Reg_BG_match.Groups(2).Value
            Next

            For Each Reg_BG_match As Match In Reg_BG_matchPhSuspenbias
                Esuspbias.Text = Reg_BG_match.Groups(2).Value
            Next

            For Each Reg_BG_match As Match In Reg_BG_matchPhSuspenantidive
                Esuspantidive.Text = Reg_BG_match.Groups(2).Value
            Next


            'emmergellite1
            Dim Someemeremovedspaces As String = ""
            ' Only the inner text of specials is kept. It is searched below for a marker word that
            ' decides which set of emergency-light fields to fill.
            Dim Sometempemitstring As String = ""
            Dim RegexEmit As String = "(<specials>)(.*)(</specials>)"
            Dim EmittetsingleCheck As MatchCollection = Regex.Matches(Somecar_Text_NoSpace, RegexEmit)
            For Each EmittetsingleCheck_match As Match In EmittetsingleCheck
                Sometempemitstring = EmittetsingleCheck_match.Groups(2).Value
            Next

            'emmergellite2
            Dim RegexColour As String = "(<colour>)(.*)(</colour>)"
            ' The colour pattern does not match colourone or colourtwo, because ">" must follow
            ' "colour" directly. The two-colour fields therefore use their own patterns.
            Dim RegexColour1 As String = "(<colourone>)(.*)(</colourone>)"
            Dim RegexColour2 As String = "(<colourtwo>)(.*)(</colourtwo>)"
            Dim Colour_Matches As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, RegexColour)
            Dim Colour_Matches1 As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, RegexColour1)
            Dim Colour_Matches2 As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, RegexColour2)

            ' The position pattern needs the x, y and z elements directly inside position, which
            ' holds once spaces and line breaks are removed. Each tag is its own group, so the
            ' values sit in groups 3, 6 and 9. For example,
            ' "<position><x>0</x><y>1</y><z>2</z></position>" gives 0, 1 and 2.
            Dim RegexPOS As String = "(<position>)(<x>)(.*)(</x>)(<y>)(.*)(</y>)(<z>)(.*)(</z>)(</position>)"
            Dim POS_Matches As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, RegexPOS)
            Dim RegexPOSL As String = "(<posleft>)(<x>)(.*)(</x>)(<y>)(.*)(</y>)(<z>)(.*)(</z>)(</posleft>)"
            Dim POSL_Matches As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, RegexPOSL)
            Dim RegexPOSR As String = "(<posright>)(<x>)(.*)(</x>)(<y>)(.*)(</y>)(<z>)(.*)(</z>)(</posright>)"
            Dim POSR_Matches As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, RegexPOSR)
            ' The alwayson value is copied whichever light branch is taken below.
            Dim RegexCheckOnOff As String = "(<alwayson>)(.*)(</alwayson>)"
            Dim Check_Matches As MatchCollection = System.Text.RegularExpressions.Regex.Matches(Somecar_Text_NoSpace, RegexCheckOnOff)
            For Each emit_Match As Match In Check_Matches
                EspecialAlwaysOn.Text = emit_Match.Groups(2).Value
            Next
            ' The order of tests matters because "emlightsingle" also contains "emlights". Testing
            ' the single case first keeps it from taking the two-light branch. The single and taxi
            ' branches fill one colour and one position, and the twin branch fills two colours
            ' plus left and right positions.
            If Sometempemitstring.Contains("emlightsingle") Then
                cb_emergnclite4.Checked = True : For Each Regex_Match As Match In Colour_Matches
                    EspecialColour1.Text = Regex_Match.Groups(2).Value
                Next
                For Each Regex_Match As Match In POS_Matches
                    EspecialPx.Text = Regex_Match.Groups(3).Value
                    EspecialPy.Text = Regex_Match.Groups(6).Value
                    EspecialPz.Text = Regex_Match.Groups(9).Value
                Next
            ElseIf Sometempemitstring.Contains("emlights") Then 'emmergellite3
                ' The twin-light branch reads colourone and colourtwo plus the posleft and
                ' posright triples, each using groups 3, 6 and 9.
                cb_emergnclite3.Checked = True : For Each Regex_Match As Match In Colour_Matches1
                    EspecialColour1.Text = Regex_Match.Groups(2).Value
                Next
                For Each Regex_Match As Match In Colour_Matches2
                    EspecialColour2.Text = Regex_Match.Groups(2).Value
                Next
                For Each Regex_Match As Match In POSL_Matches
                    EspecialPLx.Text = Regex_Match.Groups(3).Value
                    EspecialPLy.Text = Regex_Match.Groups(6).Value
                    EspecialPLz.Text = Regex_Match.Groups(9).Value
                Next
                For Each Regex_Match As Match In POSR_Matches
                    EspecialPRx.Text = Regex_Match.Groups(3).Value
                    EspecialPRy.Text = Regex_Match.Groups(6).Value
                    EspecialPRz.Text = Regex_Match.Groups(9).Value
                Next
            ElseIf Sometempemitstring.Contains("taxilight") Then 'emmergellite2
                ' The taxi light is filled exactly like the single light: one colour and one
                ' position.
                cb_emergnclite2.Checked = True : For Each Regex_Match As Match In Colour_Matches
                    EspecialColour1.Text = Regex_Match.Groups(2).Value
                Next
                For Each Regex_Match As Match In POS_Matches
                    EspecialPx.Text = Regex_Match.Groups(3).Value
                    EspecialPy.Text = Regex_Match.Groups(6).Value
                    EspecialPz.Text = Regex_Match.Groups(9).Value
                Next
            Else
                ' With no recognised marker, only cb_emergnclite1 is checked, and none of the
                ' special colour or position fields are written.
                cb_emergnclite1.Checked = True  'emmergellite1
            End If

            'now update the boxes and update the loaded window
            updateBTN.PerformClick()

        End If
    End Sub

End Class
