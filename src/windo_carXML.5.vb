' Handles the Open XML menu command. After the user picks a file and confirms the overwrite, it
' reads the whole file as text and copies values from the vehicle's XML elements into the form's
' text boxes, combo boxes and check boxes. It does not use an XML parser. It flattens the text and
' pulls each element's inner text with a regex whose greedy (.*) group sits between the opening
' and closing tags. A file whose basic type is anything other than car is rejected before any
' field changes. Optional elements are detected by an empty gap between their neighbouring tags.
' The update button's Click event fires last.
Option Explicit On
Imports System.Text.RegularExpressions
Imports System.IO


Partial Public Class windo_carXML
    Inherits System.Windows.Forms.Form

    '**Load and Read XML

    Public Sub OpenXMLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenXMLToolStripMenuItem.Click

        'set open file dialog parameters
        OpenFileDialogCar.Filter = "MVL XML File (*.xml)|*.xml|All Files (*.*)|*.*"
        ' FilterIndex counts from 1, so 1 preselects the first filter pair, the XML files, rather
        ' than All Files.
        OpenFileDialogCar.FilterIndex = 1
        ' Clearing FileName stops the name from an earlier open being offered again as the
        ' default.
        OpenFileDialogCar.FileName = ""
        ' Restores the process's current directory after the dialog closes, so browsing here does
        ' not change it for later relative paths.
        OpenFileDialogCar.RestoreDirectory = True

        'Show OpenFileDialog and check user says to open file
        If OpenFileDialogCar.ShowDialog = Windows.Forms.DialogResult.OK Then

            'Ask user if they really want to import and overwrite data if yes
            Dim resullt As DialogResult = MessageBox.Show("Importing this file will overwrite any entered Data, Do you want to proceed?", "Import XML File?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            ' Answering No leaves every field as it is. Only Yes goes on to read the file, so the
            ' empty If branch is the cancel path.
            If resullt = DialogResult.No Then
            Else
                ' The dialog's stream is wrapped in a StreamReader inside Using. The file is
                ' therefore disposed at End Using even when a regex or a form assignment throws
                ' partway through loading.
                Using XMLReader = New StreamReader(OpenFileDialogCar.OpenFile)
                'carry on loading if they said yes to overwrite

                If XMLReader IsNot Nothing Then
                    ' The whole file becomes one string. Every later step searches this text,
                    ' never the stream.
                    Dim output As String = XMLReader.ReadToEnd()    'Read whole docuemnt into string

                    'Get The Vehicle Type, if Vehicle Type isn't the same as interface, then throw Msgbox and exit loading
                    Dim XMLTypCar As String = output.Replace(vbTab, "").Replace(vbCrLf, "").Replace(" ", "").ToLower
                    ' Keeps spaces and letter case. The vehicle name is the only value read from
                    ' this copy, so a name such as Big Van stays Big Van instead of becoming
                    ' bigvan.
                    Dim XMLOrig As String = output.Replace(vbTab, "").Replace(vbCrLf, "")
                    ' Group 4 is the text between <type> and </type>. Groups 2 and 6 absorb
                    ' whatever else sits inside <basic>.
                    Dim regExXMLTyp As String = "(<basic>)(.*)(<type>)(.*)(</type>)(.*)(</basic>)"
                    Dim mc As MatchCollection = Regex.Matches(XMLTypCar, regExXMLTyp)

                    ' When the file has no <basic>...<type> match at all, the loop body never runs
                    ' and loading continues. Only a match whose type is something other than car
                    ' stops the load.
                    For Each Match As Match In mc
                        ' Comparing with lowercase car accepts any casing in the file, such as CAR
                        ' or Car, because XMLTypCar was lowercased.
                        If Match.Groups(4).Value = "car" Then
                            'do nothing, exit this for and carry on reading xml-file
                        Else
                            Beep()
                            MsgBox("Not a ""CAR"" Type XML")
                            XMLReader.Close()
                            ' Leaves before any form field is written, so a rejected file changes
                            ' nothing on the form.
                            Exit Sub
                        End If
                    Next

                    '***Begin reading XML data into interface***
                    'get vehicle type
                    Dim twtyp As String = "(<type>)(.*)(</type>)"
                    'get vehicle name
                    Dim tqnam As String = "(<name>)(.*)(</name>)"
                    'get vehicle anim
                    Dim tqans As String = "(<anims>)(.*)(</anims>)"
                    'get vehicle comprules
                    Dim tqcmp As String = "(<comprules>)(.*)(</comprules>)"
                    ' Captures what lies between </comprules> and <extraflags>. The capture is
                    ' empty when no <maxpassengers> element sits between them, and the reset loop
                    ' further down relies on that.
                    Dim tqcmpb As String = "(</comprules>)(.*)(<extraflags>)"

                    'get vehicle maxpassengers
                    Dim tqmax As String = "(<maxpassengers>)(.*)(</maxpassengers>)"
                    'get vehicle extraflag
                    Dim tqext As String = "(<extraflags>)(.*)(</extraflags>)"
                    'get vehicle wheelmodel and wheelscale and wheelcorrection
                    Dim tqwhlmdl As String = "(<wheelmodel>)(.*)(</wheelmodel>)"
                    Dim tqwhl4mdl As String = "(<wheelscale>)(.*)(</wheelscale>)"
                    ' Same gap test for the wheel correction. The text between </wheelscale> and
                    ' <immunity> is empty when no <wheelcorrection> element is present.
                    Dim tqwhl4mdlb As String = "(</wheelscale>)(.*)(<immunity>)"
                    Dim tqwhlcorrec As String = "(<wheelcorrection>)(.*)(</wheelcorrection>)"
                    'get vehicle wheelimmunity
                    Dim tqimmun As String = "(<immunity>)(.*)(</immunity>)"


                    Dim mctyp As MatchCollection = Regex.Matches(XMLTypCar, twtyp) ' Type
                    Dim mcnam As MatchCollection = Regex.Matches(XMLOrig, tqnam) 'Name
                    Dim mcans As MatchCollection = Regex.Matches(XMLTypCar, tqans) ' Anims
                    Dim mccmp As MatchCollection = Regex.Matches(XMLTypCar, tqcmp) ' comprules
                    Dim mccmpb As MatchCollection = Regex.Matches(XMLTypCar, tqcmpb) ' comprules-extraflags
                    Dim mcmax As MatchCollection = Regex.Matches(XMLTypCar, tqmax) 'maxpassegners
                    Dim mcext As MatchCollection = Regex.Matches(XMLTypCar, tqext) 'extraflag
                    Dim mcwhlmdl As MatchCollection = Regex.Matches(XMLTypCar, tqwhlmdl) 'wheelmodel
                    Dim mcwhl4 As MatchCollection = Regex.Matches(XMLTypCar, tqwhl4mdl) 'wheelscale
                    Dim mcwhl4b As MatchCollection = Regex.Matches(XMLTypCar, tqwhl4mdlb) ' wheelscale-correction
                    Dim mcwhlcorrec As MatchCollection = Regex.Matches(XMLTypCar, tqwhlcorrec) 'wheelcorrection
                    Dim mcimmun As MatchCollection = Regex.Matches(XMLTypCar, tqimmun) 'immunity

                    ' Each of these greedy patterns finds at most one match in the single-line
                    ' text. The match runs from the first opening tag to the last closing tag,
                    ' leaving no complete pair after it. When an element is missing the loop body
                    ' never runs, so the field keeps whatever it held before.
                    For Each Match As Match In mcnam
                        ' HtmlDecode turns entity references such as &amp; or &lt; back into their
                        ' characters. A name written with escaped symbols therefore appears with
                        ' the real characters.
                        Evehiclename.Text = System.Net.WebUtility.HtmlDecode(Match.Groups(2).Value) 'vehicle name to interface
                    Next

                    'Check Anim against animcombobox and set respective selected index
                    For Each Match As Match In mcans
                        ' The array position is the combo index: null is 0, van 1, coach 2. A file
                        ' value of coach selects index 2.
                        Dim anims() As String = {"null", "van", "coach"}    'array for animation of vehicle
                        Dim anim As Integer = 0
                        For x As Integer = 0 To 2
                            If Match.Groups(2).Value = anims(x) Then
                                combo_anims.SelectedIndex = x
                                anim = 1
                            End If
                        Next
                        ' Reached only when none of the three names matched. An unlisted value
                        ' such as bus still selects index 0 instead of leaving the previous
                        ' selection.
                        If anim = 0 Then
                            combo_anims.SelectedIndex = 0
                        End If
                    Next

                    For Each Match As Match In mccmp
                        Ecomprule.Text = Match.Groups(2).Value
                    Next

                    '***This part should be here because it will replace above, after the "overwrite" messagebox
                    'reset comprules-extraflag to default (nothing) before reading xml file
                    For Each Match As Match In mccmpb
                        ' An empty gap, as in </comprules><extraflags>, means the file has no
                        ' <maxpassengers>. The match loop below then never runs, so without this
                        ' reset the check box and text from earlier entry would remain. Assigning
                        ' Nothing to the Boolean Checked property gives False.
                        If Match.Groups(2).Value = "" Then
                            CBmaxpassen.Checked = Nothing
                            Emaxpassen.Text = ""
                        End If
                    Next

                    ' An element that is present but empty, <maxpassengers></maxpassengers>,
                    ' unchecks the box, and any content checks it. In both cases the text box
                    ' receives the captured content, so an empty element also clears it.
                    For Each Match As Match In mcmax
                        If Match.Groups(2).Value = "" Then
                            CBmaxpassen.Checked = Nothing
                        Else
                            CBmaxpassen.Checked = True
                        End If
                        Emaxpassen.Text = Match.Groups(2).Value
                    Next

                    For Each Match As Match In mcext
                        Eextraflag.Text = Match.Groups(2).Value
                    Next

                    For Each Match As Match In mcwhlmdl
                        Ewheelmodel.Text = Match.Groups(2).Value
                    Next

                    For Each Match As Match In mcwhl4
                        Ewheelscale.Text = Match.Groups(2).Value
                    Next

                    '***Part should be here because it will replace above, after the "overwrite" messagebox
                    'reset whlsclcorrec to default (nothing)
                    For Each Match As Match In mcwhl4b
                        ' Mirrors the passenger reset. </wheelscale><immunity> with nothing
                        ' between them means no <wheelcorrection> element, so the box is unchecked
                        ' and the field emptied.
                        If Match.Groups(2).Value = "" Then
                            CBwhlsclcorrec.Checked = Nothing
                            Ewhlsclcorrec.Text = ""
                        End If
                    Next

                    'reset whlsclcorrec to default (nothing)
                    For Each Match As Match In mcwhlcorrec
                        ' A correction element checks the box only when it has content. The text
                        ' box always takes the captured value, empty or not.
                        If Match.Groups(2).Value = "" Then
                            CBwhlsclcorrec.Checked = Nothing
                        Else
                            CBwhlsclcorrec.Checked = True
                        End If
                        Ewhlsclcorrec.Text = Match.Groups(2).Value
                    Next

                    For Each Match As Match In mcimmun
                        Eimmunity.Text = Match.Groups(2).Value
                    Next

                    'Initialise the Regex to get AIdata 
                    Dim tqaicla As String = "(<class>)(.*)(</class>)"   'AI class
                    Dim tqaifre As String = "(<freq>)(.*)(</freq>)" 'AI frequency
                    Dim tqailev As String = "(<level>)(.*)(</level>)" 'AI level
                    ' Captures what follows </level> up to </aidata>, not the level itself. The
                    ' capture is empty when no <gang> element is present.
                    Dim tqail4 As String = "(</level>)(.*)(</aidata>)"  'AI level
                    Dim tqagang As String = "(<gang>)(.*)(</gang>)" 'AI gang


                    Dim mcaicla As MatchCollection = Regex.Matches(XMLTypCar, tqaicla)
                    Dim mcaifre As MatchCollection = Regex.Matches(XMLTypCar, tqaifre)
                    Dim mcailev As MatchCollection = Regex.Matches(XMLTypCar, tqailev)
                    Dim mcail4 As MatchCollection = Regex.Matches(XMLTypCar, tqail4)
                    Dim mcagang As MatchCollection = Regex.Matches(XMLTypCar, tqagang)

                    For Each Match As Match In mcaicla
                        ' The combo index follows this array: ignore 0, normal 1, poorfamily 2,
                        ' richfamily 3, executive 4, worker 5, big 6, taxi 7. A class of worker
                        ' selects 5, and an unlisted class falls back to 0 as anims does.
                        Dim aiclass() As String = {"ignore", "normal", "poorfamily", "richfamily", "executive", "worker", "big", "taxi"}
                        Dim aiclassType As Integer = 0
                        For x As Integer = 0 To 7
                            If Match.Groups(2).Value = aiclass(x) Then
                                combo_classtype.SelectedIndex = x
                                aiclassType = 1
                            End If
                        Next
                        If aiclassType = 0 Then
                            combo_classtype.SelectedIndex = 0
                        End If

                    Next

                    For Each Match As Match In mcaifre
                        Eaifrequ.Text = Match.Groups(2).Value
                    Next

                    For Each Match As Match In mcailev
                        Eailevel.Text = Match.Groups(2).Value
                    Next

                    For Each Match As Match In mcail4
                        If Match.Groups(2).Value = "" Then
                            CBgangid.Checked = Nothing
                            ' SelectedIndex -1 leaves the gang combo with no selection at all,
                            ' rather than selecting its first item.
                            combo_gangid.SelectedIndex = -1
                        End If
                    Next

                    For Each Match As Match In mcagang
                        If Match.Groups(2).Value = "" Then
                            CBgangid.Checked = Nothing
                            combo_gangid.SelectedIndex = -1
                        Else
                            CBgangid.Checked = True
                            ' The captured text is converted implicitly to an Integer for
                            ' SelectedIndex, so 3 selects the fourth item. The content must be a
                            ' whole number within the combo's item range. Otherwise the conversion
                            ' or the index assignment throws and loading stops here.
                            combo_gangid.SelectedIndex = Match.Groups(2).Value
                        End If
                    Next


                    '*************************************************HERE#########
                    'Regex pattern for CarColours
                    'colors section

                    Dim scarcol As String = ""
                    ' Takes the whole inner text of <colors>. Its child entries are split out
                    ' below, because a greedy (.*) over single-line text would join several
                    ' entries into one capture.
                    Dim tcarcol As String = "(<colors>)(.*)(</colors>)"
                    Dim mccarcol As MatchCollection = Regex.Matches(XMLTypCar, tcarcol)


                    For Each Match As Match In mccarcol
                        scarcol = Match.Groups(2).Value
                    Next

                    ' Inserting CR-LF between adjacent tags puts each child element on its own
                    ' line. '.' does not match the line feed, so (.*) in the colour patterns stays
                    ' within one line and each entry becomes a separate match. For example,
                    ' <carcol>3</carcol><carcol>7</carcol> yields the matches 3 and 7, instead of
                    ' one capture of 3</carcol><carcol>7.
                    Dim carcolList As String = scarcol.Replace("><", ">" & vbCrLf & "<")


                    '################################################################
                    'Initialise the Regex to get CarColours and CarcolourTypes
                    'Initialise some arrays
                    Dim Carcoltyp(16) As Object
                    ' Both arrays have 17 slots, 0 to 16. Slot 0 stays unused because countColors
                    ' is incremented before each store, so the first colour lands in slot 1.
                    Dim Carcol(16) As Object

                    ' Shared by all four colour kinds. It is the running total and the last slot
                    ' filled, capped at 16.
                    Dim countColors As Integer = 0
                    ' Buffers up to 16 raw carcol values at indexes 0 to 15. A seventeenth
                    ' <carcol> entry would index past the end and throw.
                    Dim mcList(15) As Object
                    Dim mcIndex As Integer = 0

                    ' Because the closing > must follow carcol directly, this pattern does not
                    ' match <carcol4> lines, which are read by their own pattern.
                    Dim tcol1 As String = "(<carcol>)(.*)(</carcol>)" ' normal color selection
                    Dim mccol1 As MatchCollection = Regex.Matches(carcolList, tcol1)

                    'Get OneColor1
                    For Each Match As Match In mccol1
                        mcList(mcIndex) = Match.Groups(2).Value
                        mcIndex += 1
                    Next

                    mcIndex = 0
                    'get new index to set ColorType
                    For mcIndex = 0 To 15
                        ' Slots never filled stay Nothing, which Visual Basic compares equal to an
                        ' empty string. They are skipped together with empty <carcol></carcol>
                        ' entries. The countColors < 16 test stops packing once all 16 form rows
                        ' are taken.
                        If mcList(mcIndex) <> "" AndAlso countColors < 16 Then
                            countColors = countColors + 1
                            Carcol(countColors) = mcList(mcIndex)
                            ' The label records which element the value came from. It is later
                            ' written into that row's type combo text.
                            Carcoltyp(countColors) = "Carcol"
                        End If
                    Next


                    '########### do same for color4
                    Dim mccol4v(15) As Object
                    mcIndex = 0
                    Dim mccol4l As MatchCollection

                    Dim tcol4 As String = "(<carcol4>)(.*)(</carcol4>)"
                    mccol4l = Regex.Matches(carcolList, tcol4)

                    'Get OneColor1
                    For Each Match As Match In mccol4l
                        mccol4v(mcIndex) = Match.Groups(2).Value
                        mcIndex += 1
                    Next

                    mcIndex = 0
                    'get new index to set ColorType
                    For mcIndex = 0 To 15
                        ' Carcol4 values continue from the current countColors, so they follow all
                        ' carcol entries in the packed order.
                        If mccol4v(mcIndex) <> "" AndAlso countColors < 16 Then
                            countColors = countColors + 1
                            Carcol(countColors) = mccol4v(mcIndex)
                            Carcoltyp(countColors) = "Carcol4"
                        End If
                    Next


                    '####################### do same for RGB
                    Dim mcrgbv(15) As Object
                    mcIndex = 0
                    Dim mcrgbl As MatchCollection

                    Dim trgb As String = "(<rgbcol>)(.*)(</rgbcol>)"
                    mcrgbl = Regex.Matches(carcolList, trgb)

                    'Get OneColor1
                    For Each Match As Match In mcrgbl
                        mcrgbv(mcIndex) = Match.Groups(2).Value
                        mcIndex += 1
                    Next

                    mcIndex = 0
                    'get new index to set ColorType
                    For mcIndex = 0 To 15
                        ' RGB values are packed third. Two carcol, one carcol4 and three rgbcol
                        ' entries fill slots 1-2 as Carcol, 3 as Carcol4 and 4-6 as RGBcol,
                        ' leaving countColors at 6.
                        If mcrgbv(mcIndex) <> "" AndAlso countColors < 16 Then
                            countColors = countColors + 1
                            Carcol(countColors) = mcrgbv(mcIndex)
                            Carcoltyp(countColors) = "RGBcol"
                        End If
                    Next

                    '################################# do the same for rgb4
                    Dim mccol4rgbv(15) As Object
                    mcIndex = 0
                    Dim mccol4rgbl As MatchCollection

                    Dim tcol4rgb As String = "(<rgbcol4>)(.*)(</rgbcol4>)"
                    mccol4rgbl = Regex.Matches(carcolList, tcol4rgb)

                    'Get OneColor1
                    For Each Match As Match In mccol4rgbl
                        mccol4rgbv(mcIndex) = Match.Groups(2).Value
                        mcIndex += 1
                    Next

                    mcIndex = 0
                    'get new index to set ColorType
                    For mcIndex = 0 To 15
                        ' rgbcol4 values are packed last. When a file holds more than 16 colours
                        ' in total, they are the first to be dropped by the cap.
                        If mccol4rgbv(mcIndex) <> "" AndAlso countColors < 16 Then
                            countColors = countColors + 1
                            Carcol(countColors) = mccol4rgbv(mcIndex)
                            Carcoltyp(countColors) = "RGBcol4"
                        End If
                    Next

                    ' The three arrays line up by position: index 0 is the first colour row, with
                    ' its text box, type combo and check box.
                    Dim CarColorBoxes() As TextBox = {Ecarcol1, Ecarcol2, Ecarcol3, Ecarcol4, Ecarcol5, Ecarcol6, _
                        Ecarcol7, Ecarcol8, Ecarcol9, Ecarcol10, Ecarcol11, Ecarcol12, Ecarcol13, Ecarcol14, Ecarcol15, _
                        Ecarcol16}
                    Dim CarColorTypeBoxes() As ComboBox = {combo_coltyp1, combo_coltyp2, combo_coltyp3, combo_coltyp4, _
                        combo_coltyp5, combo_coltyp6, combo_coltyp7, combo_coltyp8, combo_coltyp9, combo_coltyp10, _
                        combo_coltyp11, combo_coltyp12, combo_coltyp13, combo_coltyp14, combo_coltyp15, combo_coltyp16}
                    Dim CarColorCheckboxes() As CheckBox = {cb_carcol1, cb_carcol2, cb_carcol3, cb_carcol4, cb_carcol5, _
                        cb_carcol6, cb_carcol7, cb_carcol8, cb_carcol9, cb_carcol10, cb_carcol11, cb_carcol12, _
                        cb_carcol13, cb_carcol14, cb_carcol15, cb_carcol16}

                    For x As Integer = 0 To 15
                        ' Row x+1 takes packed slot x+1. Slots past countColors hold Nothing, so
                        ' rows beyond the loaded colours get no value or type from this file.
                        CarColorBoxes(x).Text = Carcol(x + 1)
                        CarColorTypeBoxes(x).Text = Carcoltyp(x + 1)
                        CarColorCheckboxes(x).Checked = Nothing
                        ' Every row is first unchecked, then checked only if it is within the
                        ' count. With countColors at 6, rows 1 to 6 end up checked and rows 7 to
                        ' 16 unchecked.
                        If countColors >= x + 1 Then
                            CarColorCheckboxes(x).Checked = True
                        End If
                    Next


                    ' Sound elements follow the single-match rule of the basic fields. Each
                    ' missing element leaves its field unchanged.
                    Dim t151 As String = "(<enginefarsample>)(.*)(</enginefarsample>)"
                    Dim t152 As String = "(<enginenearsample>)(.*)(</enginenearsample>)"
                    Dim t153 As String = "(<hornsample>)(.*)(</hornsample>)"
                    Dim t154 As String = "(<hornfreq>)(.*)(</hornfreq>)"
                    Dim t155 As String = "(<sirensample>)(.*)(</sirensample>)"
                    Dim t156 As String = "(<sirenfreq>)(.*)(</sirenfreq>)"
                    Dim t157 As String = "(<doorsounds>)(.*)(</doorsounds>)"

                    Dim mc151 As MatchCollection = Regex.Matches(XMLTypCar, t151)
                    Dim mc152 As MatchCollection = Regex.Matches(XMLTypCar, t152)
                    Dim mc153 As MatchCollection = Regex.Matches(XMLTypCar, t153)
                    Dim mc154 As MatchCollection = Regex.Matches(XMLTypCar, t154)
                    Dim mc155 As MatchCollection = Regex.Matches(XMLTypCar, t155)
                    Dim mc156 As MatchCollection = Regex.Matches(XMLTypCar, t156)
                    Dim mc157 As MatchCollection = Regex.Matches(XMLTypCar, t157)

                    For Each Match As Match In mc151
                        Enginfar.Text = Match.Groups(2).Value
                    Next
                    For Each Match As Match In mc152
                        Enginnear.Text = Match.Groups(2).Value
                    Next
                    For Each Match As Match In mc153
                        Ehornsample.Text = Match.Groups(2).Value
                    Next
                    For Each Match As Match In mc154
                        Ehornfreq.Text = Match.Groups(2).Value
                    Next
                    For Each Match As Match In mc155
                        Esirensample.Text = Match.Groups(2).Value
                    Next
                    For Each Match As Match In mc156
                        Esirenfreq.Text = Match.Groups(2).Value
                    Next
                    For Each Match As Match In mc157
                        Edoorsound.Text = Match.Groups(2).Value
                    Next


                    '                    <mass></mass>
                    '                    <percentsubmerged></percentsubmerged>
                    '                    <steeringlock></steeringlock>
                    '                    <seatoffset></seatoffset>
                    '                    <damagemultiplier></damagemultiplier>
                    '                    <value></value>
                    '                    <flags></flags>
                    '                    <front></front>
                    '                    <rear></rear>
                    'Regex pattern for basic2
                    'Initialise the Regex to get basic2
                    Dim t165basic2 As String = "(<mass>)(.*)(</mass>)"
                    Dim t166basic2 As String = "(<percentsubmerged>)(.*)(</percentsubmerged>)"
                    Dim t167basic2 As String = "(<steeringlock>)(.*)(</steeringlock>)"
                    Dim t168basic2 As String = "(<seatoffset>)(.*)(</seatoffset>)"
                    Dim t169basic2 As String = "(<damagemultiplier>)(.*)(</damagemultiplier>)"
                    ' These tags are matched anywhere in the document, with no parent tag. If the
                    ' same tag name appeared elsewhere, the capture would run from its first
                    ' opening to its last closing tag. Only bias and x, y, z get parent-bounded
                    ' patterns below.
                    Dim t1610basic2 As String = "(<value>)(.*)(</value>)"
                    Dim t1611basic2 As String = "(<flags>)(.*)(</flags>)"
                    Dim t1612basic2 As String = "(<front>)(.*)(</front>)"
                    Dim t1613basic2 As String = "(<rear>)(.*)(</rear>)"


                    Dim mc165basic2 As MatchCollection = Regex.Matches(XMLTypCar, t165basic2)
                    Dim mc166basic2 As MatchCollection = Regex.Matches(XMLTypCar, t166basic2)
                    Dim mc167basic2 As MatchCollection = Regex.Matches(XMLTypCar, t167basic2)
                    Dim mc168basic2 As MatchCollection = Regex.Matches(XMLTypCar, t168basic2)
                    Dim mc169basic2 As MatchCollection = Regex.Matches(XMLTypCar, t169basic2)
                    Dim mc1610basic2 As MatchCollection = Regex.Matches(XMLTypCar, t1610basic2)
                    Dim mc1611basic2 As MatchCollection = Regex.Matches(XMLTypCar, t1611basic2)
                    Dim mc1612basic2 As MatchCollection = Regex.Matches(XMLTypCar, t1612basic2)
                    Dim mc1613basic2 As MatchCollection = Regex.Matches(XMLTypCar, t1613basic2)


                    For Each Match As Match In mc165basic2
                        Emass.Text = Match.Groups(2).Value
                    Next
                    For Each Match As Match In mc166basic2
                        Esubmerg.Text = Match.Groups(2).Value
                    Next
                    For Each Match As Match In mc167basic2
                        Esteerlock.Text = Match.Groups(2).Value
                    Next
                    For Each Match As Match In mc168basic2
                        Eseatoffset.Text = Match.Groups(2).Value
                    Next
                    For Each Match As Match In mc169basic2
                        Edamagemul.Text = Match.Groups(2).Value
                    Next
                    For Each Match As Match In mc1610basic2
                        Ecostvalue.Text = Match.Groups(2).Value
                    Next
                    For Each Match As Match In mc1611basic2
                        Ehandlingflag.Text = Match.Groups(2).Value
                    Next
                    For Each Match As Match In mc1612basic2
                        Efrontlight.Text = Match.Groups(2).Value
                    Next
                    For Each Match As Match In mc1613basic2
                        Erearlight.Text = Match.Groups(2).Value
                    Next

                    '#####################################

                    '                <dimensions>
                    '                    <x></x>
                    '                   <y></y>
                    '                    <z></z>
                    '                </dimensions>
                    'Regex pattern for dimn-x
                    'Initialise the Regex to get dimen-x
                    Dim t163dimen As String = "(<dimensions>.*<x>)(.*)(</x>.*<y>)(.*)(</y>.*<z>)(.*)(</z>.*</dimensions>)"
                    ' Groups 2, 4 and 6 hold x, y and z, and the odd groups hold the tags and
                    ' whatever lies between them. Bounding by <dimensions> is needed because <x>,
                    ' <y> and <z> also occur under <centreofmass>. A bare (<x>)(.*)(</x>) would
                    ' span from the first <x> to the last </x>.
                    Dim mc163dimen As MatchCollection = Regex.Matches(XMLTypCar, t163dimen)
                    For Each Match As Match In mc163dimen
                        EdimenX.Text = Match.Groups(2).Value
                        EdimenY.Text = Match.Groups(4).Value
                        EdimenZ.Text = Match.Groups(6).Value
                    Next

                    '####################################################################
                    '                <centreofmass>
                    '                    <x></x>
                    '                   <y></y>
                    '                    <z></z>
                    '                </centreofmass>
                    'Regex pattern for com-x y z
                    'Initialise the Regex to get com-x y z
                    Dim eccom3 As String = "(<centreofmass>.*<x>)(.*)(</x>.*<y>)(.*)(</y>.*<z>)(.*)(</z>.*</centreofmass>)"
                    ' Same group layout as dimensions, bounded by the centreofmass tags so its
                    ' coordinates stay separate.
                    Dim m173com3 As MatchCollection = Regex.Matches(XMLTypCar, eccom3)
                    For Each Match As Match In m173com3
                        EcomassX.Text = Match.Groups(2).Value
                        EcomassY.Text = Match.Groups(4).Value
                        EcomassZ.Text = Match.Groups(6).Value
                    Next

                    '####################################################################
                    '##################################################################
                    '\                <traction>
                    '                    <multiplier></multiplier>
                    '                   <loss></loss>
                    '                   <bias></bias>
                    '                </traction>
                    '	                <numofgears></numofgears>
                    '	                <maxspeed></maxspeed>
                    '	                <acceleration></acceleration>
                    '	                <drivetype></drivetype>
                    '	                <enginetype></enginetype>
                    Dim tracmult As String = "(<multiplier>)(.*)(</multiplier>)"
                    Dim tracloss As String = "(<loss>)(.*)(</loss>)"
                    ' Bias appears inside traction, brakes and suspension. Each bias pattern is
                    ' therefore bounded by its parent's tags, which keeps the three values apart.
                    Dim traction As String = "(<traction>.*<bias>)(.*)(</bias>.*</traction>)"
                    Dim etransmi As String = "(<numofgears>)(.*)(</numofgears>)"
                    Dim emaxspd As String = "(<maxspeed>)(.*)(</maxspeed>)"
                    Dim eaccele As String = "(<acceleration>)(.*)(</acceleration>)"
                    Dim edrivet As String = "(<drivetype>)(.*)(</drivetype>)"
                    Dim eenginet As String = "(<enginetype>)(.*)(</enginetype>)"

                    Dim mctracmult As MatchCollection = Regex.Matches(XMLTypCar, tracmult)
                    Dim mctracloss As MatchCollection = Regex.Matches(XMLTypCar, tracloss)
                    Dim mctraction As MatchCollection = Regex.Matches(XMLTypCar, traction)
                    Dim mcetransmi As MatchCollection = Regex.Matches(XMLTypCar, etransmi)
                    Dim mcemaxspd As MatchCollection = Regex.Matches(XMLTypCar, emaxspd)
                    Dim mceacceler As MatchCollection = Regex.Matches(XMLTypCar, eaccele)
                    Dim mcedrivet As MatchCollection = Regex.Matches(XMLTypCar, edrivet)
                    Dim mceengtyp As MatchCollection = Regex.Matches(XMLTypCar, eenginet)

                    For Each Match As Match In mctracmult
                        Etractmulti.Text = Match.Groups(2).Value
                    Next
                    For Each Match As Match In mctracloss
                        Etractloss.Text = Match.Groups(2).Value
                    Next
                    For Each Match As Match In mctraction
                        Etractbias.Text = Match.Groups(2).Value
                    Next
                    For Each Match As Match In mcetransmi
                        Enumgears.Text = Match.Groups(2).Value
                    Next
                    For Each Match As Match In mcemaxspd
                        Emaxspeed.Text = Match.Groups(2).Value
                    Next
                    For Each Match As Match In mceacceler
                        Eacceleration.Text = Match.Groups(2).Value
                    Next

                    For Each Match As Match In mcedrivet
                        ' drivetype is written to Etransmission. The gear count from numofgears
                        ' goes to Enumgears instead.
                        Etransmission.Text = Match.Groups(2).Value
                    Next
                    For Each Match As Match In mceengtyp
                        Engintype.Text = Match.Groups(2).Value
                    Next
                    '##################################################################
                    '####################################################################
                    '                <brakes>
                    '	                <deceleration></deceleration>
                    '	                <bias></bias>
                    '	                <abs></abs>
                    '                </brakes>
                    '                <suspension>
                    '                    <forcelevel></forcelevel>
                    '                    <dampening></dampening>
                    '                    <upperlimit></upperlimit>
                    '                    <lowerlimit></lowerlimit>
                    '                    <bias></bias>
                    '                   <antidive></antidive>
                    '                </suspension>
                    Dim edecele As String = "(<deceleration>)(.*)(</deceleration>)"
                    ' Brake bias is bounded by <brakes> and </brakes>, so it is not taken from the
                    ' traction or suspension bias.
                    Dim ebrakeb As String = "(<brakes>.*<bias>)(.*)(</bias>.*</brakes>)"
                    Dim ebrakea As String = "(<abs>)(.*)(</abs>)"
                    Dim esuspfl As String = "(<forcelevel>)(.*)(</forcelevel>)"
                    Dim esuspda As String = "(<dampening>)(.*)(</dampening>)"
                    Dim esuspul As String = "(<upperlimit>)(.*)(</upperlimit>)"
                    Dim esuspll As String = "(<lowerlimit>)(.*)(</lowerlimit>)"
                    ' Suspension bias uses the same parent-bounded form with the suspension tags.
                    Dim esuspbi As String = "(<suspension>.*<bias>)(.*)(</bias>.*</suspension>)"
                    Dim esuspai As String = "(<antidive>)(.*)(</antidive>)"

                    Dim mcdecele As MatchCollection = Regex.Matches(XMLTypCar, edecele)
                    Dim mcbrakeb As MatchCollection = Regex.Matches(XMLTypCar, ebrakeb)
                    Dim mcbrekea As MatchCollection = Regex.Matches(XMLTypCar, ebrakea)
                    Dim mcsuspfl As MatchCollection = Regex.Matches(XMLTypCar, esuspfl)
                    Dim mcsuspda As MatchCollection = Regex.Matches(XMLTypCar, esuspda)
                    Dim mcsuspul As MatchCollection = Regex.Matches(XMLTypCar, esuspul)
                    Dim mcsuspll As MatchCollection = Regex.Matches(XMLTypCar, esuspll)
                    Dim mcsuspbi As MatchCollection = Regex.Matches(XMLTypCar, esuspbi)
                    Dim mcsuspai As MatchCollection = Regex.Matches(XMLTypCar, esuspai)

                    For Each Match As Match In mcdecele
                        Edeceleration.Text = Match.Groups(2).Value
                    Next
                    For Each Match As Match In mcbrakeb
                        Ebrakebias.Text = Match.Groups(2).Value
                    Next
                    For Each Match As Match In mcbrekea
                        EbrakeABS.Text = Match.Groups(2).Value
                    Next
                    For Each Match As Match In mcsuspfl
                        Esuspforcelevl.Text = Match.Groups(2).Value
                    Next
                    For Each Match As Match In mcsuspda
                        Esuspdamp.Text = Match.Groups(2).Value
                    Next
                    For Each Match As Match In mcsuspul
                        Esuspupper.Text = Match.Groups(2).Value
                    Next
                    For Each Match As Match In mcsuspll
                        Esusplower.Text = Match.Groups(2).Value
                    Next
                    For Each Match As Match In mcsuspbi
                        Esuspbias.Text = Match.Groups(2).Value
                    Next
                    For Each Match As Match In mcsuspai
                        Esuspantidive.Text = Match.Groups(2).Value
                    Next
                    '##################################################################
                    Dim tspcparm As String = ""
                    Dim tspec2s As String = ""

                    'SPECIAL
                    Dim tspec2 As String = "(<specials>)(.*)(</specials>)"
                    Dim mcspec2 As MatchCollection = Regex.Matches(XMLTypCar, tspec2)
                    For Each Match As Match In mcspec2

                        ' Keeps the inner text of <specials>. It is only searched for keywords
                        ' below, to choose which light fields to load.
                        tspec2s = Match.Groups(2).Value
                    Next


                    ' <colour> does not match <colourone> or <colourtwo>, because its closing >
                    ' must follow the name directly. Single lights use colour, and paired lights
                    ' use colourone and colourtwo.
                    Dim t502a As String = "(<colour>)(.*)(</colour>)"
                    Dim t503a As String = "(<colourone>)(.*)(</colourone>)"
                    Dim t504a As String = "(<colourtwo>)(.*)(</colourtwo>)"
                    Dim mc502a As MatchCollection = Regex.Matches(XMLTypCar, t502a)
                    Dim mc503a As MatchCollection = Regex.Matches(XMLTypCar, t503a)
                    Dim mc504a As MatchCollection = Regex.Matches(XMLTypCar, t504a)

                    ' There is no .* between these tags, so this works only because all whitespace
                    ' was stripped and the tags are adjacent. The groups are: 1 <position>, 2 <x>,
                    ' 3 the x value, 4 </x>, 5 <y>, 6 the y value, 7 </y>, 8 <z>, 9 the z value.
                    ' That is why groups 3, 6 and 9 are read.
                    Dim t505a As String = "(<position>)(<x>)(.*)(</x>)(<y>)(.*)(</y>)(<z>)(.*)(</z>)(</position>)"
                    Dim t506a As String = "(<posleft>)(<x>)(.*)(</x>)(<y>)(.*)(</y>)(<z>)(.*)(</z>)(</posleft>)"
                    Dim t507a As String = "(<posright>)(<x>)(.*)(</x>)(<y>)(.*)(</y>)(<z>)(.*)(</z>)(</posright>)"
                    Dim mc505a As MatchCollection = Regex.Matches(XMLTypCar, t505a)
                    Dim mc506a As MatchCollection = Regex.Matches(XMLTypCar, t506a)
                    Dim mc507a As MatchCollection = Regex.Matches(XMLTypCar, t507a)


                    Dim t501a As String = "(<alwayson>)(.*)(</alwayson>)"
                    Dim mc501a As MatchCollection = Regex.Matches(XMLTypCar, t501a)

                    For Each Match As Match In mc501a
                        ' alwayson is loaded whichever light type the specials section names.
                        EspecialAlwaysOn.Text = Match.Groups(2).Value

                    Next


                    ' emlightsingle must be tested before emlights, because the text emlightsingle
                    ' also contains emlights. In the other order a single light would be read as a
                    ' pair, from colourone, colourtwo, posleft and posright instead of colour and
                    ' position.
                    If tspec2s.Contains("emlightsingle") Then

                        cb_emergnclite4.Checked = True

                        For Each Match As Match In mc502a
                            EspecialColour1.Text = Match.Groups(2).Value
                        Next

                        For Each Match As Match In mc505a
                            EspecialPx.Text = Match.Groups(3).Value
                            EspecialPy.Text = Match.Groups(6).Value
                            EspecialPz.Text = Match.Groups(9).Value
                        Next

                    ElseIf tspec2s.Contains("emlights") Then

                        ' Paired lights fill two colours and separate left and right positions.
                        cb_emergnclite3.Checked = True
                        For Each Match As Match In mc503a
                            EspecialColour1.Text = Match.Groups(2).Value
                        Next
                        For Each Match As Match In mc504a
                            EspecialColour2.Text = Match.Groups(2).Value
                        Next

                        For Each Match As Match In mc506a
                            EspecialPLx.Text = Match.Groups(3).Value
                            EspecialPLy.Text = Match.Groups(6).Value
                            EspecialPLz.Text = Match.Groups(9).Value
                        Next

                        For Each Match As Match In mc507a
                            EspecialPRx.Text = Match.Groups(3).Value
                            EspecialPRy.Text = Match.Groups(6).Value
                            EspecialPRz.Text = Match.Groups(9).Value
                        Next
                    ElseIf tspec2s.Contains("taxilight") Then
                        ' taxilight reads the same colour and position elements as a single
                        ' emergency light, into the same fields.
                        cb_emergnclite2.Checked = True

                        For Each Match As Match In mc502a
                            EspecialColour1.Text = Match.Groups(2).Value
                        Next

                        For Each Match As Match In mc505a
                            EspecialPx.Text = Match.Groups(3).Value
                            EspecialPy.Text = Match.Groups(6).Value
                            EspecialPz.Text = Match.Groups(9).Value
                        Next

                    Else

                        ' Reached when no keyword is found, including when <specials> is missing
                        ' or empty, and selects the first option.
                        cb_emergnclite1.Checked = True

                    End If

                    'close file
                    XMLReader.Close()


                    ' PerformClick raises updateBTN's Click event as if the button were clicked,
                    ' so its handler runs after every field is filled. It is never reached when
                    ' the type check rejected the file.
                    updateBTN.PerformClick()

                End If
                End Using

            End If

        End If

    End Sub

End Class
