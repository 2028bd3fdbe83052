' Shows colour palette charts in ListView1 and lets the user build a custom palette. Each chart
' button clears the list and reads comma-separated RGB lines, from a resource or from
' cstmcols.txt. It labels each entry with a three-digit index, colours its background, assigns a
' chart-specific group and greys out a fixed set of indices. The shared CarcolChart_Selected
' string decides which editing controls Which_Chart_Is_Selected enables, and whether a selection
' also fills the preview box. Adding or deleting custom entries rewrites the file through
' Button7's handler, and closing the form calls into other windows according to the vehicle type.
Option Explicit On
Imports System.IO
Partial Public Class windo_carcols1
    Inherits System.Windows.Forms.Form

    Private Sub button7_click(sender As System.Object, e As System.EventArgs) Handles Button7.Click
        ' Builds one text line per list item as "R,G,B,Tag", each followed by vbNewLine. For
        ' example, an item coloured (255,0,0) with Tag "red" gives "255,0,0,red"; an item with no
        ' Tag gives a line ending in a trailing comma.
        Dim CustomcoloursUSR As String = ""
        ' The save path is ProgramHome plus the file name, while Button6_Click reads from
        ' Application.StartupPath plus the same name.
        Dim sDataFilesUSR As String = ProgramHome + "\cstmcols.txt"

        For a As Integer = 0 To ListView1.Items.Count - 1
            CustomcoloursUSR = CustomcoloursUSR + CStr(ListView1.Items(a).BackColor.R) + "," + CStr(ListView1.Items(a).BackColor.G) + "," + CStr(ListView1.Items(a).BackColor.B) + "," + CStr(ListView1.Items(a).Tag)
            CustomcoloursUSR = CustomcoloursUSR + vbNewLine
        Next a

        ' The StreamWriter overwrites any existing file, so the file holds exactly the current
        ' list contents.
        Dim objWriter As New System.IO.StreamWriter(sDataFilesUSR)
        If Not objWriter Is Nothing Then
            objWriter.Write(CustomcoloursUSR)
            objWriter.Close()
        End If

    End Sub

#Region " CAR - CARCOL DISPLAY "

#Region " IV COLOURS "
    ''' <summary>
    ''' Loads the IV palette into group 3; it is the only resource chart that also reads an optional
    ''' fourth field into Tag.
    ''' </summary>
    Private Sub iv_colours_Click(sender As System.Object, e As System.EventArgs) Handles iv_colours.Click

        CarcolChart_Selected = "IV"
        Which_Chart_Is_Selected()

        Dim splitproc() As String

        ListView1.Clear()

        Dim allcolours As String = My.Resources.carcol_iv
        allcolours = allcolours.Replace(ControlChars.Quote, "")
        ' Lines are split on carriage return only, and each piece becomes one entry, so the number
        ' of list items equals the number of pieces.
        splitproc = allcolours.Split(Chr(13))

        '####     Load All Carcols       #####

        Dim val(1) As String, Itm As System.Windows.Forms.ListViewItem

        Dim Holder()
        Dim v As Integer

        For v = 0 To splitproc.Length - 1
            val(0) = CStr(v)

            ' The two checks run in sequence to pad to three digits: 5 becomes "05" and then
            ' "005", 42 becomes "042", and 123 is left unchanged.
            If val(0).Length = 1 Then
                val(0) = "0" + val(0)
            End If

            If val(0).Length = 2 Then
                val(0) = "0" + val(0)
            End If

            ' Only val(0) is filled, so the item's text is the padded index.
            Itm = New System.Windows.Forms.ListViewItem(val)
            ' The tooltip shows the raw line after the quotes were stripped, for example
            ' "RGB12,34,56".
            ListView1.Items.Add(Itm).ToolTipText = "RGB" + splitproc(v)
            ReDim Holder(3)

            ' Fields 0 to 2 are red, green and blue, and an optional field 3 is a name stored in
            ' Tag.
            Holder = splitproc(v).Split(",")

            ' Color.FromArgb throws if any component falls outside 0 to 255, and CInt throws on
            ' non-numeric text.
            ListView1.Items(v).BackColor = Color.FromArgb(CInt(Holder(0)), CInt(Holder(1)), (CInt(Holder(2))))
            ' Each chart uses its own group index: III 0, VC 1, SA 2, IV 3 and the user palette 4.
            ' ListView1 therefore needs at least five groups.
            ListView1.Items(v).Group = ListView1.Groups(3)
            If Holder.Length = 4 Then ListView1.Items(v).Tag = CStr(Holder(3))


        Next v

        '####      FILTER COLOURS BY CATEGORY        #####

        ' - Bikes - 
        Dim silverRows() As Integer = New Integer() {0, 1, 29, 30, 31, 32, 33, 34, 36, 37, 38, 39, 49, 69, 70, 85, 88, 102, 129}

        '+++++++++++++++++++++++++++++++++++++++++++

        ' -- Hides The Category --

        For Itemlooper As Integer = 0 To silverRows.Length - 1
            ' Every index in silverRows must be below the item count or the indexer throws. Listed
            ' entries keep their background colour but show silver text.
            ListView1.Items(silverRows(Itemlooper)).ForeColor = Color.Silver
        Next Itemlooper
    End Sub
#End Region

#Region " III COLOURS "
    ''' <summary>
    ''' Same loading steps as the IV chart, but it fills group 0 and leaves Tag unset, so selecting
    ''' an entry puts empty text in TextBox1.
    ''' </summary>
    Private Sub iii_colours_Click(sender As System.Object, e As System.EventArgs) Handles iii_colours.Click

        CarcolChart_Selected = "III"
        Which_Chart_Is_Selected()

        Dim splitproc() As String

        ListView1.Clear()

        Dim allcolours As String = My.Resources.carcol_3
        allcolours = allcolours.Replace(ControlChars.Quote, "")
        splitproc = allcolours.Split(Chr(13))

        '####     Load All Carcols       #####

        Dim val(1) As String, Itm As System.Windows.Forms.ListViewItem

        Dim Holder()
        Dim v As Integer

        For v = 0 To splitproc.Length - 1
            val(0) = CStr(v)

            If val(0).Length = 1 Then
                val(0) = "0" + val(0)
            End If

            If val(0).Length = 2 Then
                val(0) = "0" + val(0)
            End If

            Itm = New System.Windows.Forms.ListViewItem(val)
            ListView1.Items.Add(Itm).ToolTipText = "RGB" + splitproc(v)
            ReDim Holder(3)

            Holder = splitproc(v).Split(",")
            Dim rec1 As Rectangle = ListView1.Items(v).Bounds
            rec1.Inflate(40, 40)

            ListView1.Items(v).BackColor = Color.FromArgb(CInt(Holder(0)), CInt(Holder(1)), (CInt(Holder(2))))
            ListView1.Items(v).Group = ListView1.Groups(0)


        Next v

        '####      FILTER COLOURS BY CATEGORY        #####

        ' - Bikes - 
        Dim silverRows() As Integer = New Integer() {0, 4, 10, 40, 41, 42, 52, 60, 61, 62, 70, 71, 90, 91}


        '+++++++++++++++++++++++++++++++++++++++++++

        ' -- Hides The Category --

        For Itemlooper As Integer = 0 To silverRows.Length - 1
            ListView1.Items(silverRows(Itemlooper)).ForeColor = Color.Silver

        Next Itemlooper

    End Sub
#End Region

#Region " VC COLOURS "
    ''' <summary>
    ''' Same loading steps, filling group 1 with no Tag values.
    ''' </summary>
    Private Sub vc_colours_Click(sender As System.Object, e As System.EventArgs) Handles vc_colours.Click

        CarcolChart_Selected = "VC"
        Which_Chart_Is_Selected()

        Dim splitproc() As String

        ListView1.Clear()

        Dim allcolours As String = My.Resources.carcol_vc
        allcolours = allcolours.Replace(ControlChars.Quote, "")
        splitproc = allcolours.Split(Chr(13))

        '####     Load All Carcols       #####

        Dim val(1) As String, Itm As System.Windows.Forms.ListViewItem

        Dim Holder()
        Dim v As Integer

        For v = 0 To splitproc.Length - 1
            val(0) = CStr(v)

            If val(0).Length = 1 Then
                val(0) = "0" + val(0)
            End If

            If val(0).Length = 2 Then
                val(0) = "0" + val(0)
            End If

            Itm = New System.Windows.Forms.ListViewItem(val)
            ListView1.Items.Add(Itm).ToolTipText = "RGB" + splitproc(v)
            ReDim Holder(3)

            Holder = splitproc(v).Split(",")

            ListView1.Items(v).BackColor = Color.FromArgb(CInt(Holder(0)), CInt(Holder(1)), (CInt(Holder(2))))
            ListView1.Items(v).Group = ListView1.Groups(1)


        Next v

        '####      FILTER COLOURS BY CATEGORY        #####

        ' - Bikes - 
        Dim silverRows() As Integer = New Integer() {0, 4, 10, 40, 41, 42, 50, 52, 60, 61, 62, 70, 71, 90, 91}


        '+++++++++++++++++++++++++++++++++++++++++++

        ' -- Hides The Category --

        For Itemlooper As Integer = 0 To silverRows.Length - 1
            ListView1.Items(silverRows(Itemlooper)).ForeColor = Color.Silver

        Next Itemlooper

    End Sub
#End Region

#Region " SA COLOURS "
    ''' <summary>
    ''' Same loading steps, filling group 2 with no Tag values.
    ''' </summary>
    Private Sub sa_colours_Click(sender As System.Object, e As System.EventArgs) Handles sa_colours.Click

        CarcolChart_Selected = "SA"
        Which_Chart_Is_Selected()

        Dim splitproc() As String

        ListView1.Clear()

        Dim allcolours As String = My.Resources.carcol_sa
        allcolours = allcolours.Replace(ControlChars.Quote, "")
        splitproc = allcolours.Split(Chr(13))

        '####     Load All Carcols       #####

        Dim val(1) As String, Itm As System.Windows.Forms.ListViewItem

        Dim Holder()
        Dim v As Integer

        For v = 0 To splitproc.Length - 1
            val(0) = CStr(v)

            If val(0).Length = 1 Then
                val(0) = "0" + val(0)
            End If

            If val(0).Length = 2 Then
                val(0) = "0" + val(0)
            End If

            Itm = New System.Windows.Forms.ListViewItem(val)
            ListView1.Items.Add(Itm).ToolTipText = "RGB" + splitproc(v)
            ReDim Holder(3)

            Holder = splitproc(v).Split(",")

            ListView1.Items(v).BackColor = Color.FromArgb(CInt(Holder(0)), CInt(Holder(1)), (CInt(Holder(2))))
            ListView1.Items(v).Group = ListView1.Groups(2)

        Next v

        '####      FILTER COLOURS BY CATEGORY        #####

        ' - Bikes - BIKECOLOURS ONLY
        Dim silverRows() As Integer = New Integer() {0, 4, 30, 36, 37, 40, 43, 44, 45, 53, 54, 66, 75, 83, 91, 95, 101, 115, 116, 117}

        '+++++++++++++++++++++++++++++++++++++++++++

        ' -- Hides The Category --

        For Itemlooper As Integer = 0 To silverRows.Length - 1
            ListView1.Items(silverRows(Itemlooper)).ForeColor = Color.Silver

        Next Itemlooper
    End Sub
#End Region

#Region " VII COLOURS "
    ''' <summary>
    ''' Loads the user palette from cstmcols.txt into group 4 and, through Which_Chart_Is_Selected,
    ''' enables the editing controls.
    ''' </summary>
    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles user_colours.Click
        CarcolChart_Selected = "USR"
        Which_Chart_Is_Selected()

        ListView1.Clear()

        Dim sINIPath As String = System.Windows.Forms.Application.StartupPath
        Dim filename As String = sINIPath + "\cstmcols.txt"
        Dim readertext As String
        ' If cstmcols.txt is not in the startup folder, the palette is left empty.
        If Not System.IO.File.Exists(filename) Then Exit Sub
        Dim sr As System.IO.StreamReader = New System.IO.StreamReader(filename)
        readertext = sr.ReadToEnd
        sr.Close()

        Dim s1 As String = readertext.Replace(ControlChars.Quote, "")

        ' The save writes a line break after every line, so the final split piece is the leftover
        ' after the last break. That is why the loop below stops at Length - 2.
        Dim splitprocessing() = s1.Split(Chr(13))

        Dim splitlines(1) As String, itm As ListViewItem
        For xx = 0 To splitprocessing.Length - 2
            splitlines(0) = CStr(xx)
            If splitlines(0).Length = 1 Then
                splitlines(0) = "0" + splitlines(0)
            End If

            If splitlines(0).Length = 2 Then
                splitlines(0) = "0" + splitlines(0)
            End If

            itm = New ListViewItem(splitlines)

            ListView1.Items.Add(itm).ToolTipText = "RGB" + splitprocessing(xx)

            Dim cstmcollRGB(3)
            cstmcollRGB = splitprocessing(xx).Split(",")
            ListView1.Items(xx).BackColor = Color.FromArgb(CInt(cstmcollRGB(0)), CInt(cstmcollRGB(1)), (CInt(cstmcollRGB(2))))

            ' A fourth field is kept as Tag, so names written by the save round-trip back into the
            ' list.
            If cstmcollRGB.Length = 4 Then ListView1.Items(xx).Tag = CStr(cstmcollRGB(3))

            ListView1.Items(xx).Group = ListView1.Groups(4)
        Next


    End Sub




#End Region

#End Region

    ''' <summary>
    ''' Editing controls are enabled only for the "USR" chart; every other value of
    ''' CarcolChart_Selected disables them.
    ''' </summary>
    Public Sub Which_Chart_Is_Selected()

        If CarcolChart_Selected = "USR" Then
            GroupBox4.Enabled = True
            remove_colour_btn.Enabled = True
            add_color_stepper.Enabled = True
            addnew_colour_btn.Enabled = True
            btn_colourset.Enabled = True
            TextBox1.Enabled = True
        Else
            GroupBox4.Enabled = False
            remove_colour_btn.Enabled = False
            add_color_stepper.Enabled = False
            addnew_colour_btn.Enabled = False
            btn_colourset.Enabled = False
            TextBox1.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Reads SelectedItems(0) on each pass, so with several items selected the preview still shows
    ''' the first one. With nothing selected the loop does not run and the preview keeps its
    ''' previous value.
    ''' </summary>
    Public Sub Custom_Pass_Selected_To_ColPick()
        For Each itx5 As ListViewItem In ListView1.SelectedItems
            'Then pass the variable to the actual textbox
            If CarcolChart_Selected = "USR" Then
                txt_selecteddispl.Text = ListView1.SelectedItems(0).Text
                txt_selecteddispl.BackColor = ListView1.SelectedItems(0).BackColor
                txt_selecteddispl.ForeColor = Color.Black
            End If
        Next itx5
    End Sub

    ''' <summary>
    ''' Copies the colour of the first selected item into every colour slot whose checkbox is
    ''' checked. For example, a colour of (12,34,56) sets the slot's BackColor and writes "12,34,56"
    ''' to its RGB text box. TextBox1 receives the item's Tag.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListView1.SelectedIndexChanged

        Custom_Pass_Selected_To_ColPick()

        For Each itmq5 As ListViewItem In ListView1.SelectedItems
            Dim redl5, grnl5, blul5 As Byte
            redl5 = ListView1.SelectedItems(0).BackColor.R
            grnl5 = ListView1.SelectedItems(0).BackColor.G
            blul5 = ListView1.SelectedItems(0).BackColor.B

            ' Charts that never set Tag give an empty string here.
            TextBox1.Text = CStr(ListView1.SelectedItems(0).Tag)

            If CDE_Col1.Checked = True Then
                CDE_Col1.BackColor = Color.FromArgb(redl5, grnl5, blul5)
                CDE_Col1RGB.Text = CStr(redl5) + "," + CStr(grnl5) + "," + CStr(blul5)
            End If

            If CDE_Col2.Checked = True Then
                CDE_Col2.BackColor = Color.FromArgb(redl5, grnl5, blul5)
                CDE_Col2RGB.Text = CStr(redl5) + "," + CStr(grnl5) + "," + CStr(blul5)
            End If

            If CDE_Col3.Checked = True Then
                CDE_Col3.BackColor = Color.FromArgb(redl5, grnl5, blul5)
                CDE_Col3RGB.Text = CStr(redl5) + "," + CStr(grnl5) + "," + CStr(blul5)
            End If

            If CDE_Col4.Checked = True Then
                CDE_Col4.BackColor = Color.FromArgb(redl5, grnl5, blul5)
                CDE_Col4RGB.Text = CStr(redl5) + "," + CStr(grnl5) + "," + CStr(blul5)
            End If


        Next itmq5


    End Sub

    ''' <summary>
    ''' Appends add_color_stepper.Value blank entries to group 4 and then saves the list.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles addnew_colour_btn.Click
        Dim itmy As System.Windows.Forms.ListViewItem

        Dim Holderz()
        Dim count As Decimal = 1
        Dim vstepade As Decimal = add_color_stepper.Value

        ' Counts from 1 to the stepper value inclusive, so a value of 3 adds three rows and a
        ' value of 0 adds none.
        For count = count To vstepade
            Dim valy(1) As String
            ' The label comes from the current item count, so with 7 items the next one is "007",
            ' continuing the existing numbering.
            valy(0) = CStr(ListView1.Items.Count)

            If valy(0).Length = 1 Then
                valy(0) = "0" + valy(0)
            End If

            If valy(0).Length = 2 Then
                valy(0) = "0" + valy(0)
            End If

            itmy = New System.Windows.Forms.ListViewItem(valy)

            ListView1.Items.Add(itmy).Group = ListView1.Groups(4)


            ReDim Holderz(3)
        Next count
        ' Saves immediately through Button7's handler, so the new rows are written with their
        ' default colour and no tag.
        Button7.PerformClick()

    End Sub

    ''' <summary>
    ''' Removes the selected entries, renumbers the rest and saves.
    ''' </summary>
    Private Sub custom_deletecols_Click(sender As System.Object, e As System.EventArgs) Handles custom_deletecols.Click

        For Each itm As ListViewItem In ListView1.SelectedItems
            itm.Remove()
        Next itm

        ' Renumbering keeps labels contiguous from "000". For example, deleting "001" from three
        ' rows leaves "000" and "001".
        For listreval As Integer = 0 To ListView1.Items.Count - 1
            ListView1.Items(listreval).Text = CStr(listreval)
            If ListView1.Items(listreval).Text.Length = 1 Then
                ListView1.Items(listreval).Text = "0" + ListView1.Items(listreval).Text
            End If
            If ListView1.Items(listreval).Text.Length = 2 Then
                ListView1.Items(listreval).Text = "0" + ListView1.Items(listreval).Text
            End If
        Next

        Button7.PerformClick()

    End Sub

    ''' <summary>
    ''' Toggles a multi-select delete mode. Turning it on enables the delete button and disables the
    ''' chart buttons, adding, saving and TextBox1. Turning it off reverses this.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles remove_colour_btn.Click
        'MultiSelect()     0n , Enable Del btn, Disable Everything Else.

        If ListView1.MultiSelect = True Then
            ListView1.MultiSelect = False
            custom_deletecols.Enabled = False
            iii_colours.Enabled = True
            vc_colours.Enabled = True
            sa_colours.Enabled = True
            iv_colours.Enabled = True
            v_colours.Enabled = True
            add_color_stepper.Enabled = True
            addnew_colour_btn.Enabled = True
            btn_savecarcols.Enabled = True
            btn_savecarcols.Enabled = True
            lbl_multiselectde.Visible = False
            TextBox1.Enabled = True
            ' Only three chart buttons swap between normal and disabled background images;
            ' iii_colours and iv_colours keep theirs.
            vc_colours.BackgroundImage = My.Resources.VC
            sa_colours.BackgroundImage = My.Resources.SA
            v_colours.BackgroundImage = My.Resources.V

        ElseIf ListView1.MultiSelect = False Then
            ListView1.MultiSelect = True
            custom_deletecols.Enabled = True
            iii_colours.Enabled = False
            vc_colours.Enabled = False
            sa_colours.Enabled = False
            iv_colours.Enabled = False
            v_colours.Enabled = False
            add_color_stepper.Enabled = False
            addnew_colour_btn.Enabled = False
            btn_savecarcols.Enabled = False
            btn_savecarcols.Enabled = False
            lbl_multiselectde.Visible = True
            TextBox1.Enabled = False
            vc_colours.BackgroundImage = My.Resources.VCdis
            sa_colours.BackgroundImage = My.Resources.SAdis
            v_colours.BackgroundImage = My.Resources.Vdis
        End If
    End Sub

    ''' <summary>
    ''' On closing, asks windo_carXML to refresh its colour display.
    ''' </summary>
    Private Sub windo_carcolcharts_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        For Each itmx As ListViewItem In ListView1.SelectedItems
        Next itmx
        For Each itmz As ListViewGroup In ListView1.Groups
        Next itmz

        windo_carXML.CarcolDisplaySwapper()
    End Sub

    ''' <summary>
    ''' A second FormClosing handler that updates the car window when VehicleTypeVariable is 0 and
    ''' the bike output when it is 1; any other value does neither.
    ''' </summary>
    Private Sub windo_carcolcharts_Close(sender As Object, e As EventArgs) Handles Me.FormClosing
        'If program close then
        If windo_XMLbuilder.VehicleTypeVariable = 0 Then
            windo_carXML.updateBTN_Click(Nothing, Nothing)
        End If
        If windo_XMLbuilder.VehicleTypeVariable = 1 Then
            windo_bikeXML.XMLPrintOutFunction()
        End If
    End Sub


End Class
