' Builds the bike vehicle XML as text in xml_outputTXT and keeps this form's optional fields,
' colour previews and colour-type choices in step with its controls. Buttons open helper dialogs
' modally. XMLPrintOutFunction first refreshes the stored fragments (Omaxpassen, Owhlsclcorrec,
' Ogangid) and copies flag values into the dialogs. It then appends every element in a fixed
' order, so each fragment must be refreshed before it is read. The checkbox and combo handlers run
' the same refresh methods, so fields are enabled or disabled as soon as a box changes, while the
' TextChanged handlers strip disallowed characters as the user types.
Option Explicit On
Imports Microsoft.VisualBasic

Partial Public Class windo_bikeXML
    Inherits System.Windows.Forms.Form

    'Bike XML Builder
    Private Sub btn_audiosample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_audiosample.Click
        ' Each of the four button handlers opens its dialog with ShowDialog, so this form waits
        ' until that dialog is closed.
        windo_audiosamples.ShowDialog()
    End Sub

    ''' <summary>
    ''' The Handles clause, not the method name, ties this handler to btn_extrflags; the same
    ''' applies to the immunity handler below.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_extrflags.Click
        windo_extraflags.ShowDialog()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_immuncalc.Click
        windo_immunity.ShowDialog()
    End Sub

    Private Sub btn_handflags_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_handflags.Click
        windo_handlingflags.ShowDialog()
    End Sub


    ''' <summary>
    ''' Rebuilds the whole output on every call: it refreshes state, updates the colour previews,
    ''' then writes the XML by setting the first line and appending each later one to
    ''' xml_outputTXT.Text.
    ''' </summary>
    Sub XMLPrintOutFunction() 'Takes all the inputted data, bundles it up and displays the XML file
        ' These calls come before the text is built because Omaxpassen, Owhlsclcorrec and Ogangid
        ' are read further down. Each fragment copies its text box value when it is made, so
        ' skipping a call would emit the value from the last checkbox change rather than the
        ' current one.
        CarcolDisplaySwapper()
        GangIDChanger()
        MaxPassengerLimiter()
        WheelScaleCorrection()
        Carcol_Checkbox_Checking() 'Checks if the boxes are checked and enabled.
        ' Each dialog's text box gets this form's value first, and only then is that form's
        ' conversion method called, so the call sees the value just copied. Keep each pair in this
        ' order.
        windo_immunity.windo_immun_calc_txtbx.Text = Eimmunity.Text
        windo_immunity.Convert_Num_To_Boxes()
        windo_extraflags.extraflags_txtbx.Text = Eextraflag.Text
        windo_extraflags.ConvertNumToBoxesEF()
        windo_handlingflags.txt_handflagenter.Text = Ehandlingflag.Text
        windo_handlingflags.HandlingFlagsTXT2CB()

        ' Shared split buffer for the primary colour; the secondary colour uses its own array
        ' below.
        Dim colsplit() As String

        Dim pcoltxt As String = EspecialColour1.Text
        Dim scoltxt As String = EspecialColour2.Text

        ' Only an explicit colour updates the preview. Anything other than "primary", "secondary"
        ' or empty updates it only when it is "R,G,B" with at least three parts, each a number from
        ' 0 to 255. For example "255,128,0" gives R=255, G=128, B=0. Fewer parts, letters or a value
        ' out of range leave the preview as it was.
        If pcoltxt = "primary" Or pcoltxt = "secondary" Or pcoltxt = "" Then
        Else
            colsplit = EspecialColour1.Text.Split(",")
            ' Take(3) checks only the first three parts, so "10,20,30,40" is accepted and the
            ' fourth part is ignored. AndAlso stops at IsNumeric, so the numeric range comparisons
            ' run only on parts that convert.
            If colsplit.Length >= 3 AndAlso colsplit.Take(3).All(Function(part) IsNumeric(part) AndAlso part >= 0 AndAlso part <= 255) Then pol_colour1.BackColor = Color.FromArgb(colsplit(0), colsplit(1), colsplit(2)) 'R, G, B
        End If

        If scoltxt = "primary" Or scoltxt = "secondary" Or scoltxt = "" Then
        Else
            ' Same rules as the primary colour, applied to EspecialColour2 and the pol_colour2
            ' preview.
            Dim secondsplit() As String = EspecialColour2.Text.Split(",")
            If secondsplit.Length >= 3 AndAlso secondsplit.Take(3).All(Function(part) IsNumeric(part) AndAlso part >= 0 AndAlso part <= 255) Then pol_colour2.BackColor = Color.FromArgb(secondsplit(0), secondsplit(1), secondsplit(2)) 'R, G, B
        End If

        ' Runs before the text is assembled; specials_output_xml is appended near the end as it
        ' stands after this call.
        SpecialsOutput()

        ' Plain assignment here clears the previous output, so calling this method again replaces
        ' the XML instead of adding to it. Every later line appends.
        xml_outputTXT.Text = "<?xml version='1.0' encoding='ASCII'?>" & vbCrLf
        xml_outputTXT.Text &= "<!-- Created with XML Builder dotNet by VehicleModder -->" & vbCrLf
        xml_outputTXT.Text &= "<vehicle>" & vbCrLf
        xml_outputTXT.Text &= vbTab & "<basic>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<type>bike</type>" & vbCrLf
        ' The ampersand is replaced first so the entities added next are not escaped again. "A<B"
        ' becomes "A&lt;B"; replacing & last would turn it into "A&amp;lt;B".
        xml_outputTXT.Text &= vbTab & vbTab & "<name>" & Evehiclename.Text.Replace("&", "&amp;").Replace("<", "&lt;").Replace(">", "&gt;") & "</name>" & vbCrLf
        ' Lowercasing happens before the Replace, so a choice shown as "X (Regular)" becomes "x"
        ' whatever the case of the suffix.
        xml_outputTXT.Text &= vbTab & vbTab & "<anims>" & combo_anims.Text.ToLower.Replace(" (regular)", "") & "</anims>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<comprules>" & Ecomprule.Text & "</comprules>" & vbCrLf
        ' Empty when the max-passengers box is unchecked, which leaves the element out entirely;
        ' otherwise it is a full tab-indented line with its own line break.
        xml_outputTXT.Text &= Omaxpassen
        xml_outputTXT.Text &= vbTab & vbTab & "<extraflags>" & Eextraflag.Text & "</extraflags>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<wheelscale>" & Ewheelscale.Text & "</wheelscale>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<wheelrotangle>" & Ewheelrotatang.Text & "</wheelrotangle>" & vbCrLf
        ' Like Omaxpassen, this is either empty or a complete wheelcorrection line, depending on
        ' CBwhlsclcorrec.
        xml_outputTXT.Text &= Owhlsclcorrec
        xml_outputTXT.Text &= vbTab & vbTab & "<immunity>" & Eimmunity.Text & "</immunity>" & vbCrLf
        xml_outputTXT.Text &= vbTab & "</basic>" & vbCrLf & vbCrLf
        xml_outputTXT.Text &= vbTab & "<aidata>" & vbCrLf
        ' The class text is lowercased and every space removed, so "A B" is written as "ab".
        xml_outputTXT.Text &= vbTab & vbTab & "<class>" & combo_classtype.Text.ToLower.Replace(" ", "") & "</class>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<freq>" & Eaifrequ.Text & "</freq>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<level>" & Eailevel.Text & "</level>" & vbCrLf
        ' Either empty or a complete gang line built by GangIDChanger.
        xml_outputTXT.Text &= Ogangid
        xml_outputTXT.Text &= vbTab & "</aidata>" & vbCrLf & vbCrLf
        xml_outputTXT.Text &= vbTab & "<colors>" & vbCrLf
        ' The sixteen colour fragments are appended in slot order, 1 to 16, each exactly as
        ' stored.
        xml_outputTXT.Text += colour1output
        xml_outputTXT.Text += colour2output
        xml_outputTXT.Text += colour3output
        xml_outputTXT.Text += colour4output
        xml_outputTXT.Text += colour5output
        xml_outputTXT.Text += colour6output
        xml_outputTXT.Text += colour7output
        xml_outputTXT.Text += colour8output
        xml_outputTXT.Text += colour9output
        xml_outputTXT.Text += colour10output
        xml_outputTXT.Text += colour11output
        xml_outputTXT.Text += colour12output
        xml_outputTXT.Text += colour13output
        xml_outputTXT.Text += colour14output
        xml_outputTXT.Text += colour15output
        xml_outputTXT.Text += colour16output
        xml_outputTXT.Text &= vbTab & "</colors>" & vbCrLf & vbCrLf
        xml_outputTXT.Text &= vbTab & "<audio>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<enginefarsample>" & Enginfar.Text & "</enginefarsample>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<enginenearsample>" & Enginnear.Text & "</enginenearsample>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<hornsample>" & Ehornsample.Text & "</hornsample>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<hornfreq>" & Ehornfreq.Text & "</hornfreq>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<sirensample>" & Esirensample.Text & "</sirensample>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<sirenfreq>" & Esirenfreq.Text & "</sirenfreq>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<doorsounds>" & Edoorsound.Text & "</doorsounds>" & vbCrLf
        xml_outputTXT.Text &= vbTab & "</audio>" & vbCrLf & vbCrLf
        xml_outputTXT.Text &= vbTab & "<handling>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<mass>" & Emass.Text & "</mass>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<percentsubmerged>" & Esubmerg.Text & "</percentsubmerged>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<steeringlock>" & Esteerlock.Text & "</steeringlock>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<seatoffset>" & Eseatoffset.Text & "</seatoffset>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<damagemultiplier>" & Edamagemul.Text & "</damagemultiplier>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<value>" & Ecostvalue.Text & "</value>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<flags>" & Ehandlingflag.Text & "</flags>" & vbCrLf & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<dimensions>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & vbTab & "<x>" & EdimenX.Text & "</x>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & vbTab & "<y>" & EdimenY.Text & "</y>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & vbTab & "<z>" & EdimenZ.Text & "</z>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "</dimensions>" & vbCrLf & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<centreofmass>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & vbTab & "<x>" & EcomassX.Text & "</x>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & vbTab & "<y>" & EcomassY.Text & "</y>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & vbTab & "<z>" & EcomassZ.Text & "</z>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "</centreofmass>" & vbCrLf & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<traction>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & vbTab & "<multiplier>" & Etractmulti.Text & "</multiplier>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & vbTab & "<loss>" & Etractloss.Text & "</loss>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & vbTab & "<bias>" & Etractbias.Text & "</bias>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "</traction>" & vbCrLf & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<transmission>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & vbTab & "<numofgears>" & Enumgears.Text & "</numofgears>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & vbTab & "<maxspeed>" & Emaxspeed.Text & "</maxspeed>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & vbTab & "<acceleration>" & Eacceleration.Text & "</acceleration>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & vbTab & "<drivetype>" & Etransmission.Text & "</drivetype>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & vbTab & "<enginetype>" & Engintype.Text & "</enginetype>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "</transmission>" & vbCrLf & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<brakes>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & vbTab & "<deceleration>" & Edeceleration.Text & "</deceleration>" & vbCrLf
        ' The bias tags under traction, brakes and suspension share a name but stay apart because
        ' each sits inside a different parent element.
        xml_outputTXT.Text &= vbTab & vbTab & vbTab & "<bias>" & Ebrakebias.Text & "</bias>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & vbTab & "<abs>" & EbrakeABS.Text & "</abs>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "</brakes>" & vbCrLf & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<suspension>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & vbTab & "<forcelevel>" & Esuspforcelevl.Text & "</forcelevel>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & vbTab & "<dampening>" & Esuspdamp.Text & "</dampening>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & vbTab & "<upperlimit>" & Esuspupper.Text & "</upperlimit>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & vbTab & "<lowerlimit>" & Esusplower.Text & "</lowerlimit>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & vbTab & "<bias>" & Esuspbias.Text & "</bias>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & vbTab & "<antidive>" & Esuspantidive.Text & "</antidive>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "</suspension>" & vbCrLf & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<lights>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & vbTab & "<front>" & Efrontlight.Text & "</front>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & vbTab & "<rear>" & Erearlight.Text & "</rear>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "</lights>" & vbCrLf
        xml_outputTXT.Text &= vbTab & "</handling>" & vbCrLf & vbCrLf
        xml_outputTXT.Text &= vbTab & "<bikehandling>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<leanfwdcom>" & Eleanfwdcom.Text & "</leanfwdcom>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<leanfwdforce>" & Eleanfwdforce.Text & "</leanfwdforce>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<leanbackcom>" & Eleanbackcom.Text & "</leanbackcom>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<leanbackforce>" & Eleanbackforce.Text & "</leanbackforce>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<maxlean>" & Emaxlean.Text & "</maxlean>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<fullanimlean>" & Efullanimlean.Text & "</fullanimlean>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<deslean>" & Edeslean.Text & "</deslean>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<speedsteer>" & Espeedsteer.Text & "</speedsteer>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<slipsteer>" & Eslipsteer.Text & "</slipsteer>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<noplayercomz>" & Enoplayercomz.Text & "</noplayercomz>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<wheelieang>" & Ewheelieang.Text & "</wheelieang>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<stoppieang>" & Estoppieang.Text & "</stoppieang>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<wheeliesteer>" & Ewheeliesteer.Text & "</wheeliesteer>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<wheeliestabmult>" & Ewheeliestabmult.Text & "</wheeliestabmult>" & vbCrLf
        xml_outputTXT.Text &= vbTab & vbTab & "<stoppiestabmult>" & Estoppiestabmult.Text & "</stoppiestabmult>" & vbCrLf
        xml_outputTXT.Text &= vbTab & "</bikehandling>" & vbCrLf & vbCrLf
        xml_outputTXT.Text += specials_output_xml
        ' The root element closes here; the comment lines after it are still valid XML, since
        ' comments may follow the root.
        xml_outputTXT.Text &= "</vehicle>" & vbCrLf & vbCrLf
        xml_outputTXT.Text &= "<!-- Generated Using XML Builder dotNet - Beta 1.0 -->" & vbCrLf
        xml_outputTXT.Text &= "<!-- Support at http://vehicle-tools.example -->" & vbCrLf
        xml_outputTXT.Text &= "<!-- Resources at http://vehicle-tools.example/blog/welcome/2012-12-23-4 -->" & vbCrLf

    End Sub

    ''' <summary>
    ''' Running the limiter on every toggle enables or disables Emaxpassen immediately, without
    ''' waiting for the next XML rebuild.
    ''' </summary>
    Private Sub CBmaxpassen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBmaxpassen.CheckedChanged
        MaxPassengerLimiter()
    End Sub

    ''' <summary>
    ''' Stores the maxpassengers line, indented two tabs to match the other basic elements, only
    ''' while CBmaxpassen is checked. The value is copied when this runs, which is why
    ''' XMLPrintOutFunction calls it again before building.
    ''' </summary>
    Public Sub MaxPassengerLimiter()
        If CBmaxpassen.Checked = True Then
            Omaxpassen = vbTab & vbTab & "<maxpassengers>" & Emaxpassen.Text & "</maxpassengers>" & vbCrLf
            Emaxpassen.Enabled = True
        End If
        ' Checked is Boolean, so exactly one of the two If blocks runs on each call.
        If CBmaxpassen.Checked = False Then
            Omaxpassen = ""
            Emaxpassen.Enabled = False
        End If
    End Sub

    Private Sub CBwhlsclcorrec_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBwhlsclcorrec.CheckedChanged
        WheelScaleCorrection()
    End Sub

    ''' <summary>
    ''' Same pattern as MaxPassengerLimiter for the wheelcorrection element and its text box.
    ''' </summary>
    Public Sub WheelScaleCorrection()
        If CBwhlsclcorrec.Checked = True Then
            Owhlsclcorrec = vbTab & vbTab & "<wheelcorrection>" & Ewhlsclcorrec.Text & "</wheelcorrection>" & vbCrLf
            Ewhlsclcorrec.Enabled = True
        End If
        If CBwhlsclcorrec.Checked = False Then
            Owhlsclcorrec = ""
            Ewhlsclcorrec.Enabled = False
        End If
    End Sub

    Private Sub CBgangid_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBgangid.CheckedChanged
        GangIDChanger()
    End Sub

    ''' <summary>
    ''' Writes the combo's zero-based SelectedIndex, not the item text. Index 3 gives
    ''' "&lt;gang&gt;3&lt;/gang&gt;". With nothing selected the index is -1, which the Replace turns
    ''' into an empty gang element.
    ''' </summary>
    Public Sub GangIDChanger()
        If CBgangid.Checked = True Then
            ' Indexes are never below -1, so only the no-selection case contains "-1" and is
            ' affected by the Replace.
            Ogangid = vbTab & vbTab & "<gang>" & CStr(combo_gangid.SelectedIndex).Replace("-1", "") & "</gang>" & vbCrLf
            combo_gangid.Enabled = True
        End If
        If CBgangid.Checked = False Then
            Ogangid = ""
            combo_gangid.Enabled = False
        End If
    End Sub

#Region "Number Boxes Limiter - No Negatives, No Letters - Numbers Only"

    ''' <summary>
    ''' Removes every character not found in NumberConstraint and keeps the caret on the same
    ''' logical character. Example: "1a2" with the caret after the "2" (position 3): "a" sits at
    ''' index 1, before the caret, so iChanged becomes 1. The text becomes "12" and the caret moves
    ''' to position 2.
    ''' </summary>
    Private Sub Eimmunity_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eimmunity.TextChanged
        Dim iChanged As Integer
        Dim tValue As String = Eimmunity.Text
        Dim iCaretPos As Integer = Eimmunity.SelectionStart
        Dim s As String
        ' The loop reads the unchanged Text, not tValue, so indexes stay those of the original
        ' string while tValue shrinks.
        For i As Integer = 0 To Eimmunity.Text.Length - 1
            s = (Eimmunity.Text.Substring(i, 1))
            If Not NumberConstraint.Contains(s) Then
                ' Replace removes every copy of the character at once. Later copies are still
                ' visited and counted, so each one before the caret still moves the caret back by
                ' one.
                tValue = tValue.Replace(s, String.Empty)
                If i < iCaretPos Then iChanged += 1
            End If
        Next
        ' Assigning Text can raise this handler again. That pass finds only allowed characters, so
        ' it removes nothing and the chain stops.
        Eimmunity.Text = tValue
        ' iChanged counts the removed characters that stood before the caret, so the caret steps
        ' back over each of them.
        Eimmunity.Select(iCaretPos - iChanged, 0)
        ' Keeps a copy of the filtered text in Eimmuneinput for code elsewhere in the class.
        Eimmuneinput = Eimmunity.Text
    End Sub

    ''' <summary>
    ''' Same filter and caret handling as Eimmunity, checked against EExtraFlagLimiter, with no copy
    ''' kept afterwards.
    ''' </summary>
    Private Sub Eextraflag_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eextraflag.TextChanged
        Dim iChanged As Integer
        Dim tValue As String = Eextraflag.Text
        Dim iCaretPos As Integer = Eextraflag.SelectionStart
        Dim s As String
        For i As Integer = 0 To Eextraflag.Text.Length - 1
            s = (Eextraflag.Text.Substring(i, 1))
            If Not EExtraFlagLimiter.Contains(s) Then
                tValue = tValue.Replace(s, String.Empty)
                If i < iCaretPos Then iChanged += 1
            End If
        Next
        Eextraflag.Text = tValue
        Eextraflag.Select(iCaretPos - iChanged, 0)
    End Sub

#End Region

#Region "Variables for Car Colour Changing"

    ''' <summary>
    ''' A single handler serves all sixteen colour-type combos and recomputes every slot, not just
    ''' the one that changed.
    ''' </summary>
    Private Sub combo_coltyp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combo_coltyp1.SelectedIndexChanged, combo_coltyp2.SelectedIndexChanged, combo_coltyp3.SelectedIndexChanged, combo_coltyp4.SelectedIndexChanged, combo_coltyp5.SelectedIndexChanged, combo_coltyp6.SelectedIndexChanged, combo_coltyp7.SelectedIndexChanged, combo_coltyp8.SelectedIndexChanged, combo_coltyp9.SelectedIndexChanged, combo_coltyp10.SelectedIndexChanged, combo_coltyp11.SelectedIndexChanged, combo_coltyp12.SelectedIndexChanged, combo_coltyp13.SelectedIndexChanged, combo_coltyp14.SelectedIndexChanged, combo_coltyp15.SelectedIndexChanged, combo_coltyp16.SelectedIndexChanged
        Carcol_Type_CheckingSetting()
    End Sub

    ''' <summary>
    ''' A single handler serves all sixteen colour checkboxes and rechecks them as a group.
    ''' </summary>
    Private Sub cb_carcol_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_carcol1.CheckedChanged, cb_carcol2.CheckedChanged, cb_carcol3.CheckedChanged, cb_carcol4.CheckedChanged, cb_carcol5.CheckedChanged, cb_carcol6.CheckedChanged, cb_carcol7.CheckedChanged, cb_carcol8.CheckedChanged, cb_carcol9.CheckedChanged, cb_carcol10.CheckedChanged, cb_carcol11.CheckedChanged, cb_carcol12.CheckedChanged, cb_carcol13.CheckedChanged, cb_carcol14.CheckedChanged, cb_carcol15.CheckedChanged, cb_carcol16.CheckedChanged
        Carcol_Checkbox_Checking()
    End Sub

    ''' <summary>
    ''' Maps each combo's display text to the lowercase tag stored in colourNtype, for example
    ''' "RGBcol4" to "rgbcol4". Text must match one of the four choices exactly.
    ''' </summary>
    Public Sub Carcol_Type_CheckingSetting()
        Dim cb_carcol_format_choice() As ComboBox = {combo_coltyp1, combo_coltyp2, combo_coltyp3, combo_coltyp4, combo_coltyp5, combo_coltyp6, combo_coltyp7, combo_coltyp8, combo_coltyp9, combo_coltyp10, combo_coltyp11, combo_coltyp12, combo_coltyp13, combo_coltyp14, combo_coltyp15, combo_coltyp16}
        ' Untyped, so the array holds Object values. It has 17 slots, indexes 0 to 16, and only 0
        ' to 15 are used. A slot whose combo text matches none of the four choices stays Nothing.
        Dim carcol_formatsetting(16)
        For i As Integer = 0 To 15
            If cb_carcol_format_choice(i).Text = "Carcol" Then
                carcol_formatsetting(i) = "carcol"
            ElseIf cb_carcol_format_choice(i).Text = "Carcol4" Then
                carcol_formatsetting(i) = "carcol4"
            ElseIf cb_carcol_format_choice(i).Text = "RGBcol" Then
                carcol_formatsetting(i) = "rgbcol"
            ElseIf cb_carcol_format_choice(i).Text = "RGBcol4" Then
                carcol_formatsetting(i) = "rgbcol4"
            End If
        Next
        ' Slot i goes to colour(i+1)type, so combo_coltyp1 sets colour1type and so on through 16.
        ' An unmatched combo sets its type to Nothing rather than keeping the previous value.
        colour1type = carcol_formatsetting(0)
        colour2type = carcol_formatsetting(1)
        colour3type = carcol_formatsetting(2)
        colour4type = carcol_formatsetting(3)
        colour5type = carcol_formatsetting(4)
        colour6type = carcol_formatsetting(5)
        colour7type = carcol_formatsetting(6)
        colour8type = carcol_formatsetting(7)
        colour9type = carcol_formatsetting(8)
        colour10type = carcol_formatsetting(9)
        colour11type = carcol_formatsetting(10)
        colour12type = carcol_formatsetting(11)
        colour13type = carcol_formatsetting(12)
        colour14type = carcol_formatsetting(13)
        colour15type = carcol_formatsetting(14)
        colour16type = carcol_formatsetting(15)
    End Sub

#End Region

End Class
