' Implements the carcol definition editor of this form, which holds 16 carcol slots. Each slot has
' a text box of comma-separated values, a type combo and four colour boxes; the editor panel loads
' one slot, edits it and writes it back. Combo types 0 and 1 hold colour numbers and types 2 and 3
' hold R,G,B triples, for two or four colours. Type 0/1 values are turned into RGB text either one
' at a time from the CDE_ColNRGB boxes or for all slots through the embedded carcol_vc table.
' After any slot changes, and on every Timer1 tick, CarcolDisplaySwapper is called.
Partial Public Class windo_carcols1
   Inherits System.Windows.Forms.Form

   ' CarcolEditor Stuff
#Region "CDE_Code .vb"

   Private Sub CDE_LoadCarcolBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CDE_LoadCarcolBtn.Click
      ' === CarcolDefintionEditor Button and Controls Setup and Code ===
      ' This Code will load and save Carcols and display the appropriate code
      ' in the VehicleEditor and enable the modification of Carcol and
      ' Carcol Definition Entries.
      ' === Button for Loading a Carcol Definition ===
      Dim CarcolTextBoxCDE As TextBox() = New TextBox() {Ecarcol1, Ecarcol2, _
      Ecarcol3, Ecarcol4, Ecarcol5, Ecarcol6, Ecarcol7, Ecarcol8, Ecarcol9, Ecarcol10, Ecarcol11, _
      Ecarcol12, Ecarcol13, Ecarcol14, Ecarcol15, Ecarcol16}
      Dim CarcomboListCDE As ComboBox() = New ComboBox() {combo_coltyp1, combo_coltyp2, _
      combo_coltyp3, combo_coltyp4, combo_coltyp5, combo_coltyp6, combo_coltyp7, combo_coltyp8, _
      combo_coltyp9, combo_coltyp10, combo_coltyp11, combo_coltyp12, combo_coltyp13, _
      combo_coltyp14, combo_coltyp15, combo_coltyp16}
      ' Four colour boxes per slot are laid out in slot order, so slot n (zero-based) owns entries
      ' 4n to 4n+3.
      Dim CarcolColourBoxCDE As TextBox() = New TextBox() {Carcol1Colour_1, Carcol1Colour_2, Carcol1Colour_3, Carcol1Colour_4, _
      Carcol2Colour_1, Carcol2Colour_2, Carcol2Colour_3, Carcol2Colour_4, Carcol3Colour_1, Carcol3Colour_2, Carcol3Colour_3, Carcol3Colour_4, _
      Carcol4Colour_1, Carcol4Colour_2, Carcol4Colour_3, Carcol4Colour_4, Carcol5Colour_1, Carcol5Colour_2, Carcol5Colour_3, Carcol5Colour_4, _
      Carcol6Colour_1, Carcol6Colour_2, Carcol6Colour_3, Carcol6Colour_4, Carcol7Colour_1, Carcol7Colour_2, Carcol7Colour_3, Carcol7Colour_4, _
      Carcol8Colour_1, Carcol8Colour_2, Carcol8Colour_3, Carcol8Colour_4, Carcol9Colour_1, Carcol9Colour_2, Carcol9Colour_3, Carcol9Colour_4, _
      Carcol10Colour_1, Carcol10Colour_2, Carcol10Colour_3, Carcol10Colour_4, Carcol11Colour_1, Carcol11Colour_2, Carcol11Colour_3, Carcol11Colour_4, _
      Carcol12Colour_1, Carcol12Colour_2, Carcol12Colour_3, Carcol12Colour_4, Carcol13Colour_1, Carcol13Colour_2, Carcol13Colour_3, Carcol13Colour_4, _
      Carcol14Colour_1, Carcol14Colour_2, Carcol14Colour_3, Carcol14Colour_4, Carcol15Colour_1, Carcol15Colour_2, Carcol15Colour_3, Carcol15Colour_4, _
      Carcol16Colour_1, Carcol16Colour_2, Carcol16Colour_3, Carcol16Colour_4}
      ' Zero-based slot number; it indexes all three arrays, and the three arrays must stay
      ' aligned in slot order.
      Dim CDECarcolNum As Integer = CDEcombo_carcolnum.SelectedIndex
      ' Setting the type fires CDEcombo_carcoltype_SelectedIndexChanged, which may rebuild
      ' CDE_Textbox from the old RGB boxes before the next line overwrites it.
      CDEcombo_carcoltype.SelectedIndex = CarcomboListCDE(CDECarcolNum).SelectedIndex
      CDE_Textbox.Text = CarcolTextBoxCDE(CDECarcolNum).Text
      ' (n+1)*4-4 is just 4n. For the third slot (n = 2), this reads entries 8 to 11, which are
      ' Carcol3Colour_1 to Carcol3Colour_4.
      CDE_Col1.BackColor = CarcolColourBoxCDE((CDECarcolNum + 1) * 4 - 4).BackColor
      CDE_Col2.BackColor = CarcolColourBoxCDE((CDECarcolNum + 1) * 4 - 3).BackColor
      CDE_Col3.BackColor = CarcolColourBoxCDE((CDECarcolNum + 1) * 4 - 2).BackColor
      CDE_Col4.BackColor = CarcolColourBoxCDE((CDECarcolNum + 1) * 4 - 1).BackColor
      ' Each colour is written as byte values R,G,B, for example "255,128,0". Each write fires
      ' CDE_ColRGB_TextChanged, so for RGB types the text box is rebuilt from these colours rather
      ' than keeping the stored slot text.
      CDE_Col1RGB.Text = CDE_Col1.BackColor.R & "," & CDE_Col1.BackColor.G & "," & CDE_Col1.BackColor.B
      CDE_Col2RGB.Text = CDE_Col2.BackColor.R & "," & CDE_Col2.BackColor.G & "," & CDE_Col2.BackColor.B
      CDE_Col3RGB.Text = CDE_Col3.BackColor.R & "," & CDE_Col3.BackColor.G & "," & CDE_Col3.BackColor.B
      CDE_Col4RGB.Text = CDE_Col4.BackColor.R & "," & CDE_Col4.BackColor.G & "," & CDE_Col4.BackColor.B
      ' For types 0 and 1 this leaves the slot's raw text in place; for types 2 and 3 it joins the
      ' RGB boxes.
      PrintRGBColour()
   End Sub

   Private Sub CDE_PrintRGB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CDE_PrintRGB.Click
      ' The button is enabled only while a type 0 or 1 is selected (see
      ' CDEcombo_carcoltype_SelectedIndexChanged).
      ConvertCarcolToRGBColour()
   End Sub

   ''' <summary>
   ''' Replaces the editor text with the current RGB boxes and moves the type from 0 to 2 or from 1
   ''' to 3; any other type is left unchanged.
   ''' </summary>
   Sub ConvertCarcolToRGBColour()
      ' Code to convert Carcols to rgb
      If CDEcombo_carcoltype.SelectedIndex = 0 Then
         CDE_Textbox.Text = CDE_Col1RGB.Text + "," + CDE_Col2RGB.Text
         ' The type change fires its SelectedIndexChanged handler, which disables the convert
         ' button, clears the warning and calls PrintRGBColour, producing the same text again.
         CDEcombo_carcoltype.SelectedIndex = 2
      ElseIf CDEcombo_carcoltype.SelectedIndex = 1 Then
         CDE_Textbox.Text = CDE_Col1RGB.Text + "," + CDE_Col2RGB.Text + "," + CDE_Col3RGB.Text + "," + CDE_Col4RGB.Text
         CDEcombo_carcoltype.SelectedIndex = 3
      End If
   End Sub

   ''' <summary>
   ''' Rebuilds CDE_Textbox only for RGB types. For example, with type 2, "255,0,0" and "0,0,255"
   ''' give "255,0,0,0,0,255"; type 3 appends colours 3 and 4 as well.
   ''' </summary>
   Sub PrintRGBColour()
      ' Print RGB colour in textbox
      If CDEcombo_carcoltype.SelectedIndex = 2 Then
         CDE_Textbox.Text = CDE_Col1RGB.Text + "," + CDE_Col2RGB.Text
      ElseIf CDEcombo_carcoltype.SelectedIndex = 3 Then
         CDE_Textbox.Text = CDE_Col1RGB.Text + "," + CDE_Col2RGB.Text + "," + CDE_Col3RGB.Text + "," + CDE_Col4RGB.Text
      End If
   End Sub

   ''' <summary>
   ''' Any change of which CDE_Col box is checked clears the selection in ListView1.
   ''' </summary>
   Private Sub CDE_Col_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CDE_Col1.CheckedChanged, CDE_Col4.CheckedChanged, CDE_Col3.CheckedChanged, CDE_Col2.CheckedChanged
      Dim listColourEnabled As ListViewItem
      ' Each pass deselects whichever item is currently first in the selection.
      For Each listColourEnabled In ListView1.SelectedItems
         ListView1.SelectedItems(0).Selected = False
      Next
   End Sub

   Private Sub CDEcombo_carcoltype_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CDEcombo_carcoltype.SelectedIndexChanged
      ' Types 0 and 1 are the carcol-number modes: they show the warning and allow single
      ' conversion. Every other index, including -1, hides the warning and disables conversion.
      If CDEcombo_carcoltype.SelectedIndex = 0 Or CDEcombo_carcoltype.SelectedIndex = 1 Then
         CarcolWarning_lbl.Text = "!! Warning !! - Carcol mode selected." + vbNewLine + "Only use Carcol mode to convert Carcols" + vbNewLine + "to RGB, New Carcols from the Chart Colours" + vbNewLine + "only save as RGB automatically."
         CDE_PrintRGB.Enabled = True
      Else
         CDE_PrintRGB.Enabled = False
         CarcolWarning_lbl.Text = ""
      End If
      ' With no type selected, the checked colour box is remembered in LastCheckedBox, then all
      ' four are unchecked and disabled. Selecting a type again re-checks the remembered box.
      If CDEcombo_carcoltype.SelectedIndex < 0 Then
         If CDE_Col1.Checked = True Then
            LastCheckedBox = 1
         ElseIf CDE_Col2.Checked = True Then
            LastCheckedBox = 2
         ElseIf CDE_Col3.Checked = True Then
            LastCheckedBox = 3
         ElseIf CDE_Col4.Checked = True Then
            LastCheckedBox = 4
         End If
         CDE_Col1.Enabled = False : CDE_Col1.Checked = False
         CDE_Col2.Enabled = False : CDE_Col2.Checked = False
         CDE_Col3.Enabled = False : CDE_Col3.Checked = False
         CDE_Col4.Enabled = False : CDE_Col4.Checked = False
      Else
         CDE_Col1.Enabled = True
         CDE_Col2.Enabled = True
         CDE_Col3.Enabled = True
         CDE_Col4.Enabled = True
         If LastCheckedBox = 1 Then
            CDE_Col1.Checked = True
         ElseIf LastCheckedBox = 2 Then
            CDE_Col2.Checked = True
         ElseIf LastCheckedBox = 3 Then
            CDE_Col3.Checked = True
         ElseIf LastCheckedBox = 4 Then
            CDE_Col4.Checked = True
         End If
      End If
      ' Keeps the editor text in step with the newly chosen type.
      PrintRGBColour()
   End Sub

   Private Sub btn_Help_RGBONLY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
      MsgBox("Help!  --  RGB Colour Only Mode  --" + vbNewLine + "This means that Car Colours are automatically set as RGB Colours" + vbNewLine + "and not Carcol Type colours, at the moment this cannot" + vbNewLine + "be overriden though." + vbNewLine + "Having RGB only mode is making implementing the new Carcol charts" + vbNewLine + "easier as there is less coding and more time spent on other bits.")
   End Sub

   Private Sub btn_help_carcolconvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_help_convertcarcol.Click
      MsgBox("Help!  --  Convert Carcol to RGB  --" + vbNewLine + "Since some people might have modified Carcol Files, this button will" + vbNewLine + "convert an existing Carcol definition to an RGB Col Type." + vbNewLine + vbNewLine + "  --  A.C.A.C Button (Auto Convert All Carcols)  --" + vbNewLine + "Clicking this button will convert all Carcol Types" + vbNewLine + "to the equivelant RGB Col Type.")
   End Sub

   ''' <summary>
   ''' Any edit of the four RGB boxes immediately refreshes the editor text for RGB types.
   ''' </summary>
   Private Sub CDE_ColRGB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CDE_Col1RGB.TextChanged, CDE_Col2RGB.TextChanged, CDE_Col3RGB.TextChanged, CDE_Col4RGB.TextChanged
      PrintRGBColour()
   End Sub

   Private Sub CDE_SaveCarcolBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CDE_SaveCarcolBtn.Click
      ' === Button For Saving Carcols ===
      ' Create Carcol Button Arrays
      Dim CarcolTextBoxCDE As TextBox() = New TextBox() {Ecarcol1, Ecarcol2, Ecarcol3, Ecarcol4, _
         Ecarcol5, Ecarcol6, Ecarcol7, Ecarcol8, Ecarcol9, Ecarcol10, Ecarcol11, Ecarcol12, Ecarcol13, _
       Ecarcol14, Ecarcol15, Ecarcol16}
      Dim CarcomboListCDE As ComboBox() = New ComboBox() {combo_coltyp1, combo_coltyp2, combo_coltyp3, _
         combo_coltyp4, combo_coltyp5, combo_coltyp6, combo_coltyp7, combo_coltyp8, combo_coltyp9, _
         combo_coltyp10, combo_coltyp11, combo_coltyp12, combo_coltyp13, combo_coltyp14, combo_coltyp15, _
         combo_coltyp16}
      Dim CarcolColourBoxCDE As TextBox() = New TextBox() {Carcol1Colour_1, Carcol1Colour_2, _
      Carcol1Colour_3, Carcol1Colour_4, Carcol2Colour_1, Carcol2Colour_2, Carcol2Colour_3, _
      Carcol2Colour_4, Carcol3Colour_1, Carcol3Colour_2, Carcol3Colour_3, Carcol3Colour_4, _
      Carcol4Colour_1, Carcol4Colour_2, Carcol4Colour_3, Carcol4Colour_4, Carcol5Colour_1, _
      Carcol5Colour_2, Carcol5Colour_3, Carcol5Colour_4, Carcol6Colour_1, Carcol6Colour_2, _
      Carcol6Colour_3, Carcol6Colour_4, Carcol7Colour_1, Carcol7Colour_2, Carcol7Colour_3, _
      Carcol7Colour_4, Carcol8Colour_1, Carcol8Colour_2, Carcol8Colour_3, Carcol8Colour_4, _
      Carcol9Colour_1, Carcol9Colour_2, Carcol9Colour_3, Carcol9Colour_4, Carcol10Colour_1, _
      Carcol10Colour_2, Carcol10Colour_3, Carcol10Colour_4, Carcol11Colour_1, Carcol11Colour_2, _
      Carcol11Colour_3, Carcol11Colour_4, Carcol12Colour_1, Carcol12Colour_2, Carcol12Colour_3, _
      Carcol12Colour_4, Carcol13Colour_1, Carcol13Colour_2, Carcol13Colour_3, Carcol13Colour_4, _
      Carcol14Colour_1, Carcol14Colour_2, Carcol14Colour_3, Carcol14Colour_4, Carcol15Colour_1, _
      Carcol15Colour_2, Carcol15Colour_3, Carcol15Colour_4, Carcol16Colour_1, Carcol16Colour_2, _
      Carcol16Colour_3, Carcol16Colour_4}
      ' Writes the editor back into the slot picked by CDEcombo_carcolnum, which is the same index
      ' the load button used.
      CarcolTextBoxCDE(CDEcombo_carcolnum.SelectedIndex).Text = CDE_Textbox.Text
      ' Changing the slot's type fires combo_coltyp_SelectedIndexChanged, which also calls
      ' CarcolDisplaySwapper.
      CarcomboListCDE(CDEcombo_carcolnum.SelectedIndex).SelectedIndex = CDEcombo_carcoltype.SelectedIndex
      CarcolDisplaySwapper()
   End Sub


   ''' <summary>
   ''' A single handler covers all 16 slot type combos, so any type change from the UI, a save or a
   ''' bulk conversion reaches CarcolDisplaySwapper.
   ''' </summary>
   Private Sub combo_coltyp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combo_coltyp1.SelectedIndexChanged, combo_coltyp10.SelectedIndexChanged, combo_coltyp11.SelectedIndexChanged, combo_coltyp12.SelectedIndexChanged, combo_coltyp13.SelectedIndexChanged, combo_coltyp14.SelectedIndexChanged, combo_coltyp15.SelectedIndexChanged, combo_coltyp16.SelectedIndexChanged, combo_coltyp2.SelectedIndexChanged, combo_coltyp3.SelectedIndexChanged, combo_coltyp4.SelectedIndexChanged, combo_coltyp5.SelectedIndexChanged, combo_coltyp6.SelectedIndexChanged, combo_coltyp7.SelectedIndexChanged, combo_coltyp8.SelectedIndexChanged, combo_coltyp9.SelectedIndexChanged
      ' === Changed Carcol Display if It's changed ===
      CarcolDisplaySwapper()
   End Sub


   ''' <summary>
   ''' Calls CarcolDisplaySwapper on every tick, independent of user edits.
   ''' </summary>
   Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
      CarcolDisplaySwapper()
   End Sub

   ' === End of Save button Code ===
#End Region

   ' ##### BUTTON AND ITEMLIST RELATED FUNCTIONS #####
#Region " Button and Itemlist Related Functions .vb"

   ' === Button For Converting all Carcols to RGB ===
   Private Sub CDE_btn_convertallcarcols_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CDE_btn_convertallcarcols.Click


      Dim CarcolTextBoxCDE As TextBox() = New TextBox() {Ecarcol1, Ecarcol2, Ecarcol3, Ecarcol4, Ecarcol5, _
         Ecarcol6, Ecarcol7, Ecarcol8, Ecarcol9, Ecarcol10, Ecarcol11, Ecarcol12, Ecarcol13, Ecarcol14, _
         Ecarcol15, Ecarcol16}
      Dim CarcomboListCDE As ComboBox() = New ComboBox() {combo_coltyp1, combo_coltyp2, combo_coltyp3, _
         combo_coltyp4, combo_coltyp5, combo_coltyp6, combo_coltyp7, combo_coltyp8, combo_coltyp9, _
         combo_coltyp10, combo_coltyp11, combo_coltyp12, combo_coltyp13, combo_coltyp14, combo_coltyp15, _
         combo_coltyp16}
      Dim CarcolColourBoxCDE As TextBox() = New TextBox() {Carcol1Colour_1, Carcol1Colour_2, Carcol1Colour_3, Carcol1Colour_4, _
         Carcol2Colour_1, Carcol2Colour_2, Carcol2Colour_3, Carcol2Colour_4, Carcol3Colour_1, Carcol3Colour_2, _
         Carcol3Colour_3, Carcol3Colour_4, Carcol4Colour_1, Carcol4Colour_2, Carcol4Colour_3, Carcol4Colour_4, _
         Carcol5Colour_1, Carcol5Colour_2, Carcol5Colour_3, Carcol5Colour_4, Carcol6Colour_1, Carcol6Colour_2, _
         Carcol6Colour_3, Carcol6Colour_4, Carcol7Colour_1, Carcol7Colour_2, Carcol7Colour_3, Carcol7Colour_4, _
         Carcol8Colour_1, Carcol8Colour_2, Carcol8Colour_3, Carcol8Colour_4, Carcol9Colour_1, Carcol9Colour_2, _
         Carcol9Colour_3, Carcol9Colour_4, Carcol10Colour_1, Carcol10Colour_2, Carcol10Colour_3, _
         Carcol10Colour_4, Carcol11Colour_1, Carcol11Colour_2, Carcol11Colour_3, Carcol11Colour_4, _
         Carcol12Colour_1, Carcol12Colour_2, Carcol12Colour_3, Carcol12Colour_4, Carcol13Colour_1, _
         Carcol13Colour_2, Carcol13Colour_3, Carcol13Colour_4, Carcol14Colour_1, Carcol14Colour_2, _
         Carcol14Colour_3, Carcol14Colour_4, Carcol15Colour_1, Carcol15Colour_2, Carcol15Colour_3, _
         Carcol15Colour_4, Carcol16Colour_1, Carcol16Colour_2, Carcol16Colour_3, Carcol16Colour_4}
      ' Walks slots 0 to 15 once. Slots with empty text, or with a type other than 0 or 1, are
      ' left untouched.
      Dim CarcolNumber As Integer = 0
      Do
         If CarcolTextBoxCDE(CarcolNumber).Text <> Nothing Then
            ' Type 0 holds two colour numbers. Slots with fewer than two comma fields are skipped,
            ' and fields beyond the second are ignored.
            If CarcomboListCDE(CarcolNumber).SelectedIndex = 0 Then
               ' Carcol Type
               Dim Carcol_CDE_Ctype As String() = CarcolTextBoxCDE(CarcolNumber).Text.Split(","c)
               If Carcol_CDE_Ctype.Length >= 2 Then
                  For ConvertCarcolCounter = 0 To 1 Step 1
                     If Carcol_CDE_Ctype(ConvertCarcolCounter) = Nothing Then
                        Carcol_CDE_Ctype(ConvertCarcolCounter) = 0
                     End If
                     If CDbl(Carcol_CDE_Ctype(ConvertCarcolCounter)) > 94 Then
                        Carcol_CDE_Ctype(ConvertCarcolCounter) = 94
                     End If
                  Next
                  ' The embedded table is reloaded for each slot. Quotes are removed and the text
                  ' is split on CR, so each line index matches a colour number.
                  Dim LoadedCarcolTableDefault As String = My.Resources.carcol_vc
                  Dim LoadedCarcolTableDefaultClean As String = LoadedCarcolTableDefault.Replace(ControlChars.Quote, "")
                  ' Splitting on CR alone leaves a leading LF on every line after the first; the
                  ' clean-up below removes it.
                  Dim SplitCarcolDefFileTable_Lines As String() = LoadedCarcolTableDefaultClean.Split(ControlChars.Cr)
                  ' Only the first three comma fields of each table line are used, taken in order
                  ' as R, G and B.
                  Dim ListRGBColoursPre As String() = SplitCarcolDefFileTable_Lines(CInt(Carcol_CDE_Ctype(0))).Split(","c)
                  Dim ListRGBColoursPost As String() = SplitCarcolDefFileTable_Lines(CInt(Carcol_CDE_Ctype(1))).Split(","c)
                  ' The type switches to 2 before the text is replaced, so the following type-1
                  ' check does not match this slot. The type change also triggers
                  ' CarcolDisplaySwapper while the old text is still present.
                  CarcomboListCDE(CarcolNumber).SelectedIndex = 2
                  ' The result has six fields, colour 1 RGB followed by colour 2 RGB, for example
                  ' "r1,g1,b1,r2,g2,b2".
                  Dim CarcolCDE_RGBText As String = ListRGBColoursPre(0) + "," + ListRGBColoursPre(1) + "," + ListRGBColoursPre(2) + "," + _
                  ListRGBColoursPost(0) + "," + ListRGBColoursPost(1) + "," + ListRGBColoursPost(2)
                  Dim x As String = CarcolCDE_RGBText
                  ' Tabs, line feeds and spaces picked up from the table lines are removed so that
                  ' only digits and commas remain.
                  Dim RemoveBracketInTextBoxValue As String = x.Replace(ControlChars.Tab, "").Replace(ControlChars.CrLf, ""). _
                  Replace(ControlChars.Lf, ""). _
                  Replace(" ", "").Replace(ControlChars.CrLf, "")
                  CarcolTextBoxCDE(CarcolNumber).Text = RemoveBracketInTextBoxValue
               End If
            End If
            ' Type 1 holds four colour numbers and goes through the same clamping and lookup steps
            ' as type 0, producing twelve RGB fields.
            If CarcomboListCDE(CarcolNumber).SelectedIndex = 1 Then
               ' Carcol Type
               Dim Carcol_CDE_Ctype As String() = CarcolTextBoxCDE(CarcolNumber).Text.Split(","c)
               ' Slots with fewer than four fields are left unchanged, including their type.
               If Carcol_CDE_Ctype.Length >= 4 Then
                  For ConvertCarcolCounter = 0 To 3 Step 1
                     If Carcol_CDE_Ctype(ConvertCarcolCounter) = Nothing Then
                        Carcol_CDE_Ctype(ConvertCarcolCounter) = 0
                     End If
                     If CDbl(Carcol_CDE_Ctype(ConvertCarcolCounter)) > 94 Then
                        Carcol_CDE_Ctype(ConvertCarcolCounter) = 94
                     End If
                  Next
                  Dim LoadedCarcolTableDefault As String = My.Resources.carcol_vc
                  Dim LoadedCarcolTableDefaultClean As String = LoadedCarcolTableDefault.Replace(ControlChars.Quote, "")
                  Dim SplitCarcolDefFileTable_Lines As String() = LoadedCarcolTableDefaultClean.Split(ControlChars.Cr)
                  Dim ListRGBColoursCol1 As String() = SplitCarcolDefFileTable_Lines(CInt(Carcol_CDE_Ctype(0))).Split(","c)
                  Dim ListRGBColoursCol2 As String() = SplitCarcolDefFileTable_Lines(CInt(Carcol_CDE_Ctype(1))).Split(","c)
                  Dim ListRGBColoursCol3 As String() = SplitCarcolDefFileTable_Lines(CInt(Carcol_CDE_Ctype(2))).Split(","c)
                  Dim ListRGBColoursCol4 As String() = SplitCarcolDefFileTable_Lines(CInt(Carcol_CDE_Ctype(3))).Split(","c)

                  Dim CarcolCDE_RGBText As String = ListRGBColoursCol1(0) + "," + ListRGBColoursCol1(1) + "," + ListRGBColoursCol1(2) + "," + _
                  ListRGBColoursCol2(0) + "," + ListRGBColoursCol2(1) + "," + ListRGBColoursCol2(2) + "," + _
                  ListRGBColoursCol3(0) + "," + ListRGBColoursCol3(1) + "," + ListRGBColoursCol3(2) + "," + _
                  ListRGBColoursCol4(0) + "," + ListRGBColoursCol4(1) + "," + ListRGBColoursCol4(2)

                  Dim x As String = CarcolCDE_RGBText
                  Dim RemoveBracketInTextBoxValue As String = x.Replace(ControlChars.Tab, "").Replace(ControlChars.CrLf, ""). _
              Replace(ControlChars.Lf, ""). _
              Replace(" ", "").Replace(ControlChars.CrLf, "")
                  ' This branch switches to type 3 just before writing the text, matching the
                  ' order used for type 0.
                  CarcomboListCDE(CarcolNumber).SelectedIndex = 3
                  CarcolTextBoxCDE(CarcolNumber).Text = RemoveBracketInTextBoxValue
               End If
            End If
         End If
         CarcolNumber += 1
      Loop Until CarcolNumber >= 16
      ' One final call after all 16 slots, in addition to the calls made by each type change.
      CarcolDisplaySwapper()
   End Sub

   ' ##### END OF BUTTON AND ITEMLIST RELATED FUNCTIONS #####
#End Region

End Class
