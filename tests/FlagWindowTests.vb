''' <summary>
''' Checks the editor's flag, immunity and wheel windows in both directions: ticking boxes writes a
''' value into the car and its XML, and reopening a window on a typed value ticks the matching
''' boxes. UseWindow is shared with other test classes. It hands its handler over before the button
''' is clicked, casts the window to the requested type, and closes the window if the handler left it
''' open. Several tests feed values the windows cannot fully show and check how they are padded,
''' lower-cased, reduced or passed through.
''' </summary>
Public Class FlagWindowTests
    Private Shared ReadOnly Property Car As XML_Builder.windo_carXML
        Get
            Return MyProject.Forms.windo_carXML
        End Get
    End Property

    ''' <summary>Opens a window with the editor's button and does what a user does in it before closing it.</summary>
    Friend Shared Sub UseWindow(Of T As Form)(button As Button, use As Action(Of T))
        ' The handler goes to UI.Answer before the click that opens the window. CType throws
        ' InvalidCastException if that window is not a T.
        UI.Answer(Sub(dialog)
                      use(CType(dialog, T))
                      ' Closing only while the window is still visible lets use close or confirm
                      ' the window itself.
                      If dialog.Visible Then dialog.Close()
                  End Sub)
        StartTests.OnTab(button).PerformClick()
    End Sub

    <Fact>
    Sub ExtraFlagsGoBothWaysForTheCar()
        UI.Run(Sub()
                   CarEditorTests.NewCar()
                   UseWindow(Of XML_Builder.windo_extraflags)(Car.btn_extrflags,
                       Sub(flags)
                           flags.hornsett1.Checked = True
                           flags.rbAI_4.Checked = True
                           flags.cbAddition6.Checked = True
                           ' The three ticks give 400401 in the window before anything reaches the
                           ' car.
                           Assert.Equal("400401", flags.extraflags_txtbx.Text)
                           flags.btn_extraflagupd.PerformClick()
                           ' The update button writes the value into the car field and the XML
                           ' output.
                           Assert.Equal("400401", Car.Eextraflag.Text)
                           Assert.Contains("<extraflags>400401</extraflags>", Car.xml_outputTXT.Text)
                       End Sub)
                   ' Typed into the car directly, 100210 must tick additions 4 and 1 and AI 3 when
                   ' the window reopens, and it reaches the XML unchanged.
                   Car.Eextraflag.Text = "100210"
                   UseWindow(Of XML_Builder.windo_extraflags)(Car.btn_extrflags,
                       Sub(flags)
                           Assert.True(flags.cbAddition4.Checked)
                           Assert.True(flags.rbAI_3.Checked)
                           Assert.True(flags.cbAddition1.Checked)
                           Assert.False(flags.hornsett1.Checked)
                       End Sub)
                   Assert.Contains("<extraflags>100210</extraflags>", Car.xml_outputTXT.Text)
                   UseWindow(Of XML_Builder.windo_extraflags)(Car.btn_extrflags,
                       Sub(flags)
                           ' The trailing space is read as 0, so the car field becomes 100210.
                           flags.extraflags_txtbx.Text = "10021 "
                           flags.btn_extraflagupd.PerformClick()
                       End Sub)
                   Assert.Equal("100210", Car.Eextraflag.Text)
               End Sub)
    End Sub

    <Fact>
    Sub ExtraFlagsWithALetterDigitGoBothWays()
        UI.Run(Sub()
                   CarEditorTests.NewCar()
                   UseWindow(Of XML_Builder.windo_extraflags)(Car.btn_extrflags,
                       Sub(flags)
                           ' No update button is clicked here, yet the car field holds 00000a once
                           ' the window closes. Case is ignored in the checks.
                           flags.specFl2.Checked = True
                           flags.hornsett2.Checked = True
                       End Sub)
                   Assert.Equal("00000a", Car.Eextraflag.Text.ToLower)
                   ' updateBTN is clicked so the XML is rebuilt from the field.
                   Car.updateBTN.PerformClick()
                   Assert.Contains("<extraflags>00000a</extraflags>", Car.xml_outputTXT.Text.ToLower)
                   UseWindow(Of XML_Builder.windo_extraflags)(Car.btn_extrflags,
                       Sub(flags)
                           Assert.True(flags.specFl2.Checked)
                           Assert.True(flags.hornsett2.Checked)
                           Assert.False(flags.specFl1.Checked)
                       End Sub)
               End Sub)
    End Sub

    <Fact>
    Sub ExtraFlagsRefuseMoreThanOneAI()
        UI.Run(Sub()
                   CarEditorTests.NewCar()
                   ' 001100 counts as more than one AI. Opening the window must then tick only
                   ' rbAI_1, and the last message must name Multiple AI's.
                   Car.Eextraflag.Text = "001100"
                   UI.AnswerMessage("OK")
                   UI.Answer(Sub(flags)
                                 Assert.True(CType(flags, XML_Builder.windo_extraflags).rbAI_1.Checked)
                                 flags.Close()
                             End Sub)
                   UI.AnswerMessage("OK")
                   UI.AnswerMessage("OK")
                   StartTests.OnTab(Car.btn_extrflags).PerformClick()
                   Assert.Contains("Multiple AI's", UI.LastSaid)
               End Sub)
    End Sub

    <Fact>
    Sub HandlingFlagsGoBothWaysAndKeepExclusiveBoxesApart()
        UI.Run(Sub()
                   CarEditorTests.NewCar()
                   UseWindow(Of XML_Builder.windo_handlingflags)(Car.btn_handflags,
                       Sub(flags)
                           flags.cb_handfl4.Checked = True
                           ' Some boxes exclude each other: ticking 10 clears 4, ticking 11 clears
                           ' 10, and ticking 21 clears 9.
                           flags.cb_handfl10.Checked = True
                           Assert.False(flags.cb_handfl4.Checked)
                           flags.cb_handfl11.Checked = True
                           Assert.False(flags.cb_handfl10.Checked)
                           flags.cb_handfl9.Checked = True
                           flags.cb_handfl21.Checked = True
                           Assert.False(flags.cb_handfl9.Checked)
                           flags.cb_handfl1.Checked = True
                           ' The boxes left ticked give 0100401, which reaches the car and the XML
                           ' without an update click.
                           Assert.Equal("0100401", flags.txt_handflagenter.Text)
                       End Sub)
                   Assert.Equal("0100401", Car.Ehandlingflag.Text)
                   Assert.Contains("<flags>0100401</flags>", Car.xml_outputTXT.Text)
                   ' A short upper-case value is padded to seven digits and lower-cased, so C00B
                   ' reads back as 000c00b and ticks boxes 15, 16, 4 and 2.
                   Car.Ehandlingflag.Text = "C00B"
                   UseWindow(Of XML_Builder.windo_handlingflags)(Car.btn_handflags,
                       Sub(flags)
                           Assert.Equal("000c00b", flags.txt_handflagenter.Text)
                           Assert.True(flags.cb_handfl15.Checked)
                           Assert.True(flags.cb_handfl16.Checked)
                           Assert.True(flags.cb_handfl4.Checked)
                           Assert.True(flags.cb_handfl2.Checked)
                       End Sub)
                   Assert.Equal("000c00b", Car.Ehandlingflag.Text)
                   ' 9000000 ticks neither box 26 nor box 27 and comes back to the car as 1000000.
                   Car.Ehandlingflag.Text = "9000000"
                   UseWindow(Of XML_Builder.windo_handlingflags)(Car.btn_handflags,
                       Sub(flags) Assert.False(flags.cb_handfl26.Checked OrElse flags.cb_handfl27.Checked))
                   Assert.Equal("1000000", Car.Ehandlingflag.Text)
               End Sub)
    End Sub

    <Fact>
    Sub ImmunitySumsTheTickedWeights()
        UI.Run(Sub()
                   CarEditorTests.NewCar()
                   UseWindow(Of XML_Builder.windo_immunity)(Car.btn_immuncalc,
                       Sub(immunity)
                           ' Box 9 alone gives 223.
                           immunity.cb_Imune_9.Checked = True
                           Assert.Equal("223", immunity.windo_immun_calc_txtbx.Text)
                           immunity.cb_Imune_9.Checked = False
                           ' Boxes 8, 4 and 1 together give 137, and Button1 writes that to the
                           ' car and the XML.
                           immunity.cb_Imune_8.Checked = True
                           immunity.cb_Imune_4.Checked = True
                           immunity.cb_Imune_1.Checked = True
                           immunity.Button1.PerformClick()
                           Assert.Equal("137", Car.Eimmunity.Text)
                           Assert.Contains("<immunity>137</immunity>", Car.xml_outputTXT.Text)
                       End Sub)
                   ' 66 reopens with boxes 7 and 2 ticked and box 8 clear, and it stays 66.
                   Car.Eimmunity.Text = "66"
                   UseWindow(Of XML_Builder.windo_immunity)(Car.btn_immuncalc,
                       Sub(immunity)
                           Assert.True(immunity.cb_Imune_7.Checked)
                           Assert.True(immunity.cb_Imune_2.Checked)
                           Assert.False(immunity.cb_Imune_8.Checked)
                       End Sub)
                   Assert.Equal("66", Car.Eimmunity.Text)
                   ' 96 ticks neither box 5 nor box 1 and comes back as 64, so the car keeps only
                   ' the sum of the boxes the window ticked.
                   Car.Eimmunity.Text = "96"
                   UseWindow(Of XML_Builder.windo_immunity)(Car.btn_immuncalc,
                       Sub(immunity) Assert.False(immunity.cb_Imune_5.Checked OrElse immunity.cb_Imune_1.Checked))
                   Assert.Equal("64", Car.Eimmunity.Text)
               End Sub)
    End Sub

    <Fact>
    Sub WheelModelSetsTheCarsWheel()
        UI.Run(Sub()
                   CarEditorTests.NewCar()
                   UseWindow(Of XML_Builder.windo_wheelmodel)(Car.btn_wheelmdl,
                       Sub(wheels) wheels.wheel_4.Checked = True)
                   Assert.Equal("250", Car.Ewheelmodel.Text)
                   Assert.Contains("<wheelmodel>250</wheelmodel>", Car.xml_outputTXT.Text)
                   ' 256 ticks wheel 10 when the window reopens.
                   Car.Ewheelmodel.Text = "256"
                   UseWindow(Of XML_Builder.windo_wheelmodel)(Car.btn_wheelmdl,
                       Sub(wheels) Assert.True(wheels.wheel_10.Checked))
                   ' Text that matches no wheel is kept in windo_wheelmodelid and left unchanged
                   ' in the car.
                   Car.Ewheelmodel.Text = "wheel"
                   UseWindow(Of XML_Builder.windo_wheelmodel)(Car.btn_wheelmdl,
                       Sub(wheels) Assert.Equal("wheel", wheels.windo_wheelmodelid))
                   Assert.Equal("wheel", Car.Ewheelmodel.Text)
               End Sub)
    End Sub
End Class
