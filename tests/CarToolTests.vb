''' <summary>
''' Drives the car editor's colour, light and audio controls and its Tools and Debug menus, checking
''' the XML preview, the swatch colours and which window each item opens. The Car property gives
''' every test the same default car form, and most tests reset it with CarEditorTests.NewCar first.
''' PaletteColour and HandsAddressToTheDesktop are shared with BikeEditorTests. ModalFrom and
''' ShownFrom report the type of the window that a click opens, and the Answer helpers supply
''' replies before the click that asks for them.
''' </summary>
Public Class CarToolTests
    Private Shared ReadOnly Property Car As XML_Builder.windo_carXML
        Get
            ' Default instance from MyProject.Forms, so state carries over between tests.
            Return MyProject.Forms.windo_carXML
        End Get
    End Property

    ''' <summary>Line n of a palette resource, as red, green and blue.</summary>
    Friend Shared Function PaletteColour(palette As String, index As Integer) As Color
        ' The palette is split into lines on CRLF, line index is picked, and its first three
        ' comma-separated numbers become red, green and blue. An index past the last line, or a
        ' line with fewer than three parts, throws.
        Dim Parts = palette.Split({vbCrLf}, StringSplitOptions.None)(index).Split(","c)
        Return Color.FromArgb(CInt(Parts(0)), CInt(Parts(1)), CInt(Parts(2)))
    End Function

    Private Shared Function SameColour(expected As Color, actual As Color) As Boolean
        ' Color's own equality also compares whether a colour is named, so two colours with the
        ' same red, green and blue could still differ. Comparing their ARGB integers avoids that.
        Return expected.ToArgb() = actual.ToArgb()
    End Function

    <Fact>
    Sub ColoursTabWritesSlotsAndShowsTheirSwatches()
        UI.Run(Sub()
                   CarEditorTests.NewCar()
                   StartTests.OnTab(Car.btn_carcol_text0colour1toggle).PerformClick()
                   Assert.True(Car.Ecarcol1.Visible)
                   Assert.False(Car.Carcol1Colour_1.Visible)
                   Car.combo_coltyp1.SelectedIndex = 0
                   ' Palette type (index 0) with "3,120" comes out as "3,94" in the preview.
                   Car.Ecarcol1.Text = "3,120"
                   Car.cb_carcol1.Checked = True
                   Car.combo_coltyp2.SelectedIndex = 1
                   Car.Ecarcol2.Text = "1,2,3,4"
                   Car.cb_carcol2.Checked = True
                   Car.combo_coltyp3.SelectedIndex = 2
                   ' RGB type: the 300 is written as 255, giving "255,0,0,0,255,0" in the rgbcol
                   ' element.
                   Car.Ecarcol3.Text = "300,0,0,0,255,0"
                   Car.cb_carcol3.Checked = True
                   Car.combo_coltyp4.SelectedIndex = 3
                   Car.Ecarcol4.Text = "1,2,3,4,5,6,7,8,9,10,11,12"
                   Car.cb_carcol4.Checked = True
                   ' Letters are removed as they are typed, but the space is kept, giving "1,2 3".
                   UI.TypeInto(Car.Ecarcol5, "1a,b2 3")
                   Assert.Equal("1,2 3", Car.Ecarcol5.Text)
                   Car.updateBTN.PerformClick()
                   Dim Preview = Car.xml_outputTXT.Text
                   ' Each colour type maps to its own element: palette pair to carcol, four
                   ' palette numbers to carcol4, six RGB numbers to rgbcol, and twelve to rgbcol4,
                   ' all inside one colors block.
                   Assert.Contains("<colors>" & vbCrLf & vbTab & vbTab & "<carcol>3,94</carcol>" & vbCrLf & vbTab & vbTab & "<carcol4>1,2,3,4</carcol4>" & vbCrLf & vbTab & vbTab & "<rgbcol>255,0,0,0,255,0</rgbcol>" & vbCrLf & vbTab & vbTab & "<rgbcol4>1,2,3,4,5,6,7,8,9,10,11,12</rgbcol4>" & vbCrLf & vbTab & "</colors>", Preview)
                   Dim Palette = XML_Builder.My.Resources.Resources.carcol_vc
                   Assert.True(SameColour(PaletteColour(Palette, 3), Car.Carcol1Colour_1.BackColor))
                   Assert.True(SameColour(PaletteColour(Palette, 94), Car.Carcol1Colour_2.BackColor))
                   Assert.True(SameColour(PaletteColour(Palette, 4), Car.Carcol2Colour_4.BackColor))
                   Assert.True(SameColour(Color.FromArgb(255, 0, 0), Car.Carcol3Colour_1.BackColor))
                   ' The third swatch of a two-colour RGB slot has no colour of its own and shows
                   ' a dash.
                   Assert.Equal("-", Car.Carcol3Colour_3.Text)
                   ' The fourth RGB triple of "1,...,12" is 10, 11, 12.
                   Assert.True(SameColour(Color.FromArgb(10, 11, 12), Car.Carcol4Colour_4.BackColor))
                   Car.combo_coltyp5.SelectedIndex = 0
                   Car.cb_carcol5.Checked = True
                   Car.updateBTN.PerformClick()
                   Assert.Equal("1,23", Car.Ecarcol5.Text)
                   Assert.True(SameColour(PaletteColour(Palette, 23), Car.Carcol5Colour_2.BackColor))
                   Car.btn_carcol_text0colour0toggle.PerformClick()
                   Assert.False(Car.Ecarcol1.Visible)
                   Assert.True(Car.Carcol1Colour_1.Visible)
                   ' The colour chart button opens windo_carcols1 as a modal window.
                   Assert.Equal(GetType(XML_Builder.windo_carcols1), StartTests.ModalFrom(AddressOf Car.btn_carcolchart.PerformClick))
               End Sub)
    End Sub

    <Fact>
    Sub LightsGiveTheirSpecialsBlock()
        UI.Run(Sub()
                   CarEditorTests.NewCar()
                   ' Always-on index 1 is written as <alwayson>True</alwayson>.
                   Car.EspecialAlwaysOn.SelectedIndex = 1
                   Car.EspecialPx.Text = "0.5"
                   Car.cb_emergnclite2.Checked = True
                   UI.AnswerColour(Car.coplight_coldialog, Color.FromArgb(200, 100, 50))
                   StartTests.OnTab(Car.btn_coplight1).PerformClick()
                   Assert.Equal("200,100,50", Car.EspecialColour1.Text)
                   Assert.True(SameColour(Color.FromArgb(200, 100, 50), Car.pol_colour1.BackColor))
                   Car.updateBTN.PerformClick()
                   ' Light 2 gives a taxilight block, one tab deep under specials, with the colour
                   ' picked from the dialog.
                   Assert.Contains(vbTab & "<specials>" & vbCrLf & vbTab & vbTab & "<taxilight>" & vbCrLf & vbTab & vbTab & vbTab & "<alwayson>True</alwayson>" & vbCrLf & vbTab & vbTab & vbTab & "<colour>200,100,50</colour>", Car.xml_outputTXT.Text)
                   ' The position's x value sits four tabs deep inside the light's position
                   ' element.
                   Assert.Contains("<position>" & vbCrLf & vbTab & vbTab & vbTab & vbTab & "<x>0.5</x>", Car.xml_outputTXT.Text)
                   Car.cb_emergnclite3.Checked = True
                   UI.AnswerColour(Car.coplight_coldialog, Color.FromArgb(0, 0, 255))
                   Car.btn_coplight2.PerformClick()
                   Car.updateBTN.PerformClick()
                   ' Light 3 switches to the emlights block, which holds two colours and separate
                   ' left and right positions.
                   Assert.Contains("<emlights>", Car.xml_outputTXT.Text)
                   Assert.Contains("<colourone>200,100,50</colourone>" & vbCrLf & vbTab & vbTab & vbTab & "<colourtwo>0,0,255</colourtwo>", Car.xml_outputTXT.Text)
                   Assert.Contains("<posleft>", Car.xml_outputTXT.Text)
                   Assert.Contains("<posright>", Car.xml_outputTXT.Text)
                   ' Colours read from a file that are not three numbers from 0 to 255 keep the swatches.
                   Car.EspecialColour1.Text = "Primary"
                   Car.EspecialColour2.Text = "255,300,0"
                   Car.updateBTN.PerformClick()
                   Assert.Contains("<colourone>Primary</colourone>" & vbCrLf & vbTab & vbTab & vbTab & "<colourtwo>255,300,0</colourtwo>", Car.xml_outputTXT.Text)
                   ' Text that is not three numbers from 0 to 255, such as "255,300,0", is written
                   ' as is, and the swatch keeps the last colour that did parse.
                   Assert.True(SameColour(Color.FromArgb(0, 0, 255), Car.pol_colour2.BackColor))
                   UI.AnswerColour(Car.coplight_coldialog, Color.FromArgb(0, 0, 254))
                   Car.btn_coplight2.PerformClick()
                   ' A colour picked from the dialog overwrites the unparsed text.
                   Assert.Equal("0,0,254", Car.EspecialColour2.Text)
                   Car.cb_emergnclite4.Checked = True
                   Car.updateBTN.PerformClick()
                   Assert.Contains("<emlightsingle>", Car.xml_outputTXT.Text)
                   Car.cb_emergnclite1.Checked = True
                   Car.updateBTN.PerformClick()
                   ' Light 1 removes the whole specials block.
                   Assert.DoesNotContain("<specials>", Car.xml_outputTXT.Text)
               End Sub)
    End Sub

    <Fact>
    Sub AudioSamplesComeBackIntoTheCar()
        UI.Run(Sub()
                   CarEditorTests.NewCar()
                   Car.Ehornsample.Text = "3"
                   FlagWindowTests.UseWindow(Of XML_Builder.windo_audiosamples)(Car.btn_audiosample,
                       Sub(audio)
                           ' The audio window starts from the car's current horn sample.
                           Assert.Equal("3", audio.txt_ehornsample.Text)
                           audio.txt_enginfar.Text = "40"
                           audio.txt_edoorsound.Text = "2"
                           ' Only the OK button copies the window's values back into the car,
                           ' where they reach both the fields and the preview.
                           audio.btn_audiook.PerformClick()
                       End Sub)
                   Assert.Equal("40", Car.Enginfar.Text)
                   Assert.Contains("<enginefarsample>40</enginefarsample>", Car.xml_outputTXT.Text)
                   Assert.Contains("<doorsounds>2</doorsounds>", Car.xml_outputTXT.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' Clicks a website item. The address goes to the desktop through Process.Start; this machine's
    ''' Mono has no desktop opener to take it, so Process.Start reports the missing file.
    ''' </summary>
    Friend Shared Sub HandsAddressToTheDesktop(website As ToolStripMenuItem)
        ' Record.Exception runs the click and returns what it threw, or Nothing when it did not
        ' throw.
        Dim Handed = Record.Exception(AddressOf website.PerformClick)
        ' IsType requires exactly Win32Exception, and the stack trace shows the failure came from
        ' Process.Start.
        Assert.IsType(Of ComponentModel.Win32Exception)(Handed)
        Assert.Contains("Process.Start", Handed.StackTrace)
    End Sub

    <Fact>
    Sub WebsiteItemHandsTheAddressToTheDesktop()
        UI.Run(Sub()
                   StartTests.MainWindow().typeCAR_btn.PerformClick()
                   ' The car type is chosen so that the car editor's own website item is the one
                   ' clicked.
                   HandsAddressToTheDesktop(Car.SYVIROResourcesWebsiteToolStripMenuItem)
               End Sub)
    End Sub

    <Fact>
    Sub ToolsMenuOpensItsWindows()
        UI.Run(Sub()
                   StartTests.MainWindow().typeCAR_btn.PerformClick()
                   ' Each Tools item opens its window as a modal window. All three line-conversion
                   ' items open the same converter window.
                   Assert.Equal(GetType(XML_Builder.windo_sampleXMLs), StartTests.ModalFrom(AddressOf Car.SampleXMLsToolStripMenuItem1.PerformClick))
                   Assert.Equal(GetType(XML_Builder.windo_oldgtadataconvert), StartTests.ModalFrom(AddressOf Car.DefaultideLineConversionToolStripMenuItem.PerformClick))
                   Assert.Equal(GetType(XML_Builder.windo_oldgtadataconvert), StartTests.ModalFrom(AddressOf Car.HandlingLineConvertToolStripMenuItem.PerformClick))
                   Assert.Equal(GetType(XML_Builder.windo_oldgtadataconvert), StartTests.ModalFrom(AddressOf Car.CarcolsLineConversionToolStripMenuItem.PerformClick))
                   Assert.Equal(GetType(XML_Builder.windo_7zBuilder), StartTests.ModalFrom(AddressOf Car.SevenZBuilderToolStripMenuItem.PerformClick))
               End Sub)
    End Sub

    <Fact>
    Sub SaveAs7zOpensTheBuilderWithTheCarsXML()
        UI.Run(Sub()
                   CarEditorTests.NewCar()
                   Car.Evehiclename.Text = "Archived"
                   Dim Ticked As Boolean
                   ' The handler runs when the 7z builder comes up: it records whether the use-XML
                   ' box is ticked and closes the builder so the click can return.
                   UI.Answer(Sub(builder)
                                 Ticked = CType(builder, XML_Builder.windo_7zBuilder).cb_usexmldata.Checked
                                 builder.Close()
                             End Sub)
                   Car.SaveAs7zToolStripMenuItem.PerformClick()
                   Assert.True(Ticked)
                   ' The name appears without any update click, so Save As 7z rebuilds the preview
                   ' before it opens the builder.
                   Assert.Contains("<name>Archived</name>", Car.xml_outputTXT.Text)
               End Sub)
    End Sub

    <Fact>
    Sub ItemsBringForwardAWindowTheDebugMenuOpened()
        UI.Run(Sub()
                   Dim Main = StartTests.MainWindow()
                   Main.typeCAR_btn.PerformClick()
                   ' Each Debug item opens a window non-modally, and the matching Tools item that
                   ' follows brings that already-open window forward rather than blocking.
                   Car.SampleXMLsToolStripMenuItem.PerformClick()
                   Car.SampleXMLsToolStripMenuItem1.PerformClick()
                   Assert.True(MyProject.Forms.windo_sampleXMLs.Visible)
                   MyProject.Forms.windo_sampleXMLs.Close()
                   Car.OToolStripMenuItem.PerformClick()
                   Car.DefaultideLineConversionToolStripMenuItem.PerformClick()
                   Car.HandlingLineConvertToolStripMenuItem.PerformClick()
                   Car.CarcolsLineConversionToolStripMenuItem.PerformClick()
                   ' After the line-conversion items, the converter shows the "130," default that
                   ' the OToolStripMenuItem item set.
                   Assert.StartsWith("130,", MyProject.Forms.windo_oldgtadataconvert.txt_defaultide.Text)
                   MyProject.Forms.windo_oldgtadataconvert.Close()
                   Car.ZVehicleBuilderToolStripMenuItem.PerformClick()
                   Car.SevenZBuilderToolStripMenuItem.PerformClick()
                   Car.SaveAs7zToolStripMenuItem.PerformClick()
                   Assert.True(MyProject.Forms.windo_7zBuilder.cb_usexmldata.Checked)
                   MyProject.Forms.windo_7zBuilder.Close()
                   Car.CarcolsV2HToolStripMenuItem.PerformClick()
                   StartTests.OnTab(Car.btn_carcolchart).PerformClick()
                   Main.typeBIKE_btn.PerformClick()
                   ' The bike editor's chart button opens the same carcols window as the car
                   ' editor's button.
                   StartTests.OnTab(MyProject.Forms.windo_bikeXML.btn_carcolchart).PerformClick()
                   Assert.True(MyProject.Forms.windo_carcols1.Visible)
                   MyProject.Forms.windo_carcols1.Close()
                   ' The car type is chosen again so the car editor is active for the tests that
                   ' follow.
                   Main.typeCAR_btn.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Sub DebugMenuItemsOpenTheirWindows()
        UI.Run(Sub()
                   Dim Main = StartTests.MainWindow()
                   Main.typeCAR_btn.PerformClick()
                   ' The Debug menu is hidden, yet its items still respond when clicked.
                   Assert.False(Car.DebugToolStripMenuItem.Visible)
                   Dim Convert = MyProject.Forms.windo_oldgtadataconvert
                   ' Each converter item ticks its own option and loads a different default,
                   ' starting with "90,", "130," or "400,".
                   Car.GTADataConvertIIIToolStripMenuItem.PerformClick()
                   Assert.True(Convert.Visible AndAlso Convert.rb_col_iii.Checked)
                   Assert.StartsWith("90,", Convert.txt_defaultide.Text)
                   Car.OToolStripMenuItem.PerformClick()
                   Assert.True(Convert.rb_col_vc.Checked)
                   Assert.StartsWith("130,", Convert.txt_defaultide.Text)
                   Car.GTADataConvertSAToolStripMenuItem.PerformClick()
                   Assert.True(Convert.rb_def_sa.Checked)
                   Assert.StartsWith("400,", Convert.txt_defaultide.Text)
                   Convert.Close()
                   ' ShownFrom reports windows opened non-modally, unlike the modal Tools items.
                   Assert.Equal(GetType(XML_Builder.windo_carcolcharts), StartTests.ShownFrom(AddressOf Car.CarcolChartsToolStripMenuItem.PerformClick))
                   Assert.Equal(GetType(XML_Builder.windo_7zBuilder), StartTests.ShownFrom(AddressOf Car.ZVehicleBuilderToolStripMenuItem.PerformClick))
                   Assert.Equal(GetType(XML_Builder.windo_sampleXMLs), StartTests.ShownFrom(AddressOf Car.SampleXMLsToolStripMenuItem.PerformClick))
                   Assert.Equal(GetType(XML_Builder.windo_appsettings), StartTests.ShownFrom(AddressOf Car.SettingsToolStripMenuItem1.PerformClick))
                   Assert.Equal(GetType(XML_Builder.windo_messinroundsettings), StartTests.ShownFrom(AddressOf Car.MessinRoundToolStripMenuItem.PerformClick))
                   Assert.Equal(GetType(XML_Builder.windo_carcols1), StartTests.ShownFrom(AddressOf Car.CarcolsV2HToolStripMenuItem.PerformClick))
                   Main.Hide()
                   ' These items show windows that were hidden: the main window, and then the bike
                   ' editor, which is hidden again afterwards.
                   Car.XMLbuilderMainToolStripMenuItem.PerformClick()
                   Assert.True(Main.Visible)
                   Dim Bike = MyProject.Forms.windo_bikeXML
                   Car.XMLBikweToolStripMenuItem.PerformClick()
                   Assert.True(Bike.Visible)
                   Bike.Hide()
               End Sub)
    End Sub
End Class
