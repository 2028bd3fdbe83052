Partial Public Class windo_carXML
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared, so every instance of this form sees one value. It is declared without a type, so it
    ''' is an Object. 0 is car, 1 bike, 2 boat, 3 heli, 4 plane; VehicleTypeFunction reads it to
    ''' pick the highlighted icon.
    ''' </summary>
    Public Shared VehicleTypeVariable = 0 'figures out what should be shown in the window

    '--------------------Trades Form Loading--------------------

    Public Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load 'ON LOAD
        ' Runs the update button's Click handler so the output box holds XML for the default
        ' values as soon as the window opens.
        updateBTN.PerformClick() 'prints out XML
        combo_anims.Text = "Null (Regular)" 'needed as sometimes it remains blank
        ' VehicleTypeVariable is still 0 on first load, so this highlights the car icon.
        VehicleTypeFunction() 'does the below, its outsourced for multiple use
        DebugToolStripMenuItem.Visible = True 'shows debug menu

    End Sub

    '--------------------Vehicle Type Setting--------------------

    Private Sub typeCAR_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles typeCAR_btn.Click

        VehicleTypeVariable = 0 'Changes form back to Car as defined
        VehicleTypeFunction() 'Uses outsourced function

        ' The car controls go back in before the bike controls come off, the reverse of the bike
        ' handler.
        Controls.Add(TabControlCarXML) 'Re-adds CAR Controls
        Controls.Add(TabControlCarEditor) 'Re-adds CAR Controls
        Controls.Add(updateBTN) 'Re-adds CAR Controls

        Controls.Remove(windo_bikeXML.TabControlBikeEditor) 'removes BIKE Controls
        Controls.Remove(windo_bikeXML.TabControlBikeXML) 'removes BIKE Controls

    End Sub

    ''' <summary>
    ''' The bike editor lives on the default windo_bikeXML instance. Its tab controls are borrowed
    ''' into this form rather than opening a second window.
    ''' </summary>
    Private Sub typeBIKE_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles typeBIKE_btn.Click

        VehicleTypeVariable = 1 'Changes form back to BIKE as defined
        VehicleTypeFunction() 'Uses outsourced function

        ' Adding a control to this form's Controls takes it off its previous parent, because a
        ' WinForms control has only one parent at a time.
        Controls.Add(windo_bikeXML.TabControlBikeEditor) 'Re-adds BIKE Controls
        Controls.Add(windo_bikeXML.TabControlBikeXML) 'Re-adds BIKE Controls
        ' Refreshes the bike XML text now that its controls are showing in this window.
        windo_bikeXML.XMLPrintOutFunction() 'runs the below function from the bike file.

        ' Car controls are only taken off the form, not disposed, so the car click handler can add
        ' the same instances back with their entered values.
        Controls.Remove(TabControlCarXML) 'removes CAR Controls
        Controls.Remove(TabControlCarEditor) 'removes CAR Controls
        Controls.Remove(updateBTN) 'removes CAR Controls

    End Sub

    ''' <summary>
    ''' Only the toolbar highlight changes here. Whatever editor controls are on the form stay as
    ''' they are.
    ''' </summary>
    Private Sub typeBOAT_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles typeBOAT_btn.Click

        VehicleTypeVariable = 2 'Changes form back to BOAT as defined
        VehicleTypeFunction() 'Uses outsourced function

    End Sub

    Private Sub typeHELI_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles typeHELI_btn.Click

        VehicleTypeVariable = 3 'Changes form back to HELI as defined
        VehicleTypeFunction() 'Uses outsourced function

    End Sub

    Private Sub typePLANE_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles typePLANE_btn.Click

        VehicleTypeVariable = 4 'Changes form back to PLANE as defined
        VehicleTypeFunction() 'Uses outsourced function

    End Sub

    '--------------------Vehicle Type Function--------------------

    Public Sub VehicleTypeFunction() 'This function dictates what happens when you press the toolstripmenu buttond'

        ' All five icons are cleared first, so exactly one is highlighted for values 0 to 4 and
        ' none for any other value.
        typeCAR_btn.BackgroundImage = Nothing 'removes all buttons
        typeBIKE_btn.BackgroundImage = Nothing 'removes all buttons
        typeBOAT_btn.BackgroundImage = Nothing 'removes all buttons
        typeHELI_btn.BackgroundImage = Nothing 'removes all buttons
        typePLANE_btn.BackgroundImage = Nothing 'removes all buttons

        If VehicleTypeVariable = 0 Then 'all boolean differ variable to dictate colour of icon dependednt on selection
            typeCAR_btn.BackgroundImage = My.Resources.Car_Selected
        End If
        If VehicleTypeVariable = 1 Then 'all boolean differ variable to dictate colour of icon dependednt on selection
            typeBIKE_btn.BackgroundImage = My.Resources.Bike_Selected
        End If
        If VehicleTypeVariable = 2 Then 'all boolean differ variable to dictate colour of icon dependednt on selection
            typeBOAT_btn.backgroundimage = My.Resources.Boat_Selected
        End If
        If VehicleTypeVariable = 3 Then 'all boolean differ variable to dictate colour of icon dependednt on selection
            typeHELI_btn.backgroundimage = My.Resources.Heli_Selected
        End If
        If VehicleTypeVariable = 4 Then 'all boolean differ variable to dictate colour of icon dependednt on selection
            typePLANE_btn.backgroundimage = My.Resources.Plane_Selected
        End If

    End Sub

    '--------------------MESSIN ROUND--------------------

    Private Sub MessinRoundToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MessinRoundToolStripMenuItem.Click
        windo_messinroundsettings.Show()
    End Sub

    '--------------------Form Closing--------------------

    Public Sub MainFormClosing(ByVal sender As Object, ByVal e As Object) Handles Me.FormClosing 'on form load would be better but xml_editors outsourced so no go'

        Dim SaveResponse As DialogResult

        ' This prompt shows on every close of this form, however the close was started.
        SaveResponse = MessageBox.Show("You will lose all currently entered Data, Do you want to proceed?", "Close XML Builder dotNet?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) ' Ask Question then chooses which button based on respons

        ' Yes leaves e.Cancel untouched, so the close goes ahead.
        If SaveResponse = DialogResult.Yes Then 'closes if yes

        ElseIf SaveResponse = DialogResult.No Then 'doesnt close if no
            ' e is declared As Object, so Cancel is resolved at run time on the
            ' FormClosingEventArgs passed in.
            e.Cancel = True
        End If

    End Sub

    '--------------------Open Windows--------------------

    Private Sub SampleXMLsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SampleXMLsToolStripMenuItem1.Click
        ' ShowDialog cannot be used on a form that is already visible. windo_sampleXMLs is the
        ' same default instance that SampleXMLsToolStripMenuItem shows modelessly, so an open one is
        ' brought to the front instead.
        If windo_sampleXMLs.Visible Then windo_sampleXMLs.Activate() Else windo_sampleXMLs.ShowDialog()
    End Sub

    '--------------------MVL RESOURCES--------------------

    Private Sub MVLResourcesWebsiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SYVIROResourcesWebsiteToolStripMenuItem.Click

        Process.Start("http://mvl-resources.example/blog/welcome/2012-12-23-4") 'opens the resources website in default browser

    End Sub

    '--------------------ABOUT--------------------

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutWindow.ShowDialog()
    End Sub

    Private Sub CloseXMLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseXMLToolStripMenuItem.Click
        windo_XMLbuilder.Close()
    End Sub

    Private Sub SaveXMLAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveXMLAsToolStripMenuItem.Click

        ' Each filter is a pair of display text and pattern separated by a bar. With this filter,
        ' entry 1 is the XML pattern.
        SaveFileDialogCar.Filter = "MVL XML File (*.xml)|*.xml|All Files (*.*)|*.*" 'removes normal extensions from filedialogbox

        SaveFileDialogCar.FilterIndex = 1
        ' Puts the process current directory back after the dialog closes, so relative paths
        ' elsewhere are unaffected.
        SaveFileDialogCar.RestoreDirectory = True

        If SaveFileDialogCar.ShowDialog() = System.Windows.Forms.DialogResult.OK Then 'if shows
            ' OpenFile opens the chosen file for writing and overwrites any existing contents. The
            ' writer uses UTF-8 without a byte order mark.
            Dim sw As New System.IO.StreamWriter(SaveFileDialogCar.OpenFile()) 'writer on the chosen file

            If (sw IsNot Nothing) Then 'if writer
                ' Saves exactly what is in the output box, so edits made by hand in that box are
                ' saved too. Click update first if the fields have changed since the last print.
                sw.Write(xml_outputTXT.Text) 'writes the XML output
                sw.Close()

            End If
        End If
    End Sub

    Private Sub AdmiralFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim path As String
        path = Application.StartupPath
        Dim pathstring As String
        pathstring = path & "\samplexmls\admiral.xml"

    End Sub

    Private Sub UpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateToolStripMenuItem.Click
        ' Reuses the update button's own Click handler, so the menu and the button produce the
        ' same XML.
        updateBTN.PerformClick()
    End Sub

    '--------------------Old GTAdata conversions--------------------

    Private Sub DefaultideLineConversionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefaultideLineConversionToolStripMenuItem.Click
        ' The same visible-form rule applies to windo_oldgtadataconvert, which the three
        ' sample-line handlers below open with Show, and to the settings, 7z and colour windows.
        If windo_oldgtadataconvert.Visible Then windo_oldgtadataconvert.Activate() Else windo_oldgtadataconvert.ShowDialog()
    End Sub

    Private Sub HandlingLineConvertToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HandlingLineConvertToolStripMenuItem.Click
        If windo_oldgtadataconvert.Visible Then windo_oldgtadataconvert.Activate() Else windo_oldgtadataconvert.ShowDialog()
    End Sub

    Private Sub CarcolsLineConversionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CarcolsLineConversionToolStripMenuItem.Click
        If windo_oldgtadataconvert.Visible Then windo_oldgtadataconvert.Activate() Else windo_oldgtadataconvert.ShowDialog()
    End Sub

    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.Click
        If windo_appsettings.Visible Then windo_appsettings.Activate() Else windo_appsettings.ShowDialog()
    End Sub

    Private Sub SevenZBuilderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SevenZBuilderToolStripMenuItem.Click
        If windo_7zBuilder.Visible Then windo_7zBuilder.Activate() Else windo_7zBuilder.ShowDialog()
    End Sub

    Private Sub btn_carcolchart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_carcolchart.Click
        If windo_carcols1.Visible Then windo_carcols1.Activate() Else windo_carcols1.ShowDialog()
    End Sub

    Private Sub OToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OToolStripMenuItem.Click
        ' Show comes before the field values are set. The window stays modeless, so these
        ' assignments run while it is open.
        windo_oldgtadataconvert.Show()
        ' Setting all three radio buttons selects the input format for each of the three sample
        ' lines.
        windo_oldgtadataconvert.rb_def_vc.Checked = True
        windo_oldgtadataconvert.rb_han_vc.Checked = True
        windo_oldgtadataconvert.rb_col_vc.Checked = True
        ' The sample line keeps its tabs and commas as written. The converter reads these fields
        ' in place.
        windo_oldgtadataconvert.txt_defaultide.Text = "130,	landstal, 	landstal, 	car, 	LANDSTAL, 	LANDSTK, 		null,	normal, 	10,	7,	0,		254, 0.8"
        windo_oldgtadataconvert.txt_handlingcfg.Text = "LANDSTAL        1700.0 2.0 5.0 2.0 0.0 0.0  0.0  85  0.85 0.85 0.51 5 160.0 20.0 4 D 6.2   0.60 0 35.0  1.7  0.08 0.27 0.23 25000 0.25 -0.15 0.5  0.25		C00B		0  1"
        windo_oldgtadataconvert.txt_carcolsdat.Text = "landstal, 11,73, 18,74, 47,75, 41,76, 64,73, 52,74, 56,75, 32,76"
    End Sub

    Private Sub GTADataConvertIIIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GTADataConvertIIIToolStripMenuItem.Click
        windo_oldgtadataconvert.Show()
        windo_oldgtadataconvert.rb_def_iii.Checked = True
        windo_oldgtadataconvert.rb_han_iii.Checked = True
        windo_oldgtadataconvert.rb_col_iii.Checked = True
        windo_oldgtadataconvert.txt_defaultide.Text = "90,	landstal, 	landstal, 	car, 	LANDSTAL, 	LANDSTK, 		richfamily, 	10,	7,	0,	164, 0.8"
        windo_oldgtadataconvert.txt_handlingcfg.Text = "LANDSTAL        1700.0 2.0 5.0 2.0 0.0 0.0  0.25 85  0.85 0.85 0.51 5 160.0 20.0 4 D 6.2   0.60 0 35.0  2.0  0.1  0.27 0.35 25000 0.25 -0.1  0.5  C00B		0  1"
        windo_oldgtadataconvert.txt_carcolsdat.Text = "landstal, 11,73, 18,74, 23,75, 41,76, 64,73, 52,74, 56,75, 32,76"
    End Sub

    Private Sub GTADataConvertSAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GTADataConvertSAToolStripMenuItem.Click
        windo_oldgtadataconvert.Show()
        windo_oldgtadataconvert.rb_def_sa.Checked = True
        windo_oldgtadataconvert.rb_han_sa.Checked = True
        windo_oldgtadataconvert.rb_col_sa.Checked = True
        ' This line has more trailing fields than the other two ide samples.
        windo_oldgtadataconvert.txt_defaultide.Text = "400,	landstal, 	landstal, 	car, 		LANDSTAL, 	LANDSTK, 	null,	normal, 	10,	0,	0,		-1, 0.768, 0.768,	0"
        windo_oldgtadataconvert.txt_handlingcfg.Text = "LANDSTAL     1700.0    5008.3   2.5	   0.0 0.0 -0.3  85  0.75 0.85 0.5  	5 160.0 25.0 20.0 4 D 	6.2   0.60 0 35.0  	2.4  0.08  0.0   0.28 -0.14 0.5  0.25		0.27 0.23 25000 	20			500002		0  1	0"
        ' The carcols box is cleared so a line left over from an earlier sample is not converted
        ' with this set.
        windo_oldgtadataconvert.txt_carcolsdat.Text = ""
    End Sub

    Private Sub SampleXMLsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SampleXMLsToolStripMenuItem.Click
        windo_sampleXMLs.Show()
    End Sub

    Private Sub SettingsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem1.Click
        windo_appsettings.Show()
    End Sub

    Private Sub ZVehicleBuilderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZVehicleBuilderToolStripMenuItem.Click
        windo_7zBuilder.Show()
    End Sub

    Private Sub SaveAs7zToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAs7zToolStripMenuItem.Click
        ' The preview is brought up to date first, because the ticked box puts it into the archive.
        updateBTN.PerformClick()
        windo_7zBuilder.cb_usexmldata.Checked = True
        If windo_7zBuilder.Visible Then windo_7zBuilder.Activate() Else windo_7zBuilder.ShowDialog()
    End Sub

    Private Sub XMLbuilderMainToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XMLbuilderMainToolStripMenuItem.Click
        windo_XMLbuilder.Show()
    End Sub

    Private Sub XMLBikweToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XMLBikweToolStripMenuItem.Click
        windo_bikeXML.Show()
    End Sub

    Private Sub CarcolChartsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CarcolChartsToolStripMenuItem.Click
        ' The chart window is widened to 981 pixels and GroupBox4 enabled only on this path. The
        ' carcol chart button opens windo_carcols1 instead.
        windo_carcolcharts.GroupBox4.Enabled = True
        windo_carcolcharts.Width = 981
        windo_carcolcharts.Show()
    End Sub

    Private Sub btn_audiosample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_audiosample.Click
        windo_audiosamples.ShowDialog()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_extrflags.Click
        windo_extraflags.ShowDialog()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_wheelmdl.Click
        windo_wheelmodel.ShowDialog()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_immuncalc.Click
        windo_immunity.ShowDialog()
    End Sub

    Private Sub btn_handflags_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_handflags.Click
        windo_handlingflags.ShowDialog()
    End Sub

End Class
