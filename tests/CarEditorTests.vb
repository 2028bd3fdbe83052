''' <summary>
''' Exercises the program's default car form: switching vehicle types on the main window, rebuilding
''' the XML preview from the fields, resetting on New, saving and reopening, refusing a file of
''' another type, and closing. Tests begin with NewCar, which shows the car editor and confirms File
''' &gt; New. Dialog answers are set through UI before the click that asks for them. TempFile places
''' the test files in the system temporary folder.
''' </summary>
Public Class CarEditorTests
    ''' <summary>
    ''' The default instance is shared by all tests, so its state carries over unless a test starts
    ''' with NewCar.
    ''' </summary>
    Private Shared ReadOnly Property Car As XML_Builder.windo_carXML
        Get
            Return MyProject.Forms.windo_carXML
        End Get
    End Property

    ''' <summary>Shows the main window with the car editor and starts from File > New.</summary>
    Friend Shared Sub NewCar()
        StartTests.MainWindow().typeCAR_btn.PerformClick()
        UI.AnswerMessage("Yes")
        Car.NewXMLToolStripMenuItem.PerformClick()
    End Sub

    Private Shared Function TempFile(name As String) As String
        ' Fixed names in the temporary folder mean that each run reuses the same file.
        Return IO.Path.Combine(IO.Path.GetTempPath(), name)
    End Function

    <Fact>
    Sub TypeBarSwapsEditorsAndKeepsTheirValues()
        UI.Run(Sub()
                   Dim Main = StartTests.MainWindow()
                   Dim Bike = MyProject.Forms.windo_bikeXML
                   NewCar()
                   Car.Evehiclename.Text = "Swap Car"
                   Main.typeBIKE_btn.PerformClick()
                   ' Choosing a type moves that editor's tab control onto the main window and
                   ' detaches the other editor's, leaving its parent empty.
                   Assert.Same(Main, Bike.TabControlBikeEditor.Parent)
                   Assert.Null(Car.TabControlCarEditor.Parent)
                   Bike.Evehiclename.Text = "Swap Bike"
                   Main.typeCAR_btn.PerformClick()
                   Assert.Same(Main, Car.TabControlCarEditor.Parent)
                   Assert.Null(Bike.TabControlBikeEditor.Parent)
                   ' Each editor's values survive being swapped out and back in.
                   Assert.Equal("Swap Car", Car.Evehiclename.Text)
                   Main.typeBIKE_btn.PerformClick()
                   Assert.Equal("Swap Bike", Bike.Evehiclename.Text)
                   ' Ends on the car type so that the main window shows the car editor again.
                   Main.typeCAR_btn.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Sub UpdateBuildsThePreviewFromTheFields()
        UI.Run(Sub()
                   NewCar()
                   Car.Evehiclename.Text = "Preview Car"
                   Car.combo_anims.SelectedIndex = 1
                   Car.Ecomprule.Text = "4"
                   Car.Eextraflag.Text = "000100"
                   Car.Ewheelmodel.Text = "250"
                   Car.Ewheelscale.Text = "0.7"
                   Car.Eimmunity.Text = "3"
                   Car.combo_classtype.SelectedIndex = 2
                   Car.Eaifrequ.Text = "10"
                   Car.Enginfar.Text = "12"
                   Car.Emass.Text = "1700"
                   Car.EdimenX.Text = "2.5"
                   Car.Efrontlight.Text = "1"
                   Car.updateBTN.PerformClick()
                   Dim Preview = Car.xml_outputTXT.Text
                   ' Elements inside the vehicle block are indented by two tabs.
                   Assert.Contains(vbTab & vbTab & "<name>Preview Car</name>", Preview)
                   ' anims index 1 writes van, and class index 2 writes poorfamily.
                   Assert.Contains("<anims>van</anims>", Preview)
                   Assert.Contains("<comprules>4</comprules>", Preview)
                   Assert.Contains("<extraflags>000100</extraflags>", Preview)
                   ' wheelmodel, wheelscale and immunity are written one after another in that
                   ' order.
                   Assert.Contains("<wheelmodel>250</wheelmodel>" & vbCrLf & vbTab & vbTab & "<wheelscale>0.7</wheelscale>" & vbCrLf & vbTab & vbTab & "<immunity>3</immunity>", Preview)
                   Assert.Contains("<class>poorfamily</class>", Preview)
                   Assert.Contains("<freq>10</freq>", Preview)
                   Assert.Contains("<enginefarsample>12</enginefarsample>", Preview)
                   Assert.Contains("<mass>1700</mass>", Preview)
                   ' The x value sits three tabs deep inside dimensions.
                   Assert.Contains("<dimensions>" & vbCrLf & vbTab & vbTab & vbTab & "<x>2.5</x>", Preview)
                   Assert.Contains("<front>1</front>", Preview)
                   ' Untouched optional check boxes leave their elements out, and the specials
                   ' block is absent too.
                   Assert.DoesNotContain("<maxpassengers>", Preview)
                   Assert.DoesNotContain("<wheelcorrection>", Preview)
                   Assert.DoesNotContain("<gang>", Preview)
                   Assert.DoesNotContain("<specials>", Preview)

                   Car.CBmaxpassen.Checked = True
                   Car.Emaxpassen.Text = "3"
                   Car.CBwhlsclcorrec.Checked = True
                   Car.Ewhlsclcorrec.Text = "0.9"
                   Car.CBgangid.Checked = True
                   Car.combo_gangid.SelectedIndex = 2
                   Car.updateBTN.PerformClick()
                   Preview = Car.xml_outputTXT.Text
                   ' Ticked options go in at fixed places: maxpassengers right after comprules,
                   ' wheelcorrection after wheelscale, and gang after the empty level element.
                   Assert.Contains("<comprules>4</comprules>" & vbCrLf & vbTab & vbTab & "<maxpassengers>3</maxpassengers>", Preview)
                   Assert.Contains("<wheelscale>0.7</wheelscale>" & vbCrLf & vbTab & vbTab & "<wheelcorrection>0.9</wheelcorrection>", Preview)
                   Assert.Contains("<level></level>" & vbCrLf & vbTab & vbTab & "<gang>2</gang>", Preview)
               End Sub)
    End Sub

    <Fact>
    Sub NewResetsTheFieldsOnYesOnly()
        UI.Run(Sub()
                   NewCar()
                   ' The preview after New is the blank reference, and a Yes must clear the name,
                   ' the max-passengers box and its value, and restore this exact text.
                   Dim Blank = Car.xml_outputTXT.Text
                   Car.Evehiclename.Text = "Kept"
                   UI.AnswerMessage("No")
                   Car.NewXMLToolStripMenuItem.PerformClick()
                   Assert.Equal("Kept", Car.Evehiclename.Text)
                   Car.CBmaxpassen.Checked = True
                   Car.Emaxpassen.Text = "2"
                   UI.AnswerMessage("Yes")
                   Car.NewXMLToolStripMenuItem.PerformClick()
                   Assert.Equal("", Car.Evehiclename.Text)
                   Assert.False(Car.CBmaxpassen.Checked)
                   Assert.Equal("", Car.Emaxpassen.Text)
                   Assert.Equal(Blank, Car.xml_outputTXT.Text)
                   Assert.Contains("<type>car</type>", Blank)
               End Sub)
    End Sub

    <Fact>
    Sub SaveAsThenOpenGivesBackTheSamePreview()
        UI.Run(Sub()
                   NewCar()
                   Car.Evehiclename.Text = "Round Trip"
                   Car.combo_anims.SelectedIndex = 2
                   Car.CBmaxpassen.Checked = True
                   Car.Emaxpassen.Text = "1"
                   Car.Ewheelmodel.Text = "237"
                   Car.CBgangid.Checked = True
                   Car.combo_gangid.SelectedIndex = 5
                   Car.combo_classtype.SelectedIndex = 7
                   Car.combo_coltyp1.SelectedIndex = 0
                   Car.Ecarcol1.Text = "1,2"
                   Car.cb_carcol1.Checked = True
                   Car.combo_coltyp2.SelectedIndex = 2
                   Car.Ecarcol2.Text = "10,20,30,40,50,60"
                   Car.cb_carcol2.Checked = True
                   Car.cb_emergnclite3.Checked = True
                   Car.EspecialColour1.Text = "255,0,0"
                   Car.EspecialColour2.Text = "0,0,255"
                   Car.EspecialPLx.Text = "-0.5"
                   Car.EspecialPRx.Text = "0.5"
                   Car.Ebrakebias.Text = "0.6"
                   Car.Etractbias.Text = "0.4"
                   Car.Esuspbias.Text = "0.3"
                   Car.updateBTN.PerformClick()
                   Dim Saved = Car.xml_outputTXT.Text
                   Dim Path = TempFile("roundtrip_car.xml")
                   ' The file is deleted first so the comparison cannot pass on a file from an
                   ' earlier run, and the saved file must equal the preview.
                   IO.File.Delete(Path)
                   UI.AnswerFile(Path)
                   Car.SaveXMLAsToolStripMenuItem.PerformClick()
                   Assert.Equal(Saved, IO.File.ReadAllText(Path))

                   NewCar()
                   UI.AnswerFile(Path)
                   UI.AnswerMessage("Yes")
                   ' Opening into a fresh car must give back the name and a preview identical to
                   ' the saved one.
                   Car.OpenXMLToolStripMenuItem.PerformClick()
                   Assert.Equal("Round Trip", Car.Evehiclename.Text)
                   Assert.Equal(Saved, Car.xml_outputTXT.Text)

                   Car.Evehiclename.Text = "Tom & Jerry <2>"
                   Car.updateBTN.PerformClick()
                   ' Special characters in the name are escaped as XML entities in the preview.
                   Assert.Contains("<name>Tom &amp; Jerry &lt;2&gt;</name>", Car.xml_outputTXT.Text)
                   ' Slot 1's carcol is repeated 16 times ahead of slot 2's rgbcol; after opening,
                   ' slot 16 must hold 1,2 with its box ticked, and the name must read back
                   ' unescaped.
                   IO.File.WriteAllText(Path, Car.xml_outputTXT.Text.Replace("<carcol>1,2</carcol>", String.Concat(Enumerable.Repeat("<carcol>1,2</carcol>", 16))))
                   NewCar()
                   UI.AnswerFile(Path)
                   UI.AnswerMessage("Yes")
                   Car.OpenXMLToolStripMenuItem.PerformClick()
                   Assert.Equal("Tom & Jerry <2>", Car.Evehiclename.Text)
                   Assert.Equal("1,2", Car.Ecarcol16.Text)
                   Assert.True(Car.cb_carcol16.Checked)
               End Sub)
    End Sub

    <Fact>
    Sub OpenRefusesAFileOfAnotherType()
        UI.Run(Sub()
                   NewCar()
                   Car.Evehiclename.Text = "Stays"
                   Dim Path = TempFile("a_bike.xml")
                   ' A bike resource that has a name is offered; the refusal names CAR, and the
                   ' car's fields stay as they were.
                   IO.File.WriteAllText(Path, XML_Builder.My.Resources.Resources.Empty_Bike.Replace("<name></name>", "<name>Other</name>"))
                   UI.AnswerFile(Path)
                   UI.AnswerMessage("Yes")
                   ' Answers go in the order that opening asks for them: the file, Yes, then OK
                   ' for the refusal.
                   UI.AnswerMessage("OK")
                   Car.OpenXMLToolStripMenuItem.PerformClick()
                   Assert.Contains("Not a ""CAR"" Type XML", UI.LastSaid)
                   Assert.Equal("Stays", Car.Evehiclename.Text)
               End Sub)
    End Sub

    <Fact>
    Sub CloseEndsTheProgram()
        UI.Run(Sub()
                   Dim Main = StartTests.MainWindow()
                   Dim Closing As Boolean
                   ' Cancelling the main window's closing records that Close got there, yet keeps
                   ' the window for later tests.
                   Dim Refuse As FormClosingEventHandler = Sub(sender, e)
                                                               Closing = True
                                                               e.Cancel = True
                                                           End Sub
                   AddHandler Main.FormClosing, Refuse
                   Car.CloseXMLToolStripMenuItem.PerformClick()
                   RemoveHandler Main.FormClosing, Refuse
                   Assert.True(Closing)
               End Sub)
    End Sub
End Class
