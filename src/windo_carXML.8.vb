' Shows a preview for 16 car colour entries, each made of a text box holding comma-separated
' numbers and a combo box choosing how those numbers are read. CarcolDisplaySwapper clears all 64
' preview boxes, four for each entry, and then fills each entry's boxes. The numbers are read
' either as indices into a colour table kept as a text resource or as raw red, green and blue
' values. The swapper also rewrites each entry's text in a cleaned form. Ecarcol_TextChanged runs
' whenever an entry's text changes and removes every character other than digits, commas and
' spaces, so it also runs on text the swapper writes back.
Imports System.DirectoryServices

Partial Public Class windo_carXML
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The combo index picks the format: 0 is two table indices, 1 is four table indices, 2 is two
    ''' RGB triples (six values) and 3 is four RGB triples (twelve values). Boxes the chosen format
    ''' does not use show "-", and invalid or missing input shows "X" in all four boxes.
    ''' </summary>
    Public Sub CarcolDisplaySwapper()
        'a sub that will swap the display for the carcol according to what combo and text is selected
        Dim carcolor() As String

        Dim i, j As Integer


        ' Entry text boxes, in the same order as the combos and the colour-box groups, so one
        ' index j links the three.
        Dim carcolTEXTBOXES(15) As TextBox
        carcolTEXTBOXES(0) = Ecarcol1
        carcolTEXTBOXES(1) = Ecarcol2
        carcolTEXTBOXES(2) = Ecarcol3
        carcolTEXTBOXES(3) = Ecarcol4
        carcolTEXTBOXES(4) = Ecarcol5
        carcolTEXTBOXES(5) = Ecarcol6
        carcolTEXTBOXES(6) = Ecarcol7
        carcolTEXTBOXES(7) = Ecarcol8
        carcolTEXTBOXES(8) = Ecarcol9
        carcolTEXTBOXES(9) = Ecarcol10
        carcolTEXTBOXES(10) = Ecarcol11
        carcolTEXTBOXES(11) = Ecarcol12
        carcolTEXTBOXES(12) = Ecarcol13
        carcolTEXTBOXES(13) = Ecarcol14
        carcolTEXTBOXES(14) = Ecarcol15
        carcolTEXTBOXES(15) = Ecarcol16

        Dim carcolCOMBOS(15) As System.Windows.Forms.ComboBox
        carcolCOMBOS(0) = combo_coltyp1
        carcolCOMBOS(1) = combo_coltyp2
        carcolCOMBOS(2) = combo_coltyp3
        carcolCOMBOS(3) = combo_coltyp4
        carcolCOMBOS(4) = combo_coltyp5
        carcolCOMBOS(5) = combo_coltyp6
        carcolCOMBOS(6) = combo_coltyp7
        carcolCOMBOS(7) = combo_coltyp8
        carcolCOMBOS(8) = combo_coltyp9
        carcolCOMBOS(9) = combo_coltyp10
        carcolCOMBOS(10) = combo_coltyp11
        carcolCOMBOS(11) = combo_coltyp12
        carcolCOMBOS(12) = combo_coltyp13
        carcolCOMBOS(13) = combo_coltyp14
        carcolCOMBOS(14) = combo_coltyp15
        carcolCOMBOS(15) = combo_coltyp16

        ' Entry j owns colour boxes 4j to 4j+3, which the loop below writes as (j + 1) * 4 - 4 up
        ' to (j + 1) * 4 - 1; for j = 2 that is boxes 8, 9, 10 and 11.
        Dim carcolCOLORBOXES(63) As TextBox
        carcolCOLORBOXES(0) = Carcol1Colour_1
        carcolCOLORBOXES(1) = Carcol1Colour_2
        carcolCOLORBOXES(2) = Carcol1Colour_3
        carcolCOLORBOXES(3) = Carcol1Colour_4
        carcolCOLORBOXES(4) = Carcol2Colour_1
        carcolCOLORBOXES(5) = Carcol2Colour_2
        carcolCOLORBOXES(6) = Carcol2Colour_3
        carcolCOLORBOXES(7) = Carcol2Colour_4
        carcolCOLORBOXES(8) = Carcol3Colour_1
        carcolCOLORBOXES(9) = Carcol3Colour_2
        carcolCOLORBOXES(10) = Carcol3Colour_3
        carcolCOLORBOXES(11) = Carcol3Colour_4
        carcolCOLORBOXES(12) = Carcol4Colour_1
        carcolCOLORBOXES(13) = Carcol4Colour_2
        carcolCOLORBOXES(14) = Carcol4Colour_3
        carcolCOLORBOXES(15) = Carcol4Colour_4
        carcolCOLORBOXES(16) = Carcol5Colour_1
        carcolCOLORBOXES(17) = Carcol5Colour_2
        carcolCOLORBOXES(18) = Carcol5Colour_3
        carcolCOLORBOXES(19) = Carcol5Colour_4
        carcolCOLORBOXES(20) = Carcol6Colour_1
        carcolCOLORBOXES(21) = Carcol6Colour_2
        carcolCOLORBOXES(22) = Carcol6Colour_3
        carcolCOLORBOXES(23) = Carcol6Colour_4
        carcolCOLORBOXES(24) = Carcol7Colour_1
        carcolCOLORBOXES(25) = Carcol7Colour_2
        carcolCOLORBOXES(26) = Carcol7Colour_3
        carcolCOLORBOXES(27) = Carcol7Colour_4
        carcolCOLORBOXES(28) = Carcol8Colour_1
        carcolCOLORBOXES(29) = Carcol8Colour_2
        carcolCOLORBOXES(30) = Carcol8Colour_3
        carcolCOLORBOXES(31) = Carcol8Colour_4
        carcolCOLORBOXES(32) = Carcol9Colour_1
        carcolCOLORBOXES(33) = Carcol9Colour_2
        carcolCOLORBOXES(34) = Carcol9Colour_3
        carcolCOLORBOXES(35) = Carcol9Colour_4
        carcolCOLORBOXES(36) = Carcol10Colour_1
        carcolCOLORBOXES(37) = Carcol10Colour_2
        carcolCOLORBOXES(38) = Carcol10Colour_3
        carcolCOLORBOXES(39) = Carcol10Colour_4
        carcolCOLORBOXES(40) = Carcol11Colour_1
        carcolCOLORBOXES(41) = Carcol11Colour_2
        carcolCOLORBOXES(42) = Carcol11Colour_3
        carcolCOLORBOXES(43) = Carcol11Colour_4
        carcolCOLORBOXES(44) = Carcol12Colour_1
        carcolCOLORBOXES(45) = Carcol12Colour_2
        carcolCOLORBOXES(46) = Carcol12Colour_3
        carcolCOLORBOXES(47) = Carcol12Colour_4
        carcolCOLORBOXES(48) = Carcol13Colour_1
        carcolCOLORBOXES(49) = Carcol13Colour_2
        carcolCOLORBOXES(50) = Carcol13Colour_3
        carcolCOLORBOXES(51) = Carcol13Colour_4
        carcolCOLORBOXES(52) = Carcol14Colour_1
        carcolCOLORBOXES(53) = Carcol14Colour_2
        carcolCOLORBOXES(54) = Carcol14Colour_3
        carcolCOLORBOXES(55) = Carcol14Colour_4
        carcolCOLORBOXES(56) = Carcol15Colour_1
        carcolCOLORBOXES(57) = Carcol15Colour_2
        carcolCOLORBOXES(58) = Carcol15Colour_3
        carcolCOLORBOXES(59) = Carcol15Colour_4
        carcolCOLORBOXES(60) = Carcol16Colour_1
        carcolCOLORBOXES(61) = Carcol16Colour_2
        carcolCOLORBOXES(62) = Carcol16Colour_3
        carcolCOLORBOXES(63) = Carcol16Colour_4

        ' Every box is reset first, so an entry whose combo index is above 3, which no branch
        ' handles, is left white and blank rather than keeping an earlier preview.
        For i = 0 To 63
            carcolCOLORBOXES(i).BackColor = Color.White
            carcolCOLORBOXES(i).Text = ""
        Next i


        For j = 0 To 15


            ' For a String, VB treats Nothing as equal to "", so an empty entry fails this test
            ' and gets the "X" marks in the outer Else.
            If carcolTEXTBOXES(j).Text <> Nothing Then
                ' No format has been chosen for this entry, so nothing can be read.
                If carcolCOMBOS(j).SelectedIndex < 0 Then
                    carcolCOLORBOXES((j + 1) * 4 - 4).Text = "X"
                    carcolCOLORBOXES((j + 1) * 4 - 3).Text = "X"
                    carcolCOLORBOXES((j + 1) * 4 - 2).Text = "X"
                    carcolCOLORBOXES((j + 1) * 4 - 1).Text = "X"

                Else
                    ' Table-index format with two values: only the first two boxes get colours.
                    If carcolCOMBOS(j).SelectedIndex = 0 Then

                        ' These two "-" marks are overwritten by "X" below when the entry has
                        ' fewer than two pieces.
                        carcolCOLORBOXES((j + 1) * 4 - 2).Text = "-"
                        carcolCOLORBOXES((j + 1) * 4 - 1).Text = "-"

                        carcolor = carcolTEXTBOXES(j).Text.Split(",")

                        ' Split always returns at least one piece, so "5" gives one piece and is
                        ' rejected, while "5," gives two pieces and its empty second piece becomes
                        ' 0.
                        If carcolor.Length >= 2 Then ' makes sure there are 2 indexes in there

                            For i = 0 To 1 ' to make sure that none of the values exceed 94 ie. only incomplete usable datasets should result in a length less than 2 ie. not enough stuff
                                ' Spaces inside a number are dropped, so "1 2" reads as 12. An empty
                                ' or blank piece becomes "0". The > test below compares
                                ' numerically, because a String is compared with an Integer.
                                If Not IsNumeric(carcolor(i)) Then carcolor(i) = carcolor(i).Replace(" ", "")
                                If carcolor(i) = Nothing Then
                                    carcolor(i) = 0
                                ElseIf carcolor(i) > 94 Then
                                    carcolor(i) = 94
                                End If
                            Next i
                            'put it all together
                            Dim carcolTABLE As String = My.Resources.carcol_vc
                            ' Quote characters are removed before splitting, so table fields may
                            ' be quoted. Each line of the table is the entry for the palette
                            ' number equal to its line position.
                            Dim carcolTABL2 As String = carcolTABLE.Replace("""", "")
                            ' Because values are capped at 94, the highest line looked up is 94,
                            ' so the table needs at least 95 lines.
                            Dim splitcarcol() As String = carcolTABL2.Split(vbCrLf)

                            ' The entry is rewritten with only the first two values, capped and
                            ' filled. For example, "5,,9" becomes "5,0", because the third value
                            ' is dropped.
                            carcolTEXTBOXES(j).Text = carcolor(0) & "," & carcolor(1)

                            Dim d1, d2 As String
                            Dim da1(), da2() As String


                            ' The capped value picks the table line; only the first three comma
                            ' fields of that line are used below, as red, green and blue.
                            d1 = splitcarcol(CInt(carcolor(0)))
                            da1 = d1.Split(",")

                            d2 = splitcarcol(CInt(carcolor(1)))
                            da2 = d2.Split(",")


                            ' The string fields are converted to integers for Color.FromArgb,
                            ' which throws if a component lies outside 0 to 255.
                            carcolCOLORBOXES((j + 1) * 4 - 4).BackColor = Color.FromArgb(da1(0), da1(1), da1(2))
                            carcolCOLORBOXES((j + 1) * 4 - 3).BackColor = Color.FromArgb(da2(0), da2(1), da2(2))

                        Else

                            carcolCOLORBOXES((j + 1) * 4 - 4).Text = "X"
                            carcolCOLORBOXES((j + 1) * 4 - 3).Text = "X"
                            carcolCOLORBOXES((j + 1) * 4 - 2).Text = "X"
                            carcolCOLORBOXES((j + 1) * 4 - 1).Text = "X"

                        End If

                    End If

                    ' This is a separate If rather than ElseIf, but SelectedIndex holds a single
                    ' value, so only one of the four format branches runs for an entry.
                    If carcolCOMBOS(j).SelectedIndex = 1 Then

                        carcolor = carcolTEXTBOXES(j).Text.Split(",")

                        If carcolor.Length >= 4 Then ' makes sure there are 4 indexes in there

                            ' Same capping as in the two-value branch, here applied to four
                            ' pieces; pieces after the fourth are neither checked nor kept.
                            For i = 0 To 3 ' to make sure that none of the values exceed 94 ie. only incomplete usable datasets should result in a length less than 2 ie. not enough stuff
                                If Not IsNumeric(carcolor(i)) Then carcolor(i) = carcolor(i).Replace(" ", "")
                                If carcolor(i) = Nothing Then
                                    carcolor(i) = 0
                                ElseIf carcolor(i) > 94 Then
                                    carcolor(i) = 94
                                End If
                            Next i
                            'put it all together
                            Dim carcolTABLE As String = My.Resources.carcol_vc
                            Dim carcolTABL2 As String = carcolTABLE.Replace("""", "")
                            Dim splitcarcol() As String = carcolTABL2.Split(vbCrLf)

                            ' For example "3,100,,7,8" is written back as "3,94,0,7": 100 is
                            ' capped, the blank piece becomes 0 and the fifth piece is dropped.
                            carcolTEXTBOXES(j).Text = carcolor(0) & "," & carcolor(1) & "," & carcolor(2) & "," & carcolor(3)

                            Dim d1, d2, d3, d4 As String
                            Dim da1(), da2(), da3(), da4() As String


                            ' Each of the four indices looks up its own table line, and each line
                            ' fills one of the entry's four boxes.
                            d1 = splitcarcol(CInt(carcolor(0)))
                            da1 = d1.Split(",")

                            d2 = splitcarcol(CInt(carcolor(1)))
                            da2 = d2.Split(",")

                            d3 = splitcarcol(CInt(carcolor(2)))
                            da3 = d3.Split(",")

                            d4 = splitcarcol(CInt(carcolor(3)))
                            da4 = d4.Split(",")

                            carcolCOLORBOXES((j + 1) * 4 - 4).BackColor = Color.FromArgb(da1(0), da1(1), da1(2))
                            carcolCOLORBOXES((j + 1) * 4 - 3).BackColor = Color.FromArgb(da2(0), da2(1), da2(2))
                            carcolCOLORBOXES((j + 1) * 4 - 2).BackColor = Color.FromArgb(da3(0), da3(1), da3(2))
                            carcolCOLORBOXES((j + 1) * 4 - 1).BackColor = Color.FromArgb(da4(0), da4(1), da4(2))

                        Else

                            carcolCOLORBOXES((j + 1) * 4 - 4).Text = "X"
                            carcolCOLORBOXES((j + 1) * 4 - 3).Text = "X"
                            carcolCOLORBOXES((j + 1) * 4 - 2).Text = "X"
                            carcolCOLORBOXES((j + 1) * 4 - 1).Text = "X"

                        End If

                    End If

                    ' Raw RGB format with six values: values 0 to 2 colour the first box and
                    ' values 3 to 5 colour the second.
                    If carcolCOMBOS(j).SelectedIndex = 2 Then
                        carcolor = carcolTEXTBOXES(j).Text.Split(",")

                        If carcolor.Length >= 6 Then ' makes sure there are 6 indexes in there

                            ' The cap here is 255, not 94, because these values go straight into
                            ' Color.FromArgb, which rejects any component above 255.
                            For i = 0 To 5 ' to make sure that none of values are larger than 255 ie. only incomplete usable datasets should result in a length less than 2 ie. not enough stuff
                                If Not IsNumeric(carcolor(i)) Then carcolor(i) = carcolor(i).Replace(" ", "")
                                If carcolor(i) = Nothing Then
                                    carcolor(i) = 0
                                ElseIf carcolor(i) > 255 Then
                                    carcolor(i) = 255
                                End If
                            Next i
                            'put it all together
                            carcolTEXTBOXES(j).Text = carcolor(0) & "," & carcolor(1) & "," & carcolor(2) & "," & carcolor(3) & "," & carcolor(4) & "," & carcolor(5)

                            carcolCOLORBOXES((j + 1) * 4 - 4).BackColor = Color.FromArgb(carcolor(0), carcolor(1), carcolor(2))
                            carcolCOLORBOXES((j + 1) * 4 - 3).BackColor = Color.FromArgb(carcolor(3), carcolor(4), carcolor(5))
                            ' Only two colours are given in this format, so the last two boxes are
                            ' marked unused.
                            carcolCOLORBOXES((j + 1) * 4 - 2).Text = "-"
                            carcolCOLORBOXES((j + 1) * 4 - 1).Text = "-"


                        Else

                            carcolCOLORBOXES((j + 1) * 4 - 4).Text = "X"
                            carcolCOLORBOXES((j + 1) * 4 - 3).Text = "X"
                            carcolCOLORBOXES((j + 1) * 4 - 2).Text = "X"
                            carcolCOLORBOXES((j + 1) * 4 - 1).Text = "X"

                        End If
                    End If

                    ' Raw RGB format with twelve values: each group of three consecutive values
                    ' colours one of the four boxes.
                    If carcolCOMBOS(j).SelectedIndex = 3 Then

                        carcolor = carcolTEXTBOXES(j).Text.Split(",")

                        If carcolor.Length >= 12 Then ' makes sure there are 12 indexes in there

                            For i = 0 To 11 ' to make sure that none of values are larger than 255 ie. only incomplete usable datasets should result in a length less than 2 ie. not enough stuff
                                If Not IsNumeric(carcolor(i)) Then carcolor(i) = carcolor(i).Replace(" ", "")
                                If carcolor(i) = Nothing Then
                                    carcolor(i) = 0
                                ElseIf carcolor(i) > 255 Then
                                    carcolor(i) = 255
                                End If
                            Next i
                            'put it all together

                            carcolTEXTBOXES(j).Text = carcolor(0) & "," & carcolor(1) & "," & carcolor(2) & "," & carcolor(3) & "," & carcolor(4) & "," & carcolor(5) & "," & carcolor(6) & "," & carcolor(7) & "," & carcolor(8) & "," & carcolor(9) & "," & carcolor(10) & "," & carcolor(11)

                            ' Values 0 to 2 go to the first box, 3 to 5 to the second, 6 to 8 to
                            ' the third and 9 to 11 to the fourth.
                            carcolCOLORBOXES((j + 1) * 4 - 4).BackColor = Color.FromArgb(carcolor(0), carcolor(1), carcolor(2))
                            carcolCOLORBOXES((j + 1) * 4 - 3).BackColor = Color.FromArgb(carcolor(3), carcolor(4), carcolor(5))
                            carcolCOLORBOXES((j + 1) * 4 - 2).BackColor = Color.FromArgb(carcolor(6), carcolor(7), carcolor(8))
                            carcolCOLORBOXES((j + 1) * 4 - 1).BackColor = Color.FromArgb(carcolor(9), carcolor(10), carcolor(11))

                        Else

                            carcolCOLORBOXES((j + 1) * 4 - 4).Text = "X"
                            carcolCOLORBOXES((j + 1) * 4 - 3).Text = "X"
                            carcolCOLORBOXES((j + 1) * 4 - 2).Text = "X"
                            carcolCOLORBOXES((j + 1) * 4 - 1).Text = "X"

                        End If


                    End If
                End If


            Else

                ' An empty entry cannot be shown, so all four of its boxes are marked "X".
                carcolCOLORBOXES((j + 1) * 4 - 4).Text = "X"
                carcolCOLORBOXES((j + 1) * 4 - 3).Text = "X"
                carcolCOLORBOXES((j + 1) * 4 - 2).Text = "X"
                carcolCOLORBOXES((j + 1) * 4 - 1).Text = "X"

            End If


        Next j


    End Sub

    ''' <summary>
    ''' One handler serves all 16 entry boxes; sender is the box whose text changed.
    ''' </summary>
    Private Sub Ecarcol_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ecarcol12.TextChanged,
        Ecarcol11.TextChanged, Ecarcol10.TextChanged, Ecarcol9.TextChanged, Ecarcol8.TextChanged, Ecarcol7.TextChanged, Ecarcol6.TextChanged,
        Ecarcol5.TextChanged, Ecarcol4.TextChanged, Ecarcol3.TextChanged, Ecarcol2.TextChanged, Ecarcol1.TextChanged, Ecarcol16.TextChanged,
        Ecarcol15.TextChanged, Ecarcol14.TextChanged, Ecarcol13.TextChanged

        'restriction for only numbers and commas
        Dim inset As Integer
        ' Characters allowed to stay; the space is kept, and the swapper later strips spaces from
        ' any piece that is not numeric.
        Dim letr As String = "0123456789, "
        Dim letr2 As String
        Dim cursor As Integer
        Dim texrem As String

        ' sender is typed as Object, so .Text, .SelectionStart and .Select are resolved at run
        ' time on the text box.
        With sender
            texrem = .Text
            ' The caret position is saved before the text is replaced, because assigning .Text
            ' moves the caret.
            cursor = .SelectionStart
            inset = 0
            ' The loop reads the original .Text, which is not changed until the end, while
            ' removals are made on the copy in texrem.
            For loschleif As Integer = 0 To .Text.Length - 1
                letr2 = .Text.Substring(loschleif, 1)
                If Not (letr.Contains(letr2)) Then
                    ' Replace removes every copy of the character at once; the loop still visits
                    ' each copy, so each one before the caret is counted.
                    texrem = texrem.Replace(letr2, String.Empty)
                    ' inset counts the removed characters before the caret, and the caret moves
                    ' back by that many places.
                    If loschleif < cursor Then inset += 1
                End If
            Next
            .Text = texrem
            ' For example, typing "12a3" with the caret at 4 removes "a" at position 2, so inset
            ' is 1 and the caret lands at 3, the end of "123". For empty text the loop does not
            ' run and the caret stays where it was.
            .Select(cursor - inset, 0)
        End With


    End Sub

End Class
