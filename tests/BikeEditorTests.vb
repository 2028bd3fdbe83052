''' <summary>
''' Drives the bike editor form through its menus, fields and helper windows, and checks the XML
''' preview it builds, the files it saves and opens, and the values that helper windows write back
''' into it. Every test runs its steps inside UI.Run and reaches the form through the Bike property,
''' so all tests share one form, and most begin with NewBike to reset it. Replies to message boxes,
''' file dialogs and colour dialogs are set up with the UI helpers before the click that raises
''' them. CarToolTests supplies the palette reader and the website check used here.
''' </summary>
Public Class BikeEditorTests
    Private Shared ReadOnly Property Bike As XML_Builder.windo_bikeXML
        Get
            ' MyProject.Forms hands back the project's default instance, so every test works on
            ' the same bike form and sees whatever the previous test left in it.
            Return MyProject.Forms.windo_bikeXML
        End Get
    End Property

    ''' <summary>Shows the main window's Bike type and starts from File > New.</summary>
    Friend Shared Sub NewBike()
        ' Choosing the bike type first makes the bike editor the active one, so its menu items are
        ' the ones that get clicked.
        StartTests.MainWindow().typeBIKE_btn.PerformClick()
        ' The reply is set before the click because File > New asks for confirmation, and only a
        ' "Yes" clears the form.
        UI.AnswerMessage("Yes")
        Bike.NewXMLToolStripMenuItem.PerformClick()
    End Sub

    <Fact>
    Sub UpdateBuildsTheBikePreview()
        UI.Run(Sub()
                   NewBike()
                   ' The bike editor's menu strip is hosted by the main window rather than by its
                   ' own form.
                   Assert.Same(StartTests.MainWindow(), Bike.MenuStrip_Bike.Parent)
                   ' Choosing the bike type sets the shared vehicle type to 1.
                   Assert.Equal(1, XML_Builder.windo_XMLbuilder.VehicleTypeVariable)
                   Bike.Evehiclename.Text = "Preview Bike"
                   ' Index 2 of the animation list comes out as "pcj600" in the preview, and class
                   ' index 1 comes out as "motorbike".
                   Bike.combo_anims.SelectedIndex = 2
                   Bike.Ewheelscale.Text = "0.6"
                   Bike.Ewheelrotatang.Text = "30"
                   Bike.Eimmunity.Text = "1"
                   Bike.combo_classtype.SelectedIndex = 1
                   Bike.Eleanfwdcom.Text = "0.2"
                   Bike.Emass.Text = "350"
                   Bike.UpdateToolStripMenuItem.PerformClick()
                   Dim Preview = Bike.xml_outputTXT.Text
                   Assert.Contains("<type>bike</type>", Preview)
                   Assert.Contains("<name>Preview Bike</name>", Preview)
                   Assert.Contains("<anims>pcj600</anims>", Preview)
                   ' The preview keeps a fixed order and indentation: wheel scale, rotation angle
                   ' and immunity sit on consecutive lines, two tabs deep.
                   Assert.Contains("<wheelscale>0.6</wheelscale>" & vbCrLf & vbTab & vbTab & "<wheelrotangle>30</wheelrotangle>" & vbCrLf & vbTab & vbTab & "<immunity>1</immunity>", Preview)
                   Assert.Contains("<class>motorbike</class>", Preview)
                   Assert.Contains("<mass>350</mass>", Preview)
                   Assert.Contains("<bikehandling>" & vbCrLf & vbTab & vbTab & "<leanfwdcom>0.2</leanfwdcom>", Preview)
                   ' Passenger count, wheel correction and gang are optional elements, and they
                   ' are left out while their check boxes are clear.
                   Assert.DoesNotContain("<maxpassengers>", Preview)
                   Assert.DoesNotContain("<wheelcorrection>", Preview)
                   Assert.DoesNotContain("<gang>", Preview)

                   Bike.CBmaxpassen.Checked = True
                   Bike.Emaxpassen.Text = "1"
                   Bike.CBwhlsclcorrec.Checked = True
                   Bike.Ewhlsclcorrec.Text = "0.8"
                   Bike.CBgangid.Checked = True
                   ' The gang element carries the list index itself, so index 5 is written as
                   ' <gang>5</gang>.
                   Bike.combo_gangid.SelectedIndex = 5
                   Bike.UpdateToolStripMenuItem.PerformClick()
                   Preview = Bike.xml_outputTXT.Text
                   Assert.Contains("<maxpassengers>1</maxpassengers>", Preview)
                   ' Once its box is ticked, the wheel correction is written directly after the
                   ' wheel rotation angle.
                   Assert.Contains("<wheelrotangle>30</wheelrotangle>" & vbCrLf & vbTab & vbTab & "<wheelcorrection>0.8</wheelcorrection>", Preview)
                   Assert.Contains("<gang>5</gang>", Preview)
               End Sub)
    End Sub

    <Fact>
    Sub NewResetsTheBikeOnYesOnly()
        UI.Run(Sub()
                   NewBike()
                   ' The preview of a freshly reset bike is kept so that a second reset can be
                   ' compared against it.
                   Dim Blank = Bike.xml_outputTXT.Text
                   Bike.Evehiclename.Text = "Kept"
                   UI.AnswerMessage("No")
                   ' With "No" given to the confirmation, New leaves the typed name alone.
                   Bike.NewXMLToolStripMenuItem.PerformClick()
                   Assert.Equal("Kept", Bike.Evehiclename.Text)
                   UI.AnswerMessage("Yes")
                   Bike.NewXMLToolStripMenuItem.PerformClick()
                   Assert.Equal("", Bike.Evehiclename.Text)
                   ' A confirmed New gives back exactly the blank preview, and that blank preview
                   ' already declares the bike type.
                   Assert.Equal(Blank, Bike.xml_outputTXT.Text)
                   Assert.Contains("<type>bike</type>", Blank)
               End Sub)
    End Sub

    <Fact>
    Sub SaveAsThenOpenGivesBackTheSameBike()
        UI.Run(Sub()
                   NewBike()
                   Bike.Evehiclename.Text = "Round Bike"
                   ' These index choices read back after opening as "Sanchez" (animation index 3)
                   ' and "Moped" (class index 2).
                   Bike.combo_anims.SelectedIndex = 3
                   Bike.combo_classtype.SelectedIndex = 2
                   Bike.Ewheelrotatang.Text = "25"
                   Bike.CBgangid.Checked = True
                   Bike.combo_gangid.SelectedIndex = 1
                   Bike.combo_coltyp1.SelectedIndex = 1
                   Bike.Ecarcol1.Text = "1,2,3,4"
                   Bike.cb_carcol1.Checked = True
                   Bike.cb_emergnclite2.Checked = True
                   Bike.EspecialColour1.Text = "255,255,0"
                   Bike.EspecialPx.Text = "0.1"
                   Bike.UpdateToolStripMenuItem.PerformClick()
                   Dim Saved = Bike.xml_outputTXT.Text
                   Dim Path = IO.Path.Combine(IO.Path.GetTempPath(), "roundtrip_bike.xml")
                   ' Any file left behind by an earlier run is removed first, so the comparison
                   ' reads only what this Save As wrote; File.Delete does nothing when the file is
                   ' absent.
                   IO.File.Delete(Path)
                   UI.AnswerFile(Path)
                   Bike.SaveXMLAsToolStripMenuItem.PerformClick()
                   ' The saved file holds exactly the preview text, with nothing added or
                   ' reformatted.
                   Assert.Equal(Saved, IO.File.ReadAllText(Path))

                   ' A bike with a wheel correction is open when the saved one, which has none, comes back.
                   NewBike()
                   Bike.CBwhlsclcorrec.Checked = True
                   Bike.Ewhlsclcorrec.Text = "0.5"
                   UI.AnswerFile(Path)
                   UI.AnswerMessage("Yes")
                   ' The "Yes" answers the confirmation that Open raises before it replaces the
                   ' current bike.
                   Bike.OpenXMLToolStripMenuItem.PerformClick()
                   Assert.Equal("Sanchez", Bike.combo_anims.Text)
                   Assert.Equal("Moped", Bike.combo_classtype.Text)
                   ' Opening clears the wheel correction box that the previous bike had ticked,
                   ' because the saved file has no such element, and the rebuilt preview then
                   ' matches the saved text exactly.
                   Assert.False(Bike.CBwhlsclcorrec.Checked)
                   Assert.Equal(Saved, Bike.xml_outputTXT.Text)

                   ' The ampersand checks that a name needing XML escaping survives being saved
                   ' and opened again.
                   Bike.Evehiclename.Text = "Tom & Jerry"
                   Bike.UpdateToolStripMenuItem.PerformClick()
                   ' The file is edited to hold one carcol entry followed by sixteen carcol4
                   ' entries, seventeen colour entries in all, to see how Open fills the numbered
                   ' colour slots.
                   IO.File.WriteAllText(Path, Bike.xml_outputTXT.Text.Replace("<carcol4>1,2,3,4</carcol4>", "<carcol>5,6</carcol>" & String.Concat(Enumerable.Repeat("<carcol4>1,2,3,4</carcol4>", 16))))
                   UI.AnswerFile(Path)
                   UI.AnswerMessage("Yes")
                   Bike.OpenXMLToolStripMenuItem.PerformClick()
                   Assert.Equal("Tom & Jerry", Bike.Evehiclename.Text)
                   ' The sixteenth slot ends up holding one of the repeated carcol4 values, and
                   ' the open completes with every entry present.
                   Assert.Equal("1,2,3,4", Bike.Ecarcol16.Text)
               End Sub)
    End Sub

    <Fact>
    Sub OpenRefusesACar()
        UI.Run(Sub()
                   NewBike()
                   Bike.Evehiclename.Text = "Stays"
                   Dim Path = IO.Path.Combine(IO.Path.GetTempPath(), "a_car.xml")
                   ' The empty car template is written out as a file that has a car type.
                   IO.File.WriteAllText(Path, XML_Builder.My.Resources.Resources.Empty_Car)
                   UI.AnswerFile(Path)
                   UI.AnswerMessage("Yes")
                   ' Two replies are set: "Yes" for the open confirmation and "OK" for the error
                   ' box that rejects the file.
                   UI.AnswerMessage("OK")
                   Bike.OpenXMLToolStripMenuItem.PerformClick()
                   Assert.Contains("Not a ""BIKE"" Type XML", UI.LastSaid)
                   ' A rejected file leaves the current bike untouched.
                   Assert.Equal("Stays", Bike.Evehiclename.Text)
               End Sub)
    End Sub

    <Fact>
    Sub CloseEndsTheProgramFromTheBike()
        UI.Run(Sub()
                   Dim Main = StartTests.MainWindow()
                   Main.typeBIKE_btn.PerformClick()
                   Dim Closing As Boolean
                   ' The handler records that closing was requested and cancels it, so the main
                   ' window stays open for the tests that follow.
                   Dim Refuse As FormClosingEventHandler = Sub(sender, e)
                                                               Closing = True
                                                               e.Cancel = True
                                                           End Sub
                   AddHandler Main.FormClosing, Refuse
                   Bike.CloseXMLToolStripMenuItem.PerformClick()
                   ' The handler is detached straight after the click, so no later close of the
                   ' main window is refused.
                   RemoveHandler Main.FormClosing, Refuse
                   Assert.True(Closing)
               End Sub)
    End Sub

    <Fact>
    Sub StarButtonsWriteIntoTheBike()
        UI.Run(Sub()
                   NewBike()
                   ' The car editor's extra flags are saved first to prove that the flag window
                   ' writes only into the editor that opened it.
                   Dim CarFlags = MyProject.Forms.windo_carXML.Eextraflag.Text
                   FlagWindowTests.UseWindow(Of XML_Builder.windo_extraflags)(Bike.btn_extrflags,
                       Sub(flags) flags.hornsett1.Checked = True)
                   ' Ticking hornsett1 alone gives the six-digit flag string "000001".
                   Assert.Equal("000001", Bike.Eextraflag.Text)
                   Assert.Contains("<extraflags>000001</extraflags>", Bike.xml_outputTXT.Text)
                   Assert.Equal(CarFlags, MyProject.Forms.windo_carXML.Eextraflag.Text)
                   FlagWindowTests.UseWindow(Of XML_Builder.windo_handlingflags)(Bike.btn_handflags,
                       Sub(flags) flags.cb_handfl17.Checked = True)
                   ' Handling flag box 17 alone gives "0010000" in the flags element.
                   Assert.Contains("<flags>0010000</flags>", Bike.xml_outputTXT.Text)
                   FlagWindowTests.UseWindow(Of XML_Builder.windo_immunity)(Bike.btn_immuncalc,
                       Sub(immunity) immunity.cb_Imune_2.Checked = True)
                   Assert.Equal("2", Bike.Eimmunity.Text)
                   Assert.Contains("<immunity>2</immunity>", Bike.xml_outputTXT.Text)
                   ' The car's own immunity is empty, as after File > New in the car editor.
                   MyProject.Forms.windo_carXML.Eimmunity.Text = ""
                   ' The bike holds 66 while the car's value is empty, so the immunity window must
                   ' read from the bike. 66 is 64 plus 2, and the window shows it with boxes 7 and
                   ' 2 ticked.
                   Bike.Eimmunity.Text = "66"
                   FlagWindowTests.UseWindow(Of XML_Builder.windo_immunity)(Bike.btn_immuncalc,
                       Sub(immunity) Assert.True(immunity.cb_Imune_7.Checked AndAlso immunity.cb_Imune_2.Checked))
                   ' Closing the window without changing anything leaves the bike's value as it
                   ' was.
                   Assert.Equal("66", Bike.Eimmunity.Text)
               End Sub)
    End Sub

    <Fact>
    Sub BikeColoursTabWritesSlotsAndShowsTheirSwatches()
        UI.Run(Sub()
                   NewBike()
                   ' OnTab brings up the tab that holds the button, and the toggle swaps the
                   ' colour swatches for text fields.
                   StartTests.OnTab(Bike.btn_carcol_text0colour1toggle).PerformClick()
                   Assert.True(Bike.Ecarcol1.Visible)
                   Bike.combo_coltyp1.SelectedIndex = 0
                   Bike.Ecarcol1.Text = "2,200"
                   Bike.cb_carcol1.Checked = True
                   ' Typed characters other than digits and commas are dropped, so "4x,5" becomes
                   ' "4,5".
                   UI.TypeInto(Bike.Ecarcol2, "4x,5")
                   Assert.Equal("4,5", Bike.Ecarcol2.Text)
                   Bike.UpdateToolStripMenuItem.PerformClick()
                   Assert.Contains("<carcol>2,94</carcol>", Bike.xml_outputTXT.Text)
                   Dim Palette = XML_Builder.My.Resources.Resources.carcol_vc
                   Assert.Equal(CarToolTests.PaletteColour(Palette, 94).ToArgb(), Bike.Carcol1Colour_2.BackColor.ToArgb())
                   Bike.Ecarcol1.Text = "2, "
                   Bike.UpdateToolStripMenuItem.PerformClick()
                   ' A blank second number is written as 0.
                   Assert.Contains("<carcol>2,0</carcol>", Bike.xml_outputTXT.Text)
                   ' The other toggle brings the swatches back and hides the text fields.
                   Bike.btn_carcol_text0colour0toggle.PerformClick()
                   Assert.True(Bike.Carcol1Colour_1.Visible)
                   Assert.False(Bike.Ecarcol1.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub BikeLightsGiveTheirSpecialsBlock()
        UI.Run(Sub()
                   NewBike()
                   ' Light 4 selects the single emergency light block.
                   Bike.cb_emergnclite4.Checked = True
                   ' The colour dialog's reply is set before the button that opens it, and the
                   ' picked colour is written into the field as "r,g,b".
                   UI.AnswerColour(Bike.coplight_coldialog, Color.FromArgb(1, 2, 3))
                   StartTests.OnTab(Bike.btn_coplight1).PerformClick()
                   Assert.Equal("1,2,3", Bike.EspecialColour1.Text)
                   Bike.UpdateToolStripMenuItem.PerformClick()
                   Assert.Contains("<emlightsingle>", Bike.xml_outputTXT.Text)
                   Assert.Contains("<colour>1,2,3</colour>", Bike.xml_outputTXT.Text)
                   Bike.cb_emergnclite3.Checked = True
                   UI.AnswerColour(Bike.coplight_coldialog, Color.FromArgb(4, 5, 6))
                   Bike.btn_coplight2.PerformClick()
                   Bike.UpdateToolStripMenuItem.PerformClick()
                   ' Once light 3 is ticked, the block carries a second colour.
                   Assert.Contains("<colourtwo>4,5,6</colourtwo>", Bike.xml_outputTXT.Text)
                   Bike.EspecialColour1.Text = "255,0"
                   Bike.EspecialColour2.Text = "a,5,6"
                   Bike.UpdateToolStripMenuItem.PerformClick()
                   ' Colour text that does not parse as red, green and blue is still written into
                   ' the preview exactly as typed, three tabs deep.
                   Assert.Contains("<colourone>255,0</colourone>" & vbCrLf & vbTab & vbTab & vbTab & "<colourtwo>a,5,6</colourtwo>", Bike.xml_outputTXT.Text)
                   UI.AnswerColour(Bike.coplight_coldialog, Color.FromArgb(7, 8, 9))
                   Bike.btn_coplight2.PerformClick()
                   ' A colour picked from the dialog replaces the unparsed text.
                   Assert.Equal("7,8,9", Bike.EspecialColour2.Text)
                   Bike.cb_emergnclite2.Checked = True
                   Bike.UpdateToolStripMenuItem.PerformClick()
                   Assert.Contains("<taxilight>", Bike.xml_outputTXT.Text)
                   Bike.cb_emergnclite1.Checked = True
                   Bike.UpdateToolStripMenuItem.PerformClick()
                   ' Light 1 turns the specials block off altogether.
                   Assert.DoesNotContain("<specials>", Bike.xml_outputTXT.Text)
               End Sub)
    End Sub

    <Fact>
    Sub BikeWebsiteItemHandsTheAddressToTheDesktop()
        UI.Run(Sub()
                   StartTests.MainWindow().typeBIKE_btn.PerformClick()
                   ' The bike type is chosen first so that the bike editor's own website item is
                   ' the one clicked.
                   CarToolTests.HandsAddressToTheDesktop(Bike.SYVIROResourcesWebsiteToolStripMenuItem)
               End Sub)
    End Sub
End Class
