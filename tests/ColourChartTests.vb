''' <summary>
''' Drives the car colour selector and the carcol charts window through their buttons, then checks
''' the car editor and the cstmcols.txt file they write. WithShippedCustomColours gives each
''' file-based test a fresh copy of the shipped colour file beside the program and puts back the
''' previous state afterwards, so tests that delete the file leave nothing behind. ClickOn raises
''' Click on panels, which the charts window uses to choose which of a slot's two colours the next
''' list selection fills. Each test body runs inside UI.Run and opens a car editor before it touches
''' any colour window.
''' </summary>
Public Class ColourChartTests
    Private Shared ReadOnly Property Car As XML_Builder.windo_carXML
        Get
            Return MyProject.Forms.windo_carXML
        End Get
    End Property

    ''' <summary>
    ''' Puts the cstmcols.txt shipped with the program beside the running program (under the test
    ''' runner that is its own folder, not the build output), runs use, and puts back what was there.
    ''' </summary>
    Friend Shared Sub WithShippedCustomColours(use As Action(Of String))
        Dim Beside = IO.Path.Combine(Application.StartupPath, "cstmcols.txt")
        ' The old bytes are read before the copy overwrites them. Nothing marks that no file was
        ' there, so the Finally block deletes the file instead of restoring it.
        Dim Before = If(IO.File.Exists(Beside), IO.File.ReadAllBytes(Beside), Nothing)
        ' Overwrite is True, so a file already beside the program cannot make the copy fail.
        IO.File.Copy(IO.Path.Combine(IO.Directory.GetCurrentDirectory(), "cstmcols.txt"), Beside, True)
        Try
            ' use receives the path beside the program, so it can read or delete the same file the
            ' program works on.
            use(Beside)
        Finally
            ' File.Delete does not throw for a missing file, so a test that deletes the file
            ' inside use still ends cleanly here.
            If Before Is Nothing Then IO.File.Delete(Beside) Else IO.File.WriteAllBytes(Beside, Before)
        End Try
    End Sub

    ''' <summary>Clicks a control that has no PerformClick, such as a panel.</summary>
    Private Shared Sub ClickOn(clicked As Control)
        ' OnClick is protected, so it is looked up with NonPublic and Instance. Invoking it
        ' dispatches to any override and raises the control's Click handlers with EventArgs.Empty.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(clicked, {EventArgs.Empty})
    End Sub

    <Fact>
    Sub UserMadeCarcolsAreKeptInTheFile()
        UI.Run(Sub()
                   WithShippedCustomColours(
                       Sub(File)
                           CarEditorTests.NewCar()
                           ' The selector opens from the car editor's chart button, and UseWindow
                           ' closes it after the body if the body leaves it open.
                           FlagWindowTests.UseWindow(Of XML_Builder.windo_carcols1)(Car.btn_carcolchart,
                               Sub(selector)
                                   selector.user_colours.PerformClick()
                                   ' The shipped file lists as two entries, and the second carries
                                   ' Black as its Tag.
                                   Assert.Equal(2, selector.ListView1.Items.Count)
                                   Assert.Equal("Black", selector.ListView1.Items(1).Tag)
                                   ' With the stepper at 1, exactly one entry is added, so the
                                   ' file grows from two lines to three.
                                   selector.add_color_stepper.Value = 1
                                   selector.addnew_colour_btn.PerformClick()
                                   Assert.Equal(3, IO.File.ReadAllLines(File).Length)
                                   selector.ListView1.Items(2).Selected = True
                                   selector.NumericUpDown1.Value = 10
                                   selector.NumericUpDown2.Value = 20
                                   selector.NumericUpDown3.Value = 30
                                   selector.btn_colourset.PerformClick()
                                   ' The name typed after btn_colourset reaches the third file
                                   ' line without another click, which gives 10,20,30,Navy.
                                   selector.TextBox1.Text = "Navy"
                                   Assert.Equal("10,20,30,Navy", IO.File.ReadAllLines(File)(2))
                                   ' Hex is read two digits per channel: FF gives 255 in the first
                                   ' box and 80 gives 128 in the second.
                                   selector.txt_hexbox.Text = "FF8000"
                                   selector.hex_read.PerformClick()
                                   Assert.Equal(255D, selector.NumericUpDown1.Value)
                                   Assert.Equal(128D, selector.NumericUpDown2.Value)
                                   selector.remove_colour_btn.PerformClick()
                                   selector.ListView1.Items(2).Selected = False
                                   selector.ListView1.Items(0).Selected = True
                                   ' Deleting entry 0 from the three leaves the Black line
                                   ' followed by Navy, so deletion goes by selection and keeps the
                                   ' order of the rest.
                                   selector.custom_deletecols.PerformClick()
                                   Assert.Equal({"0,0,0,Black", "10,20,30,Navy"}, IO.File.ReadAllLines(File))
                                   selector.remove_colour_btn.PerformClick()
                                   Assert.True(selector.vc_colours.Enabled)
                                   IO.File.Delete(File)
                                   ' With the file gone, listing user colours gives an empty list.
                                   selector.user_colours.PerformClick()
                                   Assert.Equal(0, selector.ListView1.Items.Count)
                               End Sub)
                       End Sub)
               End Sub)
    End Sub

    <Fact>
    Sub ChartsSetASlotAndSaveItIntoTheCar()
        UI.Run(Sub()
                   CarEditorTests.NewCar()
                   Car.combo_coltyp1.SelectedIndex = 0
                   Car.Ecarcol1.Text = "5,6"
                   Car.cb_carcol1.Checked = True
                   ' The charts window is opened from the menu rather than through UseWindow, so
                   ' it is closed in Finally even when an assertion fails.
                   Car.CarcolChartsToolStripMenuItem.PerformClick()
                   Dim Charts = MyProject.Forms.windo_carcolcharts
                   Try
                       ' Each chart button lists one item per CRLF-separated line of its palette
                       ' resource.
                       For Each Chart In {(Charts.iii_colours, "carcol_3"), (Charts.vc_colours, "carcol_vc"), (Charts.sa_colours, "carcol_sa"), (Charts.iv_colours, "carcol_iv")}
                           Chart.Item1.PerformClick()
                           Dim Lines = XML_Builder.My.Resources.Resources.ResourceManager.GetString(Chart.Item2).Split({vbCrLf}, StringSplitOptions.None)
                           Assert.Equal(Lines.Length, Charts.ListView1.Items.Count)
                       Next
                       Charts.vc_colours.PerformClick()
                       ' Entry 0 of the drop-down shows the car's slot 1 as set above: 5,6, colour
                       ' type 0, enabled.
                       Charts.drop_carcollist.SelectedIndex = 0
                       Assert.Equal("5,6", Charts.txt_carcolstext.Text)
                       Assert.Equal(0, Charts.drop_coltype.SelectedIndex)
                       Assert.True(Charts.cb_carcolenable.Checked)
                       ' Clicking Panel1 and then selecting an item sets the slot's first colour;
                       ' Panel2 does the same for the second, so Panel2 then shows entry 8 of the
                       ' VC palette.
                       ClickOn(Charts.Panel1)
                       Charts.ListView1.Items(7).Selected = True
                       ClickOn(Charts.Panel2)
                       Charts.ListView1.Items(8).Selected = True
                       ' Colours are compared by ARGB value because Color equality also compares
                       ' how the colour was made, such as a known name.
                       Assert.True(CarToolTests.PaletteColour(XML_Builder.My.Resources.Resources.carcol_vc, 8).ToArgb() = Charts.Panel2.BackColor.ToArgb())
                       Charts.btn_selectcolupdate.PerformClick()
                       Assert.Equal("7,8", Charts.txt_carcolstext.Text)
                       Charts.btn_localupdate.PerformClick()
                       Charts.btn_resetcarcol.PerformClick()
                       ' Reset discards the local update. The index moves to 1 and back because
                       ' setting SelectedIndex to its current value raises no change event, and
                       ' without one the slot would not reload.
                       Charts.drop_carcollist.SelectedIndex = 1
                       Charts.drop_carcollist.SelectedIndex = 0
                       Assert.Equal("5,6", Charts.txt_carcolstext.Text)
                       ' The local update accepts a non-numeric index, but the slot then shows a
                       ' transparent sample when it reloads.
                       Charts.txt_carcolstext.Text = "a,6"
                       Charts.btn_localupdate.PerformClick()
                       Charts.drop_carcollist.SelectedIndex = 1
                       Charts.drop_carcollist.SelectedIndex = 0
                       Assert.Equal(Color.Transparent, Charts.coloursample1.BackColor)
                       Charts.btn_resetcarcol.PerformClick()
                       ClickOn(Charts.Panel1)
                       Charts.ListView1.Items(9).Selected = True
                       ' Only Panel1 is set after the reset, so Panel2 still holds 8 and the slot
                       ' becomes 9,8.
                       Charts.btn_selectcolupdate.PerformClick()
                       Charts.btn_localupdate.PerformClick()
                       Charts.btn_savecarcols.PerformClick()
                       Assert.Equal("9,8", Car.Ecarcol1.Text)
                       Charts.iv_colours.PerformClick()
                       ClickOn(Charts.Panel1)
                       ' Entry 100 of the iv chart is above the limit named in the message, so the
                       ' first colour falls back to 0 and the slot reads 0,8.
                       Charts.ListView1.Items(100).Selected = True
                       UI.AnswerMessage("OK")
                       Charts.btn_selectcolupdate.PerformClick()
                       Assert.Contains("Carcol 1 [100] was above 94, its has been set to 0", UI.LastSaid)
                       Assert.Equal("0,8", Charts.txt_carcolstext.Text)
                       Charts.btn_savecarcols.PerformClick()
                       ' updateBTN rebuilds the output, so the saved slot shows up as a carcol
                       ' element.
                       Car.updateBTN.PerformClick()
                       Assert.Contains("<carcol>0,8</carcol>", Car.xml_outputTXT.Text)
                   Finally
                       Charts.Close()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Sub CustomChartIsSavedAndLoadedBesideTheProgram()
        UI.Run(Sub()
                   WithShippedCustomColours(
                       Sub(File)
                           StartTests.MainWindow().typeCAR_btn.PerformClick()
                           Car.CarcolChartsToolStripMenuItem.PerformClick()
                           Dim Charts = MyProject.Forms.windo_carcolcharts
                           Try
                               ' Button1 starts an empty custom chart.
                               Charts.Button1.PerformClick()
                               Assert.Equal(0, Charts.ListView1.Items.Count)
                               Charts.Button3.PerformClick()
                               Charts.Button3.PerformClick()
                               ' After Button3 is clicked twice, entry 1 gets 1,2,3 through
                               ' Button5 and entry 0 is removed with Button4, so only 1,2,3 is
                               ' written.
                               Charts.ListView1.Items(1).Selected = True
                               Charts.NumericUpDown1.Value = 1
                               Charts.NumericUpDown2.Value = 2
                               Charts.NumericUpDown3.Value = 3
                               Charts.Button5.PerformClick()
                               Charts.ListView1.Items(0).Selected = True
                               Charts.Button4.PerformClick()
                               UI.AnswerMessage("OK")
                               UI.AnswerMessage("OK")
                               Charts.Button7.PerformClick()
                               ' This chart writes bare three-number lines, unlike the four-field
                               ' named lines the selector test reads from the same file name.
                               Assert.Equal({"1,2,3"}, IO.File.ReadAllLines(File))
                               Charts.Button1.PerformClick()
                               ' Button6 loads the file back into the list and colours each item
                               ' with its stored red, green and blue.
                               Charts.Button6.PerformClick()
                               Assert.Equal(1, Charts.ListView1.Items.Count)
                               Assert.Equal(Color.FromArgb(1, 2, 3).ToArgb(), Charts.ListView1.Items(0).BackColor.ToArgb())
                               IO.File.Delete(File)
                               ' Loading when the file has been deleted gives an empty list.
                               Charts.Button6.PerformClick()
                               Assert.Equal(0, Charts.ListView1.Items.Count)
                           Finally
                               Charts.Close()
                           End Try
                       End Sub)
               End Sub)
    End Sub
End Class
