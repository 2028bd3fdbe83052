' Handles part of a colour-chart form. It converts a six-digit hex colour typed by the user into
' three decimal channel values, fills ListView1 with numbered colour swatches read from the
' carcol_v resource, strips the sixteen Ecarcol text boxes down to digits, commas and spaces, and
' copies one selected entry's settings into the CDE editor controls. The form-level
' CarcolChart_Selected string records which chart is showing. v_colours_Click sets it to "V", and
' TextBox1_TextChanged checks it for "USR" before triggering Button7.
Imports System.Text.RegularExpressions

Partial Public Class windo_carcols1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns the hex text into decimal values for NumericUpDown1, NumericUpDown2 and
    ''' NumericUpDown3, taken from the first, second and third character pairs in that order. Each
    ''' pair is converted by hand: the high digit becomes 0–15, the low digit is rebuilt as a base
    ''' plus an offset, and the formula at the end combines them. Only 0–9 and A–F (after
    ''' upper-casing) are mapped.
    ''' </summary>
    Private Sub hex_read_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hex_read.Click
        'Read the value in the txt_hexbox and convert into integer values
        Dim i As Integer
        Dim rgb As String = txt_hexbox.Text
        'if the program has been entered without the bit that is needed, add it in
        For i = 1 To 6
            If txt_hexbox.Text.Length < 6 Then
                txt_hexbox.Text = "0" & txt_hexbox.Text
            End If
        Next
        Dim hex_value_1 As Integer, hex_value_3 As Integer, hex_value_5 As Integer
        Dim hex_workbox As String, hex_currentworkbox As String

        rgb = UCase(txt_hexbox.Text)
        ' Untyped array, so its elements are Object. Slots 1 to 3 hold the three pairs and slot 0
        ' is unused.
        Dim hex_workboxA(3)
        hex_workbox = "(..)(..)(..)"
        Dim rm As MatchCollection = Regex.Matches(rgb, hex_workbox)
        Dim m1 As Match
        ' Text longer than six characters can give several matches, and each overwrites the
        ' previous one, so the last full group of six wins.
        For Each m1 In rm
            hex_workboxA(1) = m1.Groups(1).Value
            hex_workboxA(2) = m1.Groups(2).Value
            hex_workboxA(3) = m1.Groups(3).Value
        Next
        Dim hex_currentworkboxA(2), hex_currentworkboxB(2), hex_currentworkboxC(2)
        '### hex_workboxA(1) is the value of A
        '### hex_workboxA(2) is the value of B
        '### hex_workboxA(3) is the value of C

        hex_currentworkbox = "(.)(.)"

        ' The naming is crossed: pair 3 goes into the B array, pair 1 into the A array and pair 2
        ' into the C array. In each array, index 1 is the high digit and index 2 the low digit.
        Dim rm1 As MatchCollection = Regex.Matches(hex_workboxA(3), hex_currentworkbox)
        Dim rm2 As MatchCollection = Regex.Matches(hex_workboxA(1), hex_currentworkbox)
        Dim rm3 As MatchCollection = Regex.Matches(hex_workboxA(2), hex_currentworkbox)
        Dim m2 As Match
        For Each m2 In rm1
            hex_currentworkboxB(1) = m2.Groups(1).Value   'first number
            hex_currentworkboxB(2) = m2.Groups(2).Value   'second number
        Next
        For Each m2 In rm2
            hex_currentworkboxA(1) = m2.Groups(1).Value   'first number
            hex_currentworkboxA(2) = m2.Groups(2).Value   'second number
        Next
        For Each m2 In rm3
            hex_currentworkboxC(1) = m2.Groups(1).Value   'first number
            hex_currentworkboxC(2) = m2.Groups(2).Value   'second number
        Next

        hex_value_5 = 0
        hex_value_1 = 0
        hex_value_3 = 0

        ' A letter high digit is replaced by its number 10–15. A numeric digit stays a
        ' one-character string and is converted implicitly when the arithmetic runs.
        If hex_currentworkboxC(1) = "A" Then
            hex_currentworkboxC(1) = 10
        ElseIf hex_currentworkboxC(1) = "B" Then
            hex_currentworkboxC(1) = 11
        ElseIf hex_currentworkboxC(1) = "C" Then
            hex_currentworkboxC(1) = 12
        ElseIf hex_currentworkboxC(1) = "D" Then
            hex_currentworkboxC(1) = 13
        ElseIf hex_currentworkboxC(1) = "E" Then
            hex_currentworkboxC(1) = 14
        ElseIf hex_currentworkboxC(1) = "F" Then
            hex_currentworkboxC(1) = 15
        End If

        If hex_currentworkboxA(1) = "A" Then
            hex_currentworkboxA(1) = 10
        ElseIf hex_currentworkboxA(1) = "B" Then
            hex_currentworkboxA(1) = 11
        ElseIf hex_currentworkboxA(1) = "C" Then
            hex_currentworkboxA(1) = 12
        ElseIf hex_currentworkboxA(1) = "D" Then
            hex_currentworkboxA(1) = 13
        ElseIf hex_currentworkboxA(1) = "E" Then
            hex_currentworkboxA(1) = 14
        ElseIf hex_currentworkboxA(1) = "F" Then
            hex_currentworkboxA(1) = 15
        End If

        ' VB names are case-insensitive, so hex_currentworkboxb here, and the lower-case a and c
        ' names further down, are the same arrays as the B, A and C ones declared above.
        If hex_currentworkboxb(1) = "A" Then
            hex_currentworkboxb(1) = 10
        ElseIf hex_currentworkboxb(1) = "B" Then
            hex_currentworkboxb(1) = 11
        ElseIf hex_currentworkboxb(1) = "C" Then
            hex_currentworkboxb(1) = 12
        ElseIf hex_currentworkboxb(1) = "D" Then
            hex_currentworkboxb(1) = 13
        ElseIf hex_currentworkboxb(1) = "E" Then
            hex_currentworkboxb(1) = 14
        ElseIf hex_currentworkboxb(1) = "F" Then
            hex_currentworkboxb(1) = 15
        End If

        ' For the low digit, every letter is stored as 10 and the amount above 10 goes into
        ' hex_value_5. hex_value_3 and hex_value_1 below do the same for the other two pairs, so a
        ' letter contributes 10 plus 0–5. A numeric digit leaves the offset at 0.
        hex_value_5 = 0
        If hex_currentworkboxb(2) = "A" Then
            hex_currentworkboxb(2) = 10
            hex_value_5 = 0
        ElseIf hex_currentworkboxb(2) = "B" Then
            hex_currentworkboxb(2) = 10
            hex_value_5 = 1
        ElseIf hex_currentworkboxb(2) = "C" Then
            hex_currentworkboxb(2) = 10
            hex_value_5 = 2
        ElseIf hex_currentworkboxb(2) = "D" Then
            hex_currentworkboxb(2) = 10
            hex_value_5 = 3
        ElseIf hex_currentworkboxb(2) = "E" Then
            hex_currentworkboxb(2) = 10
            hex_value_5 = 4
        ElseIf hex_currentworkboxb(2) = "F" Then
            hex_currentworkboxb(2) = 10
            hex_value_5 = 5
        End If

        If hex_currentworkboxC(2) = "A" Then
            hex_currentworkboxC(2) = 10
            hex_value_3 = 0
        ElseIf hex_currentworkboxC(2) = "B" Then
            hex_currentworkboxC(2) = 10
            hex_value_3 = 1
        ElseIf hex_currentworkboxC(2) = "C" Then
            hex_currentworkboxC(2) = 10
            hex_value_3 = 2
        ElseIf hex_currentworkboxC(2) = "D" Then
            hex_currentworkboxC(2) = 10
            hex_value_3 = 3
        ElseIf hex_currentworkboxC(2) = "E" Then
            hex_currentworkboxC(2) = 10
            hex_value_3 = 4
        ElseIf hex_currentworkboxC(2) = "F" Then
            hex_currentworkboxC(2) = 10
            hex_value_3 = 5
        End If
        If hex_currentworkboxA(2) = "A" Then
            hex_currentworkboxA(2) = 10
            hex_value_1 = 0
        ElseIf hex_currentworkboxA(2) = "B" Then
            hex_currentworkboxA(2) = 10
            hex_value_1 = 1
        ElseIf hex_currentworkboxA(2) = "C" Then
            hex_currentworkboxA(2) = 10
            hex_value_1 = 2
        ElseIf hex_currentworkboxA(2) = "D" Then
            hex_currentworkboxA(2) = 10
            hex_value_1 = 3
        ElseIf hex_currentworkboxA(2) = "E" Then
            hex_currentworkboxA(2) = 10
            hex_value_1 = 4
        ElseIf hex_currentworkboxA(2) = "F" Then
            hex_currentworkboxA(2) = 10
            hex_value_1 = 5
        End If

        ' The expression reduces to 16 × high + low + offset, because the low × high terms cancel.
        ' For "FF": 15×6 + 10×16 + 15×0 + 5 = 90 + 160 + 0 + 5 = 255. For "3C": 18 + 40 + 0 + 2 =
        ' 60. Assigning a Value outside a control's Minimum–Maximum range throws.
        NumericUpDown3.Value = (hex_currentworkboxb(1) * 6) + ((hex_currentworkboxb(2) * (hex_currentworkboxb(1) + 1)) + (hex_currentworkboxb(1) * (10 - hex_currentworkboxb(2))) + hex_value_5)
        NumericUpDown1.Value = (hex_currentworkboxa(1) * 6) + ((hex_currentworkboxa(2) * (hex_currentworkboxa(1) + 1)) + (hex_currentworkboxa(1) * (10 - hex_currentworkboxa(2))) + hex_value_1)
        NumericUpDown2.Value = (hex_currentworkboxc(1) * 6) + ((hex_currentworkboxc(2) * (hex_currentworkboxc(1) + 1)) + (hex_currentworkboxc(1) * (10 - hex_currentworkboxc(2))) + hex_value_3)

    End Sub


    ''' <summary>
    ''' Copies TextBox1's text into the Tag of every selected ListView1 item, which is where
    ''' v_colours_Click stores a line's optional fourth field. When the "USR" chart is showing, it
    ''' then clicks Button7 programmatically.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Dim selectedItem As ListViewItem
        For Each selectedItem In ListView1.SelectedItems
            selectedItem.Tag = TextBox1.Text
        Next
        If CarcolChart_Selected = "USR" Then
            Button7.PerformClick()
        End If
    End Sub

    '================================VC BLOCK=================================
    Private Sub v_colours_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles v_colours.Click
        CarcolChart_Selected = "V"
        Which_Chart_Is_Selected()
        ListView1.Clear()
        ' Each resource line is a comma-separated colour. Quotes are dropped and the text is split
        ' on carriage returns, so item i comes from line i.
        Dim text_listview() As String = My.Resources.carcol_v.Replace(ControlChars.Quote, "").Split(ControlChars.Cr)

        Dim Carcol_Info(1) As String
        For i As Integer = 0 To text_listview.Length - 1
            ' Builds a three-digit zero-padded label: 5 becomes "05" then "005", 42 becomes "042",
            ' and 123 is unchanged. Carcol_Info(1) is never set.
            Carcol_Info(0) = i
            If Carcol_Info(0).Length = 1 Then
                Carcol_Info(0) = "0" & Carcol_Info(0)
            End If
            If Carcol_Info(0).Length = 2 Then
                Carcol_Info(0) = "0" & Carcol_Info(0)
            End If
            Dim itm As New ListViewItem(Carcol_Info)
            ListView1.Items.Add(itm).ToolTipText = "RGB" & text_listview(i)
            ' Fields one to three are the red, green and blue values passed to Color.FromArgb,
            ' each of which must be 0–255. A fourth field, if present, becomes the item's Tag. The
            ' array allocated here is replaced by Split's result.
            Dim splitArray(3) As Object
            splitArray = text_listview(i).Split(",")
            ' ListView1 was cleared first, so Items(i) is the item just added for line i. Group
            ' index 6 requires ListView1 to have at least seven groups.
            ListView1.Items(i).BackColor = Color.FromArgb(splitArray(0), splitArray(1), splitArray(2))
            ListView1.Items(i).Group = ListView1.Groups(6)
            '== IF Current_Line has a 4th portion, then set it to a TAG
            If splitArray.Length = 4 Then
                ListView1.Items(i).Tag = CStr(splitArray(3))
            End If
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CarcolDisplaySwapper()
    End Sub

    Private Sub Ecarcol_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ecarcol1.TextChanged, Ecarcol2.TextChanged, Ecarcol3.TextChanged, Ecarcol4.TextChanged, Ecarcol5.TextChanged, Ecarcol6.TextChanged, Ecarcol7.TextChanged, Ecarcol8.TextChanged, Ecarcol9.TextChanged, Ecarcol10.TextChanged, Ecarcol11.TextChanged, Ecarcol12.TextChanged, Ecarcol13.TextChanged, Ecarcol14.TextChanged, Ecarcol15.TextChanged, Ecarcol16.TextChanged
        ' Timer1 is stopped during filtering and started again at the end, so its interval
        ' restarts after each edit.
        Timer1.Enabled = False
        Dim legnet As String = "0123456789, "
        Dim tbox As Object = sender
        Dim str As String
        Dim sStart As Integer
        str = tbox.Text
        sStart = tbox.SelectionStart
        Dim invalidCount As Integer = 0

        ' Walks the original text. Replace removes every copy of a disallowed character from str
        ' at once, but each occurrence before the caret is still counted. For example, "1a2b" with
        ' the caret at 4 becomes "12" with the caret at 2.
        For i As Integer = 0 To tbox.Text.Length - 1
            Dim c As String = tbox.Text.Substring(i, 1)
            If Not legnet.Contains(c) Then
                str = str.Replace(c, String.Empty)
                If i < sStart Then invalidCount += 1
            End If
        Next
        ' Setting Text raises TextChanged again for the same box, and that second pass finds
        ' nothing to strip.
        tbox.Text = str
        ' invalidCount counts the removed characters before the caret, so the caret moves back
        ' past each of them.
        tbox.Select(sStart - invalidCount, 0)
        Timer1.Enabled = True
    End Sub

    Private Sub CDEcombo_carcolnum_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CDEcombo_carcolnum.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Shows the entry chosen in CDEcombo_carcolnum in the CDE editor controls: its colour type,
    ''' its text and its four colour swatches. The three arrays line up so that index n is entry
    ''' n+1, and CDEcombo_carcolnum must have an index from 0 to 15 selected.
    ''' </summary>
    Sub ColourEditorSelectionChanged()
        Dim carcolnumber As Integer
        Dim Ecarcol As TextBox() = {Ecarcol1, Ecarcol2, Ecarcol3, Ecarcol4, Ecarcol5, Ecarcol6, Ecarcol7, Ecarcol8, Ecarcol9, Ecarcol10, Ecarcol11, Ecarcol12, Ecarcol13, Ecarcol14, Ecarcol15, Ecarcol16}
        Dim Combo_coltyp As ComboBox() = {combo_coltyp1, combo_coltyp2, combo_coltyp3, combo_coltyp4, combo_coltyp5, combo_coltyp6, combo_coltyp7, combo_coltyp8, combo_coltyp9, combo_coltyp10, combo_coltyp11, combo_coltyp12, combo_coltyp13, combo_coltyp14, combo_coltyp15, combo_coltyp16}
        Dim Carcol As TextBox() = {Carcol1Colour_1, Carcol1Colour_2, Carcol1Colour_3, Carcol1Colour_4, Carcol2Colour_1, Carcol2Colour_2, Carcol2Colour_3, Carcol2Colour_4, Carcol3Colour_1, Carcol3Colour_2, Carcol3Colour_3, Carcol3Colour_4, Carcol4Colour_1, Carcol4Colour_2, Carcol4Colour_3, Carcol4Colour_4, Carcol5Colour_1, Carcol5Colour_2, Carcol5Colour_3, Carcol5Colour_4, Carcol6Colour_1, Carcol6Colour_2, Carcol6Colour_3, Carcol6Colour_4, Carcol7Colour_1, Carcol7Colour_2, Carcol7Colour_3, Carcol7Colour_4, Carcol8Colour_1, Carcol8Colour_2, Carcol8Colour_3, Carcol8Colour_4, Carcol9Colour_1, Carcol9Colour_2, Carcol9Colour_3, Carcol9Colour_4, Carcol10Colour_1, Carcol10Colour_2, Carcol10Colour_3, Carcol10Colour_4, Carcol11Colour_1, Carcol11Colour_2, Carcol11Colour_3, Carcol11Colour_4, Carcol12Colour_1, Carcol12Colour_2, Carcol12Colour_3, Carcol12Colour_4, Carcol13Colour_1, Carcol13Colour_2, Carcol13Colour_3, Carcol13Colour_4, Carcol14Colour_1, Carcol14Colour_2, Carcol14Colour_3, Carcol14Colour_4, Carcol15Colour_1, Carcol15Colour_2, Carcol15Colour_3, Carcol15Colour_4, Carcol16Colour_1, Carcol16Colour_2, Carcol16Colour_3, Carcol16Colour_4}

        ' Two message boxes interrupt every call, the second showing the selected index.
        MsgBox("Colour Editor Selection Changed")

        'read the CDEcombo_carcolnum index
        carcolnumber = CDEcombo_carcolnum.SelectedIndex
        MsgBox(carcolnumber)
        'read the Combo_coltyp index and put into CDEcombo_carcoltype
        CDEcombo_carcoltype.SelectedIndex = Combo_coltyp(carcolnumber).SelectedIndex
        CDE_Textbox.Text = Ecarcol(carcolnumber).Text
        ' Each entry owns four consecutive slots in Carcol starting at 4 × n. For example, index 2
        ' reads slots 8–11, which are Carcol3Colour_1 to Carcol3Colour_4.
        CDE_Col1.BackColor = Carcol(((carcolnumber + 1) * 4) - 4).BackColor
        CDE_Col2.BackColor = Carcol(((carcolnumber + 1) * 4) - 3).BackColor
        CDE_Col3.BackColor = Carcol(((carcolnumber + 1) * 4) - 2).BackColor
        CDE_Col4.BackColor = Carcol(((carcolnumber + 1) * 4) - 1).BackColor
    End Sub
End Class
