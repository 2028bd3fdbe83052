''' <summary>
''' Checks the sample list window and the 7z archive builder, both opened from the car editor's
''' menu. Each test runs on the shared UI thread through UI.Run and starts from
''' CarEditorTests.NewCar. Replies to the modal windows are queued with UI.Answer before the menu
''' click, because the click does not return until its dialog closes. Assertions run after that
''' click returns, when the dialog's work is done. Car is the default instance of the car form, so
''' the helper and these tests act on one window.
''' </summary>
Public Class SampleAndArchiveTests
    Private Shared ReadOnly Property Car As XML_Builder.windo_carXML
        Get
            Return MyProject.Forms.windo_carXML
        End Get
    End Property

    <Fact>
    Sub SampleXMLsListTheFolderAndLoadTheChosenCar()
        UI.Run(Sub()
                   CarEditorTests.NewCar()
                   Dim Rows As New List(Of String)
                   ' The reply runs while the samples dialog is up: it records every row, tries a
                   ' load with nothing selected, then loads the taxi row, and closes the dialog so
                   ' the menu click can return.
                   UI.Answer(Sub(dialog)
                                 Dim Samples = CType(dialog, XML_Builder.windo_sampleXMLs)
                                 For Each Row As ListViewItem In Samples.ListView2.Items
                                     ' Each row is its subitems joined by "|", so a row reads
                                     ' file|name|type|description.
                                     Rows.Add(String.Join("|", Row.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(c) c.Text)))
                                 Next
                                 Samples.ListView2.SelectedItems.Clear()
                                 ' A Yes is queued before each load click, for the message box
                                 ' that click is expected to open while the samples dialog still
                                 ' waits.
                                 UI.AnswerMessage("Yes")
                                 Samples.LoadXMLToolStripMenuItem.PerformClick()
                                 Samples.ListView2.Items.Cast(Of ListViewItem).First(Function(r) r.Text = "sample_taxi.xml").Selected = True
                                 UI.AnswerMessage("Yes")
                                 Samples.LoadXMLToolStripMenuItem.PerformClick()
                                 Samples.Close()
                             End Sub)
                   Car.SampleXMLsToolStripMenuItem1.PerformClick()
                   ' Rows are sorted first, so the order the dialog lists the files in does not
                   ' matter.
                   Assert.Equal({"sample_saloon.xml|Sample Saloon|car|A plain four door saloon", "sample_taxi.xml|Sample Taxi|car|A saloon in taxi trim with a roof light"}, Rows.OrderBy(Function(r) r))
                   Assert.Equal("Sample Taxi", Car.Evehiclename.Text)
                   Assert.True(Car.cb_emergnclite2.Checked)
                   ' Loading must both refill the editor fields and rebuild the XML text, so both
                   ' are asserted.
                   Assert.Contains("<name>Sample Taxi</name>", Car.xml_outputTXT.Text)
                   Assert.Contains("<class>taxi</class>", Car.xml_outputTXT.Text)
               End Sub)
    End Sub

    <Fact>
    Sub ArchiveBuilderWritesTheXMLAndTheBatchIntoTheChosenFolder()
        UI.Run(Sub()
                   CarEditorTests.NewCar()
                   Car.Evehiclename.Text = "Packed"
                   Car.updateBTN.PerformClick()
                   ' A fresh folder each run keeps files from an earlier run from satisfying the
                   ' file asserts.
                   Dim Folder = IO.Path.Combine(IO.Path.GetTempPath(), "xmlbuilder-7z")
                   If IO.Directory.Exists(Folder) Then IO.Directory.Delete(Folder, True)
                   IO.Directory.CreateDirectory(Folder)
                   Dim Model = IO.Path.Combine(Folder, "packed.dff")
                   IO.File.WriteAllText(Model, "model")
                   Dim Started As Exception = Nothing
                   Dim Opened As Exception = Nothing
                   UI.Answer(Sub(dialog)
                                 Dim Builder = CType(dialog, XML_Builder.windo_7zBuilder)
                                 UI.AnswerFile(Model)
                                 Builder.btn_addfile.PerformClick()
                                 ' Removing the selected row must empty the list before the file
                                 ' is added again for the build.
                                 Builder.ListView1.Items(0).Selected = True
                                 Builder.btn_removefile.PerformClick()
                                 Assert.Equal(0, Builder.ListView1.Items.Count)
                                 UI.AnswerFile(Model)
                                 Builder.btn_addfile.PerformClick()
                                 Assert.Equal("packed.dff", Builder.ListView1.Items(0).Text)
                                 ' With this box checked, the editor's XML is expected in the
                                 ' folder as MVLVehicleData.xml.
                                 Builder.cb_usexmldata.Checked = True
                                 UI.AnswerFile(IO.Path.Combine(Folder, "packed.7z"))
                                 ' Record.Exception keeps a throw here from being caught by UI as
                                 ' an answer failure, so the test can judge it after the dialog
                                 ' closes.
                                 Started = Record.Exception(AddressOf Builder.btn_zipmake.PerformClick)
                                 Opened = Record.Exception(AddressOf Builder.btn_lastoutput.PerformClick)
                                 Builder.Close()
                             End Sub)
                   Car.SevenZBuilderToolStripMenuItem.PerformClick()
                   ' The written XML must match the editor's output text exactly.
                   Assert.Equal(Car.xml_outputTXT.Text, IO.File.ReadAllText(IO.Path.Combine(Folder, "MVLVehicleData.xml")))
                   Dim Batch = IO.File.ReadAllText(IO.Path.Combine(Folder, "7zbuilder.bat"))
                   ' The batch calls 7zr with the add command on the chosen archive name and the
                   ' quoted model path, then deletes the XML and itself.
                   Assert.Contains("7zr.exe"" a ""packed.7z"" """ & Model & """", Batch)
                   Assert.Contains("MVLVehicleData.xml""" & vbCrLf & "DEL MVLVehicleData.XML" & vbCrLf & "DEL 7zbuilder.bat", Batch)
                   ' The batch and the folder are handed to the desktop through Process.Start; where
                   ' the desktop has nothing to open them with, it reports the missing file.
                   Assert.True(Started Is Nothing OrElse TypeOf Started Is ComponentModel.Win32Exception)
                   Assert.True(Opened Is Nothing OrElse TypeOf Opened Is ComponentModel.Win32Exception)
               End Sub)
    End Sub
End Class
