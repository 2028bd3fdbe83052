' Edits the sixteen colour slots of a vehicle and mixes single colours. Saving copies each slot's
' text, colour-type choice and enable check state into the shared DisplayedColours,
' DisplayedColType and DisplayedColEnable arrays. It then pushes those arrays into the car or bike
' form chosen by windo_XMLbuilder.VehicleTypeVariable and has that form refresh its display. Three
' trackbar and numeric-box pairs mirror each other for red, green and blue, and every change runs
' ChangedColour, which paints a preview box and writes a six-digit hex code into txt_hexbox. The
' hex box filters typed characters against EExtraFlagLimiter as the text changes and left-pads
' itself with zeros when it loses focus.
Partial Public Class windo_carcols1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs in three stages: read all sixteen slots from this form into the arrays, write the
    ''' arrays into the target form's matching controls, then refresh that form. When
    ''' VehicleTypeVariable is 0 the car form is the target and when it is 1 the bike form is; for
    ''' any other value only the arrays are updated and no form is touched.
    ''' </summary>
    Private Sub btn_savecarcols_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_savecarcols.Click

        ' Index n of each array holds slot n+1, so Ecarcol1 maps to index 0 and Ecarcol16 to index
        ' 15; the same offset is used when writing back.
        DisplayedColours(0) = Ecarcol1.Text
        DisplayedColours(1) = Ecarcol2.Text
        DisplayedColours(2) = Ecarcol3.Text
        DisplayedColours(3) = Ecarcol4.Text
        DisplayedColours(4) = Ecarcol5.Text
        DisplayedColours(5) = Ecarcol6.Text
        DisplayedColours(6) = Ecarcol7.Text
        DisplayedColours(7) = Ecarcol8.Text
        DisplayedColours(8) = Ecarcol9.Text
        DisplayedColours(9) = Ecarcol10.Text
        DisplayedColours(10) = Ecarcol11.Text
        DisplayedColours(11) = Ecarcol12.Text
        DisplayedColours(12) = Ecarcol13.Text
        DisplayedColours(13) = Ecarcol14.Text
        DisplayedColours(14) = Ecarcol15.Text
        DisplayedColours(15) = Ecarcol16.Text

        ' SelectedIndex is -1 when nothing is chosen, and that -1 is stored and later written
        ' back, which clears the target combo box's selection. Each target combo box needs at
        ' least as many items as its source, or setting SelectedIndex throws
        ' ArgumentOutOfRangeException.
        DisplayedColType(0) = combo_coltyp1.SelectedIndex
        DisplayedColType(1) = combo_coltyp2.SelectedIndex
        DisplayedColType(2) = combo_coltyp3.SelectedIndex
        DisplayedColType(3) = combo_coltyp4.SelectedIndex
        DisplayedColType(4) = combo_coltyp5.SelectedIndex
        DisplayedColType(5) = combo_coltyp6.SelectedIndex
        DisplayedColType(6) = combo_coltyp7.SelectedIndex
        DisplayedColType(7) = combo_coltyp8.SelectedIndex
        DisplayedColType(8) = combo_coltyp9.SelectedIndex
        DisplayedColType(9) = combo_coltyp10.SelectedIndex
        DisplayedColType(10) = combo_coltyp11.SelectedIndex
        DisplayedColType(11) = combo_coltyp12.SelectedIndex
        DisplayedColType(12) = combo_coltyp13.SelectedIndex
        DisplayedColType(13) = combo_coltyp14.SelectedIndex
        DisplayedColType(14) = combo_coltyp15.SelectedIndex
        DisplayedColType(15) = combo_coltyp16.SelectedIndex

        ' The whole CheckState is kept rather than a Boolean, so an Indeterminate box stays
        ' Indeterminate on the target form.
        DisplayedColEnable(0) = (cb_carcol1.CheckState)
        DisplayedColEnable(1) = (cb_carcol2.CheckState)
        DisplayedColEnable(2) = (cb_carcol3.CheckState)
        DisplayedColEnable(3) = (cb_carcol4.CheckState)
        DisplayedColEnable(4) = (cb_carcol5.CheckState)
        DisplayedColEnable(5) = (cb_carcol6.CheckState)
        DisplayedColEnable(6) = (cb_carcol7.CheckState)
        DisplayedColEnable(7) = (cb_carcol8.CheckState)
        DisplayedColEnable(8) = (cb_carcol9.CheckState)
        DisplayedColEnable(9) = (cb_carcol10.CheckState)
        DisplayedColEnable(10) = (cb_carcol11.CheckState)
        DisplayedColEnable(11) = (cb_carcol12.CheckState)
        DisplayedColEnable(12) = (cb_carcol13.CheckState)
        DisplayedColEnable(13) = (cb_carcol14.CheckState)
        DisplayedColEnable(14) = (cb_carcol15.CheckState)
        DisplayedColEnable(15) = (cb_carcol16.CheckState)

        If windo_XMLbuilder.VehicleTypeVariable = 0 Then
            windo_carXML.Ecarcol1.Text = DisplayedColours(0)
            windo_carXML.Ecarcol2.Text = DisplayedColours(1)
            windo_carXML.Ecarcol3.Text = DisplayedColours(2)
            windo_carXML.Ecarcol4.Text = DisplayedColours(3)
            windo_carXML.Ecarcol5.Text = DisplayedColours(4)
            windo_carXML.Ecarcol6.Text = DisplayedColours(5)
            windo_carXML.Ecarcol7.Text = DisplayedColours(6)
            windo_carXML.Ecarcol8.Text = DisplayedColours(7)
            windo_carXML.Ecarcol9.Text = DisplayedColours(8)
            windo_carXML.Ecarcol10.Text = DisplayedColours(9)
            windo_carXML.Ecarcol11.Text = DisplayedColours(10)
            windo_carXML.Ecarcol12.Text = DisplayedColours(11)
            windo_carXML.Ecarcol13.Text = DisplayedColours(12)
            windo_carXML.Ecarcol14.Text = DisplayedColours(13)
            windo_carXML.Ecarcol15.Text = DisplayedColours(14)
            windo_carXML.Ecarcol16.Text = DisplayedColours(15)
        End If
        If windo_XMLbuilder.VehicleTypeVariable = 1 Then
            windo_bikeXML.Ecarcol1.Text = DisplayedColours(0)
            windo_bikeXML.Ecarcol2.Text = DisplayedColours(1)
            windo_bikeXML.Ecarcol3.Text = DisplayedColours(2)
            windo_bikeXML.Ecarcol4.Text = DisplayedColours(3)
            windo_bikeXML.Ecarcol5.Text = DisplayedColours(4)
            windo_bikeXML.Ecarcol6.Text = DisplayedColours(5)
            windo_bikeXML.Ecarcol7.Text = DisplayedColours(6)
            windo_bikeXML.Ecarcol8.Text = DisplayedColours(7)
            windo_bikeXML.Ecarcol9.Text = DisplayedColours(8)
            windo_bikeXML.Ecarcol10.Text = DisplayedColours(9)
            windo_bikeXML.Ecarcol11.Text = DisplayedColours(10)
            windo_bikeXML.Ecarcol12.Text = DisplayedColours(11)
            windo_bikeXML.Ecarcol13.Text = DisplayedColours(12)
            windo_bikeXML.Ecarcol14.Text = DisplayedColours(13)
            windo_bikeXML.Ecarcol15.Text = DisplayedColours(14)
            windo_bikeXML.Ecarcol16.Text = DisplayedColours(15)
        End If

        'combobox send
        If windo_XMLbuilder.VehicleTypeVariable = 0 Then
            windo_carXML.combo_coltyp1.SelectedIndex = DisplayedColType(0)
            windo_carXML.combo_coltyp2.SelectedIndex = DisplayedColType(1)
            windo_carXML.combo_coltyp3.SelectedIndex = DisplayedColType(2)
            windo_carXML.combo_coltyp4.SelectedIndex = DisplayedColType(3)
            windo_carXML.combo_coltyp5.SelectedIndex = DisplayedColType(4)
            windo_carXML.combo_coltyp6.SelectedIndex = DisplayedColType(5)
            windo_carXML.combo_coltyp7.SelectedIndex = DisplayedColType(6)
            windo_carXML.combo_coltyp8.SelectedIndex = DisplayedColType(7)
            windo_carXML.combo_coltyp9.SelectedIndex = DisplayedColType(8)
            windo_carXML.combo_coltyp10.SelectedIndex = DisplayedColType(9)
            windo_carXML.combo_coltyp11.SelectedIndex = DisplayedColType(10)
            windo_carXML.combo_coltyp12.SelectedIndex = DisplayedColType(11)
            windo_carXML.combo_coltyp13.SelectedIndex = DisplayedColType(12)
            windo_carXML.combo_coltyp14.SelectedIndex = DisplayedColType(13)
            windo_carXML.combo_coltyp15.SelectedIndex = DisplayedColType(14)
            windo_carXML.combo_coltyp16.SelectedIndex = DisplayedColType(15)
        End If


        If windo_XMLbuilder.VehicleTypeVariable = 1 Then
            windo_bikeXML.combo_coltyp1.SelectedIndex = DisplayedColType(0)
            windo_bikeXML.combo_coltyp2.SelectedIndex = DisplayedColType(1)
            windo_bikeXML.combo_coltyp3.SelectedIndex = DisplayedColType(2)
            windo_bikeXML.combo_coltyp4.SelectedIndex = DisplayedColType(3)
            windo_bikeXML.combo_coltyp5.SelectedIndex = DisplayedColType(4)
            windo_bikeXML.combo_coltyp6.SelectedIndex = DisplayedColType(5)
            windo_bikeXML.combo_coltyp7.SelectedIndex = DisplayedColType(6)
            windo_bikeXML.combo_coltyp8.SelectedIndex = DisplayedColType(7)
            windo_bikeXML.combo_coltyp9.SelectedIndex = DisplayedColType(8)
            windo_bikeXML.combo_coltyp10.SelectedIndex = DisplayedColType(9)
            windo_bikeXML.combo_coltyp11.SelectedIndex = DisplayedColType(10)
            windo_bikeXML.combo_coltyp12.SelectedIndex = DisplayedColType(11)
            windo_bikeXML.combo_coltyp13.SelectedIndex = DisplayedColType(12)
            windo_bikeXML.combo_coltyp14.SelectedIndex = DisplayedColType(13)
            windo_bikeXML.combo_coltyp15.SelectedIndex = DisplayedColType(14)
            windo_bikeXML.combo_coltyp16.SelectedIndex = DisplayedColType(15)
        End If

        If windo_XMLbuilder.VehicleTypeVariable = 0 Then
            windo_carXML.cb_carcol1.CheckState = DisplayedColEnable(0)
            windo_carXML.cb_carcol2.CheckState = DisplayedColEnable(1)
            windo_carXML.cb_carcol3.CheckState = DisplayedColEnable(2)
            windo_carXML.cb_carcol4.CheckState = DisplayedColEnable(3)
            windo_carXML.cb_carcol5.CheckState = DisplayedColEnable(4)
            windo_carXML.cb_carcol6.CheckState = DisplayedColEnable(5)
            windo_carXML.cb_carcol7.CheckState = DisplayedColEnable(6)
            windo_carXML.cb_carcol8.CheckState = DisplayedColEnable(7)
            windo_carXML.cb_carcol9.CheckState = DisplayedColEnable(8)
            windo_carXML.cb_carcol10.CheckState = DisplayedColEnable(9)
            windo_carXML.cb_carcol11.CheckState = DisplayedColEnable(10)
            windo_carXML.cb_carcol12.CheckState = DisplayedColEnable(11)
            windo_carXML.cb_carcol13.CheckState = DisplayedColEnable(12)
            windo_carXML.cb_carcol14.CheckState = DisplayedColEnable(13)
            windo_carXML.cb_carcol15.CheckState = DisplayedColEnable(14)
            windo_carXML.cb_carcol16.CheckState = DisplayedColEnable(15)
        End If

        If windo_XMLbuilder.VehicleTypeVariable = 1 Then
            windo_bikeXML.cb_carcol1.CheckState = DisplayedColEnable(0)
            windo_bikeXML.cb_carcol2.CheckState = DisplayedColEnable(1)
            windo_bikeXML.cb_carcol3.CheckState = DisplayedColEnable(2)
            windo_bikeXML.cb_carcol4.CheckState = DisplayedColEnable(3)
            windo_bikeXML.cb_carcol5.CheckState = DisplayedColEnable(4)
            windo_bikeXML.cb_carcol6.CheckState = DisplayedColEnable(5)
            windo_bikeXML.cb_carcol7.CheckState = DisplayedColEnable(6)
            windo_bikeXML.cb_carcol8.CheckState = DisplayedColEnable(7)
            windo_bikeXML.cb_carcol9.CheckState = DisplayedColEnable(8)
            windo_bikeXML.cb_carcol10.CheckState = DisplayedColEnable(9)
            windo_bikeXML.cb_carcol11.CheckState = DisplayedColEnable(10)
            windo_bikeXML.cb_carcol12.CheckState = DisplayedColEnable(11)
            windo_bikeXML.cb_carcol13.CheckState = DisplayedColEnable(12)
            windo_bikeXML.cb_carcol14.CheckState = DisplayedColEnable(13)
            windo_bikeXML.cb_carcol15.CheckState = DisplayedColEnable(14)
            windo_bikeXML.cb_carcol16.CheckState = DisplayedColEnable(15)
        End If

        ' CarcolDisplaySwapper is called only after the text, combo and check groups have all been
        ' copied, so it works from the complete new set of slots.
        If windo_XMLbuilder.VehicleTypeVariable = 0 Then
            windo_carXML.CarcolDisplaySwapper()
        End If
        If windo_XMLbuilder.VehicleTypeVariable = 1 Then
            windo_bikeXML.CarcolDisplaySwapper()
        End If

    End Sub

    ''' <summary>
    ''' Scroll fires only for user moves of the slider. Setting NumericUpDown1.Value raises its
    ''' ValueChanged when the value differs, which writes the same value back to TrackBar1 and runs
    ''' ChangedColour a second time; that writeback does not raise Scroll, so the pair does not
    ''' loop.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles TrackBar1.Scroll
        NumericUpDown1.Value = TrackBar1.Value
        ' The slider background shows its channel alone: red 200 gives Color.FromArgb(200, 0, 0).
        ' FromArgb throws ArgumentException outside 0 to 255, so the slider range must stay within
        ' it.
        TrackBar1.BackColor = Color.FromArgb(TrackBar1.Value, 0, 0)
        ChangedColour()
    End Sub

    ''' <summary>
    ''' Runs both when the user edits the box and when a slider handler sets it. Convert.ToInt32
    ''' rounds a fractional Decimal, and the result must lie within TrackBar1's Minimum and Maximum
    ''' or setting Value throws.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumericUpDown1.ValueChanged
        TrackBar1.Value = Convert.ToInt32(NumericUpDown1.Value)
        TrackBar1.BackColor = Color.FromArgb(TrackBar1.Value, 0, 0)
        ChangedColour()

    End Sub

    ''' <summary>
    ''' Green counterpart of the red pair, with the same mirroring and the same double ChangedColour
    ''' call on a slider move.
    ''' </summary>
    Private Sub TrackBar2_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles TrackBar2.Scroll
        NumericUpDown2.Value = TrackBar2.Value
        TrackBar2.BackColor = Color.FromArgb(0, TrackBar2.Value, 0)
        ChangedColour()

    End Sub

    Private Sub NumericUpDown2_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumericUpDown2.ValueChanged
        TrackBar2.Value = Convert.ToInt32(NumericUpDown2.Value)
        TrackBar2.BackColor = Color.FromArgb(0, TrackBar2.Value, 0)
        ChangedColour()

    End Sub

    ''' <summary>
    ''' Blue counterpart of the red pair, with the same mirroring and the same double ChangedColour
    ''' call on a slider move.
    ''' </summary>
    Private Sub TrackBar3_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles TrackBar3.Scroll
        NumericUpDown3.Value = TrackBar3.Value
        TrackBar3.BackColor = Color.FromArgb(0, 0, TrackBar3.Value)
        ChangedColour()

    End Sub

    Private Sub NumericUpDown3_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumericUpDown3.ValueChanged
        TrackBar3.Value = Convert.ToInt32(NumericUpDown3.Value)
        TrackBar3.BackColor = Color.FromArgb(0, 0, TrackBar3.Value)
        ChangedColour()

    End Sub
    ''' <summary>
    ''' Reads the three numeric boxes as the single source of the colour, paints txtbx_coldispla
    ''' with it and writes the matching hex code. For red 10, green 200, blue 5, Hex gives A, C8 and
    ''' 5, padding makes them 0A, C8 and 05, and the box shows 0AC805.
    ''' </summary>
    Sub ChangedColour()
        Dim green As Decimal
        Dim blue As Decimal
        Dim hsscreen As String
        Dim hsblue As String
        Dim hsgreen As String
        Dim red As Decimal
        red = NumericUpDown1.Value
        green = NumericUpDown2.Value
        blue = NumericUpDown3.Value

        txtbx_coldispla.BackColor = Color.FromArgb(Convert.ToInt32(red), Convert.ToInt32(green), Convert.ToInt32(blue))
        hsscreen = Hex(NumericUpDown1.Value)
        hsgreen = Hex(NumericUpDown2.Value)
        hsblue = Hex(NumericUpDown3.Value)
        ' Hex drops leading zeros, so any channel below 16 yields one digit and needs one zero in
        ' front to keep each channel exactly two characters wide.
        If hsscreen.Length < 2 Then
            hsscreen = "0" + hsscreen
        End If
        If hsgreen.Length < 2 Then
            hsgreen = "0" + hsgreen
        End If
        If hsblue.Length < 2 Then
            hsblue = "0" + hsblue
        End If
        ' Writing the text raises txt_hexbox_TextChanged, so this generated code also passes
        ' through the character filter.
        txt_hexbox.Text = hsscreen + hsgreen + hsblue
    End Sub

    Private Sub cb_carcolenable_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    ''' <summary>
    ''' Applies the current mix to txt_selecteddispl and to every selected ListView1 item; the item
    ''' colour is rebuilt from the numeric boxes and so equals txtbx_coldispla's background. With no
    ''' items selected only txt_selecteddispl changes.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_colourset.Click
        txt_selecteddispl.BackColor = txtbx_coldispla.BackColor
        For Each item As ListViewItem In ListView1.SelectedItems
            item.BackColor = Color.FromArgb(Convert.ToInt32(NumericUpDown1.Value), Convert.ToInt32(NumericUpDown2.Value), Convert.ToInt32(NumericUpDown3.Value))
        Next

        ' Button7's Click handlers run after the recolouring, so they see the new item colours.
        Button7.PerformClick()

    End Sub

    ''' <summary>
    ''' Runs on Leave, LostFocus and MouseCaptureChanged, so it can fire several times in a row;
    ''' once the text is six characters long it changes nothing. Each pass prepends one zero while
    ''' the text is shorter than six, so C8 becomes 0000C8 and an empty box becomes 000000; text of
    ''' six or more is left alone.
    ''' </summary>
    Private Sub txt_hexbox_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt_hexbox.MouseCaptureChanged, txt_hexbox.Leave, txt_hexbox.LostFocus

        For charnumbers As Integer = 1 To 6
            If txt_hexbox.Text.Length < 6 Then
                txt_hexbox.Text = "0" + txt_hexbox.Text
            End If
        Next
    End Sub

    ''' <summary>
    ''' Removes every character not found in EExtraFlagLimiter and keeps the caret where the user
    ''' left it. Example: typing G between 1 and 2 gives 1G2 with the caret at 2; G sits at index 1,
    ''' limit becomes 1, the text becomes 12 and the caret goes to 1, just after the 1.
    ''' </summary>
    Private Sub txt_hexbox_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txt_hexbox.TextChanged
        Dim i As Integer
        Dim start As Integer
        Dim CharReference As String
        Dim CaretLocation As Integer
        Dim UserInput As String
        Dim limit As Integer
        UserInput = txt_hexbox.Text
        'get caret location (cursor location)
        CaretLocation = txt_hexbox.SelectionStart
        'set up counter
        limit = 0
        start = 0
        'check whether the characters typed are listed as valid
        For i = start To txt_hexbox.Text.Length - 1
            ' The loop reads txt_hexbox.Text, not UserInput, so indexes stay those of the
            ' unfiltered text while UserInput shrinks.
            CharReference = txt_hexbox.Text.Substring(i, 1)
            If Not EExtraFlagLimiter.Contains(CharReference) Then
                ' Replace strips every copy of a bad character at once, so later copies of the
                ' same character change nothing here but are still counted toward the caret shift.
                UserInput = UserInput.Replace(CharReference, String.Empty)
                ' limit counts the removed characters before the caret, and the caret moves back
                ' by that many positions.
                If i < CaretLocation Then limit += 1
            End If
        Next
        ' Assigning Text raises this handler again when the text changed; that nested pass finds
        ' only valid characters and removes nothing. Assigning Text also resets the caret, which
        ' is why Select follows.
        txt_hexbox.Text = UserInput
        'put caret back in original location
        txt_hexbox.Select(CaretLocation - limit, 0)
    End Sub

End Class
