' Loads a bike XML file that the user picks into this form's controls. The file is read as plain
' text rather than parsed as XML, then flattened into two one-line strings, and each field is
' pulled out with its own regular expression. The method first checks the vehicle type. It then
' fills the basic, AI, colour, sound, mass, handling, extra-handling and special-light controls.
' Optional elements set or clear their checkboxes according to whether the element is present.
' After every control holds its imported value, XMLPrintOutFunction is called.
#Region "Bike-XMLButtons Code"
Imports System.IO
Imports System
Imports System.Text.RegularExpressions
Imports System.Drawing.Color

Partial Public Class windo_bikeXML
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Handles the Open XML menu item. Nothing is read unless the user picks a file and then
	''' answers Yes to the overwrite warning, so cancelling at either step leaves the form
	''' unchanged.
	''' </summary>
	Private Sub OpenXMLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenXMLToolStripMenuItem.Click

		' Filter index 1 selects the XML entry and makes it the default. The empty FileName stops
		' the dialog from offering the last chosen file again.
		OpenFileDialogBike.Filter = "MVL XML File (*.xml)|*.xml|All Files (*.*)|*.*"
		OpenFileDialogBike.FilterIndex = 1
		OpenFileDialogBike.FileName = ("")
		OpenFileDialogBike.RestoreDirectory = True
		If OpenFileDialogBike.ShowDialog() = Windows.Forms.DialogResult.OK Then
			' The warning comes after the file is picked but before it is read, because the import
			' replaces whatever the user has typed into the form.
			Dim result As DialogResult = MessageBox.Show("Importing this file will overwrite any entered Data, Do you want to proceed?", "Import XML File?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
			If result = Windows.Forms.DialogResult.No Then
				Return
			End If
			' The Using block disposes the reader and the stream from OpenFile when the block
			' ends, including when the type check returns early.
			Using FILE_NAME__OPENED As StreamReader = New StreamReader(OpenFileDialogBike.OpenFile())
			If FILE_NAME__OPENED IsNot Nothing Then
				Dim FileData As String = FILE_NAME__OPENED.ReadToEnd()
				' Tabs, CR-LF pairs and spaces are removed, and the text is lowercased, so the
				' whole file becomes one line and every tag pattern below can be written in
				' lowercase with no whitespace. Captured values come out lowercased and without
				' spaces as well. A lone line feed is not removed, and "." in these patterns does
				' not cross it.
				Dim FilteredData As String = FileData.Replace(vbTab, "").Replace(vbCrLf, "").Replace(" ", "").ToLower
				' This keeps spaces and letter case, and is used only for the vehicle name, so a
				' name such as "My Bike" keeps its space and capitals.
				Dim FilteredData2 As String = FileData.Replace(vbTab, "").Replace(vbCrLf, "")

				' In each pattern built like this one, group 2 is the text between the tags. Here
				' group 4 is the text inside type.
				Dim findbasic As String = "(<basic>)(.*)(<type>)(.*)(</type>)(.*)(</basic>)"
				' Because the text is lowercased, "BIKE" and "Bike" both pass the check. If there
				' is no basic block, the loop never runs and the import goes on without any type
				' check.
				For Each match As Match In Regex.Matches(FilteredData, findbasic)
					' An empty Then branch means a match does nothing. Any other type stops the
					' import before a single control has been changed.
					If match.Groups(4).Value = "bike" Then
					Else
						Beep()
						MsgBox("Not a " & ControlChars.Quote & "BIKE" & ControlChars.Quote & " Type XML")
						Return
					End If
				Next

				Dim FindType As String = "(<type>)(.*)(</type>)"
				Dim FindName As String = "(<name>)(.*)(</name>)"
				Dim FindAnims As String = "(<anims>)(.*)(</anims>)"
				Dim FindComprules1 As String = "(<comprules>)(.*)(</comprules>)"
				' This captures the gap between the end of comprules and the start of extraflags.
				' The gap is empty when the file has no maxpassengers element there, and that case
				' is handled at the loop further down.
				Dim FindComprules2 As String = "(</comprules>)(.*)(<extraflags>)"
				Dim FindMaxPassen As String = "(<maxpassengers>)(.*)(</maxpassengers>)"
				Dim FindExtraFlag As String = "(<extraflags>)(.*)(</extraflags>)"
				Dim FindwheelModel As String = "(<wheelmodel>)(.*)(</wheelmodel>)"
				Dim FindwheelScale As String = "(<wheelscale>)(.*)(</wheelscale>)"


				Dim FindwheelScaleToImmunity As String = "(</wheelrotangle>)(.*)(<immunity>)"


				Dim FindwheelCorrec As String = "(<wheelcorrection>)(.*)(</wheelcorrection>)"
				Dim FindwheelRotateAng As String = "(<wheelrotangle>)(.*)(</wheelrotangle>)"
				Dim FindImmunity As String = "(<immunity>)(.*)(</immunity>)"


				' Every collection is built before any control is filled. In each loop below, if
				' there are several matches, the last one wins, because each match overwrites the
				' same control.
				Dim FindTypeMatches As MatchCollection = Regex.Matches(FilteredData, FindType)
				Dim FindNameMatche As MatchCollection = Regex.Matches(FilteredData2, FindName)
				Dim FindAnimsMatches As MatchCollection = Regex.Matches(FilteredData, FindAnims)
				Dim FindComprules1Matches As MatchCollection = Regex.Matches(FilteredData, FindComprules1)
				Dim FindComprules2Matches As MatchCollection = Regex.Matches(FilteredData, FindComprules2)
				Dim FindMaxPassenMatches As MatchCollection = Regex.Matches(FilteredData, FindMaxPassen)
				Dim FindExtraFlagMatches As MatchCollection = Regex.Matches(FilteredData, FindExtraFlag)
				Dim FindWheelModelMatches As MatchCollection = Regex.Matches(FilteredData, FindwheelModel)
				Dim FindWheelScaleMatches As MatchCollection = Regex.Matches(FilteredData, FindwheelScale)

				Dim FindWhlScaleMatches As MatchCollection = Regex.Matches(FilteredData, FindwheelScaleToImmunity)

				Dim FindWheelCorreMatches As MatchCollection = Regex.Matches(FilteredData, FindwheelCorrec)
				Dim FindWheelRotateMatches As MatchCollection = Regex.Matches(FilteredData, FindwheelRotateAng)
				Dim FindImmunityMatches As MatchCollection = Regex.Matches(FilteredData, FindImmunity)


				' HtmlDecode turns entities back into characters; for example "A&amp;B" becomes
				' "A&B".
				For Each match As Match In FindNameMatche
					Evehiclename.Text = System.Net.WebUtility.HtmlDecode(match.Groups(2).Value)
				Next
				For Each match As Match In FindAnimsMatches
					' The position in this array is used as the combo index, so the combo's items
					' must be in the same order. For example "pcj600" selects index 2. Cntr
					' records whether any entry matched, and a value that is not in the list falls
					' back to index 0.
					Dim AnimTypez As String() = {"angel", "faggio", "pcj600", "sanchez"}
					Dim Cntr As Integer = 0
					For I As Integer = 0 To 3
						If match.Groups(2).Value = AnimTypez(I) Then
							combo_anims.SelectedIndex = I
							Cntr = 1
						End If
					Next
					If Cntr = 0 Then
						combo_anims.SelectedIndex = 0
					End If
				Next
				For Each match As Match In FindComprules1Matches
					Ecomprule.Text = match.Groups(2).Value
				Next
				' When nothing lies between comprules and extraflags, the passenger option is
				' switched off and its box is emptied. The loop that follows can still set them
				' again if a maxpassengers element is found.
				For Each match As Match In FindComprules2Matches
					If match.Groups(2).Value = "" Then
						CBmaxpassen.Checked = False
						Emaxpassen.Text = ""
					End If
				Next
				' The checkbox shows whether the element holds a value, so an empty maxpassengers
				' element leaves the option off with an empty box.
				For Each match As Match In FindMaxPassenMatches
					If match.Groups(2).Value = "" Then
						CBmaxpassen.Checked = False
					Else
						CBmaxpassen.Checked = True
					End If
					Emaxpassen.Text = match.Groups(2).Value
				Next
				For Each match As Match In FindExtraFlagMatches
					Eextraflag.Text = match.Groups(2).Value
				Next
				For Each match As Match In FindWheelModelMatches
					Ewheelmodel.Text = match.Groups(2).Value
				Next
				For Each match As Match In FindWheelScaleMatches
					Ewheelscale.Text = match.Groups(2).Value
				Next
				' This works the same way as the comprules check: an empty gap between
				' </wheelrotangle> and <immunity> means there is no <wheelcorrection>, so the option
				' is cleared.
				For Each match As Match In FindWhlScaleMatches
					If match.Groups(2).Value = "" Then
						CBwhlsclcorrec.Checked = False
						Ewhlsclcorrec.Text = ""
					End If
				Next
				For Each match As Match In FindWheelCorreMatches
					If match.Groups(2).Value = "" Then
						CBwhlsclcorrec.Checked = False
					Else
						CBwhlsclcorrec.Checked = True
					End If
					Ewhlsclcorrec.Text = match.Groups(2).Value
				Next
				For Each match As Match In FindWheelRotateMatches
					Ewheelrotatang.Text = match.Groups(2).Value
				Next
				For Each match As Match In FindImmunityMatches
					Eimmunity.Text = match.Groups(2).Value
				Next


				Dim FindClass As String = "(<class>)(.*)(</class>)"
				Dim FindFreq As String = "(<freq>)(.*)(</freq>)"
				Dim FindLevel As String = "(<level>)(.*)(</level>)"
				' This captures the gap between the end of level and the end of aidata. When the
				' gap is empty, no gang element exists, and the gang selection is cleared.
				Dim FindLevel2 As String = "(</level>)(.*)(</aidata>)"
				Dim FindGang As String = "(<gang>)(.*)(</gang>)"



				Dim FindClassMatches As MatchCollection = Regex.Matches(FilteredData, FindClass)
				Dim FindFreqMatches As MatchCollection = Regex.Matches(FilteredData, FindFreq)
				Dim FindLevelMatches As MatchCollection = Regex.Matches(FilteredData, FindLevel)
				Dim FindLevelToAidataMatches As MatchCollection = Regex.Matches(FilteredData, FindLevel2)
				Dim FindGangMatches As MatchCollection = Regex.Matches(FilteredData, FindGang)


				For Each match As Match In FindClassMatches
					' This works like the anims lookup. For example "moped" selects index 2, and
					' an unknown class falls back to index 0.
					Dim FindTheClass As String() = {"ignore", "motorbike", "moped"}
					Dim Cntr As Integer = 0
					For I As Integer = 0 To 2
						If match.Groups(2).Value = FindTheClass(I) Then
							combo_classtype.SelectedIndex = I
							Cntr = 1
						End If
					Next
					If Cntr = 0 Then
						combo_classtype.SelectedIndex = 0
					End If
				Next
				For Each match As Match In FindFreqMatches
					Eaifrequ.Text = match.Groups(2).Value
				Next
				For Each match As Match In FindLevelMatches
					Eailevel.Text = match.Groups(2).Value
				Next
				For Each match As Match In FindLevelToAidataMatches
					If match.Groups(2).Value = "" Then
						CBgangid.Checked = False
						' SelectedIndex -1 leaves the combo with nothing selected.
						combo_gangid.SelectedIndex = -1
					End If
				Next
				For Each match As Match In FindGangMatches
					If match.Groups(2).Value = "" Then
						CBgangid.Checked = False
						combo_gangid.SelectedIndex = -1
					Else
						CBgangid.Checked = True
						' The number in the gang element is used directly as the combo index, so
						' "<gang>3</gang>" selects the fourth item. A value that is not a number
						' makes CInt raise an exception. A number past the end of the list makes
						' SelectedIndex raise an exception.
						combo_gangid.SelectedIndex = CInt(match.Groups(2).Value)
					End If
				Next

				'####################################################################################
				Dim FindcolorsSet As String
				Dim Colorz As String = ""
				' Only the text inside the colors element is kept, so the colour patterns below
				' cannot pick up tags from elsewhere in the file.
				FindcolorsSet = "(<colors>)(.*)(</colors>)"
				Dim FindColors As MatchCollection = Regex.Matches(FilteredData, FindcolorsSet)
				For Each match As Match In FindColors
					Colorz = match.Groups(2).Value
				Next
				' A line break is put between each pair of adjacent tags. Because "." does not
				' cross a line break, each colour pattern then matches one entry per line instead
				' of one greedy span from the first tag to the last. For example
				' "<carcol>1</carcol><carcol>2</carcol>" gives two matches, "1" and "2".
				Dim FilteredColorz As String = Colorz.Replace("><", ">" & vbCrLf & "<")

				' Slots 1 to 16 are used and slot 0 stays empty, because the counter is raised
				' before each store. Together, all four colour kinds fill at most 16 slots; entries
				' past the 16th are left out.
				Dim Everything(16) As Object
				Dim Everything2(16) As Object
				' EverythingCntr counts the slots filled so far across all four colour kinds. Each
				' kind appends after the kinds before it.
				Dim EverythingCntr As Integer = 0

				' This holds up to 16 carcol values in indexes 0 to 15. A seventeenth match would
				' write past the end of the array and raise an exception.
				Dim myArray(15) As Object
				Dim Cntr3 As Integer = 0

				Dim findCarCol As String = "(<carcol>)(.*)(</carcol>)"
				Dim CarColMatches As MatchCollection = Regex.Matches(FilteredColorz, findCarCol)
				For Each match As Match In CarColMatches
					myArray(Cntr3) = match.Groups(2).Value
					Cntr3 = Cntr3 + 1
				Next

				Cntr3 = 0
				For I As Integer = 0 To 15
					' Slots that were never filled hold Nothing, and in this Object comparison
					' Nothing is treated as equal to "", so those slots are skipped along with
					' empty values. Cntr3 steps in step with I.
					If myArray(Cntr3) <> "" AndAlso EverythingCntr < 16 Then
						EverythingCntr = EverythingCntr + 1
						Everything(EverythingCntr) = myArray(Cntr3)
						Everything2(EverythingCntr) = "Carcol"
					End If
					Cntr3 = Cntr3 + 1
				Next


				Dim myArray4(15) As Object
				Cntr3 = 0

				Dim findCarCol4 As String = "(<carcol4>)(.*)(</carcol4>)"
				' The carcol4 pass works the same way as the carcol pass and appends after it. For
				' example, three carcol entries take slots 1 to 3, so the first carcol4 entry goes
				' into slot 4.
				Dim CarColMatches4 As MatchCollection = Regex.Matches(FilteredColorz, findCarCol4)
				For Each match As Match In CarColMatches4
					myArray4(Cntr3) = match.Groups(2).Value
					Cntr3 = Cntr3 + 1
				Next

				Cntr3 = 0
				For I As Integer = 0 To 15
					If myArray4(Cntr3) <> "" AndAlso EverythingCntr < 16 Then
						EverythingCntr = EverythingCntr + 1
						Everything(EverythingCntr) = myArray4(Cntr3)
						Everything2(EverythingCntr) = "Carcol4"
					End If
					Cntr3 = Cntr3 + 1
				Next


				Dim myArray_RGB(15) As Object
				Cntr3 = 0

				Dim find_RGB As String = "(<rgbcol>)(.*)(</rgbcol>)"
				' The rgbcol pass appends after both carcol kinds, and Everything2 tags each of
				' its slots "RGBcol".
				Dim RGB_Matches As MatchCollection = Regex.Matches(FilteredColorz, find_RGB)
				For Each match As Match In RGB_Matches
					myArray_RGB(Cntr3) = match.Groups(2).Value
					Cntr3 = Cntr3 + 1
				Next

				Cntr3 = 0
				For I As Integer = 0 To 15
					If myArray_RGB(Cntr3) <> "" AndAlso EverythingCntr < 16 Then
						EverythingCntr = EverythingCntr + 1
						Everything(EverythingCntr) = myArray_RGB(Cntr3)
						Everything2(EverythingCntr) = "RGBcol"
					End If
					Cntr3 = Cntr3 + 1
				Next


				Dim myArray_RGB4(15) As Object
				Cntr3 = 0

				Dim find_RGB4 As String = "(<rgbcol4>)(.*)(</rgbcol4>)"
				' The rgbcol4 pass is last, so its entries are the first to be dropped once the
				' 16-slot limit is reached.
				Dim RGB4_Matches As MatchCollection = Regex.Matches(FilteredColorz, find_RGB4)
				For Each match As Match In RGB4_Matches
					myArray_RGB4(Cntr3) = match.Groups(2).Value
					Cntr3 = Cntr3 + 1
				Next

				Cntr3 = 0
				For I As Integer = 0 To 15
					If myArray_RGB4(Cntr3) <> "" AndAlso EverythingCntr < 16 Then
						EverythingCntr = EverythingCntr + 1
						Everything(EverythingCntr) = myArray_RGB4(Cntr3)
						Everything2(EverythingCntr) = "RGBcol4"
					End If
					Cntr3 = Cntr3 + 1
				Next

				Dim TextBoxesToFill As TextBox()
				TextBoxesToFill = {Ecarcol1, Ecarcol2, Ecarcol3, Ecarcol4, Ecarcol5, Ecarcol6, Ecarcol7, Ecarcol8, Ecarcol9, _
				  Ecarcol10, Ecarcol11, Ecarcol12, Ecarcol13, Ecarcol14, Ecarcol15, Ecarcol16}
				Dim ComboBoxesToFill As ComboBox()
				ComboBoxesToFill = {combo_coltyp1, combo_coltyp2, combo_coltyp3, combo_coltyp4, combo_coltyp5, combo_coltyp6, combo_coltyp7, _
				 combo_coltyp8, combo_coltyp9, combo_coltyp10, combo_coltyp11, combo_coltyp12, combo_coltyp13, combo_coltyp14, combo_coltyp15, combo_coltyp16}
				Dim CheckBoxesToFill As CheckBox()
				CheckBoxesToFill = {cb_carcol1, cb_carcol2, cb_carcol3, cb_carcol4, cb_carcol5, cb_carcol6, cb_carcol7, cb_carcol8, _
				cb_carcol9, cb_carcol10, cb_carcol11, cb_carcol12, cb_carcol13, cb_carcol14, cb_carcol15, cb_carcol16}

				For I As Integer = 0 To 15
					TextBoxesToFill(I).Text = CStr(Everything(I + 1))
					' Setting Text to "Carcol", "Carcol4", "RGBcol" or "RGBcol4" selects the
					' matching combo entry by its text.
					ComboBoxesToFill(I).Text = CStr(Everything2(I + 1))
					CheckBoxesToFill(I).Checked = False
					If EverythingCntr >= I + 1 Then
						CheckBoxesToFill(I).Checked = True
					End If
				Next


				'Sound Stuff
				Dim findenginefar As String = "(<enginefarsample>)(.*)(</enginefarsample>)"
				Dim findenginenear As String = "(<enginenearsample>)(.*)(</enginenearsample>)"
				Dim findhornsample As String = "(<hornsample>)(.*)(</hornsample>)"
				Dim findhornfreq As String = "(<hornfreq>)(.*)(</hornfreq>)"
				Dim findsirensample As String = "(<sirensample>)(.*)(</sirensample>)"
				Dim findsirenfreq As String = "(<sirenfreq>)(.*)(</sirenfreq>)"
				Dim finddoorsounds As String = "(<doorsounds>)(.*)(</doorsounds>)"
				Dim finddoorsounZ As MatchCollection = Regex.Matches(FilteredData, finddoorsounds)

				Dim Matchnginfar As MatchCollection = Regex.Matches(FilteredData, findenginefar)
				Dim Matchnginnear As MatchCollection = Regex.Matches(FilteredData, findenginenear)
				Dim Matchhornsample As MatchCollection = Regex.Matches(FilteredData, findhornsample)
				Dim Matchhornfreq As MatchCollection = Regex.Matches(FilteredData, findhornfreq)
				Dim Matchsirensample As MatchCollection = Regex.Matches(FilteredData, findsirensample)
				Dim Matchsirenfreq As MatchCollection = Regex.Matches(FilteredData, findsirenfreq)

				For Each match As Match In Matchnginfar
					Enginfar.Text = match.Groups(2).Value
				Next
				For Each match As Match In Matchnginnear
					Enginnear.Text = match.Groups(2).Value
				Next
				For Each match As Match In Matchhornsample
					Ehornsample.Text = match.Groups(2).Value
				Next
				For Each match As Match In Matchhornfreq
					Ehornfreq.Text = match.Groups(2).Value
				Next
				For Each match As Match In Matchsirensample
					Esirensample.Text = match.Groups(2).Value
				Next
				For Each match As Match In Matchsirenfreq
					Esirenfreq.Text = match.Groups(2).Value
				Next
				For Each match As Match In finddoorsounZ
					Edoorsound.Text = match.Groups(2).Value
				Next
				'Mass Stuff
				Dim findmass As String = "(<mass>)(.*)(</mass>)"
				Dim findpercentsub As String = "(<percentsubmerged>)(.*)(</percentsubmerged>)"
				Dim findsteering As String = "(<steeringlock>)(.*)(</steeringlock>)"
				Dim findseatoff As String = "(<seatoffset>)(.*)(</seatoffset>)"
				Dim finddamagemul As String = "(<damagemultiplier>)(.*)(</damagemultiplier>)"
				Dim findvalue As String = "(<value>)(.*)(</value>)"
				Dim findflags As String = "(<flags>)(.*)(</flags>)"
				Dim findfront As String = "(<front>)(.*)(</front>)"
				Dim findrear As String = "(<rear>)(.*)(</rear>)"


				Dim MatchMass As MatchCollection = Regex.Matches(FilteredData, findmass)
				Dim Matchpercentsub As MatchCollection = Regex.Matches(FilteredData, findpercentsub)
				Dim Matchsteering As MatchCollection = Regex.Matches(FilteredData, findsteering)
				Dim Matchseatoff As MatchCollection = Regex.Matches(FilteredData, findseatoff)
				Dim Matchdamagemul As MatchCollection = Regex.Matches(FilteredData, finddamagemul)
				Dim Matchvalue As MatchCollection = Regex.Matches(FilteredData, findvalue)
				Dim Matchflags As MatchCollection = Regex.Matches(FilteredData, findflags)
				Dim Matchfront As MatchCollection = Regex.Matches(FilteredData, findfront)
				Dim Matchrear As MatchCollection = Regex.Matches(FilteredData, findrear)

				For Each match As Match In MatchMass
					Emass.Text = match.Groups(2).Value
				Next
				For Each match As Match In Matchpercentsub
					Esubmerg.Text = match.Groups(2).Value
				Next
				For Each match As Match In Matchsteering
					Esteerlock.Text = match.Groups(2).Value
				Next
				For Each match As Match In Matchseatoff
					Eseatoffset.Text = match.Groups(2).Value
				Next
				For Each match As Match In Matchdamagemul
					Edamagemul.Text = match.Groups(2).Value
				Next
				For Each match As Match In Matchvalue
					Ecostvalue.Text = match.Groups(2).Value
				Next
				For Each match As Match In Matchflags
					Ehandlingflag.Text = match.Groups(2).Value
				Next
				For Each match As Match In Matchfront
					Efrontlight.Text = match.Groups(2).Value
				Next
				For Each match As Match In Matchrear
					Erearlight.Text = match.Groups(2).Value
				Next
				' The outer groups tie x, y and z to the dimensions element, and the even groups
				' 2, 4 and 6 hold the three values.
				Dim findDimensions As String = "(<dimensions>.*<x>)(.*)(</x>.*<y>)(.*)(</y>.*<z>)(.*)(</z>.*</dimensions>)"
				Dim MatchDimen As MatchCollection = Regex.Matches(FilteredData, findDimensions)
				For Each match As Match In MatchDimen
					EdimenX.Text = match.Groups(2).Value
					EdimenY.Text = match.Groups(4).Value
					EdimenZ.Text = match.Groups(6).Value
				Next
				' This is the same three-value layout as dimensions, but inside centreofmass.
				Dim findCOMass As String = "(<centreofmass>.*<x>)(.*)(</x>.*<y>)(.*)(</y>.*<z>)(.*)(</z>.*</centreofmass>)"
				Dim MatchSeat As MatchCollection = Regex.Matches(FilteredData, findCOMass)
				For Each match As Match In MatchSeat
					EcomassX.Text = match.Groups(2).Value
					EcomassY.Text = match.Groups(4).Value
					EcomassZ.Text = match.Groups(6).Value
				Next

				'####################################################################################
				'Handling
				Dim findTractionMulti As String = "(<multiplier>)(.*)(</multiplier>)"
				Dim findTractionloss As String = "(<loss>)(.*)(</loss>)"
				' For this pattern to match, a bias element must sit inside traction. Group 2
				' holds the value, and that value goes to the traction bias box.
				Dim findTractionbias As String = "(<traction>.*<bias>)(.*)(</bias>.*</traction>)"
				Dim findNumGears As String = "(<numofgears>)(.*)(</numofgears>)"
				Dim findMaxSpeed As String = "(<maxspeed>)(.*)(</maxspeed>)"
				Dim findAccelera As String = "(<acceleration>)(.*)(</acceleration>)"
				Dim findDrivAeType As String = "(<drivetype>)(.*)(</drivetype>)"
				Dim findenginetype As String = "(<enginetype>)(.*)(</enginetype>)"

				Dim FindTractMulti As MatchCollection = Regex.Matches(FilteredData, findTractionMulti)
				Dim FindTractloss As MatchCollection = Regex.Matches(FilteredData, findTractionloss)
				Dim FindTractbias As MatchCollection = Regex.Matches(FilteredData, findTractionbias)
				Dim FindNumGearsMatches As MatchCollection = Regex.Matches(FilteredData, findNumGears)
				Dim FindMaxSpeedMatches As MatchCollection = Regex.Matches(FilteredData, findMaxSpeed)
				Dim FindAcceleraMatches As MatchCollection = Regex.Matches(FilteredData, findAccelera)
				Dim FindDrivType As MatchCollection = Regex.Matches(FilteredData, findDrivAeType)
				Dim FindEngineTypeMatches As MatchCollection = Regex.Matches(FilteredData, findenginetype)

				For Each match As Match In FindTractMulti
					Etractmulti.Text = match.Groups(2).Value
				Next
				For Each match As Match In FindTractloss
					Etractloss.Text = match.Groups(2).Value
				Next
				For Each match As Match In FindTractbias
					Etractbias.Text = match.Groups(2).Value
				Next
				For Each match As Match In FindNumGearsMatches
					Enumgears.Text = match.Groups(2).Value
				Next
				For Each match As Match In FindMaxSpeedMatches
					Emaxspeed.Text = match.Groups(2).Value
				Next
				For Each match As Match In FindAcceleraMatches
					Eacceleration.Text = match.Groups(2).Value
				Next
				For Each match As Match In FindDrivType
					Etransmission.Text = match.Groups(2).Value
				Next
				For Each match As Match In FindEngineTypeMatches
					Engintype.Text = match.Groups(2).Value
				Next

				Dim findDeceleration As String = "(<deceleration>)(.*)(</deceleration>)"
				' This works the same way as the traction bias, with brakes as the enclosing
				' element.
				Dim findBrakeBias As String = "(<brakes>.*<bias>)(.*)(</bias>.*</brakes>)"
				Dim findBrakeABS As String = "(<abs>)(.*)(</abs>)"

				Dim findSuspforce As String = "(<forcelevel>)(.*)(</forcelevel>)"
				Dim findSuspdampe As String = "(<dampening>)(.*)(</dampening>)"
				Dim findSuspupper As String = "(<upperlimit>)(.*)(</upperlimit>)"
				Dim findSusplower As String = "(<lowerlimit>)(.*)(</lowerlimit>)"
				' This works the same way, with suspension as the enclosing element.
				Dim findSuspbias As String = "(<suspension>.*<bias>)(.*)(</bias>.*</suspension>)"
				Dim findSuspantidive As String = "(<antidive>)(.*)(</antidive>)"

				Dim FindBrakeDeceler As MatchCollection = Regex.Matches(FilteredData, findDeceleration)
				Dim FindBrakeBisea As MatchCollection = Regex.Matches(FilteredData, findBrakeBias)
				Dim FindBrakeAbsMatches As MatchCollection = Regex.Matches(FilteredData, findBrakeABS)

				Dim SuspforceMatches As MatchCollection = Regex.Matches(FilteredData, findSuspforce)
				Dim SuspdampeMatches As MatchCollection = Regex.Matches(FilteredData, findSuspdampe)
				Dim SuspupperMatches As MatchCollection = Regex.Matches(FilteredData, findSuspupper)
				Dim SusplowerMatches As MatchCollection = Regex.Matches(FilteredData, findSusplower)
				Dim SuspbiasMatches As MatchCollection = Regex.Matches(FilteredData, findSuspbias)
				Dim SuspantidiveMatches As MatchCollection = Regex.Matches(FilteredData, findSuspantidive)

				For Each match As Match In FindBrakeDeceler
					Edeceleration.Text = match.Groups(2).Value
				Next
				For Each match As Match In FindBrakeBisea
					Ebrakebias.Text = match.Groups(2).Value
				Next
				For Each match As Match In FindBrakeAbsMatches
					EbrakeABS.Text = match.Groups(2).Value
				Next

				For Each match As Match In SuspforceMatches
					Esuspforcelevl.Text = match.Groups(2).Value
				Next
				For Each match As Match In SuspdampeMatches
					Esuspdamp.Text = match.Groups(2).Value
				Next
				For Each match As Match In SuspupperMatches
					Esuspupper.Text = match.Groups(2).Value
				Next
				For Each match As Match In SusplowerMatches
					Esusplower.Text = match.Groups(2).Value
				Next
				For Each match As Match In SuspbiasMatches
					Esuspbias.Text = match.Groups(2).Value
				Next
				For Each match As Match In SuspantidiveMatches
					Esuspantidive.Text = match.Groups(2).Value
				Next

				'####################################################################################
				'Extra Handling

				Dim findleanfwdCOM As String = "(<leanfwdcom>)(.*)(</leanfwdcom>)"
				Dim findleanfwdForce As String = "(<leanfwdforce>)(.*)(</leanfwdforce>)"
				Dim findleanbackCOM As String = "(<leanbackcom>)(.*)(</leanbackcom>)"
				Dim findleanbackForce As String = "(<leanbackforce>)(.*)(</leanbackforce>)"
				Dim findleanmaxlean As String = "(<maxlean>)(.*)(</maxlean>)"
				Dim findleanfulllean As String = "(<fullanimlean>)(.*)(</fullanimlean>)"
				Dim finddeslean As String = "(<deslean>)(.*)(</deslean>)"
				Dim findintspeedsteer As String = "(<speedsteer>)(.*)(</speedsteer>)"
				Dim findintslipsteer As String = "(<slipsteer>)(.*)(</slipsteer>)"

				Dim findnoplayercomz As String = "(<noplayercomz>)(.*)(</noplayercomz>)"
				Dim findwheelieang As String = "(<wheelieang>)(.*)(</wheelieang>)"
				Dim findstoppieang As String = "(<stoppieang>)(.*)(</stoppieang>)"
				Dim findwheeliesteer As String = "(<wheeliesteer>)(.*)(</wheeliesteer>)"
				Dim findwheeliestabmult As String = "(<wheeliestabmult>)(.*)(</wheeliestabmult>)"
				Dim findstoppiestabmult As String = "(<stoppiestabmult>)(.*)(</stoppiestabmult>)"

				Dim LeanfwdcomMatches As MatchCollection = Regex.Matches(FilteredData, findleanfwdCOM)
				Dim LeanfwdforceMatches As MatchCollection = Regex.Matches(FilteredData, findleanfwdForce)
				Dim LeanbackcomMatches As MatchCollection = Regex.Matches(FilteredData, findleanbackCOM)
				Dim LeanbackforceMatches As MatchCollection = Regex.Matches(FilteredData, findleanbackForce)
				Dim LeanmaxlMatches As MatchCollection = Regex.Matches(FilteredData, findleanmaxlean)
				Dim LeanfullleanMatches As MatchCollection = Regex.Matches(FilteredData, findleanfulllean)
				Dim DesleanMatches As MatchCollection = Regex.Matches(FilteredData, finddeslean)
				Dim IntspeedsteerMatches As MatchCollection = Regex.Matches(FilteredData, findintspeedsteer)
				Dim IntslipsteerMatches As MatchCollection = Regex.Matches(FilteredData, findintslipsteer)

				Dim NoplayercomzMatches As MatchCollection = Regex.Matches(FilteredData, findnoplayercomz)
				Dim WheelieangMatches As MatchCollection = Regex.Matches(FilteredData, findwheelieang)
				Dim StoppieangMatches As MatchCollection = Regex.Matches(FilteredData, findstoppieang)
				Dim WheeliesteerMatches As MatchCollection = Regex.Matches(FilteredData, findwheeliesteer)
				Dim WheeliestabmultMatches As MatchCollection = Regex.Matches(FilteredData, findwheeliestabmult)
				Dim StoppiestabmultMatches As MatchCollection = Regex.Matches(FilteredData, findstoppiestabmult)


				For Each match As Match In LeanfwdcomMatches
					Eleanfwdcom.Text = match.Groups(2).Value
				Next
				For Each match As Match In LeanfwdforceMatches
					Eleanfwdforce.Text = match.Groups(2).Value
				Next
				For Each match As Match In LeanbackcomMatches
					Eleanbackcom.Text = match.Groups(2).Value
				Next
				For Each match As Match In LeanbackforceMatches
					Eleanbackforce.Text = match.Groups(2).Value
				Next
				For Each match As Match In LeanmaxlMatches
					Emaxlean.Text = match.Groups(2).Value
				Next
				For Each match As Match In LeanfullleanMatches
					Efullanimlean.Text = match.Groups(2).Value
				Next
				For Each match As Match In DesleanMatches
					Edeslean.Text = match.Groups(2).Value
				Next
				For Each match As Match In IntspeedsteerMatches
					Espeedsteer.Text = match.Groups(2).Value
				Next
				For Each match As Match In IntslipsteerMatches
					Eslipsteer.Text = match.Groups(2).Value
				Next

				For Each match As Match In NoplayercomzMatches
					Enoplayercomz.Text = match.Groups(2).Value
				Next
				For Each match As Match In WheelieangMatches
					Ewheelieang.Text = match.Groups(2).Value
				Next
				For Each match As Match In StoppieangMatches
					Estoppieang.Text = match.Groups(2).Value
				Next
				For Each match As Match In WheeliesteerMatches
					Ewheeliesteer.Text = match.Groups(2).Value
				Next
				For Each match As Match In WheeliestabmultMatches
					Ewheeliestabmult.Text = match.Groups(2).Value
				Next
				For Each match As Match In StoppiestabmultMatches
					Estoppiestabmult.Text = match.Groups(2).Value
				Next

				'Specials
				Dim SpecialToFind As String
				Dim EmergencyLight As String = ""
				Dim Specials As String = ""
				' The whole specials element is kept as one string, and the light type is found
				' below by searching it for a substring.
				SpecialToFind = "(<specials>)(.*)(</specials>)"
				Dim FindSpecials As MatchCollection = Regex.Matches(FilteredData, SpecialToFind)
				For Each match As Match In FindSpecials
					Specials = match.Groups(2).Value
				Next
				Dim mycoloursSpecial As String
				' Colour is used by the single-light and taxi cases, while colourone and colourtwo
				' are used by the twin-light case.
				mycoloursSpecial = "(<colour>)(.*)(</colour>)"
				Dim mycoloursSpecial1 As String
				mycoloursSpecial1 = "(<colourone>)(.*)(</colourone>)"
				Dim mycoloursSpecial2 As String
				mycoloursSpecial2 = "(<colourtwo>)(.*)(</colourtwo>)"

				Dim FindSpecCol As MatchCollection = Regex.Matches(FilteredData, mycoloursSpecial)
				Dim FindSpecCol1 As MatchCollection = Regex.Matches(FilteredData, mycoloursSpecial1)
				Dim FindSpecCol2 As MatchCollection = Regex.Matches(FilteredData, mycoloursSpecial2)

				Dim myPosAlt As String
				' With whitespace stripped, x, y and z must follow each other directly inside
				' position. Groups 3, 6 and 9 hold their values.
				myPosAlt = "(<position>)(<x>)(.*)(</x>)(<y>)(.*)(</y>)(<z>)(.*)(</z>)(</position>)"
				Dim FindSpecAlternat As MatchCollection = Regex.Matches(FilteredData, myPosAlt)
				Dim myPosLeft As String
				myPosLeft = "(<posleft>)(<x>)(.*)(</x>)(<y>)(.*)(</y>)(<z>)(.*)(</z>)(</posleft>)"
				Dim FindSpecLeft As MatchCollection = Regex.Matches(FilteredData, myPosLeft)
				Dim myPosRight As String
				myPosRight = "(<posright>)(<x>)(.*)(</x>)(<y>)(.*)(</y>)(<z>)(.*)(</z>)(</posright>)"
				Dim FindSpecRight As MatchCollection = Regex.Matches(FilteredData, myPosRight)

				Dim myPosAla As String
				' Alwayson is read whatever the light type is.
				myPosAla = "(<alwayson>)(.*)(</alwayson>)"
				Dim FindSpecAlwaleft As MatchCollection = Regex.Matches(FilteredData, myPosAla)
				For Each match As Match In FindSpecAlwaleft
					EspecialAlwaysOn.Text = match.Groups(2).Value
				Next

				' The order of these tests matters: "emlights" is a substring of "emlightsingle",
				' so the single-light test has to come first. Exactly one of the four light
				' checkboxes is set here, and when no known type is found, cb_emergnclite1 is
				' checked.
				If Specials.Contains("emlightsingle") Then
					cb_emergnclite4.Checked = True
					For Each match As Match In FindSpecCol
						EspecialColour1.Text = match.Groups(2).Value
					Next
					For Each match As Match In FindSpecAlternat
						EspecialPx.Text = match.Groups(3).Value
						EspecialPy.Text = match.Groups(6).Value
						EspecialPz.Text = match.Groups(9).Value
					Next
				ElseIf Specials.Contains("emlights") Then
					cb_emergnclite3.Checked = True
					For Each match As Match In FindSpecCol1
						EspecialColour1.Text = match.Groups(2).Value
					Next
					For Each match As Match In FindSpecCol2
						EspecialColour2.Text = match.Groups(2).Value
					Next
					For Each match As Match In FindSpecLeft
						EspecialPLx.Text = match.Groups(3).Value
						EspecialPLy.Text = match.Groups(6).Value
						EspecialPLz.Text = match.Groups(9).Value
					Next
					For Each match As Match In FindSpecRight
						EspecialPRx.Text = match.Groups(3).Value
						EspecialPRy.Text = match.Groups(6).Value
						EspecialPRz.Text = match.Groups(9).Value
					Next
				ElseIf Specials.Contains("taxilight") Then
					cb_emergnclite2.Checked = True
					For Each match As Match In FindSpecCol
						EspecialColour1.Text = match.Groups(2).Value
					Next
					For Each match As Match In FindSpecAlternat
						EspecialPx.Text = match.Groups(3).Value
						EspecialPy.Text = match.Groups(6).Value
						EspecialPz.Text = match.Groups(9).Value
					Next
				Else
					cb_emergnclite1.Checked = True
				End If
				FILE_NAME__OPENED.Close()

				' This is called only after every control has been filled, so it works on the
				' imported values.
				XMLPrintOutFunction()
			End If
			End Using
		End If


	End Sub

End Class
#End Region
