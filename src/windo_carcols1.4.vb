Partial Public Class windo_carcols1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the sixteen rows of four swatches from the typed values and chosen modes, capping
    ''' the typed values and writing them back into their boxes. Modes 0 and 1 look colours up in
    ''' the carcol_vc resource; modes 2 and 3 take r,g,b directly.
    ''' </summary>
    Public Sub CarcolDisplaySwapper()
        ' Bounds are upper indexes, so 63 gives 64 boxes, four swatches for each of sixteen
        ' entries, and 15 gives sixteen.
        Dim TextField(63) As TextBox
        Dim TextField2(15) As TextBox
        Dim ComboField(15) As ComboBox
        Dim i As Integer
        Dim j As Integer
        Dim TempStringArray() As String
        Dim ColourTextLocal As String
        Dim RGBMultiArrayI() As String
        Dim RGBMultiArrayJ() As String
        Dim RGBMultiArrayK() As String
        Dim TempStringArray2() As String
        Dim n As Integer
        Dim ColourTextLocal2 As String
        Dim RGBMultiArray2() As String
        Dim RGBMultiArray2b() As String
        Dim RGBMultiArray2c() As String
        Dim RGBMultiArray2d() As String
        Dim TempStringArray2b() As String
        Dim k As Integer
        Dim TempStringArray3() As String
        Dim l As Integer
        Dim TempStringArray4() As String
        Dim m As Integer
        Dim TempColourVar As System.Drawing.Color
        Dim LimitHelperArray() As Char
        Dim LimitHelperStringArray() As String

        'arrange objects in arrays so that I can mess with them more easily
        TextField2(0) = Ecarcol1
        TextField2(1) = Ecarcol2
        TextField2(2) = Ecarcol3
        TextField2(3) = Ecarcol4
        TextField2(4) = Ecarcol5
        TextField2(5) = Ecarcol6
        TextField2(6) = Ecarcol7
        TextField2(7) = Ecarcol8
        TextField2(8) = Ecarcol9
        TextField2(9) = Ecarcol10
        TextField2(10) = Ecarcol11
        TextField2(11) = Ecarcol12
        TextField2(12) = Ecarcol13
        TextField2(13) = Ecarcol14
        TextField2(14) = Ecarcol15
        TextField2(15) = Ecarcol16

        ComboField(0) = combo_coltyp1
        ComboField(1) = combo_coltyp2
        ComboField(2) = combo_coltyp3
        ComboField(3) = combo_coltyp4
        ComboField(4) = combo_coltyp5
        ComboField(5) = combo_coltyp6
        ComboField(6) = combo_coltyp7
        ComboField(7) = combo_coltyp8
        ComboField(8) = combo_coltyp9
        ComboField(9) = combo_coltyp10
        ComboField(10) = combo_coltyp11
        ComboField(11) = combo_coltyp12
        ComboField(12) = combo_coltyp13
        ComboField(13) = combo_coltyp14
        ComboField(14) = combo_coltyp15
        ComboField(15) = combo_coltyp16

        ' Filled entry by entry, Colour_1 to Colour_4, which the 4i index arithmetic below depends
        ' on.
        TextField(0) = Carcol1Colour_1
        TextField(1) = Carcol1Colour_2
        TextField(2) = Carcol1Colour_3
        TextField(3) = Carcol1Colour_4
        TextField(4) = Carcol2Colour_1
        TextField(5) = Carcol2Colour_2
        TextField(6) = Carcol2Colour_3
        TextField(7) = Carcol2Colour_4
        TextField(8) = Carcol3Colour_1
        TextField(9) = Carcol3Colour_2
        TextField(10) = Carcol3Colour_3
        TextField(11) = Carcol3Colour_4
        TextField(12) = Carcol4Colour_1
        TextField(13) = Carcol4Colour_2
        TextField(14) = Carcol4Colour_3
        TextField(15) = Carcol4Colour_4
        TextField(16) = Carcol5Colour_1
        TextField(17) = Carcol5Colour_2
        TextField(18) = Carcol5Colour_3
        TextField(19) = Carcol5Colour_4
        TextField(20) = Carcol6Colour_1
        TextField(21) = Carcol6Colour_2
        TextField(22) = Carcol6Colour_3
        TextField(23) = Carcol6Colour_4
        TextField(24) = Carcol7Colour_1
        TextField(25) = Carcol7Colour_2
        TextField(26) = Carcol7Colour_3
        TextField(27) = Carcol7Colour_4
        TextField(28) = Carcol8Colour_1
        TextField(29) = Carcol8Colour_2
        TextField(30) = Carcol8Colour_3
        TextField(31) = Carcol8Colour_4
        TextField(32) = Carcol9Colour_1
        TextField(33) = Carcol9Colour_2
        TextField(34) = Carcol9Colour_3
        TextField(35) = Carcol9Colour_4
        TextField(36) = Carcol10Colour_1
        TextField(37) = Carcol10Colour_2
        TextField(38) = Carcol10Colour_3
        TextField(39) = Carcol10Colour_4
        TextField(40) = Carcol11Colour_1
        TextField(41) = Carcol11Colour_2
        TextField(42) = Carcol11Colour_3
        TextField(43) = Carcol11Colour_4
        TextField(44) = Carcol12Colour_1
        TextField(45) = Carcol12Colour_2
        TextField(46) = Carcol12Colour_3
        TextField(47) = Carcol12Colour_4
        TextField(48) = Carcol13Colour_1
        TextField(49) = Carcol13Colour_2
        TextField(50) = Carcol13Colour_3
        TextField(51) = Carcol13Colour_4
        TextField(52) = Carcol14Colour_1
        TextField(53) = Carcol14Colour_2
        TextField(54) = Carcol14Colour_3
        TextField(55) = Carcol14Colour_4
        TextField(56) = Carcol15Colour_1
        TextField(57) = Carcol15Colour_2
        TextField(58) = Carcol15Colour_3
        TextField(59) = Carcol15Colour_4
        TextField(60) = Carcol16Colour_1
        TextField(61) = Carcol16Colour_2
        TextField(62) = Carcol16Colour_3
        TextField(63) = Carcol16Colour_4

        ' Text is emptied as well, so X and dash marks from a former run do not linger on entries
        ' that now show colours.
        For n = 0 To 63              'this is to clean off the colour display square. If there's already a left over colour display then we
            TextField(n).BackColor = Color.White     'must reset it before applying the new values
            TextField(n).Text = ""
        Next

        For i = 0 To 15
            ' The text is compared with Nothing, which in Visual Basic also matches an empty
            ' string, so a cleared box takes the X branch at the bottom just like an unset one.
            If Not TextField2(i).Text = Nothing Then

                If ComboField(i).SelectedIndex < 0 Then   'no colour type chosen
                    ' Entry i owns swatches 4i to 4i+3 in TextField, so for i = 2 these four lines
                    ' touch 8 to 11, which are Carcol3Colour_1 to Carcol3Colour_4. This holds only
                    ' while TextField is filled entry by entry as above.
                    TextField(((i + 1) * 4) - 4).Text = "X"
                    TextField(((i + 1) * 4) - 3).Text = "X"
                    TextField(((i + 1) * 4) - 2).Text = "X"
                    TextField(((i + 1) * 4) - 1).Text = "X"
                Else

                    ' The four modes are tested with separate Ifs, not ElseIf. A SelectedIndex
                    ' above 3 matches none of them and leaves the four swatches white and empty
                    ' instead of marked X.
                    If ComboField(i).SelectedIndex = 0 Then  'two colours from the colour file
                        ' The dashes go in before the count is checked; with fewer than two values
                        ' they are overwritten by X below.
                        TextField(((i + 1) * 4) - 2).Text = "-"
                        TextField(((i + 1) * 4) - 1).Text = "-"

                        TempStringArray = TextField2(i).Text.Split(",")      'values are displayed as a big string broken up by commas, get broken back into an array
                        ' More than two parts pass this check; the extra ones are ignored here and
                        ' removed from the box when it is rewritten.
                        If TempStringArray.Length >= 2 Then
                            ' The empty check must stay before the cap, because an empty part
                            ' cannot be converted to a number for the comparison with 94, so it
                            ' has to become 0 first. Any other part that is not numeric text, or
                            ' is below 0, is also set to 0 before that comparison.
                            For j = 0 To 1
                                If TempStringArray(j) = Nothing Then TempStringArray(j) = 0     'when only some of the values are present in the colour variations script
                                If Not IsNumeric(TempStringArray(j)) OrElse TempStringArray(j) < 0 Then TempStringArray(j) = 0
                                If TempStringArray(j) > 94 Then TempStringArray(j) = 94     'no values can be more than 94 for this version of the script
                            Next

                            ColourTextLocal = My.Resources.carcol_vc
                            ' Quote marks are stripped before splitting so that each line of the
                            ' table reads as plain r,g,b numbers.
                            RGBMultiArrayK = ColourTextLocal.Replace(Chr(34), "").Split(Chr(13))     'split using the carriage return which serves as a line break
                            ' Writing back normalises the input box so capped and zero-filled
                            ' values show, and any parts past the second are dropped, so "5,120,7"
                            ' becomes "5,94" and ",7" becomes "0,7".
                            TextField2(i).Text = TempStringArray(0) & "," & TempStringArray(1)

                            ' The typed number, still text, is converted to an index, so value n
                            ' picks line n of the table counting from 0. Each picked line must
                            ' hold at least three comma-separated numbers from 0 to 255, or
                            ' FromArgb below throws. The top is capped at 94 and values below 0
                            ' are raised to 0.
                            RGBMultiArrayI = RGBMultiArrayK(TempStringArray(0)).Split(",")      'splits into r,g,b
                            RGBMultiArrayJ = RGBMultiArrayK(TempStringArray(1)).Split(",")

                            'this combines the values from each line of the colour file
                            TextField(((i + 1) * 4) - 4).BackColor = System.Drawing.Color.FromArgb(RGBMultiArrayI(0), RGBMultiArrayI(1), RGBMultiArrayI(2))
                            TextField(((i + 1) * 4) - 3).BackColor = System.Drawing.Color.FromArgb(RGBMultiArrayJ(0), RGBMultiArrayJ(1), RGBMultiArrayJ(2))

                        Else        'not enough values for the script, display x for wrongness
                            TextField(((i + 1) * 4) - 4).Text = "X"
                            TextField(((i + 1) * 4) - 3).Text = "X"
                            TextField(((i + 1) * 4) - 2).Text = "X"
                            TextField(((i + 1) * 4) - 1).Text = "X"
                        End If
                    End If


                    If ComboField(i).SelectedIndex = 1 Then  'all 4 present
                        TempStringArray2 = TextField2(i).Text.Split(",")      'values are displayed as a big string broken up by commas, get broken back into an array
                        ' Four table numbers fill all four swatches, one table line each. The same
                        ' cap of 94 and zero fill apply, and parts past the fourth are dropped on
                        ' rewrite.
                        If TempStringArray2.Length >= 4 Then
                            For j = 0 To 3
                                If TempStringArray2(j) = Nothing Then TempStringArray2(j) = 0     'when only some of the values are present in the colour variations script
                                If Not IsNumeric(TempStringArray2(j)) OrElse TempStringArray2(j) < 0 Then TempStringArray2(j) = 0
                                If TempStringArray2(j) > 94 Then TempStringArray2(j) = 94     'no values can be more than 94 for this version of the script
                            Next

                            ColourTextLocal2 = My.Resources.carcol_vc
                            TempStringArray2b = ColourTextLocal2.Replace(Chr(34), "").Split(Chr(13))     'split using the carriage return which serves as a line break
                            TextField2(i).Text = TempStringArray2(0) & "," & TempStringArray2(1) & "," & TempStringArray2(2) & "," & TempStringArray2(3)

                            RGBMultiArray2 = TempStringArray2b(TempStringArray2(0)).Split(",")      'splits into r,g,b
                            RGBMultiArray2b = TempStringArray2b(TempStringArray2(1)).Split(",")
                            RGBMultiArray2c = TempStringArray2b(TempStringArray2(2)).Split(",")
                            RGBMultiArray2d = TempStringArray2b(TempStringArray2(3)).Split(",")

                            'this combines the values from each line of the colour file
                            TextField(((i + 1) * 4) - 4).BackColor = System.Drawing.Color.FromArgb(RGBMultiArray2(0), RGBMultiArray2(1), RGBMultiArray2(2))
                            TextField(((i + 1) * 4) - 3).BackColor = System.Drawing.Color.FromArgb(RGBMultiArray2b(0), RGBMultiArray2b(1), RGBMultiArray2b(2))

                            TextField(((i + 1) * 4) - 2).BackColor = System.Drawing.Color.FromArgb(RGBMultiArray2c(0), RGBMultiArray2c(1), RGBMultiArray2c(2))
                            TextField(((i + 1) * 4) - 1).BackColor = System.Drawing.Color.FromArgb(RGBMultiArray2d(0), RGBMultiArray2d(1), RGBMultiArray2d(2))
                        Else        'not enough values for the script, display x for wrongness
                            TextField(((i + 1) * 4) - 4).Text = "X"
                            TextField(((i + 1) * 4) - 3).Text = "X"
                            TextField(((i + 1) * 4) - 2).Text = "X"
                            TextField(((i + 1) * 4) - 1).Text = "X"
                        End If
                    End If

                    ' In this mode the numbers are colour components rather than table lines,
                    ' hence the cap of 255. Example: "300,,10,0,0,0" is rewritten to
                    ' "255,0,10,0,0,0" and the first swatch gets r 255, g 0, b 10.
                    If ComboField(i).SelectedIndex = 2 Then  'manual background on 3 overrides
                        TempStringArray3 = TextField2(i).Text.Split(",")      'values are displayed as a big string broken up by commas, get broken back into an array
                        ' Six parts are two r,g,b triples, so "300,0,0,0,0" with five parts is
                        ' marked X.
                        If TempStringArray3.Length >= 6 Then
                            For j = 0 To 5
                                If TempStringArray3(j) = Nothing Then TempStringArray3(j) = 0     'when only some of the values are present in the colour variations script
                                If Not IsNumeric(TempStringArray3(j)) OrElse TempStringArray3(j) < 0 Then TempStringArray3(j) = 0
                                If TempStringArray3(j) > 255 Then TempStringArray3(j) = 255     'value too high so limit back to 255
                            Next

                            TextField2(i).Text = TempStringArray3(0) & "," & TempStringArray3(1) & "," & TempStringArray3(2) & "," & TempStringArray3(3) & "," & TempStringArray3(4) & "," & TempStringArray3(5)

                            TextField(((i + 1) * 4) - 4).BackColor = System.Drawing.Color.FromArgb(TempStringArray3(0), TempStringArray3(1), TempStringArray3(2))
                            TextField(((i + 1) * 4) - 3).BackColor = System.Drawing.Color.FromArgb(TempStringArray3(3), TempStringArray3(4), TempStringArray3(5))
                            ' Unlike the table mode, the dashes are written only after both
                            ' colours are set; the result on screen is the same.
                            TextField(((i + 1) * 4) - 2).Text = "-"
                            TextField(((i + 1) * 4) - 1).Text = "-"      'add dash signs

                        Else        'not enough values for the script, display x for wrongness
                            TextField(((i + 1) * 4) - 4).Text = "X"
                            TextField(((i + 1) * 4) - 3).Text = "X"
                            TextField(((i + 1) * 4) - 2).Text = "X"
                            TextField(((i + 1) * 4) - 1).Text = "X"
                        End If
                    End If

                    ' Twelve parts are four triples read in order, so parts 6 to 8 colour the
                    ' third swatch and parts 9 to 11 the fourth.
                    If ComboField(i).SelectedIndex = 3 Then  'manual background on all 4
                        TempStringArray4 = TextField2(i).Text.Split(",")      'values are displayed as a big string broken up by commas, get broken back into an array
                        If TempStringArray4.Length >= 12 Then
                            For j = 0 To 11
                                If TempStringArray4(j) = Nothing Then TempStringArray4(j) = 0     'when only some of the values are present in the colour variations script
                                If Not IsNumeric(TempStringArray4(j)) OrElse TempStringArray4(j) < 0 Then TempStringArray4(j) = 0
                                If TempStringArray4(j) > 255 Then TempStringArray4(j) = 255     'value too high so limit back to 255
                            Next

                            TextField2(i).Text = TempStringArray4(0) & "," & TempStringArray4(1) & "," & TempStringArray4(2) & "," & TempStringArray4(3) & "," & TempStringArray4(4) & "," & TempStringArray4(5) & "," & TempStringArray4(6) & "," & TempStringArray4(7) & "," & TempStringArray4(8) & "," & TempStringArray4(9) & "," & TempStringArray4(10) & "," & TempStringArray4(11)

                            TextField(((i + 1) * 4) - 4).BackColor = System.Drawing.Color.FromArgb(TempStringArray4(0), TempStringArray4(1), TempStringArray4(2))
                            TextField(((i + 1) * 4) - 3).BackColor = System.Drawing.Color.FromArgb(TempStringArray4(3), TempStringArray4(4), TempStringArray4(5))
                            TextField(((i + 1) * 4) - 2).BackColor = System.Drawing.Color.FromArgb(TempStringArray4(6), TempStringArray4(7), TempStringArray4(8))
                            TextField(((i + 1) * 4) - 1).BackColor = System.Drawing.Color.FromArgb(TempStringArray4(9), TempStringArray4(10), TempStringArray4(11))
                        Else        'not enough values for the script, display x for wrongness
                            TextField(((i + 1) * 4) - 4).Text = "X"
                            TextField(((i + 1) * 4) - 3).Text = "X"
                            TextField(((i + 1) * 4) - 2).Text = "X"
                            TextField(((i + 1) * 4) - 1).Text = "X"
                        End If
                    End If

                End If

            Else
                ' An empty box gives X on all four swatches whatever the mode.
                TextField(((i + 1) * 4) - 4).Text = "X"
                TextField(((i + 1) * 4) - 3).Text = "X"
                TextField(((i + 1) * 4) - 2).Text = "X"
                TextField(((i + 1) * 4) - 1).Text = "X"
            End If
        Next

    End Sub

End Class
