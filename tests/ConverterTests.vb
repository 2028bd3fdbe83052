''' <summary>
''' Checks the old-data converter window, which turns game data lines into car editor fields. Each
''' test opens it from a car editor menu item, clicks its convert buttons, and compares the car's
''' fields and XML output. The Vice City and III paths differ in class type and palette, and
''' malformed lines must end in a message.
''' </summary>
Public Class ConverterTests
    Private Shared ReadOnly Property Car As XML_Builder.windo_carXML
        Get
            Return MyProject.Forms.windo_carXML
        End Get
    End Property

    Private Shared ReadOnly Property Convert As XML_Builder.windo_oldgtadataconvert
        Get
            Return MyProject.Forms.windo_oldgtadataconvert
        End Get
    End Property

    <Fact>
    Sub ViceCityLinesFillTheCar()
        UI.Run(Sub()
                   CarEditorTests.NewCar()
                   Car.OToolStripMenuItem.PerformClick()
                   ' No line is typed, so the lines the window opens with are the ones converted.
                   Convert.btn_defaultide.PerformClick()
                   Assert.Equal("10", Car.Eaifrequ.Text)
                   Assert.Equal("7", Car.Eailevel.Text)
                   Assert.Equal("254", Car.Ewheelmodel.Text)
                   Assert.Equal("0.8", Car.Ewheelscale.Text)
                   Assert.Equal(1, Car.combo_classtype.SelectedIndex)
                   Convert.btn_handlingcfg.PerformClick()
                   Assert.Equal("1700.0", Car.Emass.Text)
                   Assert.Equal("2.0", Car.EdimenX.Text)
                   Assert.Equal("4", Car.Etransmission.Text)
                   Assert.Equal("d", Car.Engintype.Text)
                   Assert.Equal("000c00b", Car.Ehandlingflag.Text)
                   Assert.Equal("1", Car.Erearlight.Text)
                   ' In colour-index mode the pairs are copied as indexes with type 0, slot 8 gets
                   ' 32,76 and slot 9 stays unticked.
                   Convert.rb_VCcolTyp_CC.Checked = True
                   Convert.btn_carcolsdat.PerformClick()
                   Assert.Equal("11,73", Car.Ecarcol1.Text)
                   Assert.Equal(0, Car.combo_coltyp1.SelectedIndex)
                   Assert.Equal("32,76", Car.Ecarcol8.Text)
                   Assert.False(Car.cb_carcol9.Checked)
                   Assert.Contains("<carcol>11,73</carcol>", Car.xml_outputTXT.Text)
                   Convert.rb_VCcolTyp_RGB.Checked = True
                   Convert.btn_carcolsdat.PerformClick()
                   Dim Palette = XML_Builder.My.Resources.Resources.carcol_vc.Split({vbCrLf}, StringSplitOptions.None)
                   ' In RGB mode each index is replaced by that line of the VC palette, the two
                   ' are joined by a space and a comma, and the type becomes 2.
                   Assert.Equal(Palette(11) & " ," & Palette(73), Car.Ecarcol1.Text)
                   Assert.Equal(2, Car.combo_coltyp1.SelectedIndex)
                   Convert.btn_defaultclear.PerformClick()
                   Convert.btn_handlingclear.PerformClick()
                   Convert.btn_carcolclear.PerformClick()
                   ' The three clear buttons empty their boxes, and joining the three texts checks
                   ' all of them at once.
                   Assert.Equal("", Convert.txt_defaultide.Text & Convert.txt_handlingcfg.Text & Convert.txt_carcolsdat.Text)
                   Convert.Close()
               End Sub)
    End Sub

    <Fact>
    Sub ThreeLinesFillTheCarWithTheirOwnWheelIdsAndPalette()
        UI.Run(Sub()
                   CarEditorTests.NewCar()
                   Car.GTADataConvertIIIToolStripMenuItem.PerformClick()
                   Convert.btn_defaultide.PerformClick()
                   Assert.Equal("254", Car.Ewheelmodel.Text)
                   Assert.Equal(3, Car.combo_classtype.SelectedIndex)
                   Convert.btn_handlingcfg.PerformClick()
                   Assert.Equal("1700.0", Car.Emass.Text)
                   Assert.Equal("000c00b", Car.Ehandlingflag.Text)
                   ' The III path converts to RGB from the III palette without any radio button
                   ' being set.
                   Convert.btn_carcolsdat.PerformClick()
                   Dim Palette = XML_Builder.My.Resources.Resources.carcol_3.Split({vbCrLf}, StringSplitOptions.None)
                   Assert.Equal(Palette(11) & " ," & Palette(73), Car.Ecarcol1.Text)
                   Assert.Equal(2, Car.combo_coltyp1.SelectedIndex)
                   Convert.Close()
               End Sub)
    End Sub

    <Fact>
    Sub WrongLinesAreRefused()
        UI.Run(Sub()
                   CarEditorTests.NewCar()
                   Car.OToolStripMenuItem.PerformClick()
                   Convert.txt_defaultide.Text = "130, landstal"
                   UI.AnswerMessage("OK")
                   Convert.btn_defaultide.PerformClick()
                   Assert.Contains("not a valid Vice City Default Line", UI.LastSaid)
                   ' Seventeen pairs follow the name, which the converter refuses as too many.
                   Convert.txt_carcolsdat.Text = "landstal" & String.Concat(Enumerable.Repeat(", 1,2", 17))
                   UI.AnswerMessage("OK")
                   Convert.btn_carcolsdat.PerformClick()
                   Assert.Contains("Too Many Carcols!", UI.LastSaid)
                   Car.GTADataConvertSAToolStripMenuItem.PerformClick()
                   ' At least one of the two SA options is disabled once the window switches to
                   ' SA.
                   Assert.False(Convert.rb_col_sa.Enabled AndAlso Convert.rb_def_sa.Enabled)
                   Convert.Close()
               End Sub)
    End Sub
End Class
