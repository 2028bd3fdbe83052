' Edits a six-character hexadecimal flag through checkboxes and radio buttons, and keeps it
' matched with the car or bike XML editor chosen by windo_XMLbuilder.VehicleTypeVariable. When a
' box is checked, its handler adds the box's bit (1, 2, 4 or 8) to one of six digit fields; when
' it is unchecked, the handler subtracts that bit. TempOutputEFlags then rebuilds the text from
' those fields. In the other direction, ConvertNumToBoxesEF reads the text, pads it, splits it
' into digits and sets the boxes, whose handlers in turn update the fields and the text. Loading
' pulls the flag from the editor, and both the update button and closing push it back and refresh
' that editor.
Imports System.Text.RegularExpressions

Public Class windo_extraflags

    ''' <summary>
    ''' Each field holds the value 0 to 15 of one flag character as text, with eflag1 the rightmost
    ''' and eflag6 the leftmost. Arithmetic on a field converts the text to a number and stores the
    ''' result back as text. A field equals the sum of its checked boxes' bits only while every box
    ''' change goes through its handler, because the handlers add or subtract and never recompute
    ''' from scratch.
    ''' </summary>
    Dim eflag1 As String = 0
    Dim eflag2 As String = 0
    Dim eflag3 As String = 0
    Dim eflag4 As String = 0
    Dim eflag5 As String = 0
    Dim eflag6 As String = 0


    ''' <summary>
    ''' Lowercase letters that the text box's TextChanged handler strips out. The letters a to f,
    ''' digits, uppercase letters and other characters are not in this set, so they stay.
    ''' </summary>
    Dim EExtraFlagLimiter As String = "ghijklmnopqrstuvwxyz"



    ''' <summary>
    ''' Runs on closing so that text typed into the box, and not only box clicks, reaches the
    ''' editor. The text is first parsed into boxes, then copied across, and then the editor's
    ''' output is refreshed.
    ''' </summary>
    Public Sub EFClose(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.FormClosing
        ConvertNumToBoxesEF()
        ' A value of 1 selects the bike editor and 0 the car editor; any other value pushes
        ' nothing.
        If windo_XMLbuilder.VehicleTypeVariable = 1 Then
            windo_bikeXML.Eextraflag.Text = extraflags_txtbx.Text
            windo_bikeXML.XMLPrintOutFunction()
        End If
        If windo_XMLbuilder.VehicleTypeVariable = 0 Then
            windo_carXML.Eextraflag.Text = extraflags_txtbx.Text
            ' The handler is called, not the button clicked: while a dialog is open the main window
            ' is disabled, and PerformClick does nothing on a disabled button.
            windo_carXML.updateBTN_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Pulls the flag from the editor, sets the boxes from it and writes the resulting text back,
    ''' so both sides agree before the user changes anything.
    ''' </summary>
    Public Sub windo_extraflags_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fills the box from the current digit fields. This text stays only when
        ' VehicleTypeVariable is neither 0 nor 1; otherwise the editor's text replaces it below.
        TempOutputEFlags()

        If windo_XMLbuilder.VehicleTypeVariable = 1 Then
            extraflags_txtbx.Text = windo_bikeXML.Eextraflag.Text
        End If
        If windo_XMLbuilder.VehicleTypeVariable = 0 Then
            extraflags_txtbx.Text = windo_carXML.Eextraflag.Text
        End If
        ConvertNumToBoxesEF()
        ' Parsing can change the text, through padding and through rebuilding by the box handlers,
        ' so the editor is given the parsed form.
        If windo_XMLbuilder.VehicleTypeVariable = 1 Then
            windo_bikeXML.Eextraflag.Text = extraflags_txtbx.Text
        End If
        If windo_XMLbuilder.VehicleTypeVariable = 0 Then
            windo_carXML.Eextraflag.Text = extraflags_txtbx.Text
        End If
    End Sub


    ' INFO BUTTON EVENTS


    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Shows a help message only; no flag or box changes.
        MsgBox("This is to set Special AI features for the Vehicle." + vbCrLf + _
        "Example (Police Car, Ambulance, Firetruck, etc)" + vbCrLf + _
        "Any vehicles with AI Flags act the same as vehicles with the same flag," + vbCrLf + _
        "eg, a vehicle with the Police flag will spawn as a Cop Car and chase you." + vbCrLf + _
        "eg, a vehicle with the Taxi flag can be used for the Taxi side mission." + vbCrLf + vbCrLf + _
        "[SWAT = Enforcer/Police Van]   [Predator = Police Boat]" + vbCrLf + _
        "[Barracks = Military/Army Truck]   [Vice Squad = Miami Vice/Cheetah]")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        MsgBox("This is to set special moving parts for the Vehicle." + vbCrLf + _
            "Example's (Pheonix - Bonnet Scoop/Carburator Vent)" + vbCrLf + _
            "(BF Injection - Rotating Engine Pulley)" + vbCrLf + _
            "(RC Baron - Aeroplane Specific Moving Parts)" + vbCrLf + vbCrLf + _
            "[Opening Carburator = 'wing_lr_dummy' > 'carb']" + vbCrLf + vbCrLf + _
            "[Engine Pulley = 'wing_lr_dummy' > 'flywheel']" + vbCrLf + vbCrLf + _
            "[Plane Parts] = [Propellor - 'windscreen_hi_ok']" + vbCrLf + _
            "[Wings - 'bump_rear_hi_ok'] [Tail - 'boot_hi_ok']")
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        MsgBox("This is to set what other functions the Horn key can do," + vbCrLf + _
            "You can set None, Both or Either of the functions." + vbCrLf + _
            "Example's (Siren - Handles EM Sirens and the Mr Whoopee Music)" + vbCrLf + _
            "(Voodoo Style Hydraulics, NOT Bouncing/Jumping Taxi Type)" + vbCrLf + vbCrLf + _
            "Don't forget to set a Siren under the Audio Samples Menu" + vbCrLf + _
            "if you check the flag, otherwise you wont hear anything.")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        MsgBox("This can either set the Vehicle to act like a Tank (Very Strong & RPG) or a Firetruck (Water Cannon)")
    End Sub


    ' AI SETTINGS CONTROL


    Private Sub rbAI_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAI_1.CheckedChanged
    End Sub

    Private Sub rbAI_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAI_2.CheckedChanged
        ' rbAI_1's handler is empty, so choosing it adds nothing and leaves the AI digits at 0.
        ' When radios share a group, a new choice raises CheckedChanged on both the radio losing
        ' the check and the one gaining it. One subtraction and one addition therefore run, and
        ' the field keeps only the new radio's bit. rbAI_2 to rbAI_5 use bits 1, 2, 4 and 8 of
        ' eflag3, the third character from the right.
        If rbAI_2.Checked = True Then
            eflag3 = eflag3 + 1
        ElseIf rbAI_2.Checked = False Then
            eflag3 = eflag3 - 1
        End If
        TempOutputEFlags()
    End Sub

    Private Sub rbAI_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAI_3.CheckedChanged
        If rbAI_3.Checked = True Then
            eflag3 = eflag3 + 2
        ElseIf rbAI_3.Checked = False Then
            eflag3 = eflag3 - 2
        End If
        TempOutputEFlags()
    End Sub

    Private Sub rbAI_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAI_4.CheckedChanged
        If rbAI_4.Checked = True Then
            eflag3 = eflag3 + 4
        ElseIf rbAI_4.Checked = False Then
            eflag3 = eflag3 - 4
        End If
        TempOutputEFlags()
    End Sub

    Private Sub rbAI_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAI_5.CheckedChanged
        If rbAI_5.Checked = True Then
            eflag3 = eflag3 + 8
        ElseIf rbAI_5.Checked = False Then
            eflag3 = eflag3 - 8
        End If
        TempOutputEFlags()
    End Sub

    Private Sub rbAI_6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAI_6.CheckedChanged
        If rbAI_6.Checked = True Then
            ' rbAI_6 to rbAI_9 use bits 1, 2, 4 and 8 of eflag4, the third character from the
            ' left, which ConvertNumToBoxesEF reads as VehOptionsArray(2).
            eflag4 = eflag4 + 1
        ElseIf rbAI_6.Checked = False Then
            eflag4 = eflag4 - 1
        End If
        TempOutputEFlags()
    End Sub

    Private Sub rbAI_7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAI_7.CheckedChanged
        If rbAI_7.Checked = True Then
            eflag4 = eflag4 + 2
        ElseIf rbAI_7.Checked = False Then
            eflag4 = eflag4 - 2
        End If
        TempOutputEFlags()
    End Sub

    Private Sub rbAI_8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAI_8.CheckedChanged
        If rbAI_8.Checked = True Then
            eflag4 = eflag4 + 4
        ElseIf rbAI_8.Checked = False Then
            eflag4 = eflag4 - 4
        End If
        TempOutputEFlags()
    End Sub

    Private Sub rbAI_9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAI_9.CheckedChanged
        If rbAI_9.Checked = True Then
            eflag4 = eflag4 + 8
        ElseIf rbAI_9.Checked = False Then
            eflag4 = eflag4 - 8
        End If
        TempOutputEFlags()
    End Sub

    Private Sub rbAI_10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAI_10.CheckedChanged
        If rbAI_10.Checked = True Then
            ' rbAI_10 and rbAI_11 take bits 1 and 2 of eflag5, the second character. cbAddition2
            ' and cbAddition3 take bits 4 and 8 of the same field, so an AI choice and those two
            ' boxes share one digit.
            eflag5 = eflag5 + 1
        ElseIf rbAI_10.Checked = False Then
            eflag5 = eflag5 - 1
        End If
        TempOutputEFlags()
    End Sub

    Private Sub rbAI_11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAI_11.CheckedChanged
        If rbAI_11.Checked = True Then
            eflag5 = eflag5 + 2
        ElseIf rbAI_11.Checked = False Then
            eflag5 = eflag5 - 2
        End If
        TempOutputEFlags()
    End Sub


    ' EXTRA FLAG HANDLING CONTROL


    Public Sub TempOutputEFlags()
        ' Rebuilds the text box from the six digit fields. It is called after every box change and
        ' at load, and each call fires the box's TextChanged filter.
        Dim finalflag As String

        ' Index 0 is left unused so that index n holds eflag n.
        Dim tempflagarray(6) As String
        tempflagarray(1) = eflag1
        tempflagarray(2) = eflag2
        tempflagarray(3) = eflag3
        tempflagarray(4) = eflag4
        tempflagarray(5) = eflag5
        tempflagarray(6) = eflag6
        For x = 1 To 6
            ' Hex gives one character for 0 to 15, lowered as the boxes and the editors' filters
            ' read it, for example 12 becomes "c".
            tempflagarray(x) = LCase(Hex(tempflagarray(x)))
        Next

        ' eflag6 is written first and eflag1 last, so eflag1 becomes the rightmost character. For
        ' example, eflag1 = 9 (hornsett1 plus specFl2) and eflag4 = 2 (rbAI_7), with the rest 0,
        ' give "002009".
        finalflag = tempflagarray(6) & tempflagarray(5) & tempflagarray(4) & tempflagarray(3) & tempflagarray(2) & tempflagarray(1)

        extraflags_txtbx.Text = finalflag
    End Sub


    Private Sub cbAddition2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAddition2.CheckedChanged
        ' ConvertNumToBoxesEF removes these bits (4 and 8 of eflag5) from the second character
        ' before it reads what remains as the AI choice.
        If cbAddition2.Checked = True Then
            eflag5 = eflag5 + 4
        ElseIf cbAddition2.Checked = False Then
            eflag5 = eflag5 - 4
        End If
        TempOutputEFlags()
    End Sub

    Private Sub cbAddition3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAddition3.CheckedChanged
        If cbAddition3.Checked = True Then
            eflag5 = eflag5 + 8
        ElseIf cbAddition3.Checked = False Then
            eflag5 = eflag5 - 8
        End If
        TempOutputEFlags()
    End Sub

    Private Sub cbAddition1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAddition1.CheckedChanged
        If cbAddition1.Checked = True Then
            ' cbAddition1 sets bit 1 of eflag2, the fifth character, which it shares with specFl3
            ' (2), vehbeh1 (4) and vehbeh2 (8).
            eflag2 = eflag2 + 1
        ElseIf cbAddition1.Checked = False Then
            eflag2 = eflag2 - 1
        End If
        TempOutputEFlags()
    End Sub

    Private Sub cbAddition4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAddition4.CheckedChanged
        If cbAddition4.Checked = True Then
            ' cbAddition4 to cbAddition6 set bits 1, 2 and 4 of eflag6, the first character; no
            ' box here sets its bit 8.
            eflag6 = eflag6 + 1
        ElseIf cbAddition4.Checked = False Then
            eflag6 = eflag6 - 1
        End If
        TempOutputEFlags()
    End Sub

    Private Sub cbAddition5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAddition5.CheckedChanged
        If cbAddition5.Checked = True Then
            eflag6 = eflag6 + 2
        ElseIf cbAddition5.Checked = False Then
            eflag6 = eflag6 - 2
        End If
        TempOutputEFlags()
    End Sub

    Private Sub cbAddition6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAddition6.CheckedChanged
        If cbAddition6.Checked = True Then
            eflag6 = eflag6 + 4
        ElseIf cbAddition6.Checked = False Then
            eflag6 = eflag6 - 4
        End If
        TempOutputEFlags()
    End Sub

    Private Sub specFl1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles specFl1.CheckedChanged
        If specFl1.Checked = True Then
            ' specFl1 and specFl2 set bits 4 and 8 of eflag1, the last character, while hornsett1
            ' (1) and hornsett2 (2) fill its lower bits.
            eflag1 = eflag1 + 4
        ElseIf specFl1.Checked = False Then
            eflag1 = eflag1 - 4
        End If
        TempOutputEFlags()
    End Sub

    Private Sub specFl2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles specFl2.CheckedChanged
        If specFl2.Checked = True Then
            eflag1 = eflag1 + 8
        ElseIf specFl2.Checked = False Then
            eflag1 = eflag1 - 8
        End If
        TempOutputEFlags()
    End Sub

    Private Sub specFl3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles specFl3.CheckedChanged
        If specFl3.Checked = True Then
            eflag2 = eflag2 + 2
        ElseIf specFl3.Checked = False Then
            eflag2 = eflag2 - 2
        End If
        TempOutputEFlags()
    End Sub

    Private Sub vehbeh1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vehbeh1.CheckedChanged
        If vehbeh1.Checked = True Then
            eflag2 = eflag2 + 4
        ElseIf vehbeh1.Checked = False Then
            eflag2 = eflag2 - 4
        End If
        TempOutputEFlags()
    End Sub

    Private Sub vehbeh2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vehbeh2.CheckedChanged
        If vehbeh2.Checked = True Then
            eflag2 = eflag2 + 8
        ElseIf vehbeh2.Checked = False Then
            eflag2 = eflag2 - 8
        End If
        TempOutputEFlags()
    End Sub

    Private Sub hornsett1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hornsett1.CheckedChanged
        If hornsett1.Checked = True Then
            eflag1 = eflag1 + 1
        ElseIf hornsett1.Checked = False Then
            eflag1 = eflag1 - 1
        End If
        TempOutputEFlags()
    End Sub

    Private Sub hornsett2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hornsett2.CheckedChanged
        If hornsett2.Checked = True Then
            eflag1 = eflag1 + 2
        ElseIf hornsett2.Checked = False Then
            eflag1 = eflag1 - 2
        End If
        TempOutputEFlags()
    End Sub

    Private Sub btn_extraflagupd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_extraflagupd.Click
        ' Does the same as closing without closing the window: it parses the typed text, pushes it
        ' to the current editor and refreshes that editor.
        ConvertNumToBoxesEF()
        If windo_XMLbuilder.VehicleTypeVariable = 1 Then
            windo_bikeXML.Eextraflag.Text = extraflags_txtbx.Text
            windo_bikeXML.XMLPrintOutFunction()
        End If
        If windo_XMLbuilder.VehicleTypeVariable = 0 Then
            windo_carXML.Eextraflag.Text = extraflags_txtbx.Text
            windo_carXML.updateBTN_Click(Nothing, Nothing)
        End If
    End Sub

    Sub ConvertNumToBoxesEF()
        Dim VehFlagString As String
        ' Reads the text box rather than the digit fields, which makes it the path by which typed
        ' text reaches the boxes. Setting the boxes runs their handlers, and those handlers bring
        ' the digit fields and the text in line with the boxes.
        VehFlagString = extraflags_txtbx.Text

        Dim count As Integer
        ' Zeros are added on the left, which keeps the value unchanged: "1a" goes through four
        ' passes of the loop and becomes "00001a". An empty box becomes "000000", and text longer
        ' than six characters is left as it is.
        If VehFlagString.Length < 6 Then
            ' Pad the flag to six characters
            For count = VehFlagString.Length To 5 Step 1
                VehFlagString = "0" & VehFlagString
            Next
        End If
        ' Writing the padded text back raises TextChanged, so the g to z filter runs on it here.
        extraflags_txtbx.Text = VehFlagString
        Dim VehOptionsArray(5)

        Dim Pattern As String = "(.)(.)(.)(.)(.)(.)"
        Dim TestArray(5)

        ' Each match takes six characters, and the loop keeps the groups of the last match. Seven
        ' to eleven characters give one match on the first six; twelve give two matches, and the
        ' second six are kept.
        Dim Results As MatchCollection = Regex.Matches(VehFlagString, Pattern)
        For Each m As Match In Results
            TestArray(0) = m.Groups(1).Value
            TestArray(1) = m.Groups(2).Value
            TestArray(2) = m.Groups(3).Value
            TestArray(3) = m.Groups(4).Value
            TestArray(4) = m.Groups(5).Value
            TestArray(5) = m.Groups(6).Value
        Next

        ' Only lowercase a to f are mapped to 10 to 15. Digits 0 to 9 are kept as text and
        ' convert to numbers in the subtractions below; any other character counts as 0.
        Dim M1 As Integer = 0
        While M1 <= 5
            If TestArray(M1) = "a" Then
                VehOptionsArray(M1) = 10
            ElseIf TestArray(M1) = "b" Then
                VehOptionsArray(M1) = 11
            ElseIf TestArray(M1) = "c" Then
                VehOptionsArray(M1) = 12
            ElseIf TestArray(M1) = "d" Then
                VehOptionsArray(M1) = 13
            ElseIf TestArray(M1) = "e" Then
                VehOptionsArray(M1) = 14
            ElseIf TestArray(M1) = "f" Then
                VehOptionsArray(M1) = 15
            ElseIf "0123456789".Contains(TestArray(M1)) Then
                VehOptionsArray(M1) = TestArray(M1)
            Else
                VehOptionsArray(M1) = 0
            End If
            M1 = M1 + 1
        End While

        ' Every box of a digit is unchecked before any is checked, so each handler first removes
        ' its old bit and the field ends as the sum for the new digit. A box already in the wanted
        ' state raises no event.
        specFl2.Checked = False
        specFl1.Checked = False
        hornsett2.Checked = False
        hornsett1.Checked = False
        ' Bits are taken greedily from 8 down to 1. For "b" (11): 11 - 8 = 3 checks specFl2; 3 is
        ' under 4, so specFl1 stays off; 3 - 2 = 1 checks hornsett2; and 1 - 1 = 0 checks
        ' hornsett1.
        If VehOptionsArray(5) - 8 >= 0 Then
            VehOptionsArray(5) -= 8
            specFl2.Checked = True
        End If
        If VehOptionsArray(5) - 4 >= 0 Then
            VehOptionsArray(5) -= 4
            specFl1.Checked = True
        End If
        If VehOptionsArray(5) - 2 >= 0 Then
            VehOptionsArray(5) -= 2
            hornsett2.Checked = True
        End If
        If VehOptionsArray(5) - 1 >= 0 Then
            VehOptionsArray(5) -= 1
            hornsett1.Checked = True
        End If

        vehbeh2.Checked = False
        vehbeh1.Checked = False
        specFl3.Checked = False
        cbAddition1.Checked = False
        ' The fifth character (eflag2) splits the same way into vehbeh2, vehbeh1, specFl3 and
        ' cbAddition1. For "6": 6 is under 8; 6 - 4 = 2 checks vehbeh1; and 2 - 2 = 0 checks
        ' specFl3.
        If VehOptionsArray(4) - 8 >= 0 Then
            VehOptionsArray(4) -= 8
            vehbeh2.Checked = True
        End If
        If VehOptionsArray(4) - 4 >= 0 Then
            VehOptionsArray(4) -= 4
            vehbeh1.Checked = True
        End If
        If VehOptionsArray(4) - 2 >= 0 Then
            VehOptionsArray(4) -= 2
            specFl3.Checked = True
        End If
        If VehOptionsArray(4) - 1 >= 0 Then
            VehOptionsArray(4) -= 1
            cbAddition1.Checked = True
        End If

        cbAddition6.Checked = False
        cbAddition5.Checked = False
        cbAddition4.Checked = False
        ' For the first character (eflag6), only 4, 2 and 1 are tested. For "5": 5 - 4 = 1 checks
        ' cbAddition6; 1 is under 2, so cbAddition5 stays off; and 1 - 1 = 0 checks cbAddition4.
        If VehOptionsArray(0) - 4 >= 0 Then
            VehOptionsArray(0) -= 4
            cbAddition6.Checked = True
        End If
        If VehOptionsArray(0) - 2 >= 0 Then
            VehOptionsArray(0) -= 2
            cbAddition5.Checked = True
        End If
        If VehOptionsArray(0) - 1 >= 0 Then
            VehOptionsArray(0) -= 1
            cbAddition4.Checked = True
        End If

        cbAddition3.Checked = False
        cbAddition2.Checked = False
        ' In the second character only 8 and 4 are taken here. What is left, 0 to 3, is the AI
        ' part: 1 for rbAI_10 and 2 for rbAI_11. For "d" (13): 13 - 8 = 5 checks cbAddition3, then
        ' 5 - 4 = 1 checks cbAddition2, leaving 1.
        If VehOptionsArray(1) - 8 >= 0 Then
            VehOptionsArray(1) -= 8
            cbAddition3.Checked = True
        End If
        If VehOptionsArray(1) - 4 >= 0 Then
            VehOptionsArray(1) -= 4
            cbAddition2.Checked = True
        End If

        ' A remainder of 3 in the second character means both of its AI bits are set, so the value
        ' is refused. The reset clears all three AI digits but leaves cbAddition2 and cbAddition3
        ' as they were set above.
        If VehOptionsArray(1) <> "0" Then
            If VehOptionsArray(1) <> "1" Then
                If VehOptionsArray(1) <> "2" Then
                    rbAI_1.Checked = True
                    VehOptionsArray(1) = "0"
                    VehOptionsArray(2) = "0"
                    VehOptionsArray(3) = "0"
                    MsgBox("Error: Multiple AI's were attemped to be set, So no AI was set.")
                End If
            End If
        End If

        ' The third and fourth characters hold only AI bits, so each must be 0 or a single bit (1,
        ' 2, 4 or 8); a value such as "3" or "c" is refused.
        If VehOptionsArray(2) <> "0" Then
            If VehOptionsArray(2) <> "1" Then
                If VehOptionsArray(2) <> "2" Then
                    If VehOptionsArray(2) <> "4" Then
                        If VehOptionsArray(2) <> "8" Then
                            rbAI_1.Checked = True
                            VehOptionsArray(1) = "0"
                            VehOptionsArray(2) = "0"
                            VehOptionsArray(3) = "0"
                            MsgBox("Error: Multiple AI's were attemped to be set, So no AI was set.")
                        End If
                    End If
                End If
            End If
        End If
        If VehOptionsArray(3) <> "0" Then
            If VehOptionsArray(3) <> "1" Then
                If VehOptionsArray(3) <> "2" Then
                    If VehOptionsArray(3) <> "4" Then
                        If VehOptionsArray(3) <> "8" Then
                            rbAI_1.Checked = True
                            VehOptionsArray(1) = "0"
                            VehOptionsArray(2) = "0"
                            VehOptionsArray(3) = "0"
                            MsgBox("Error: Multiple AI's were attemped to be set, So no AI was set.")
                        End If
                    End If
                End If
            End If
        End If
        ' Only one of the three AI digits may be nonzero, because the radios allow a single
        ' choice. These comparisons mix text and numbers, and VB compares them as numbers.
        If VehOptionsArray(1) <> 0 And VehOptionsArray(2) <> 0 Then
            rbAI_1.Checked = True
            VehOptionsArray(1) = "0"
            VehOptionsArray(2) = "0"
            VehOptionsArray(3) = "0"
            MsgBox("Error: Multiple AI's were attemped to be set, So no AI was set.")
        End If
        ' For "001100", the third and fourth characters are both 1, so this check refuses them.
        If VehOptionsArray(2) <> 0 And VehOptionsArray(3) <> 0 Then
            rbAI_1.Checked = True
            VehOptionsArray(1) = "0"
            VehOptionsArray(2) = "0"
            VehOptionsArray(3) = "0"
            MsgBox("Error: Multiple AI's were attemped to be set, So no AI was set.")
        End If
        If VehOptionsArray(1) <> 0 And VehOptionsArray(3) <> 0 Then
            rbAI_1.Checked = True
            VehOptionsArray(1) = "0"
            VehOptionsArray(2) = "0"
            VehOptionsArray(3) = "0"
            MsgBox("Error: Multiple AI's were attemped to be set, So no AI was set.")
        End If

        ' With at most one AI digit left nonzero, the first match picks the radio, and the Else
        ' branch picks rbAI_1 for no AI. Checking a radio runs its handler and unchecks the
        ' previous one, so eflag3 to eflag5 and the text follow the choice.
        If VehOptionsArray(1) = 2 Then
            rbAI_11.Checked = True
        ElseIf VehOptionsArray(1) = 1 Then
            rbAI_10.Checked = True
        ElseIf VehOptionsArray(2) = 8 Then
            rbAI_9.Checked = True
        ElseIf VehOptionsArray(2) = 4 Then
            rbAI_8.Checked = True
        ElseIf VehOptionsArray(2) = 2 Then
            rbAI_7.Checked = True
        ElseIf VehOptionsArray(2) = 1 Then
            rbAI_6.Checked = True
        ElseIf VehOptionsArray(3) = 8 Then
            rbAI_5.Checked = True
        ElseIf VehOptionsArray(3) = 4 Then
            rbAI_4.Checked = True
        ElseIf VehOptionsArray(3) = 2 Then
            rbAI_3.Checked = True
        ElseIf VehOptionsArray(3) = 1 Then
            rbAI_2.Checked = True
        Else
            rbAI_1.Checked = True
        End If

        ' The text here is what the box handlers last rebuilt, or the padded text when no box
        ' changed.
        If windo_XMLbuilder.VehicleTypeVariable = 1 Then
            windo_bikeXML.Eextraflag.Text = extraflags_txtbx.Text
        End If
        If windo_XMLbuilder.VehicleTypeVariable = 0 Then
            windo_carXML.Eextraflag.Text = extraflags_txtbx.Text
        End If
    End Sub

    ''' <summary>
    ''' Removes any letter from g to z wherever it appears and moves the caret back past each one
    ''' that stood before it. For example, typing "g" into "1|2" leaves "12" with the caret after
    ''' "1". Other characters pass through.
    ''' </summary>
    Private Sub extraflags_txtbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles extraflags_txtbx.TextChanged
        Dim mTempText As String = extraflags_txtbx.Text
        Dim mCursor As Integer = extraflags_txtbx.SelectionStart
        Dim mOffSet As Integer = 0
        Dim mCurrChar As String
        Dim x As Integer

        ' The loop reads the unfiltered text by position, while mTempText loses every copy of a
        ' letter at once. A letter met again later finds nothing more to remove, but each
        ' occurrence before the caret still adds one to the offset.
        For x = 0 To extraflags_txtbx.Text.Length - 1
            mCurrChar = extraflags_txtbx.Text.Substring(x, 1)
            If EExtraFlagLimiter.Contains(mCurrChar) Then
                mTempText = mTempText.Replace(mCurrChar, String.Empty)
                If x < mCursor Then mOffSet += 1
            End If
        Next

        ' Setting Text here raises TextChanged again, and that pass finds no g to z left to
        ' remove.
        extraflags_txtbx.Text = mTempText
        extraflags_txtbx.Select(mCursor - mOffSet, 0)
    End Sub

End Class
