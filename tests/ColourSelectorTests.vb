''' <summary>
''' Checks the colour selector window opened from the car or bike editor: it must load the editor's
''' slots, list each palette chart, edit and convert slots, and write them back. UseSelector gives a
''' new car a slot 1 of 5,6 with colour type 0, and each car test asserts against that setup.
''' Palette reads a resource string that the tests split on CRLF into one entry per line, in step
''' with the item indexes in the list. SameColour compares colours by ARGB value alone.
''' </summary>
Public Class ColourSelectorTests
    Private Shared ReadOnly Property Car As XML_Builder.windo_carXML
        Get
            Return MyProject.Forms.windo_carXML
        End Get
    End Property

    ''' <summary>
    ''' ResourceManager.GetString returns Nothing for an unknown name, so a misspelt palette fails
    ''' later, at Split.
    ''' </summary>
    Private Shared Function Palette(name As String) As String
        Return XML_Builder.My.Resources.Resources.ResourceManager.GetString(name)
    End Function

    ''' <summary>
    ''' Color equality also compares names and known-colour state, so two colours with the same
    ''' channels can still differ. ToArgb compares the channels only.
    ''' </summary>
    Private Shared Function SameColour(expected As Color, actual As Color) As Boolean
        Return expected.ToArgb() = actual.ToArgb()
    End Function

    ''' <summary>A new car with slot 1 as Carcol 5,6, then the selector opened from Set Carcols / Charts.</summary>
    Private Shared Sub UseSelector(use As Action(Of XML_Builder.windo_carcols1))
        CarEditorTests.NewCar()
        Car.combo_coltyp1.SelectedIndex = 0
        Car.Ecarcol1.Text = "5,6"
        Car.cb_carcol1.Checked = True
        FlagWindowTests.UseWindow(Of XML_Builder.windo_carcols1)(Car.btn_carcolchart, use)
    End Sub

    <Fact>
    Sub OpensOnTheEditorsSlots()
        UI.Run(Sub()
                   UseSelector(Sub(selector)
                                   Assert.Equal("5,6", selector.Ecarcol1.Text)
                                   Assert.Equal(0, selector.combo_coltyp1.SelectedIndex)
                                   Assert.True(selector.cb_carcol1.Checked)
                                   Assert.False(selector.cb_carcol2.Checked)
                                   ' Slot 1's first colour box shows VC palette entry 5, the first
                                   ' index of 5,6.
                                   Assert.True(SameColour(CarToolTests.PaletteColour(Palette("carcol_vc"), 5), selector.Carcol1Colour_1.BackColor))
                               End Sub)
               End Sub)
    End Sub

    <Fact>
    Sub ChartButtonsListTheirPalettes()
        UI.Run(Sub()
                   UseSelector(Sub(selector)
                                   For Each Chart In {(selector.iii_colours, "carcol_3"), (selector.vc_colours, "carcol_vc"), (selector.sa_colours, "carcol_sa"), (selector.iv_colours, "carcol_iv"), (selector.v_colours, "carcol_v")}
                                       Chart.Item1.PerformClick()
                                       Dim Lines = Palette(Chart.Item2).Split({vbCrLf}, StringSplitOptions.None)
                                       Assert.Equal(Lines.Length, selector.ListView1.Items.Count)
                                       ' Item text is the index padded to three digits, so entry 7
                                       ' reads 007.
                                       Assert.Equal("007", selector.ListView1.Items(7).Text)
                                       Assert.True(SameColour(CarToolTests.PaletteColour(Palette(Chart.Item2), 7), selector.ListView1.Items(7).BackColor))
                                   Next
                                   ' After the loop the v chart is still listed, and its items
                                   ' carry the fourth comma field of their palette line as Tag.
                                   Assert.Equal(Palette("carcol_v").Split({vbCrLf}, StringSplitOptions.None)(7).Split(","c)(3), selector.ListView1.Items(7).Tag)
                               End Sub)
               End Sub)
    End Sub

    <Fact>
    Sub SlotEditorSavesAChartColourIntoTheSlot()
        UI.Run(Sub()
                   UseSelector(Sub(selector)
                                   ' Index 1 picks slot 2 for the slot editor, and the load button
                                   ' fills the editor before the type is changed.
                                   selector.CDEcombo_carcolnum.SelectedIndex = 1
                                   selector.CDE_LoadCarcolBtn.PerformClick()
                                   selector.CDEcombo_carcoltype.SelectedIndex = 2
                                   selector.iii_colours.PerformClick()
                                   ' CDE_Col1 and CDE_Col2 choose which colour the next list
                                   ' selection sets, so items 3 and 4 go to the first and second
                                   ' colour.
                                   selector.CDE_Col1.Checked = True
                                   selector.ListView1.Items(3).Selected = True
                                   selector.CDE_Col2.Checked = True
                                   selector.ListView1.Items(4).Selected = True
                                   selector.CDE_SaveCarcolBtn.PerformClick()
                                   Dim Three = Palette("carcol_3").Split({vbCrLf}, StringSplitOptions.None)
                                   ' With colour type 2, the slot stores the palette lines
                                   ' themselves joined by a comma, not their indexes.
                                   Assert.Equal(Three(3) & "," & Three(4), selector.Ecarcol2.Text)
                                   Assert.Equal(2, selector.combo_coltyp2.SelectedIndex)
                               End Sub)
               End Sub)
    End Sub

    <Fact>
    Sub CarcolsConvertToRGBThroughTheVCPalette()
        UI.Run(Sub()
                   Dim VC = Palette("carcol_vc").Split({vbCrLf}, StringSplitOptions.None)
                   UseSelector(Sub(selector)
                                   selector.CDEcombo_carcolnum.SelectedIndex = 0
                                   selector.CDE_LoadCarcolBtn.PerformClick()
                                   selector.CDE_PrintRGB.PerformClick()
                                   Assert.Equal(VC(5) & "," & VC(6), selector.CDE_Textbox.Text)
                                   Assert.Equal(2, selector.CDEcombo_carcoltype.SelectedIndex)
                                   selector.combo_coltyp2.SelectedIndex = 1
                                   ' A type 1 slot with four indexes checks how convert-all treats
                                   ' a second colour type next to slot 1.
                                   selector.Ecarcol2.Text = "1,2,3,120"
                                   selector.CDE_btn_convertallcarcols.PerformClick()
                                   Assert.Equal(VC(5) & "," & VC(6), selector.Ecarcol1.Text)
                                   Assert.Equal(2, selector.combo_coltyp1.SelectedIndex)
                                   Assert.Equal(VC(1) & "," & VC(2) & "," & VC(3) & "," & VC(94), selector.Ecarcol2.Text)
                                   Assert.Equal(3, selector.combo_coltyp2.SelectedIndex)
                               End Sub)
               End Sub)
    End Sub

    <Fact>
    Sub SaveAllChangesWritesTheSlotsIntoTheEditor()
        UI.Run(Sub()
                   UseSelector(Sub(selector)
                                   selector.combo_coltyp3.SelectedIndex = 1
                                   selector.Ecarcol3.Text = "7,8,9,10"
                                   selector.cb_carcol3.Checked = True
                                   ' Saving copies the text, type and enabled state into the car
                                   ' editor. The car's fourth colour box then shows VC entry 10,
                                   ' the fourth index.
                                   selector.btn_savecarcols.PerformClick()
                                   Assert.Equal("7,8,9,10", Car.Ecarcol3.Text)
                                   Assert.Equal(1, Car.combo_coltyp3.SelectedIndex)
                                   Assert.True(Car.cb_carcol3.Checked)
                                   Assert.True(SameColour(CarToolTests.PaletteColour(Palette("carcol_vc"), 10), Car.Carcol3Colour_4.BackColor))
                               End Sub)
                   ' Type 1 with four indexes is written as a carcol4 element, which is checked
                   ' after the selector has closed.
                   Assert.Contains("<carcol4>7,8,9,10</carcol4>", Car.xml_outputTXT.Text)
               End Sub)
    End Sub

    <Fact>
    Sub OpensOnTheBikesSlotsForABike()
        UI.Run(Sub()
                   BikeEditorTests.NewBike()
                   Dim Bike = MyProject.Forms.windo_bikeXML
                   ' On a bike, type index 2 holds six numbers. The selector loads them unchanged
                   ' and saves them back, and they end up in an rgbcol element.
                   Bike.combo_coltyp1.SelectedIndex = 2
                   Bike.Ecarcol1.Text = "1,2,3,4,5,6"
                   Bike.cb_carcol1.Checked = True
                   FlagWindowTests.UseWindow(Of XML_Builder.windo_carcols1)(Bike.btn_carcolchart,
                       Sub(selector)
                           Assert.Equal("1,2,3,4,5,6", selector.Ecarcol1.Text)
                           Assert.Equal(2, selector.combo_coltyp1.SelectedIndex)
                           selector.Ecarcol1.Text = "9,9,9,8,8,8"
                           selector.btn_savecarcols.PerformClick()
                       End Sub)
                   Assert.Equal("9,9,9,8,8,8", Bike.Ecarcol1.Text)
                   Assert.Contains("<rgbcol>9,9,9,8,8,8</rgbcol>", Bike.xml_outputTXT.Text)
               End Sub)
    End Sub
End Class
