' Keeps a seven-digit hex flag string and 27 check boxes in step. Each box's CheckedChanged
' handler adds or removes its bit weight (1, 2, 4 or 8) in one of seven per-digit totals. It then
' calls handlingflagscboutput, which rebuilds the text from those totals, most significant digit
' first. HandlingFlagsTXT2CB goes the other way: it normalizes the text to seven digits and sets
' the boxes from it, and the boxes' own handlers then rebuild the totals. On load, on the update
' button and on closing, the value is exchanged with the Ehandlingflag box of windo_bikeXML or
' windo_carXML, chosen by windo_XMLbuilder.VehicleTypeVariable.
Imports System.Text.RegularExpressions

Public Class windo_handlingflags
    ''' <summary>
    ''' Per-digit totals: hflag1 is the lowest hex digit (boxes 1 to 4) and hflag7 the highest
    ''' (boxes 25 to 27). They are strings starting at "0", but VB's += and -= with a number convert
    ''' them to numbers and store the result back as text, so they act as counters from 0 to 15.
    ''' Each stays equal to the sum of its checked boxes' weights only because every change of a box
    ''' passes through its handler.
    ''' </summary>
    Dim hflag1 As String = 0
    Dim hflag2 As String = 0
    Dim hflag3 As String = 0
    Dim hflag4 As String = 0
    Dim hflag5 As String = 0
    Dim hflag6 As String = 0
    Dim hflag7 As String = 0
    ''' <summary>
    ''' These are the only characters kept in the text box. Uppercase letters are lowered first.
    ''' </summary>
    Dim EExtraFlagLimiter As String = "abcdef1234567890"

    ''' <summary>
    ''' CheckedChanged fires for changes made from code as well as clicks, so boxes set by
    ''' HandlingFlagsTXT2CB or cleared by an exclusion rule also adjust their total here.
    ''' </summary>
    Private Sub cb_handfl1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_handfl1.CheckedChanged
        If cb_handfl1.Checked = True Then
            hflag1 += 1
        ElseIf cb_handfl1.Checked = False Then
            hflag1 -= 1
        End If
        handlingflagscboutput()
    End Sub
    Private Sub cb_handfl2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_handfl2.CheckedChanged
        If cb_handfl2.Checked = True Then
            hflag1 += 2
        ElseIf cb_handfl2.Checked = False Then
            hflag1 -= 2
        End If
        handlingflagscboutput()
    End Sub
    Private Sub cb_handfl3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_handfl3.CheckedChanged
        If cb_handfl3.Checked = True Then
            hflag1 += 4
        ElseIf cb_handfl3.Checked = False Then
            hflag1 -= 4
        End If
        handlingflagscboutput()
    End Sub
    Private Sub cb_handfl4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_handfl4.CheckedChanged
        If cb_handfl4.Checked = True Then
            hflag1 += 8
            ' Boxes 4, 10 and 11 exclude each other. Clearing another box runs that box's own
            ' handler, which takes its weight off its own total and rewrites the text before this
            ' handler's final output call.
            cb_handfl10.Checked = False
            cb_handfl11.Checked = False
        ElseIf cb_handfl4.Checked = False Then
            hflag1 -= 8
        End If
        handlingflagscboutput()
    End Sub
    Private Sub cb_handfl5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_handfl5.CheckedChanged
        If cb_handfl5.Checked = True Then
            hflag2 += 1
        ElseIf cb_handfl5.Checked = False Then
            hflag2 -= 1
        End If
        handlingflagscboutput()
    End Sub
    Private Sub cb_handfl6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_handfl6.CheckedChanged
        If cb_handfl6.Checked = True Then
            hflag2 += 2
        ElseIf cb_handfl6.Checked = False Then
            hflag2 -= 2
        End If
        handlingflagscboutput()
    End Sub
    Private Sub cb_handfl7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_handfl7.CheckedChanged
        If cb_handfl7.Checked = True Then
            hflag2 += 4
        ElseIf cb_handfl7.Checked = False Then
            hflag2 -= 4
        End If
        handlingflagscboutput()
    End Sub
    Private Sub cb_handfl8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_handfl8.CheckedChanged
        If cb_handfl8.Checked = True Then
            hflag2 += 8
        ElseIf cb_handfl8.Checked = False Then
            hflag2 -= 8
        End If
        handlingflagscboutput()
    End Sub
    Private Sub cb_handfl9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_handfl9.CheckedChanged
        If cb_handfl9.Checked = True Then
            hflag3 += 1
            ' Boxes 9 and 21 exclude each other in the same way; checking either one clears the
            ' other through its handler.
            cb_handfl21.Checked = False
        ElseIf cb_handfl9.Checked = False Then
            hflag3 -= 1
        End If
        handlingflagscboutput()
    End Sub
    Private Sub cb_handfl10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_handfl10.CheckedChanged
        If cb_handfl10.Checked = True Then
            hflag3 += 2
            cb_handfl4.Checked = False
            cb_handfl11.Checked = False
        ElseIf cb_handfl10.Checked = False Then
            hflag3 -= 2
        End If
        handlingflagscboutput()
    End Sub
    Private Sub cb_handfl11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_handfl11.CheckedChanged
        If cb_handfl11.Checked = True Then
            hflag3 += 4
            cb_handfl4.Checked = False
            cb_handfl10.Checked = False
        ElseIf cb_handfl11.Checked = False Then
            hflag3 -= 4
        End If
        handlingflagscboutput()
    End Sub
    Private Sub cb_handfl12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_handfl12.CheckedChanged
        If cb_handfl12.Checked = True Then
            hflag3 += 8
        ElseIf cb_handfl12.Checked = False Then
            hflag3 -= 8
        End If
        handlingflagscboutput()
    End Sub
    Private Sub cb_handfl13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_handfl13.CheckedChanged
        If cb_handfl13.Checked = True Then
            hflag4 += 1
        ElseIf cb_handfl13.Checked = False Then
            hflag4 -= 1
        End If
        handlingflagscboutput()
    End Sub
    Private Sub cb_handfl14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_handfl14.CheckedChanged
        If cb_handfl14.Checked = True Then
            hflag4 += 2
        ElseIf cb_handfl14.Checked = False Then
            hflag4 -= 2
        End If
        handlingflagscboutput()
    End Sub
    Private Sub cb_handfl15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_handfl15.CheckedChanged
        If cb_handfl15.Checked = True Then
            hflag4 += 4
        ElseIf cb_handfl15.Checked = False Then
            hflag4 -= 4
        End If
        handlingflagscboutput()
    End Sub
    Private Sub cb_handfl16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_handfl16.CheckedChanged
        If cb_handfl16.Checked = True Then
            hflag4 += 8
        ElseIf cb_handfl16.Checked = False Then
            hflag4 -= 8
        End If
        handlingflagscboutput()
    End Sub
    Private Sub cb_handfl17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_handfl17.CheckedChanged
        If cb_handfl17.Checked = True Then
            hflag5 += 1
        ElseIf cb_handfl17.Checked = False Then
            hflag5 -= 1
        End If
        handlingflagscboutput()
    End Sub
    Private Sub cb_handfl18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_handfl18.CheckedChanged
        If cb_handfl18.Checked = True Then
            hflag5 += 2
        ElseIf cb_handfl18.Checked = False Then
            hflag5 -= 2
        End If
        handlingflagscboutput()
    End Sub
    Private Sub cb_handfl19_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_handfl19.CheckedChanged
        If cb_handfl19.Checked = True Then
            hflag5 += 4
        ElseIf cb_handfl19.Checked = False Then
            hflag5 -= 4
        End If
        handlingflagscboutput()
    End Sub
    Private Sub cb_handfl20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_handfl20.CheckedChanged
        If cb_handfl20.Checked = True Then
            hflag5 += 8
        ElseIf cb_handfl20.Checked = False Then
            hflag5 -= 8
        End If
        handlingflagscboutput()
    End Sub
    Private Sub cb_handfl21_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_handfl21.CheckedChanged
        If cb_handfl21.Checked = True Then
            hflag6 += 1
            cb_handfl9.Checked = False
        ElseIf cb_handfl21.Checked = False Then
            hflag6 -= 1
        End If
        handlingflagscboutput()
    End Sub
    Private Sub cb_handfl22_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_handfl22.CheckedChanged
        If cb_handfl22.Checked = True Then
            hflag6 += 2
        ElseIf cb_handfl22.Checked = False Then
            hflag6 -= 2
        End If
        handlingflagscboutput()
    End Sub
    Private Sub cb_handfl23_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_handfl23.CheckedChanged
        If cb_handfl23.Checked = True Then
            hflag6 += 4
        ElseIf cb_handfl23.Checked = False Then
            hflag6 -= 4
        End If
        handlingflagscboutput()
    End Sub
    Private Sub cb_handfl24_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_handfl24.CheckedChanged
        If cb_handfl24.Checked = True Then
            hflag6 += 8
        ElseIf cb_handfl24.Checked = False Then
            hflag6 -= 8
        End If
        handlingflagscboutput()
    End Sub
    Private Sub cb_handfl25_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_handfl25.CheckedChanged
        If cb_handfl25.Checked = True Then
            hflag7 += 1
        ElseIf cb_handfl25.Checked = False Then
            hflag7 -= 1
        End If
        handlingflagscboutput()
    End Sub
    Private Sub cb_handfl26_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_handfl26.CheckedChanged
        If cb_handfl26.Checked = True Then
            hflag7 += 2
        ElseIf cb_handfl26.Checked = False Then
            hflag7 -= 2
        End If
        handlingflagscboutput()
    End Sub
    Private Sub cb_handfl27_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_handfl27.CheckedChanged
        If cb_handfl27.Checked = True Then
            hflag7 += 4
        ElseIf cb_handfl27.Checked = False Then
            hflag7 -= 4
        End If
        handlingflagscboutput()
    End Sub

    Public Sub handlingflagscboutput()
        ' Index 0 is left unused so that indexes 1 to 7 line up with hflag1 to hflag7.
        Dim HCOutput(7) As Object
        HCOutput(1) = (hflag1)
        HCOutput(2) = (hflag2)
        HCOutput(3) = (hflag3)
        HCOutput(4) = (hflag4)
        HCOutput(5) = (hflag5)
        HCOutput(6) = (hflag6)
        HCOutput(7) = (hflag7)

        For i As Integer = 1 To 7
            ' Totals 10 to 15 become their hex letters, while 0 to 9 stay as their digit text.
            ' Because every element is a string, the + below joins text instead of adding numbers.
            If HCOutput(i) = 10 Then
                HCOutput(i) = "a"
            ElseIf HCOutput(i) = 11 Then
                HCOutput(i) = "b"
            ElseIf HCOutput(i) = 12 Then
                HCOutput(i) = "c"
            ElseIf HCOutput(i) = 13 Then
                HCOutput(i) = "d"
            ElseIf HCOutput(i) = 14 Then
                HCOutput(i) = "e"
            ElseIf HCOutput(i) = 15 Then
                HCOutput(i) = "f"
            End If
        Next

        ' Highest digit first. Example: with boxes 1, 6 and 25 checked, hflag1 is 1, hflag2 is 2
        ' and hflag7 is 1, so the text becomes "1000021". Assigning Text also runs the TextChanged
        ' filter.
        txt_handflagenter.Text = HCOutput(7) + HCOutput(6) + HCOutput(5) + HCOutput(4) + HCOutput(3) + HCOutput(2) + HCOutput(1)
    End Sub

    Private Sub windo_handlingflags_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Writes the text from the current totals; it is then replaced by the editor's value when
        ' VehicleTypeVariable is 0 or 1, and left as is for any other value.
        handlingflagscboutput()
        If windo_XMLbuilder.VehicleTypeVariable = 1 Then
            Me.txt_handflagenter.Text = windo_bikeXML.Ehandlingflag.Text
        End If
        If windo_XMLbuilder.VehicleTypeVariable = 0 Then
            Me.txt_handflagenter.Text = windo_carXML.Ehandlingflag.Text
        End If
        ' Sets the boxes from the loaded text. The normalized seven-digit text is then written
        ' back, so the editor holds the same form as this window.
        HandlingFlagsTXT2CB()
        If windo_XMLbuilder.VehicleTypeVariable = 1 Then
            windo_bikeXML.Ehandlingflag.Text = txt_handflagenter.Text
        End If
        If windo_XMLbuilder.VehicleTypeVariable = 0 Then
            windo_carXML.Ehandlingflag.Text = txt_handflagenter.Text
        End If
    End Sub

    Public Sub HandlingFlagsTXT2CB()
        'HANDBRAKE TURNS HEX TO BINARY
        Dim HandbrakeString As String = txt_handflagenter.Text
        ' Longer text keeps only its last seven characters, the lowest digits. Example: "12345678"
        ' becomes "2345678".
        If HandbrakeString.Length > 7 Then
            Dim newHandbrakeString As String = HandbrakeString
            HandbrakeString = newHandbrakeString((newHandbrakeString.Length) - 7)
            HandbrakeString += newHandbrakeString((newHandbrakeString.Length) - 6)
            HandbrakeString += newHandbrakeString((newHandbrakeString.Length) - 5)
            HandbrakeString += newHandbrakeString((newHandbrakeString.Length) - 4)
            HandbrakeString += newHandbrakeString((newHandbrakeString.Length) - 3)
            HandbrakeString += newHandbrakeString((newHandbrakeString.Length) - 2)
            HandbrakeString += newHandbrakeString((newHandbrakeString.Length) - 1)
        End If
        ' Shorter text gets leading zeros. The loop runs 7 minus the length times, so "21" becomes
        ' "0000021" and an empty box becomes "0000000".
        If HandbrakeString.Length < 7 Then
            For i As Integer = HandbrakeString.Length To 6
                HandbrakeString = "0" + HandbrakeString
            Next
        End If
        ' From here the text has exactly seven characters, which the seven-group pattern below
        ' needs in order to match.
        txt_handflagenter.Text = HandbrakeString

        Dim HandbrakeTRead(6) As Object
        Dim HbreaktHLbonbin As String = "(.)(.)(.)(.)(.)(.)(.)"
        Dim HandbrakeMbin As MatchCollection
        ' A seven-character string gives one match. The groups are stored in reverse, so
        ' HandbrakeTRead(0) is the rightmost, lowest digit and HandbrakeTRead(6) the leftmost.
        HandbrakeMbin = Regex.Matches(HandbrakeString, HbreaktHLbonbin)
        For Each match As Match In HandbrakeMbin
            HandbrakeTRead(6) = match.Groups(1).Value
            HandbrakeTRead(5) = match.Groups(2).Value
            HandbrakeTRead(4) = match.Groups(3).Value
            HandbrakeTRead(3) = match.Groups(4).Value
            HandbrakeTRead(2) = match.Groups(5).Value
            HandbrakeTRead(1) = match.Groups(6).Value
            HandbrakeTRead(0) = match.Groups(7).Value

        Next
        For j As Integer = 0 To 6
            ' Letters become 10 to 15. Digits stay as one-character strings, which the numeric
            ' comparisons and subtractions below convert.
            If HandbrakeTRead(j) = "a" Then
                HandbrakeTRead(j) = 10
            ElseIf HandbrakeTRead(j) = "b" Then
                HandbrakeTRead(j) = 11
            ElseIf HandbrakeTRead(j) = "c" Then
                HandbrakeTRead(j) = 12
            ElseIf HandbrakeTRead(j) = "d" Then
                HandbrakeTRead(j) = 13
            ElseIf HandbrakeTRead(j) = "e" Then
                HandbrakeTRead(j) = 14
            ElseIf HandbrakeTRead(j) = "f" Then
                HandbrakeTRead(j) = 15
            End If
        Next
        '1-4 start\ hflag1
        cb_handfl4.Checked = False
        ' Clearing all four boxes first runs their handlers, which bring hflag1 back to 0. The
        ' checks below then add the weights again, so the total is rebuilt from the digit and not
        ' added on top of its old value.
        cb_handfl3.Checked = False
        cb_handfl2.Checked = False
        cb_handfl1.Checked = False
        ' Greedy split from 8 down to 1. Example: digit "b" is 11; 11-8=3 checks box 4, 3 is below
        ' 4, 3-2=1 checks box 2, and 1-1=0 checks box 1, giving 8+2+1.
        If HandbrakeTRead(0) - 8 >= 0 Then
            HandbrakeTRead(0) -= 8
            ' Checking box 10 or 11 in the third-digit block clears this box again, so the
            ' exclusion rules decide which of boxes 4, 10 and 11 stays checked.
            cb_handfl4.Checked = True
        End If
        If HandbrakeTRead(0) - 4 >= 0 Then
            HandbrakeTRead(0) -= 4
            cb_handfl3.Checked = True
        End If
        If HandbrakeTRead(0) - 2 >= 0 Then
            HandbrakeTRead(0) -= 2
            cb_handfl2.Checked = True
        End If
        If HandbrakeTRead(0) - 1 >= 0 Then
            HandbrakeTRead(0) -= 1
            cb_handfl1.Checked = True
        End If
        '5-8 start\ hflag2
        cb_handfl8.Checked = False
        cb_handfl7.Checked = False
        cb_handfl6.Checked = False
        cb_handfl5.Checked = False
        If HandbrakeTRead(1) - 8 >= 0 Then
            HandbrakeTRead(1) -= 8
            cb_handfl8.Checked = True
        End If
        If HandbrakeTRead(1) - 4 >= 0 Then
            HandbrakeTRead(1) -= 4
            cb_handfl7.Checked = True
        End If
        If HandbrakeTRead(1) - 2 >= 0 Then
            HandbrakeTRead(1) -= 2
            cb_handfl6.Checked = True
        End If
        If HandbrakeTRead(1) - 1 >= 0 Then
            HandbrakeTRead(1) -= 1
            cb_handfl5.Checked = True
        End If
        '9-12 start\ hflag3
        cb_handfl12.Checked = False
        cb_handfl11.Checked = False
        cb_handfl10.Checked = False
        cb_handfl9.Checked = False
        If HandbrakeTRead(2) - 8 >= 0 Then
            HandbrakeTRead(2) -= 8
            cb_handfl12.Checked = True
        End If
        If HandbrakeTRead(2) - 4 >= 0 Then
            HandbrakeTRead(2) -= 4
            cb_handfl11.Checked = True
        End If
        If HandbrakeTRead(2) - 2 >= 0 Then
            HandbrakeTRead(2) -= 2
            ' Box 10 clears box 11 when checked. For a third digit of 6, box 11 is checked first
            ' (+4), then box 10 (+2) unchecks it (-4), so hflag3 ends at 2 and only box 10 stays
            ' checked.
            cb_handfl10.Checked = True
        End If
        If HandbrakeTRead(2) - 1 >= 0 Then
            HandbrakeTRead(2) -= 1
            ' Box 21 is set later in the sixth-digit block, and checking it there clears this box
            ' again.
            cb_handfl9.Checked = True
        End If
        '13-16 start\ hflag4
        cb_handfl16.Checked = False
        cb_handfl15.Checked = False
        cb_handfl14.Checked = False
        cb_handfl13.Checked = False
        If HandbrakeTRead(3) - 8 >= 0 Then
            HandbrakeTRead(3) -= 8
            cb_handfl16.Checked = True
        End If
        If HandbrakeTRead(3) - 4 >= 0 Then
            HandbrakeTRead(3) -= 4
            cb_handfl15.Checked = True
        End If
        If HandbrakeTRead(3) - 2 >= 0 Then
            HandbrakeTRead(3) -= 2
            cb_handfl14.Checked = True
        End If
        If HandbrakeTRead(3) - 1 >= 0 Then
            HandbrakeTRead(3) -= 1
            cb_handfl13.Checked = True
        End If
        '17-20 start\ hflag5
        cb_handfl20.Checked = False
        cb_handfl19.Checked = False
        cb_handfl18.Checked = False
        cb_handfl17.Checked = False
        If HandbrakeTRead(4) - 8 >= 0 Then
            HandbrakeTRead(4) -= 8
            cb_handfl20.Checked = True
        End If
        If HandbrakeTRead(4) - 4 >= 0 Then
            HandbrakeTRead(4) -= 4
            cb_handfl19.Checked = True
        End If
        If HandbrakeTRead(4) - 2 >= 0 Then
            HandbrakeTRead(4) -= 2
            cb_handfl18.Checked = True
        End If
        If HandbrakeTRead(4) - 1 >= 0 Then
            HandbrakeTRead(4) -= 1
            cb_handfl17.Checked = True
        End If
        '21-24 start\ hflag6
        cb_handfl24.Checked = False
        cb_handfl23.Checked = False
        cb_handfl22.Checked = False
        cb_handfl21.Checked = False
        If HandbrakeTRead(5) - 8 >= 0 Then
            HandbrakeTRead(5) -= 8
            cb_handfl24.Checked = True
        End If
        If HandbrakeTRead(5) - 4 >= 0 Then
            HandbrakeTRead(5) -= 4
            cb_handfl23.Checked = True
        End If
        If HandbrakeTRead(5) - 2 >= 0 Then
            HandbrakeTRead(5) -= 2
            cb_handfl22.Checked = True
        End If
        If HandbrakeTRead(5) - 1 >= 0 Then
            HandbrakeTRead(5) -= 1
            ' When the sixth digit is odd this box is checked last, so it wins over box 9.
            cb_handfl21.Checked = True
        End If
        '25-27 start\ hflag7
        cb_handfl27.Checked = False
        cb_handfl26.Checked = False
        cb_handfl25.Checked = False
        ' The top place carries only three flags, 1000000h to 4000000h, so an 8 here is dropped
        ' without checking a box.
        If HandbrakeTRead(6) - 8 >= 0 Then
            HandbrakeTRead(6) -= 8
        End If
        If HandbrakeTRead(6) - 4 >= 0 Then
            HandbrakeTRead(6) -= 4
            cb_handfl27.Checked = True
        End If
        If HandbrakeTRead(6) - 2 >= 0 Then
            HandbrakeTRead(6) -= 2
            cb_handfl26.Checked = True
        End If
        If HandbrakeTRead(6) - 1 >= 0 Then
            HandbrakeTRead(6) -= 1
            cb_handfl25.Checked = True
        End If
        ' Whatever the text box holds now is copied to the editor. Each box change above has
        ' rewritten it from the totals; if no box changed, it still holds the padded text.
        If windo_XMLbuilder.VehicleTypeVariable = 1 Then
            windo_bikeXML.Ehandlingflag.Text = txt_handflagenter.Text
        End If
        If windo_XMLbuilder.VehicleTypeVariable = 0 Then
            windo_carXML.Ehandlingflag.Text = txt_handflagenter.Text
        End If
    End Sub

    ''' <summary>
    ''' Reads the typed text into the boxes and passes the result to the editor.
    ''' </summary>
    Private Sub btn_handflagupdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_handflagupdate.Click
        HandlingFlagsTXT2CB()
    End Sub

    Private Sub txt_handflagenter_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_handflagenter.TextChanged
        Dim charfound As String
        Dim origs As String = txt_handflagenter.Text.ToLower
        ' Saved so the caret can be put back after Text is reassigned below.
        Dim cursorPosition As Integer = txt_handflagenter.SelectionStart
        Dim charcount As Integer
        ' Every character outside the allowed set is removed wherever it occurs. The cursor moves
        ' back past each removed character that stood before it.
        For i As Integer = 0 To txt_handflagenter.Text.Length - 1
            ' Each bad character is counted once per occurrence, even though Replace removes all
            ' of its copies from origs at the first one, so the caret shift stays right. Example:
            ' "1g2g" with the caret at 4 becomes "12", with the caret at 2.
            charfound = txt_handflagenter.Text.Substring(i, 1).ToLower
            If Not EExtraFlagLimiter.Contains(charfound) Then
                origs = origs.Replace(charfound, String.Empty)
                If i < cursorPosition Then charcount += 1
            End If
        Next
        ' If this assignment raises TextChanged again, that pass finds nothing to remove and only
        ' assigns the same text.
        txt_handflagenter.Text = origs
        ' Math.Max keeps the caret from going below 0.
        txt_handflagenter.Select(Math.Max(cursorPosition - charcount, 0), 0)
    End Sub

    Private Sub handlingwindo_Closing(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.FormClosing
        ' Parses first, so a value typed but not applied with the button still reaches the editor
        ' in its seven-digit form.
        HandlingFlagsTXT2CB()
        If windo_XMLbuilder.VehicleTypeVariable = 1 Then
            windo_bikeXML.Ehandlingflag.Text = txt_handflagenter.Text
            ' The bike editor rebuilds its output through XMLPrintOutFunction. The car editor does
            ' it through updateBTN's Click handler.
            windo_bikeXML.XMLPrintOutFunction()
        End If
        If windo_XMLbuilder.VehicleTypeVariable = 0 Then
            windo_carXML.Ehandlingflag.Text = txt_handflagenter.Text
            ' Called directly with Nothing for sender and e, so it runs the same rebuild as that
            ' button without a click.
            windo_carXML.updateBTN_Click(Nothing, Nothing)
        End If
    End Sub
End Class
