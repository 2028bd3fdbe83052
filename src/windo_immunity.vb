''' <summary>
''' Edits a vehicle's immunity value, which is a sum of the weights 1, 2, 4, 8, 16, 64 and 128, both
''' as a number in windo_immun_calc_txtbx and as a set of check boxes. On load the number is read
''' from the car or bike editor, chosen by windo_XMLbuilder.VehicleTypeVariable (1 for bike, 0 for
''' car), and Convert_Num_To_Boxes turns it into checks. Each weighted box's handler adds or
''' subtracts its weight from ImmunityCalcValue and writes the total back to the text box. Closing
''' the form or pressing Button1 copies the text back to the active editor and refreshes that
''' editor's output. Typed input is cut down to digits as it changes.
''' </summary>
Public Class windo_immunity

    ''' <summary>
    ''' Running total, starting at zero, that moves only by one box's weight each time that box's
    ''' CheckedChanged fires with a Checked or Unchecked state.
    ''' </summary>
    Dim ImmunityCalcValue As Integer
    ''' <summary>
    ''' Whitelist for the text box: any character not found here is stripped by
    ''' windo_immun_calc_txtbx_TextChanged_1.
    ''' </summary>
    Dim NumberConstraint As String = "1234567890"


    'supposed to be to change textbox info to the main form TextBox.VALUE

    'WARNING. Never run the shutdown of a app from a child form. Brings down all other forms.
    Sub ImmuneClose(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.FormClosing
        ' Setting a box's state fires its handler, so this call can rewrite the text box with
        ' ImmunityCalcValue before the text is copied out below.
        Convert_Num_To_Boxes()
        ' The value is kept on the car editor for both vehicle types; the bike editor keeps its
        ' own copy through its Eimmunity field.
        windo_carXML.Eimmuneinput = windo_immun_calc_txtbx.Text


        ' VehicleTypeVariable 1 sends the value to the bike editor and regenerates its output; 0
        ' sends it to the car editor and runs its update handler with no sender. Any other value
        ' writes neither Eimmunity box, though Eimmuneinput above is still set.
        If windo_XMLbuilder.VehicleTypeVariable = 1 Then
            windo_bikeXML.Eimmunity.Text = windo_immun_calc_txtbx.Text
            windo_bikeXML.XMLPrintOutFunction()
        End If

        If windo_XMLbuilder.VehicleTypeVariable = 0 Then
            windo_carXML.Eimmunity.Text = windo_immun_calc_txtbx.Text
            windo_carXML.updateBTN_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub windo_immun_calc_txtbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles windo_immun_calc_txtbx.EnabledChanged
    End Sub

    Public Sub windo_immunity_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'loads windo_immun_calc_txtbx on form load
        windo_immun_calc_txtbx.Text = windo_carXML.Eimmuneinput
        ' The bike editor's stored value replaces the car one only for vehicle type 1.
        If windo_XMLbuilder.VehicleTypeVariable = 1 Then windo_immun_calc_txtbx.Text = windo_bikeXML.Eimmuneinput

        ' With empty text the first conversion and the reload from Eimmunity are skipped.
        If windo_immun_calc_txtbx.Text = "" Then
            'dont run below code
        Else
            'IT WORKS! REALLY BROKE DOWN 128-1 EQUALS NEW NUMBER THEN LOGICALLY NUBMER-NUMBER CHECKED ON BOX. Note. cb_immune_5 is selected. If not. Generated from error
            Convert_Num_To_Boxes()


            ' After the boxes are set, the text is replaced by the active editor's Eimmunity box,
            ' so that value is what the final conversion below reads.
            If windo_XMLbuilder.VehicleTypeVariable = 1 Then
                windo_immun_calc_txtbx.Text = windo_bikeXML.Eimmunity.Text
            End If


            If windo_XMLbuilder.VehicleTypeVariable = 0 Then
                windo_immun_calc_txtbx.Text = windo_carXML.Eimmunity.Text
            End If
        End If
        ' This runs even when the text is empty: Val of an empty string is 0, so every box ends up
        ' unchecked.
        Convert_Num_To_Boxes()
    End Sub

    'Bullet proof - 1
    Private Sub cb_Imune_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_Imune_1.CheckedChanged

        ' A box in the Indeterminate state matches neither test and leaves the total unchanged.
        ' The Integer total is converted to text on assignment.
        If cb_Imune_1.CheckState = CheckState.Checked Then
            ImmunityCalcValue = ImmunityCalcValue + 1
            windo_immun_calc_txtbx.Text = ImmunityCalcValue
        End If

        If cb_Imune_1.CheckState = CheckState.Unchecked Then
            ImmunityCalcValue = ImmunityCalcValue - 1
            windo_immun_calc_txtbx.Text = ImmunityCalcValue
        End If

    End Sub

    'Fire Proof - 2
    Private Sub cb_Imune_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_Imune_2.CheckedChanged
        If cb_Imune_2.CheckState = CheckState.Checked Then
            ImmunityCalcValue = ImmunityCalcValue + 2
            windo_immun_calc_txtbx.Text = ImmunityCalcValue
        End If

        If cb_Imune_2.CheckState = CheckState.Unchecked Then
            ImmunityCalcValue = ImmunityCalcValue - 2
            windo_immun_calc_txtbx.Text = ImmunityCalcValue
        End If
    End Sub

    'Explosion Proof - 4
    Private Sub cb_Imune_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_Imune_3.CheckedChanged
        If cb_Imune_3.CheckState = CheckState.Checked Then
            ImmunityCalcValue = ImmunityCalcValue + 4
            windo_immun_calc_txtbx.Text = ImmunityCalcValue
        End If

        If cb_Imune_3.CheckState = CheckState.Unchecked Then
            ImmunityCalcValue = ImmunityCalcValue - 4
            windo_immun_calc_txtbx.Text = ImmunityCalcValue
        End If
    End Sub

    'Collision Proof - 8
    Private Sub cb_Imune_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_Imune_4.CheckedChanged
        If cb_Imune_4.CheckState = CheckState.Checked Then
            ImmunityCalcValue = ImmunityCalcValue + 8
            windo_immun_calc_txtbx.Text = ImmunityCalcValue
        End If

        If cb_Imune_4.CheckState = CheckState.Unchecked Then
            ImmunityCalcValue = ImmunityCalcValue - 8
            windo_immun_calc_txtbx.Text = ImmunityCalcValue
        End If
    End Sub
    'Melee proof - 16
    Private Sub cb_Imune_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_Imune_5.CheckedChanged
        If cb_Imune_5.CheckState = CheckState.Checked Then
            ImmunityCalcValue = ImmunityCalcValue + 16
            windo_immun_calc_txtbx.Text = ImmunityCalcValue
        End If

        If cb_Imune_5.CheckState = CheckState.Unchecked Then
            ImmunityCalcValue = ImmunityCalcValue - 16
            windo_immun_calc_txtbx.Text = ImmunityCalcValue
        End If
    End Sub
    'unimplemented. cb_Immune_6

    'Indestructable Tires - 64
    Private Sub cb_Imune_7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_Imune_7.CheckedChanged
        ' No box carries weight 32, so the weights jump from 16 to 64 here.
        If cb_Imune_7.CheckState = CheckState.Checked Then
            ImmunityCalcValue = ImmunityCalcValue + 64
            windo_immun_calc_txtbx.Text = ImmunityCalcValue
        End If

        If cb_Imune_7.CheckState = CheckState.Unchecked Then
            ImmunityCalcValue = ImmunityCalcValue - 64
            windo_immun_calc_txtbx.Text = ImmunityCalcValue
        End If
    End Sub

    'Flipped Combustion Proof - 128
    Private Sub cb_Imune_8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_Imune_8.CheckedChanged
        If cb_Imune_8.CheckState = CheckState.Checked Then
            ImmunityCalcValue = ImmunityCalcValue + 128
            windo_immun_calc_txtbx.Text = ImmunityCalcValue
        End If

        If cb_Imune_8.CheckState = CheckState.Unchecked Then
            ImmunityCalcValue = ImmunityCalcValue - 128
            windo_immun_calc_txtbx.Text = ImmunityCalcValue
        End If
    End Sub

    'Select All
    Private Sub cb_Imune_9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_Imune_9.CheckedChanged

        'Set all check boxes on
        If cb_Imune_9.CheckState = CheckState.Checked Then
            ' Each assignment fires that box's handler only if the state really changes, so the
            ' total grows box by box. For example, a total of 3 with boxes 1 and 2 already checked
            ' gains 4+8+16+64+128 and becomes 223.
            cb_Imune_1.CheckState = CheckState.Checked
            cb_Imune_2.CheckState = CheckState.Checked
            cb_Imune_3.CheckState = CheckState.Checked
            cb_Imune_4.CheckState = CheckState.Checked
            cb_Imune_5.CheckState = CheckState.Checked
            cb_Imune_7.CheckState = CheckState.Checked
            cb_Imune_8.CheckState = CheckState.Checked
            windo_immun_calc_txtbx.Text = ImmunityCalcValue
        End If

        'set all check boxes off
        If cb_Imune_9.CheckState = CheckState.Unchecked Then
            ' Likewise, each box that was checked subtracts its weight as it clears, so the total
            ' drops back by the weights that were set.
            cb_Imune_1.CheckState = CheckState.Unchecked
            cb_Imune_2.CheckState = CheckState.Unchecked
            cb_Imune_3.CheckState = CheckState.Unchecked
            cb_Imune_4.CheckState = CheckState.Unchecked
            cb_Imune_5.CheckState = CheckState.Unchecked
            cb_Imune_7.CheckState = CheckState.Unchecked
            cb_Imune_8.CheckState = CheckState.Unchecked
            windo_immun_calc_txtbx.Text = ImmunityCalcValue
        End If

    End Sub

    Private Sub Check_All_Boxes_For_Checks()

    End Sub

    Public Sub Convert_Num_To_Boxes()

        ' The text holds only digits, so Val reads the whole number. Example: 300 And 223 gives
        ' 12, which checks only the boxes weighted 4 and 8.
        Dim immun_number As Integer = Val(windo_immun_calc_txtbx.Text)
        ' Keep only the seven enabled weights, so 32 and anything above 255 add no boxes.
        immun_number = immun_number And 223

        'Lazy way to set them Immunities back to off aka 0 in terms of getting the overall immunity
        cb_Imune_9.CheckState = CheckState.Unchecked

        ' Clearing a checked box fires its handler, which subtracts that weight from
        ' ImmunityCalcValue before the boxes are set again.
        cb_Imune_8.CheckState = CheckState.Unchecked
        cb_Imune_7.CheckState = CheckState.Unchecked
        cb_Imune_5.CheckState = CheckState.Unchecked
        cb_Imune_4.CheckState = CheckState.Unchecked
        cb_Imune_3.CheckState = CheckState.Unchecked
        cb_Imune_2.CheckState = CheckState.Unchecked
        cb_Imune_1.CheckState = CheckState.Unchecked


        ' 223 is the sum of all seven weights, so every immunity is set. Checking the select-all
        ' box makes its handler check all seven boxes, and the tests below then find them already
        ' checked.
        If immun_number = 223 Then
            cb_Imune_9.CheckState = CheckState.Checked
        End If


        ' Weights are taken greedily from largest to smallest. Because the mask left only these
        ' bits, each test amounts to a bit test. Example: 150 takes 128, then 16, 4 and 2,
        ' checking boxes 8, 5, 3 and 2.
        If immun_number - 128 >= 0 Then
            immun_number = immun_number - 128
            cb_Imune_8.CheckState = CheckState.Checked
        End If

        If immun_number - 64 >= 0 Then
            immun_number = immun_number - 64
            cb_Imune_7.CheckState = CheckState.Checked
        End If

        '6 = unimplmented

        If immun_number - 16 >= 0 Then
            immun_number = immun_number - 16
            cb_Imune_5.CheckState = CheckState.Checked
        End If

        If immun_number - 8 >= 0 Then
            immun_number = immun_number - 8
            cb_Imune_4.CheckState = CheckState.Checked
        End If

        If immun_number - 4 >= 0 Then
            immun_number = immun_number - 4
            cb_Imune_3.CheckState = CheckState.Checked
        End If

        If immun_number - 2 >= 0 Then
            immun_number = immun_number - 2
            cb_Imune_2.CheckState = CheckState.Checked
        End If

        If immun_number - 1 >= 0 Then
            immun_number = immun_number - 1
            cb_Imune_1.CheckState = CheckState.Checked
        End If

    End Sub

    ''' <summary>
    ''' Applies the value to the active editor in the same way as closing the form, but leaves this
    ''' form open.
    ''' </summary>
    Public Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Convert_Num_To_Boxes()

        windo_carXML.Eimmuneinput = windo_immun_calc_txtbx.Text


        If windo_XMLbuilder.VehicleTypeVariable = 1 Then
            windo_bikeXML.Eimmunity.Text = windo_immun_calc_txtbx.Text
            windo_bikeXML.XMLPrintOutFunction()
        End If

        If windo_XMLbuilder.VehicleTypeVariable = 0 Then
            windo_carXML.Eimmunity.Text = windo_immun_calc_txtbx.Text

            windo_carXML.updateBTN_Click(Nothing, Nothing)
        End If

    End Sub

    Private Sub windo_immun_calc_txtbx_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles windo_immun_calc_txtbx.TextChanged

        Dim newText As String = windo_immun_calc_txtbx.Text
        Dim selectStart As Integer = windo_immun_calc_txtbx.SelectionStart
        Dim validate As String
        Dim MovedFromAdding = 0

        ' The loop reads the unchanged Text while newText shrinks. Replace removes every copy of
        ' an invalid character at once, but each occurrence that stood before the caret is still
        ' counted.
        For i = 0 To windo_immun_calc_txtbx.Text.Length - 1 Step 1
            validate = windo_immun_calc_txtbx.Text.Substring(i, 1)

            If Not NumberConstraint.Contains(validate) Then
                newText = newText.Replace(validate, String.Empty)
                ' Example: in "1a2" with the caret at 3, one character before the caret is
                ' removed, so the text becomes "12" and the caret moves to 2.
                If i < selectStart Then MovedFromAdding += 1
            End If
        Next i

        ' Assigning a different Text raises TextChanged again. That nested run finds only digits,
        ' so it makes no further changes.
        windo_immun_calc_txtbx.Text = newText
        ' The caret steps back past each removed character that stood before it.
        windo_immun_calc_txtbx.Select(selectStart - MovedFromAdding, 0)
    End Sub
End Class
