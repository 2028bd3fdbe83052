' Keeps a preview grid of colour swatches in step with sixteen colour entry boxes, and handles
' this form's menu, button and load events. CarcolDisplaySwapper reads each entry box and its type
' combo box, parses the comma-separated numbers and paints four swatch boxes per entry. Colours
' come either from rows of the embedded carcol_vc resource or from RGB triples typed directly.
' Ecarcol_TextChanged filters what can be typed into the entry boxes. The load event and the
' Update menu item both call XMLPrintOutFunction, and Save XML As writes the text of xml_outputTXT
' to a file the user picks.
Imports System.IO

Partial Public Class windo_bikeXML
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the whole preview grid from scratch each time it runs. It first blanks every
    ''' swatch, then paints each of the sixteen entries on its own, so one bad entry never changes
    ''' another entry's swatches. Any entry that cannot be painted shows "X" in all four of its
    ''' boxes.
    ''' </summary>
    Public Sub CarcolDisplaySwapper()
        ' Flat table of the 64 swatch boxes, four per entry in order. Entry n, slot k (both
        ' counting from 1) sits at index (n-1)*4 + (k-1).
        Dim Carcols_Col(0 To 63) As TextBox
        Carcols_Col(0) = Carcol1Colour_1
        Carcols_Col(1) = Carcol1Colour_2
        Carcols_Col(2) = Carcol1Colour_3
        Carcols_Col(3) = Carcol1Colour_4
        Carcols_Col(4) = Carcol2Colour_1
        Carcols_Col(5) = Carcol2Colour_2
        Carcols_Col(6) = Carcol2Colour_3
        Carcols_Col(7) = Carcol2Colour_4
        Carcols_Col(8) = Carcol3Colour_1
        Carcols_Col(9) = Carcol3Colour_2
        Carcols_Col(10) = Carcol3Colour_3
        Carcols_Col(11) = Carcol3Colour_4
        Carcols_Col(12) = Carcol4Colour_1
        Carcols_Col(13) = Carcol4Colour_2
        Carcols_Col(14) = Carcol4Colour_3
        Carcols_Col(15) = Carcol4Colour_4
        Carcols_Col(16) = Carcol5Colour_1
        Carcols_Col(17) = Carcol5Colour_2
        Carcols_Col(18) = Carcol5Colour_3
        Carcols_Col(19) = Carcol5Colour_4
        Carcols_Col(20) = Carcol6Colour_1
        Carcols_Col(21) = Carcol6Colour_2
        Carcols_Col(22) = Carcol6Colour_3
        Carcols_Col(23) = Carcol6Colour_4
        Carcols_Col(24) = Carcol7Colour_1
        Carcols_Col(25) = Carcol7Colour_2
        Carcols_Col(26) = Carcol7Colour_3
        Carcols_Col(27) = Carcol7Colour_4
        Carcols_Col(28) = Carcol8Colour_1
        Carcols_Col(29) = Carcol8Colour_2
        Carcols_Col(30) = Carcol8Colour_3
        Carcols_Col(31) = Carcol8Colour_4
        Carcols_Col(32) = Carcol9Colour_1
        Carcols_Col(33) = Carcol9Colour_2
        Carcols_Col(34) = Carcol9Colour_3
        Carcols_Col(35) = Carcol9Colour_4
        Carcols_Col(36) = Carcol10Colour_1
        Carcols_Col(37) = Carcol10Colour_2
        Carcols_Col(38) = Carcol10Colour_3
        Carcols_Col(39) = Carcol10Colour_4
        Carcols_Col(40) = Carcol11Colour_1
        Carcols_Col(41) = Carcol11Colour_2
        Carcols_Col(42) = Carcol11Colour_3
        Carcols_Col(43) = Carcol11Colour_4
        Carcols_Col(44) = Carcol12Colour_1
        Carcols_Col(45) = Carcol12Colour_2
        Carcols_Col(46) = Carcol12Colour_3
        Carcols_Col(47) = Carcol12Colour_4
        Carcols_Col(48) = Carcol13Colour_1
        Carcols_Col(49) = Carcol13Colour_2
        Carcols_Col(50) = Carcol13Colour_3
        Carcols_Col(51) = Carcol13Colour_4
        Carcols_Col(52) = Carcol14Colour_1
        Carcols_Col(53) = Carcol14Colour_2
        Carcols_Col(54) = Carcol14Colour_3
        Carcols_Col(55) = Carcol14Colour_4
        Carcols_Col(56) = Carcol15Colour_1
        Carcols_Col(57) = Carcol15Colour_2
        Carcols_Col(58) = Carcol15Colour_3
        Carcols_Col(59) = Carcol15Colour_4
        Carcols_Col(60) = Carcol16Colour_1
        Carcols_Col(61) = Carcol16Colour_2
        Carcols_Col(62) = Carcol16Colour_3
        Carcols_Col(63) = Carcol16Colour_4

        ' Ecarcols(i) is the text the user types for entry i+1. Its swatches are Carcols_Col(4*i)
        ' through Carcols_Col(4*i+3).
        Dim Ecarcols(0 To 15) As TextBox
        Ecarcols(0) = Ecarcol1
        Ecarcols(1) = Ecarcol2
        Ecarcols(2) = Ecarcol3
        Ecarcols(3) = Ecarcol4
        Ecarcols(4) = Ecarcol5
        Ecarcols(5) = Ecarcol6
        Ecarcols(6) = Ecarcol7
        Ecarcols(7) = Ecarcol8
        Ecarcols(8) = Ecarcol9
        Ecarcols(9) = Ecarcol10
        Ecarcols(10) = Ecarcol11
        Ecarcols(11) = Ecarcol12
        Ecarcols(12) = Ecarcol13
        Ecarcols(13) = Ecarcol14
        Ecarcols(14) = Ecarcol15
        Ecarcols(15) = Ecarcol16

        ' Type_comb(i) picks how Ecarcols(i) is read. Index 0 means two colour codes, 1 means four
        ' codes, 2 means two RGB triples and 3 means four RGB triples.
        Dim Type_comb(0 To 15) As ComboBox
        Type_comb(0) = combo_coltyp1
        Type_comb(1) = combo_coltyp2
        Type_comb(2) = combo_coltyp3
        Type_comb(3) = combo_coltyp4
        Type_comb(4) = combo_coltyp5
        Type_comb(5) = combo_coltyp6
        Type_comb(6) = combo_coltyp7
        Type_comb(7) = combo_coltyp8
        Type_comb(8) = combo_coltyp9
        Type_comb(9) = combo_coltyp10
        Type_comb(10) = combo_coltyp11
        Type_comb(11) = combo_coltyp12
        Type_comb(12) = combo_coltyp13
        Type_comb(13) = combo_coltyp14
        Type_comb(14) = combo_coltyp15
        Type_comb(15) = combo_coltyp16

        ' Clearing first removes colours and marks left over from the previous run. The branches
        ' below only set the boxes they use.
        For Carcols_number = 0 To 63
            Carcols_Col(Carcols_number).BackColor = Color.White
            Carcols_Col(Carcols_number).Text = ""
        Next

        For i As Integer = 0 To 15
            ' An empty entry gets four "X" marks through the Else branch at the end of this loop.
            If Ecarcols(i).Text <> vbNullString Then  'Only run code if carcol is NOT empty
                ' No type chosen yet. SelectedIndex is -1, so none of the typed branches below
                ' match.
                If Type_comb(i).SelectedIndex < 0 Then
                    ' (i + 1) * 4 - 4 simplifies to 4*i. For i = 2 (entry 3), the four boxes are
                    ' indexes 8, 9, 10 and 11.
                    Carcols_Col((i + 1) * 4 - 4).Text = "X"
                    Carcols_Col((i + 1) * 4 - 3).Text = "X"
                    Carcols_Col((i + 1) * 4 - 2).Text = "X"
                    Carcols_Col((i + 1) * 4 - 1).Text = "X"
                End If
                ' Two codes fill the first two swatches, and the last two show "-". For example,
                ' "5,12,7" on entry 3 paints boxes 8 and 9 from rows 5 and 12. The text is then
                ' cut back to "5,12".
                If Type_comb(i).SelectedIndex = 0 Then  '//SINGLE COLOUR
                    Carcols_Col((i + 1) * 4 - 2).Text = "-"
                    Carcols_Col((i + 1) * 4 - 1).Text = "-"
                    Dim Bot1_str() As String
                    Bot1_str = Ecarcols(i).Text.Split(",")
                    ' Fewer than two comma-separated fields, such as "5" alone, cannot be painted,
                    ' so the entry is marked "X".
                    If Bot1_str.Length >= 2 Then
                        For i2 As Integer = 0 To 1
                            ' A blank part between commas, as in ",12" or " ,12", counts as code 0.
                            ' Spaces inside a number are dropped, so "1 2" reads as 12.
                            If Not IsNumeric(Bot1_str(i2)) Then Bot1_str(i2) = Bot1_str(i2).Replace(" ", "")
                            If Bot1_str(i2) = vbNullString Then
                                Bot1_str(i2) = "0"

                            End If
                            ' The string is compared with a number, so VB converts it to a number
                            ' first. Any code above 94 becomes 94, which keeps every lookup at
                            ' rows 0 to 94 of the chart.
                            If Bot1_str(i2) > 94 Then
                                Bot1_str(i2) = "94"
                            End If
                        Next
                        Dim Carcol As String
                        ' The resource is stripped of double quotes and split on carriage returns.
                        ' Row n of the split then holds the comma-separated colour for code n, and
                        ' its first three fields are used as red, green and blue.
                        Carcol = My.Resources.carcol_vc
                        Carcol = Carcol.Replace(Chr(34), "")
                        Dim splitter_carchart() As String = Carcol.Split(Chr(13))

                        ' Writing back only the used fields drops any extras. This assignment
                        ' raises Ecarcol_TextChanged again, which leaves the text unchanged
                        ' because it now holds only digits and commas.
                        Ecarcols(i).Text = Bot1_str(0) & "," & Bot1_str(1) '//This is to remove excess commas
                        Dim RGB1() As String
                        ' The code string is converted to an Integer when it is used as the array
                        ' index. For example, "12" reads row 12.
                        RGB1 = splitter_carchart(Bot1_str(0)).Split(",")
                        Dim RGB2() As String
                        RGB2 = splitter_carchart(Bot1_str(1)).Split(",")

                        ' Color.FromArgb receives the three string fields, and each is converted
                        ' to an Integer.
                        Carcols_Col((i + 1) * 4 - 4).BackColor = Color.FromArgb(RGB1(0), RGB1(1), RGB1(2))
                        Carcols_Col((i + 1) * 4 - 3).BackColor = Color.FromArgb(RGB2(0), RGB2(1), RGB2(2))
                    Else
                        Carcols_Col((i + 1) * 4 - 4).Text = "X"
                        Carcols_Col((i + 1) * 4 - 3).Text = "X"
                        Carcols_Col((i + 1) * 4 - 2).Text = "X"
                        Carcols_Col((i + 1) * 4 - 1).Text = "X"
                    End If
                End If
                ' Same steps as the single-colour case, but four codes fill all four swatches. At
                ' least four fields are needed.
                If Type_comb(i).SelectedIndex = 1 Then  '//FOUR COLOUR
                    Dim Bot4_str() As String
                    Bot4_str = Ecarcols(i).Text.Split(",")
                    If Bot4_str.Length >= 4 Then
                        For i2 As Integer = 0 To 3
                            If Not IsNumeric(Bot4_str(i2)) Then Bot4_str(i2) = Bot4_str(i2).Replace(" ", "")
                            If Bot4_str(i2) = vbNullString Then
                                Bot4_str(i2) = "0"

                            End If
                            If Bot4_str(i2) > 94 Then
                                Bot4_str(i2) = "94"
                            End If
                        Next
                        Dim Carcol As String
                        Carcol = My.Resources.carcol_vc
                        Carcol = Carcol.Replace(Chr(34), "")
                        Dim splitter_carchart() As String = Carcol.Split(Chr(13))

                        Ecarcols(i).Text = Bot4_str(0) & "," & Bot4_str(1) & "," & Bot4_str(2) & "," & Bot4_str(3) '//This is to remove excess commas
                        Dim RGB1() As String
                        RGB1 = splitter_carchart(Bot4_str(0)).Split(",")
                        Dim RGB2() As String
                        RGB2 = splitter_carchart(Bot4_str(1)).Split(",")
                        Dim RGB3() As String
                        RGB3 = splitter_carchart(Bot4_str(2)).Split(",")
                        Dim RGB4() As String
                        RGB4 = splitter_carchart(Bot4_str(3)).Split(",")

                        Carcols_Col((i + 1) * 4 - 4).BackColor = Color.FromArgb(RGB1(0), RGB1(1), RGB1(2))
                        Carcols_Col((i + 1) * 4 - 3).BackColor = Color.FromArgb(RGB2(0), RGB2(1), RGB2(2))
                        Carcols_Col((i + 1) * 4 - 2).BackColor = Color.FromArgb(RGB3(0), RGB3(1), RGB3(2))
                        Carcols_Col((i + 1) * 4 - 1).BackColor = Color.FromArgb(RGB4(0), RGB4(1), RGB4(2))
                    Else
                        Carcols_Col((i + 1) * 4 - 4).Text = "X"
                        Carcols_Col((i + 1) * 4 - 3).Text = "X"
                        Carcols_Col((i + 1) * 4 - 2).Text = "X"
                        Carcols_Col((i + 1) * 4 - 1).Text = "X"
                    End If
                End If
                ' Six plain numbers form two RGB triples that are used directly, with no chart
                ' lookup. Fields 0 to 2 paint the first swatch and fields 3 to 5 the second. The
                ' last two swatches show "-".
                If Type_comb(i).SelectedIndex = 2 Then
                    Dim RGB2_str() As String
                    RGB2_str = Ecarcols(i).Text.Split(",")
                    If RGB2_str.Length >= 6 Then
                        For i2 As Integer = 0 To 5
                            If Not IsNumeric(RGB2_str(i2)) Then RGB2_str(i2) = RGB2_str(i2).Replace(" ", "")
                            If RGB2_str(i2) = vbNullString Then
                                RGB2_str(i2) = "0"

                            End If
                            ' Each channel is capped at 255, so "300,0,0,..." paints the first
                            ' swatch as 255,0,0.
                            If RGB2_str(i2) > 255 Then
                                RGB2_str(i2) = "255"
                            End If
                        Next
                        Ecarcols(i).Text = RGB2_str(0) & "," & RGB2_str(1) & "," & RGB2_str(2) & "," & RGB2_str(3) & "," & RGB2_str(4) & "," & RGB2_str(5) '//This is to remove excess commas
                        Carcols_Col((i + 1) * 4 - 4).BackColor = Color.FromArgb(RGB2_str(0), RGB2_str(1), RGB2_str(2))
                        Carcols_Col((i + 1) * 4 - 3).BackColor = Color.FromArgb(RGB2_str(3), RGB2_str(4), RGB2_str(5))
                        Carcols_Col((i + 1) * 4 - 2).Text = "-"
                        Carcols_Col((i + 1) * 4 - 1).Text = "-"
                    Else
                        Carcols_Col((i + 1) * 4 - 4).Text = "X"
                        Carcols_Col((i + 1) * 4 - 3).Text = "X"
                        Carcols_Col((i + 1) * 4 - 2).Text = "X"
                        Carcols_Col((i + 1) * 4 - 1).Text = "X"
                    End If
                End If
                ' Twelve numbers form four RGB triples, one triple per swatch in order. Each
                ' channel is capped at 255 as in the previous case.
                If Type_comb(i).SelectedIndex = 3 Then
                    Dim RGB4_str() As String
                    RGB4_str = Ecarcols(i).Text.Split(",")
                    If RGB4_str.Length >= 12 Then
                        For i2 As Integer = 0 To 11
                            If Not IsNumeric(RGB4_str(i2)) Then RGB4_str(i2) = RGB4_str(i2).Replace(" ", "")
                            If RGB4_str(i2) = vbNullString Then
                                RGB4_str(i2) = "0"

                            End If
                            If RGB4_str(i2) > 255 Then
                                RGB4_str(i2) = "255"
                            End If
                        Next
                        Ecarcols(i).Text = RGB4_str(0) & "," & RGB4_str(1) & "," & RGB4_str(2) & "," & RGB4_str(3) & "," & RGB4_str(4) & "," & RGB4_str(5) & "," & RGB4_str(6) & "," & RGB4_str(7) & "," & RGB4_str(8) & "," & RGB4_str(9) & "," & RGB4_str(10) & "," & RGB4_str(11) '//This is to remove excess commas
                        Carcols_Col((i + 1) * 4 - 4).BackColor = Color.FromArgb(RGB4_str(0), RGB4_str(1), RGB4_str(2))
                        Carcols_Col((i + 1) * 4 - 3).BackColor = Color.FromArgb(RGB4_str(3), RGB4_str(4), RGB4_str(5))
                        Carcols_Col((i + 1) * 4 - 2).BackColor = Color.FromArgb(RGB4_str(6), RGB4_str(7), RGB4_str(8))
                        Carcols_Col((i + 1) * 4 - 1).BackColor = Color.FromArgb(RGB4_str(9), RGB4_str(10), RGB4_str(11))
                    Else
                        Carcols_Col((i + 1) * 4 - 4).Text = "X"
                        Carcols_Col((i + 1) * 4 - 3).Text = "X"
                        Carcols_Col((i + 1) * 4 - 2).Text = "X"
                        Carcols_Col((i + 1) * 4 - 1).Text = "X"
                    End If
                End If

            Else
                ' Reached only when the entry text is empty.
                Carcols_Col((i + 1) * 4 - 4).Text = "X"
                Carcols_Col((i + 1) * 4 - 3).Text = "X"
                Carcols_Col((i + 1) * 4 - 2).Text = "X"
                Carcols_Col((i + 1) * 4 - 1).Text = "X"
            End If
        Next

    End Sub
    ''' <summary>
    ''' Shared by all sixteen entry boxes. It strips every character except digits, commas and
    ''' spaces, then puts the caret back where the user was typing. The sender is used through late
    ''' binding, so its Text, SelectionStart and Select members are resolved at run time.
    ''' </summary>
    Private Sub Ecarcol_TextChanged(sender As System.Object, e As System.EventArgs) Handles Ecarcol16.TextChanged, _
                                                                                                Ecarcol15.TextChanged, _
                                                                                                Ecarcol14.TextChanged, _
                                                                                                Ecarcol13.TextChanged, _
                                                                                                Ecarcol12.TextChanged, _
                                                                                                Ecarcol11.TextChanged, _
                                                                                                Ecarcol10.TextChanged, _
                                                                                                Ecarcol9.TextChanged, _
                                                                                                Ecarcol8.TextChanged, _
                                                                                                Ecarcol7.TextChanged, _
                                                                                                Ecarcol6.TextChanged, _
                                                                                                Ecarcol5.TextChanged, _
                                                                                                Ecarcol4.TextChanged, _
                                                                                                Ecarcol3.TextChanged, _
                                                                                                Ecarcol2.TextChanged, _
                                                                                                Ecarcol1.TextChanged
        Dim FilterThis As String
        FilterThis = "0123456789, " ' Override this variable with a simple array of chars.
        Dim Carcol As String
        Carcol = sender.Text
        Dim selStart As Integer = sender.SelectionStart
        Dim targetChar As String, skip As Integer
        skip = 0

        ' The loop walks the original sender.Text, not the shrinking Carcol, so position i can
        ' still be compared with selStart. Replace removes every copy of a bad character, so a
        ' repeated bad character is removed on its first visit and counted again on each later
        ' visit.
        For i As Integer = 0 To sender.Text.Length - 1
            targetChar = sender.Text.Substring(i, 1)
            If Not FilterThis.Contains(targetChar) Then
                Carcol = Carcol.Replace(targetChar, String.Empty)
                ' skip counts the dropped characters before the caret, so the caret steps back
                ' over each of them.
                If i < selStart Then skip += 1
            End If
        Next
        ' Setting Text raises this handler once more. That second pass finds nothing to remove, so
        ' it stops there. For example, typing "a" into "12" with the caret after "1" gives "1a2"
        ' with the caret at 2; the text becomes "12" and the caret returns to 1.
        sender.Text = Carcol
        ' The caret moves back by the number of characters removed before it.
        sender.Select(selStart - skip, 0)
    End Sub

    ''' <summary>
    ''' XMLPrintOutFunction runs once when the form loads, and again whenever the Update menu item
    ''' is clicked.
    ''' </summary>
    Private Sub windo_bikeXML_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        XMLPrintOutFunction()
    End Sub

    Private Sub UpdateToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles UpdateToolStripMenuItem.Click
        XMLPrintOutFunction()
    End Sub

    Private Sub btn_carcolchart_Click(sender As System.Object, e As System.EventArgs) Handles btn_carcolchart.Click
        ' If the chart window is already showing, it is only brought to the front. Otherwise it
        ' opens as a modal dialog, which blocks this form until it is closed.
        If windo_carcols1.Visible Then windo_carcols1.Activate() Else windo_carcols1.ShowDialog()
    End Sub

    Private Sub MVLResourcesWebsiteToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SYVIROResourcesWebsiteToolStripMenuItem.Click
        ' Process.Start hands the address to the shell, which opens it with the default handler
        ' for web links.
        System.Diagnostics.Process.Start("http://modresources.example/blog/welcome/2012-12-23-4")
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutWindow.ShowDialog()
    End Sub

    Private Sub CloseXMLToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CloseXMLToolStripMenuItem.Click
        ' This closes the windo_XMLbuilder form, not this form.
        windo_XMLbuilder.Close()
    End Sub

    Private Sub SaveXMLAsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SaveXMLAsToolStripMenuItem.Click
        ' Two filter entries are offered, and FilterIndex 1 preselects the XML one.
        ' RestoreDirectory puts the process's current directory back after the dialog closes.
        SaveFileDialogBike.Filter = "MVL XML File (*.xml)|*.xml|All Files (*.*)|*.*"
        SaveFileDialogBike.FilterIndex = 1
        SaveFileDialogBike.RestoreDirectory = True
        If SaveFileDialogBike.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim sw As StreamWriter
            ' OpenFile opens the chosen file for writing, replacing any earlier contents. Close
            ' flushes the writer and closes the underlying stream, so nothing written is lost.
            sw = New StreamWriter(SaveFileDialogBike.OpenFile())

            If sw IsNot Nothing Then
                sw.Write(xml_outputTXT.Text)
                sw.Close()
            End If

        End If
    End Sub
End Class
