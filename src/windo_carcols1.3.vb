Partial Public Class windo_carcols1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets the chart controls, then mirrors all sixteen slots of the car or bike editor into
    ''' this window. The order matters. The control defaults and the vc_colours click run first, and
    ''' the slot copy runs after them. Whatever the click handler writes to the Ecarcol,
    ''' combo_coltyp or cb_carcol controls is therefore overwritten by the editor's values. The
    ''' editor's own controls are only read here, never changed.
    ''' </summary>
    Private Sub windo_carcolcharts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'When the form loads, disable the print RGB button
        Me.CDE_PrintRGB.Enabled = False

        'The colour pane is displayed, so don't display the warning label
        Me.CarcolWarning_lbl.Text = ""

        'Automatic combo choice of color #1
        Me.CDEcombo_carcolnum.SelectedIndex = 0

        'Automatically set hexbox to 000000 instead of the usual blank
        Me.txt_hexbox.Text = "000000"

        'automatically click the vc_colours button
        vc_colours.PerformClick()

        'Declare array of TextBoxes containing basic examples of the RGB index
        Dim arLittleEx As TextBox() = {Ecarcol1, Ecarcol2, Ecarcol3, Ecarcol4, Ecarcol5, Ecarcol6, Ecarcol7, Ecarcol8, Ecarcol9, Ecarcol10, Ecarcol11, Ecarcol12, Ecarcol13, Ecarcol14, Ecarcol15, Ecarcol16}

        'Declare array of the ComboBoxes
        Dim arTypeComboBoxes As ComboBox() = {combo_coltyp1, combo_coltyp2, combo_coltyp3, combo_coltyp4, combo_coltyp5, combo_coltyp6, combo_coltyp7, combo_coltyp8, combo_coltyp9, combo_coltyp10, combo_coltyp11, combo_coltyp12, combo_coltyp13, combo_coltyp14, combo_coltyp15, combo_coltyp16}

        'Declare array of CheckBoxes
        Dim arCheckBoxes As CheckBox() = {cb_carcol1, cb_carcol2, cb_carcol3, cb_carcol4, cb_carcol5, cb_carcol6, cb_carcol7, cb_carcol8, cb_carcol9, cb_carcol10, cb_carcol11, cb_carcol12, cb_carcol13, cb_carcol14, cb_carcol15, cb_carcol16}

        'Delcare array of all relevant textboxes
        Dim arColTextBoxes As TextBox() = {Carcol1Colour_1, Carcol1Colour_2, Carcol1Colour_3, Carcol1Colour_4, Carcol2Colour_1, Carcol2Colour_2, Carcol2Colour_3, Carcol2Colour_4, Carcol3Colour_1, Carcol3Colour_2, Carcol3Colour_3, Carcol3Colour_4, Carcol4Colour_1, Carcol4Colour_2, Carcol4Colour_3, Carcol4Colour_4, Carcol5Colour_1, Carcol5Colour_2, Carcol5Colour_3, Carcol5Colour_4, Carcol6Colour_1, Carcol6Colour_2, Carcol6Colour_3, Carcol6Colour_4, Carcol7Colour_1, Carcol7Colour_2, Carcol7Colour_3, Carcol7Colour_4, Carcol8Colour_1, Carcol8Colour_2, Carcol8Colour_3, Carcol8Colour_4, Carcol9Colour_1, Carcol9Colour_2, Carcol9Colour_3, Carcol9Colour_4, Carcol10Colour_1, Carcol10Colour_2, Carcol10Colour_3, Carcol10Colour_4, Carcol11Colour_1, Carcol11Colour_2, Carcol11Colour_3, Carcol11Colour_4, Carcol12Colour_1, Carcol12Colour_2, Carcol12Colour_3, Carcol12Colour_4, Carcol13Colour_1, Carcol13Colour_2, Carcol13Colour_3, Carcol13Colour_4, Carcol14Colour_1, Carcol14Colour_2, Carcol14Colour_3, Carcol14Colour_4, Carcol15Colour_1, Carcol15Colour_2, Carcol15Colour_3, Carcol15Colour_4, Carcol16Colour_1, Carcol16Colour_2, Carcol16Colour_3, Carcol16Colour_4}

        'create array of what the textboxes are to be set to from the carcols and bikes windows
        'set displayedColours array so they hold the appropriate value from windo_carXML, depending on Vehicle type
        If windo_XMLbuilder.VehicleTypeVariable = 0 Then
            ' Vehicle type 0 reads the car editor, and only the values 0 and 1 are read in this
            ' method. Indices run from 0 to 15 against controls numbered 1 to 16. For example,
            ' DisplayedColours(9) takes Ecarcol10. Keep the offset when adding or moving a line.
            DisplayedColours(0) = windo_carXML.Ecarcol1.Text
            DisplayedColours(1) = windo_carXML.Ecarcol2.Text
            DisplayedColours(2) = windo_carXML.Ecarcol3.Text
            DisplayedColours(3) = windo_carXML.Ecarcol4.Text
            DisplayedColours(4) = windo_carXML.Ecarcol5.Text
            DisplayedColours(5) = windo_carXML.Ecarcol6.Text
            DisplayedColours(6) = windo_carXML.Ecarcol7.Text
            DisplayedColours(7) = windo_carXML.Ecarcol8.Text
            DisplayedColours(8) = windo_carXML.Ecarcol9.Text
            DisplayedColours(9) = windo_carXML.Ecarcol10.Text
            DisplayedColours(10) = windo_carXML.Ecarcol11.Text
            DisplayedColours(11) = windo_carXML.Ecarcol12.Text
            DisplayedColours(12) = windo_carXML.Ecarcol13.Text
            DisplayedColours(13) = windo_carXML.Ecarcol14.Text
            DisplayedColours(14) = windo_carXML.Ecarcol15.Text
            DisplayedColours(15) = windo_carXML.Ecarcol16.Text
        End If

        'set displayedColours array so they hold the appropriate value from windo_bikeXML, depending on Vehicle type
        If windo_XMLbuilder.VehicleTypeVariable = 1 Then
            ' Vehicle type 1 reads the bike editor with the same index layout as the car block
            ' above. Any change to one block has to be made in the other, or the slots will differ
            ' by vehicle type.
            DisplayedColours(0) = windo_bikeXML.Ecarcol1.Text
            DisplayedColours(1) = windo_bikeXML.Ecarcol2.Text
            DisplayedColours(2) = windo_bikeXML.Ecarcol3.Text
            DisplayedColours(3) = windo_bikeXML.Ecarcol4.Text
            DisplayedColours(4) = windo_bikeXML.Ecarcol5.Text
            DisplayedColours(5) = windo_bikeXML.Ecarcol6.Text
            DisplayedColours(6) = windo_bikeXML.Ecarcol7.Text
            DisplayedColours(7) = windo_bikeXML.Ecarcol8.Text
            DisplayedColours(8) = windo_bikeXML.Ecarcol9.Text
            DisplayedColours(9) = windo_bikeXML.Ecarcol10.Text
            DisplayedColours(10) = windo_bikeXML.Ecarcol11.Text
            DisplayedColours(11) = windo_bikeXML.Ecarcol12.Text
            DisplayedColours(12) = windo_bikeXML.Ecarcol13.Text
            DisplayedColours(13) = windo_bikeXML.Ecarcol14.Text
            DisplayedColours(14) = windo_bikeXML.Ecarcol15.Text
            DisplayedColours(15) = windo_bikeXML.Ecarcol16.Text
        End If

        'Set the DisplayedColstate so the tickboxes are displayed correctly, depending on user settings
        'set displayedColEnable array so they hold the appropriate value from windo_carXML ticked state, depending on Vehicle type
        If windo_XMLbuilder.VehicleTypeVariable = 0 Then
            ' CheckState is copied instead of Checked so that all three states, Indeterminate
            ' included, carry over unchanged. Index n again maps to cb_carcol(n+1).
            DisplayedColEnable(0) = windo_carXML.cb_carcol1.CheckState
            DisplayedColEnable(1) = windo_carXML.cb_carcol2.CheckState
            DisplayedColEnable(2) = windo_carXML.cb_carcol3.CheckState
            DisplayedColEnable(3) = windo_carXML.cb_carcol4.CheckState
            DisplayedColEnable(4) = windo_carXML.cb_carcol5.CheckState
            DisplayedColEnable(5) = windo_carXML.cb_carcol6.CheckState
            DisplayedColEnable(6) = windo_carXML.cb_carcol7.CheckState
            DisplayedColEnable(7) = windo_carXML.cb_carcol8.CheckState
            DisplayedColEnable(8) = windo_carXML.cb_carcol9.CheckState
            DisplayedColEnable(9) = windo_carXML.cb_carcol10.CheckState
            DisplayedColEnable(10) = windo_carXML.cb_carcol11.CheckState
            DisplayedColEnable(11) = windo_carXML.cb_carcol12.CheckState
            DisplayedColEnable(12) = windo_carXML.cb_carcol13.CheckState
            DisplayedColEnable(13) = windo_carXML.cb_carcol14.CheckState
            DisplayedColEnable(14) = windo_carXML.cb_carcol15.CheckState
            DisplayedColEnable(15) = windo_carXML.cb_carcol16.CheckState
        End If

        'set displayedColEnable array so they hold the appropriate value from windo_bikeXML, depending on Vehicle type
        If windo_XMLbuilder.VehicleTypeVariable = 1 Then
            ' Bike counterpart of the enable copy. It uses the same slot order and keeps the
            ' three-state value.
            DisplayedColEnable(0) = windo_bikeXML.cb_carcol1.CheckState
            DisplayedColEnable(1) = windo_bikeXML.cb_carcol2.CheckState
            DisplayedColEnable(2) = windo_bikeXML.cb_carcol3.CheckState
            DisplayedColEnable(3) = windo_bikeXML.cb_carcol4.CheckState
            DisplayedColEnable(4) = windo_bikeXML.cb_carcol5.CheckState
            DisplayedColEnable(5) = windo_bikeXML.cb_carcol6.CheckState
            DisplayedColEnable(6) = windo_bikeXML.cb_carcol7.CheckState
            DisplayedColEnable(7) = windo_bikeXML.cb_carcol8.CheckState
            DisplayedColEnable(8) = windo_bikeXML.cb_carcol9.CheckState
            DisplayedColEnable(9) = windo_bikeXML.cb_carcol10.CheckState
            DisplayedColEnable(10) = windo_bikeXML.cb_carcol11.CheckState
            DisplayedColEnable(11) = windo_bikeXML.cb_carcol12.CheckState
            DisplayedColEnable(12) = windo_bikeXML.cb_carcol13.CheckState
            DisplayedColEnable(13) = windo_bikeXML.cb_carcol14.CheckState
            DisplayedColEnable(14) = windo_bikeXML.cb_carcol15.CheckState
            DisplayedColEnable(15) = windo_bikeXML.cb_carcol16.CheckState
        End If

        'set DisplayedColType array so it holds the appropriate value from windo_carXML, depending on Vehicle type
        If windo_XMLbuilder.VehicleTypeVariable = 0 Then
            ' SelectedIndex is a position, not a type name. A slot whose car combo shows its third
            ' entry will show the third entry here as well. If the two item lists differ in order
            ' or length, the type silently changes meaning, or the later assignment throws.
            DisplayedColType(0) = windo_carXML.combo_coltyp1.SelectedIndex
            DisplayedColType(1) = windo_carXML.combo_coltyp2.SelectedIndex
            DisplayedColType(2) = windo_carXML.combo_coltyp3.SelectedIndex
            DisplayedColType(3) = windo_carXML.combo_coltyp4.SelectedIndex
            DisplayedColType(4) = windo_carXML.combo_coltyp5.SelectedIndex
            DisplayedColType(5) = windo_carXML.combo_coltyp6.SelectedIndex
            DisplayedColType(6) = windo_carXML.combo_coltyp7.SelectedIndex
            DisplayedColType(7) = windo_carXML.combo_coltyp8.SelectedIndex
            DisplayedColType(8) = windo_carXML.combo_coltyp9.SelectedIndex
            DisplayedColType(9) = windo_carXML.combo_coltyp10.SelectedIndex
            DisplayedColType(10) = windo_carXML.combo_coltyp11.SelectedIndex
            DisplayedColType(11) = windo_carXML.combo_coltyp12.SelectedIndex
            DisplayedColType(12) = windo_carXML.combo_coltyp13.SelectedIndex
            DisplayedColType(13) = windo_carXML.combo_coltyp14.SelectedIndex
            DisplayedColType(14) = windo_carXML.combo_coltyp15.SelectedIndex
            DisplayedColType(15) = windo_carXML.combo_coltyp16.SelectedIndex
        End If

        'set DisplayedColType array so it holds the appropriate value from windo_bikeXML, depending on Vehicle type
        If windo_XMLbuilder.VehicleTypeVariable = 1 Then
            ' Bike counterpart of the type copy. Its combos need the same item order as this
            ' window's combo_coltyp controls, for the same reason as the car block.
            DisplayedColType(0) = windo_bikeXML.combo_coltyp1.SelectedIndex
            DisplayedColType(1) = windo_bikeXML.combo_coltyp2.SelectedIndex
            DisplayedColType(2) = windo_bikeXML.combo_coltyp3.SelectedIndex
            DisplayedColType(3) = windo_bikeXML.combo_coltyp4.SelectedIndex
            DisplayedColType(4) = windo_bikeXML.combo_coltyp5.SelectedIndex
            DisplayedColType(5) = windo_bikeXML.combo_coltyp6.SelectedIndex
            DisplayedColType(6) = windo_bikeXML.combo_coltyp7.SelectedIndex
            DisplayedColType(7) = windo_bikeXML.combo_coltyp8.SelectedIndex
            DisplayedColType(8) = windo_bikeXML.combo_coltyp9.SelectedIndex
            DisplayedColType(9) = windo_bikeXML.combo_coltyp10.SelectedIndex
            DisplayedColType(10) = windo_bikeXML.combo_coltyp11.SelectedIndex
            DisplayedColType(11) = windo_bikeXML.combo_coltyp12.SelectedIndex
            DisplayedColType(12) = windo_bikeXML.combo_coltyp13.SelectedIndex
            DisplayedColType(13) = windo_bikeXML.combo_coltyp14.SelectedIndex
            DisplayedColType(14) = windo_bikeXML.combo_coltyp15.SelectedIndex
            DisplayedColType(15) = windo_bikeXML.combo_coltyp16.SelectedIndex
        End If

        'Loop that loops these calculations for each of the below variables
        'Each number will correspond with the array
        For NumVar As Integer = 0 To 15
            'Set the example textbox to the value in DisplayedColours
            arLittleEx(NumVar).Text = DisplayedColours(NumVar)
            'Set the type combobox to the value in DisplayedColType
            arTypeComboBoxes(NumVar).SelectedIndex = CInt(DisplayedColType(NumVar))
            'Set the checkbox to the value in DisplayedColEnable
            arCheckBoxes(NumVar).CheckState = DisplayedColEnable(NumVar)
        Next

        'Displays the values stored in Displayed Colours in the textboxes
        Call CarcolDisplaySwapper()

    End Sub

End Class
