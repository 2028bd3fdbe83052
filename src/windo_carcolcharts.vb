''' <summary>
''' Lets the user pick vehicle colours from colour charts, assign them to four swatch panels, and
''' edit sixteen colour entries taken from windo_carXML. The chart list is filled from embedded
''' resources or from cstmcols.txt. Clicking a panel sets selectedpanel, and a later list click
''' copies the chosen row's colour and index into that panel. Load copies the sixteen entries into
''' three parallel arrays, and drop_carcollist brings one entry into the editor, checks it and
''' previews it. The update buttons write the editor back to the arrays, and only btn_savecarcols
''' returns the arrays to windo_carXML.
''' </summary>
Public Class windo_carcolcharts

    ''' <summary>
    ''' Folder the program runs from. Button7 writes cstmcols.txt here, and Button6 reads the same
    ''' file name from Application.StartupPath directly.
    ''' </summary>
    Dim ProgramHome = Application.StartupPath
    ''' <summary>
    ''' Names the swatch panel, "col1" to "col4", that receives the next colour clicked in
    ''' ListView1. It stays empty until Load or a panel click sets it, and with any other value a
    ''' list click changes no panel.
    ''' </summary>
    Dim selectedpanel As String = ""
    ''' <summary>
    ''' Working copy of each entry's colour text, indexed by drop_carcollist position. Only slots 0
    ''' to 15 are filled or read.
    ''' </summary>
    Dim DisplayedColours(0 To 16) As String
    ''' <summary>
    ''' Working copy of each entry's enable CheckState, untyped so it can be assigned back to
    ''' CheckState and compared with it under late binding.
    ''' </summary>
    Dim DisplayedColEnable(0 To 16)
    ''' <summary>
    ''' Working copy of each entry's type index as drop_coltype uses it: 0 is two chart indexes, 1
    ''' is four, 2 is two RGB triplets and 3 is four triplets. -1 means no type is chosen.
    ''' </summary>
    Dim DisplayedColType(0 To 16)

    ''' <summary>
    ''' Saves each list item's background colour as "R,G,B" followed by CR LF in cstmcols.txt,
    ''' replacing any file already there. That is the line format Button6 reads back. Message boxes
    ''' show the item count and then the whole text before the file is written.
    ''' </summary>
    Private Sub button7_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        'This was the code I used to create the custom Carcol arrays. 
        'I was just wondering that could actually be useful if the file is already created 

        Dim rgbvalue As String = ""
        Dim customfilepath As String
        Dim writer As System.IO.StreamWriter
        MsgBox(ListView1.Items.Count)
        customfilepath = ProgramHome + "\cstmcols.txt"
        For i = 0 To ListView1.Items.Count - 1
            ' Only the red, green and blue channels are saved and alpha is dropped. For example,
            ' an item coloured (200,30,0) adds the line "200,30,0".
            rgbvalue += ListView1.Items.Item(i).BackColor.R & "," & ListView1.Items.Item(i).BackColor.G & "," & ListView1.Items.Item(i).BackColor.B
            rgbvalue += vbCrLf
        Next
        MsgBox(rgbvalue)
        ' The writer replaces the file's contents, and Close flushes the text to disk.
        writer = New System.IO.StreamWriter(customfilepath)
        If Not writer Is Nothing Then
            writer.Write(rgbvalue)
            writer.Close()
        End If
    End Sub


    ''' <summary>
    ''' Loads cstmcols.txt into the Custom group. The list is cleared before the file is opened, so
    ''' a missing file leaves the list empty.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ListView1.Clear()
        Dim lines() As String
        Dim item As ListViewItem
        Dim path As String
        Dim filepath As String = Application.StartupPath
        path = filepath + "\cstmcols.txt"
        If Not System.IO.File.Exists(path) Then Exit Sub
        Dim sr As New System.IO.StreamReader(path)
        Dim rai As String
        rai = sr.ReadToEnd()
        sr.Close()

        ' Quote marks are removed so that quoted values still convert as plain numbers.
        rai = rai.Replace("""", "")

        lines = rai.Split(vbCrLf)
        Dim Values() As Object
        Dim FullText(1) As String
        ' The last split piece is skipped because Button7 ends every line with a line break, which
        ' leaves an empty remainder after the final line.
        For j = 0 To lines.Length - 2
            ' The row label is built from the row index. Because the second length check sees the
            ' result of the first, a one-digit index gets two zeros: 7 becomes "07" and then
            ' "007", 42 becomes "042", and 120 stays unchanged.
            FullText(0) = j

            If FullText(0).Length = 1 Then
                FullText(0) = "0" & FullText(0)
            End If
            If FullText(0).Length = 2 Then
                FullText(0) = "0" & FullText(0)
            End If

            ' The array has two slots, so the item gets this label as its text plus an empty
            ' second subitem.
            item = New ListViewItem(FullText)
            ' The tooltip shows the raw line from the file after the prefix "RGB".
            ListView1.Items.Add(item).ToolTipText = "RGB" & lines(j)
            ReDim Values(3)
            ' A line with fewer than three comma pieces, or with a value outside 0 to 255, makes
            ' the next statement throw. Loading then stops with only the rows before it added.
            Values = lines(j).Split(",")
            ' Items(j) is the row just added, because the list was cleared and rows are appended
            ' in file order.
            ListView1.Items(j).BackColor = Color.FromArgb(Values(0), Values(1), Values(2))
            ' Group 4 is the group that Button3 also uses for the rows it adds.
            ListView1.Items(j).Group = ListView1.Groups(4)
        Next
    End Sub


    ''' <summary>
    ''' Fills the list from the carcol_3 resource: one row per line, numbered from "000", coloured
    ''' by the line's R,G,B values and placed in group 0. vc_colours, sa_colours and iv_colours
    ''' follow the same steps and differ only in the resource, the group and the greyed indexes.
    ''' </summary>
    Private Sub iii_colours_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iii_colours.Click
        ListView1.Clear()
        Dim readdocs As String
        readdocs = My.Resources.carcol_3
        Dim lines() As String
        Dim item As ListViewItem
        Dim ConGroup As Object()
        ' Quote marks are removed before splitting, as in Button6, so that each line converts as
        ' bare numbers.
        lines = readdocs.Replace("""", "").Split(vbCrLf)
        Dim JText(1) As String
        ' Unlike Button6, this loop turns every split piece into a row, including the last one. A
        ' trailing line break in the resource would therefore produce a piece without three
        ' values.
        For i = 0 To lines.Length - 1
            JText(0) = i

            If JText(0).Length = 1 Then
                JText(0) = "0" & JText(0)
            End If
            If JText(0).Length = 2 Then
                JText(0) = "0" & JText(0)
            End If
            ' Each row's position in the list equals its line number in the resource.
            ' ListView1_SelectedIndexChanged relies on this when it stores Index as the chart
            ' number.
            item = New ListViewItem(JText)
            ListView1.Items.Add(item).ToolTipText = "RGB" & lines(i)
            ReDim ConGroup(3)
            ConGroup = lines(i).Split(",")
            ListView1.Items(i).BackColor = Color.FromArgb(ConGroup(0), ConGroup(1), ConGroup(2))
            ListView1.Items(i).Group = ListView1.Groups(0)
        Next
        ' The rows listed here are drawn in silver text. Every index must be below the row count,
        ' or Items(...) throws.
        Dim Unavaliable = New Integer() {0, 4, 10, 40, 41, 42, 52, 60, 61, 62, 70, 71, 90, 91}
        For ColourBlock = 0 To Unavaliable.Length - 1
            ListView1.Items(Unavaliable(ColourBlock)).ForeColor = Color.Silver
        Next
    End Sub


    ''' <summary>
    ''' Loads the carcol_vc chart into group 1. Load shows this chart first, and drop_carcollist
    ''' uses the same resource to preview chart indexes.
    ''' </summary>
    Private Sub vc_colours_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vc_colours.Click
        ListView1.Clear()
        Dim readdocs As String
        readdocs = My.Resources.carcol_vc
        Dim lines() As String
        Dim item As ListViewItem
        Dim ConGroup As Object()
        lines = readdocs.Replace("""", "").Split(vbCrLf)
        Dim JText(1) As String
        For i = 0 To lines.Length - 1
            JText(0) = i

            If JText(0).Length = 1 Then
                JText(0) = "0" & JText(0)
            End If
            If JText(0).Length = 2 Then
                JText(0) = "0" & JText(0)
            End If
            item = New ListViewItem(JText)
            ListView1.Items.Add(item).ToolTipText = "RGB" & lines(i)
            ReDim ConGroup(3)
            ConGroup = lines(i).Split(",")
            ListView1.Items(i).BackColor = Color.FromArgb(ConGroup(0), ConGroup(1), ConGroup(2))
            ListView1.Items(i).Group = ListView1.Groups(1)
        Next
        ' The same greyed indexes as iii_colours, plus 50.
        Dim Unavaliable = New Integer() {0, 4, 10, 40, 41, 42, 50, 52, 60, 61, 62, 70, 71, 90, 91}
        For ColourBlock = 0 To Unavaliable.Length - 1
            ListView1.Items(Unavaliable(ColourBlock)).ForeColor = Color.Silver
        Next
    End Sub


    ''' <summary>
    ''' Loads the carcol_sa chart into group 2, with twenty greyed rows. The highest is 117, so the
    ''' resource needs at least 118 lines.
    ''' </summary>
    Private Sub sa_colours_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sa_colours.Click
        ListView1.Clear()
        Dim readdocs As String
        readdocs = My.Resources.carcol_sa
        Dim lines() As String
        Dim item As ListViewItem
        Dim ConGroup As Object()
        lines = readdocs.Replace("""", "").Split(vbCrLf)
        Dim JText(1) As String
        For i = 0 To lines.Length - 1
            JText(0) = i

            If JText(0).Length = 1 Then
                JText(0) = "0" & JText(0)
            End If
            If JText(0).Length = 2 Then
                JText(0) = "0" & JText(0)
            End If
            item = New ListViewItem(JText)
            ListView1.Items.Add(item).ToolTipText = "RGB" & lines(i)
            ReDim ConGroup(3)
            ConGroup = lines(i).Split(",")
            ListView1.Items(i).BackColor = Color.FromArgb(ConGroup(0), ConGroup(1), ConGroup(2))
            ListView1.Items(i).Group = ListView1.Groups(2)
        Next
        Dim Unavaliable = New Integer() {0, 4, 30, 36, 37, 40, 43, 44, 45, 53, 54, 66, 75, 83, 91, 95, 101, 115, 116, 117}
        For ColourBlock = 0 To Unavaliable.Length - 1
            ListView1.Items(Unavaliable(ColourBlock)).ForeColor = Color.Silver
        Next
    End Sub


    ''' <summary>
    ''' Loads the carcol_iv chart into group 3, with nineteen greyed rows. The highest is 129, so
    ''' the resource needs at least 130 lines.
    ''' </summary>
    Private Sub iv_colours_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iv_colours.Click
        ListView1.Clear()
        Dim readdocs As String
        readdocs = My.Resources.carcol_iv
        Dim lines() As String
        Dim item As ListViewItem
        Dim ConGroup As Object()
        lines = readdocs.Replace("""", "").Split(vbCrLf)
        Dim JText(1) As String
        For i = 0 To lines.Length - 1
            JText(0) = i

            If JText(0).Length = 1 Then
                JText(0) = "0" & JText(0)
            End If
            If JText(0).Length = 2 Then
                JText(0) = "0" & JText(0)
            End If
            item = New ListViewItem(JText)
            ListView1.Items.Add(item).ToolTipText = "RGB" & lines(i)
            ReDim ConGroup(3)
            ConGroup = lines(i).Split(",")
            ListView1.Items(i).BackColor = Color.FromArgb(ConGroup(0), ConGroup(1), ConGroup(2))
            ListView1.Items(i).Group = ListView1.Groups(3)
        Next
        Dim Unavaliable = New Integer() {0, 1, 29, 30, 31, 32, 33, 34, 36, 37, 38, 39, 49, 69, 70, 85, 88, 102, 129}
        For ColourBlock = 0 To Unavaliable.Length - 1
            ListView1.Items(Unavaliable(ColourBlock)).ForeColor = Color.Silver
        Next
    End Sub

    ''' <summary>
    ''' Makes Panel1 the target for list clicks. Its border turns white to mark it as active and the
    ''' other three borders return to Gainsboro. Clicks on the panel and on its border both come
    ''' here.
    ''' </summary>
    Private Sub Panel1_Selecting(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel1.Click, Panel1_Border.Click
        selectedpanel = "col1"
        Panel1_Border.BackColor = Color.White
        Panel2_Border.BackColor = Color.Gainsboro
        Panel3_Border.BackColor = Color.Gainsboro
        Panel4_Border.BackColor = Color.Gainsboro
        ' Clearing the list selection means the next click raises SelectedIndexChanged even on the
        ' row already highlighted. That lets one chart row be copied into a second panel.
        For Each Item As ListViewItem In ListView1.SelectedItems
            ListView1.SelectedItems(0).Selected = False
        Next
    End Sub


    ''' <summary>
    ''' Same steps as Panel1_Selecting, with Panel2 ("col2") as the target.
    ''' </summary>
    Private Sub Panel2_Selecting(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel2.Click, Panel2_Border.Click
        selectedpanel = "col2"
        Panel1_Border.BackColor = Color.Gainsboro
        Panel2_Border.BackColor = Color.White
        Panel3_Border.BackColor = Color.Gainsboro
        Panel4_Border.BackColor = Color.Gainsboro
        For Each Item As ListViewItem In ListView1.SelectedItems
            ListView1.SelectedItems(0).Selected = False
        Next
    End Sub


    ''' <summary>
    ''' Same steps as Panel1_Selecting, with Panel3 ("col3") as the target.
    ''' </summary>
    Private Sub Panel3_Selecting(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel3.Click, Panel3_Border.Click
        selectedpanel = "col3"
        Panel1_Border.BackColor = Color.Gainsboro
        Panel2_Border.BackColor = Color.Gainsboro
        Panel3_Border.BackColor = Color.White
        Panel4_Border.BackColor = Color.Gainsboro
        For Each Item As ListViewItem In ListView1.SelectedItems
            ListView1.SelectedItems(0).Selected = False
        Next
    End Sub


    ''' <summary>
    ''' Same steps as Panel1_Selecting, with Panel4 ("col4") as the target.
    ''' </summary>
    Private Sub Panel4_Selecting(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel4.Click, Panel4_Border.Click
        selectedpanel = "col4"
        Panel1_Border.BackColor = Color.Gainsboro
        Panel2_Border.BackColor = Color.Gainsboro
        Panel3_Border.BackColor = Color.Gainsboro
        Panel4_Border.BackColor = Color.White
        For Each Item As ListViewItem In ListView1.SelectedItems
            ListView1.SelectedItems(0).Selected = False
        Next
    End Sub


    ''' <summary>
    ''' Copies the first selected row's colour into the active panel and stores the row's index in
    ''' that panel's Tag. btn_selectcolupdate writes the Tags for chart types 0 and 1 and the
    ''' BackColors for RGB types 2 and 3. When the event fires for a deselection, SelectedItems is
    ''' empty and nothing changes.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        For Each Itema As ListViewItem In ListView1.SelectedItems
            ' The channels are read separately and rebuilt with the three-argument FromArgb, so
            ' the panel colour is always opaque.
            Dim R As Byte = ListView1.SelectedItems(0).BackColor.R
            Dim G As Byte = ListView1.SelectedItems(0).BackColor.G
            Dim B As Byte = ListView1.SelectedItems(0).BackColor.B
            If selectedpanel = "col1" Then
                Panel1.BackColor = Color.FromArgb(R, G, B)
                ' For a resource chart the index is the chart line number. For example, clicking
                ' the row labelled "042" stores 42.
                Panel1.Tag = ListView1.SelectedItems(0).Index
            End If
            If selectedpanel = "col2" Then
                Panel2.BackColor = Color.FromArgb(R, G, B)
                Panel2.Tag = ListView1.SelectedItems(0).Index
            End If
            If selectedpanel = "col3" Then
                Panel3.BackColor = Color.FromArgb(R, G, B)
                Panel3.Tag = ListView1.SelectedItems(0).Index
            End If
            If selectedpanel = "col4" Then
                Panel4.BackColor = Color.FromArgb(R, G, B)
                Panel4.Tag = ListView1.SelectedItems(0).Index
            End If
        Next
    End Sub

    ''' <summary>
    ''' Appends an empty row labelled with the next number, in group 4. For example, with 95 rows
    ''' the new row becomes "095". Its colour stays the list default until Button5 sets it.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim readdocs As String() = New String(1) {}
        readdocs(0) = ListView1.Items.Count()
        If readdocs(0).Length = 1 Then
            readdocs(0) = "0" & readdocs(0)
        End If

        If readdocs(0).Length = 2 Then
            readdocs(0) = "0" & readdocs(0)
        End If
        Dim item As ListViewItem 'Creates ListViewItem Object
        item = New ListViewItem(readdocs)
        ' Add returns the new item, so its group is set in the same statement.
        ListView1.Items.Add(item).Group = ListView1.Groups(4)
        Dim conGroup(3) As Object
    End Sub

    ''' <summary>
    ''' Removes the selected rows and then renumbers every row from "000". This keeps the labels
    ''' equal to the positions that ListView1_SelectedIndexChanged stores in the panel Tags.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        For Each i As ListViewItem In ListView1.SelectedItems
            i.Remove()
        Next
        For i = 0 To ListView1.Items.Count - 1
            ' Assigning the number converts it to text, and the two checks then pad it the same
            ' way the loaders do.
            ListView1.Items.Item(i).Text = i
            If ListView1.Items.Item(i).Text.Length = 1 Then
                ListView1.Items.Item(i).Text = "0" & ListView1.Items.Item(i).Text
            End If
            If ListView1.Items.Item(i).Text.Length = 2 Then
                ListView1.Items.Item(i).Text = "0" & ListView1.Items.Item(i).Text
            End If
        Next
    End Sub


    Private Sub windo_carcolcharts_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        For Each i As ListViewItem In ListView1.SelectedItems
        Next
        For Each o As ListViewGroup In ListView1.Groups
        Next
    End Sub


    ''' <summary>
    ''' Shows entry drop_carcollist.SelectedIndex in the editor, checks its text for the chosen
    ''' type, previews it in the four swatches and reports any chart index it had to reset. Setting
    ''' drop_coltype and the enable box here raises their change events, which run SavedChecked
    ''' again.
    ''' </summary>
    Private Sub drop_carcollist_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drop_carcollist.SelectedIndexChanged
        ' At index -1 no slot matches, so the editor keeps whatever it showed before.
        For i = 0 To 15
            If drop_carcollist.SelectedIndex = i Then
                drop_coltype.SelectedIndex = DisplayedColType(i)
                cb_carcolenable.CheckState = DisplayedColEnable(i)
                txt_carcolstext.Text = DisplayedColours(i)
            End If
        Next
        ' With no type chosen, the swatches are cleared and none of the four type branches below
        ' match.
        If drop_coltype.SelectedIndex = -1 Then BadColour()

        ' Each flag marks that a chart index was reset, and the text beside it keeps the original
        ' value for the message built after the branches.
        Dim CarcolChageCol1 As Integer = 0
        Dim CarcolChageCol2 As Integer = 0
        Dim CarcolChageCol3 As Integer = 0
        Dim CarcolChageCol4 As Integer = 0
        Dim CarcolChatext1 As String = ""
        Dim CarcolChatext2 As String = ""
        Dim CarcolChatext3 As String = ""
        Dim CarcolChatext4 As String = ""


        If drop_coltype.SelectedIndex = 0 Then
            If txt_carcolstext.Text <> "" Then
                Dim carcolParts = txt_carcolstext.Text.Split(",")
                If carcolParts.Length >= 2 AndAlso IsCarcolIndex(carcolParts(0)) AndAlso IsCarcolIndex(carcolParts(1)) Then
                    ' Previews always look up carcol_vc, whichever chart the list currently shows.
                    ' Line n of that resource is chart index n.
                    Dim rgbvalue2 As String = My.Resources.carcol_vc
                    Dim readdocs2 = rgbvalue2.Replace("""", "")
                    Dim lines() As String = readdocs2.Split(vbCrLf)
                    ' A negative or non-numeric field clears the previews instead. An index above
                    ' 94 becomes 0 and is reported:
                    ' "3,120" becomes "3,0" with Carcol 2 [120] listed.
                    If carcolParts(0) > 94 Then
                        CarcolChageCol1 = 1
                        CarcolChatext1 = carcolParts(0)
                        carcolParts(0) = "0"
                    End If
                    If carcolParts(1) > 94 Then
                        CarcolChageCol2 = 1
                        CarcolChatext2 = carcolParts(1)
                        carcolParts(1) = "0"
                    End If
                    ' The clamped text is written back, and Carcol_Updater stores it once the
                    ' message below is shown.
                    txt_carcolstext.Text = carcolParts(0) & "," & carcolParts(1)
                    ' The piece text is converted to a row number. After the reset above each
                    ' index is at most 94, so carcol_vc must have at least 95 lines.
                    Dim swatchRGB1 = lines(carcolParts(0)).Split(",")
                    Dim swatchRGB2 = lines(carcolParts(1)).Split(",")
                    coloursample1.BackColor = Color.FromArgb(swatchRGB1(0), swatchRGB1(1), swatchRGB1(2))
                    coloursample2.BackColor = Color.FromArgb(swatchRGB2(0), swatchRGB2(1), swatchRGB2(2))
                    ' Types 0 and 2 fill only two swatches, so the other two are cleared.
                    coloursample3.BackColor = Color.Transparent
                    coloursample4.BackColor = Color.Transparent
                Else
                    BadColour()
                End If
            Else
                BadColour()
            End If
        End If

        ' Type 1 takes four chart indexes and checks and resets each one as type 0 does. For
        ' example, "1,2,200,3" becomes "1,2,0,3", and Carcol 3 [200] is listed in the message.
        If drop_coltype.SelectedIndex = 1 Then
            If txt_carcolstext.Text <> "" Then
                Dim carcolParts = txt_carcolstext.Text.Split(",")
                ' Pieces after the fourth are ignored, and the rewrite below drops them. For
                ' example, "1,2,3,4,5" becomes "1,2,3,4".
                If carcolParts.Length >= 4 AndAlso IsCarcolIndex(carcolParts(0)) AndAlso IsCarcolIndex(carcolParts(1)) AndAlso IsCarcolIndex(carcolParts(2)) AndAlso IsCarcolIndex(carcolParts(3)) Then
                    Dim rgbvalue2 As String = My.Resources.carcol_vc
                    Dim readdocs2 = rgbvalue2.Replace("""", "")
                    Dim lines() As String = readdocs2.Split(vbCrLf)
                    ' The string piece is compared with an Integer, so it is converted and
                    ' compared as a number, not as text.
                    If carcolParts(0) > 94 Then
                        CarcolChageCol1 = 1
                        CarcolChatext1 = carcolParts(0)
                        carcolParts(0) = "0"
                    End If
                    If carcolParts(1) > 94 Then
                        CarcolChageCol2 = 1
                        CarcolChatext2 = carcolParts(1)
                        carcolParts(1) = "0"
                    End If
                    If carcolParts(2) > 94 Then
                        CarcolChageCol3 = 1
                        CarcolChatext3 = carcolParts(2)
                        carcolParts(2) = "0"
                    End If
                    If carcolParts(3) > 94 Then
                        CarcolChageCol4 = 1
                        CarcolChatext4 = carcolParts(3)
                        carcolParts(3) = "0"
                    End If
                    txt_carcolstext.Text = carcolParts(0) & "," & carcolParts(1) & "," & carcolParts(2) & "," & carcolParts(3)
                    Dim swatchRGB1 = lines(carcolParts(0)).Split(",")
                    Dim swatchRGB2 = lines(carcolParts(1)).Split(",")
                    Dim swatchRGB3 = lines(carcolParts(2)).Split(",")
                    Dim swatchRGB4 = lines(carcolParts(3)).Split(",")
                    coloursample1.BackColor = Color.FromArgb(swatchRGB1(0), swatchRGB1(1), swatchRGB1(2))
                    coloursample2.BackColor = Color.FromArgb(swatchRGB2(0), swatchRGB2(1), swatchRGB2(2))
                    coloursample3.BackColor = Color.FromArgb(swatchRGB3(0), swatchRGB3(1), swatchRGB3(2))
                    coloursample4.BackColor = Color.FromArgb(swatchRGB4(0), swatchRGB4(1), swatchRGB4(2))
                Else
                    BadColour()
                End If
            Else
                BadColour()
            End If
        End If

        ' Type 2 takes two RGB triplets and needs no chart lookup, but it needs at least six
        ' pieces.
        If drop_coltype.SelectedIndex = 2 Then
            If txt_carcolstext.Text <> "" Then
                Dim carcolParts = txt_carcolstext.Text.Split(",")
                If carcolParts.Length >= 6 Then
                    For i = 0 To 5
                        ' Each channel is clamped to 0..255: "300,-5,10, 0,0,0" becomes "255,0,10,
                        ' 0,0,0". The space after a comma survives Split and is accepted by the
                        ' numeric conversion. A piece that is not a number becomes 0.
                        If Not IsNumeric(carcolParts(i)) Then carcolParts(i) = 0
                        If carcolParts(i) > 255 Then
                            carcolParts(i) = 255
                        ElseIf carcolParts(i) < 0 Then
                            carcolParts(i) = 0
                        End If
                    Next
                    ' The rewrite puts ", " between the two triplets, the same layout
                    ' btn_selectcolupdate builds.
                    txt_carcolstext.Text = carcolParts(0) & "," & carcolParts(1) & "," & carcolParts(2) & ", " & carcolParts(3) & "," & carcolParts(4) & "," & carcolParts(5)
                    coloursample1.BackColor = Color.FromArgb(carcolParts(0), carcolParts(1), carcolParts(2))
                    coloursample2.BackColor = Color.FromArgb(carcolParts(3), carcolParts(4), carcolParts(5))
                    coloursample3.BackColor = Color.Transparent
                    coloursample4.BackColor = Color.Transparent
                Else
                    BadColour()
                End If
            Else
                BadColour()
            End If
        End If

        ' Type 3 takes four RGB triplets from twelve pieces and clamps each channel as type 2
        ' does. Clamped channels set no flag, so they never produce a message.
        If drop_coltype.SelectedIndex = 3 Then
            If txt_carcolstext.Text <> "" Then
                Dim carcolParts = txt_carcolstext.Text.Split(",")
                If carcolParts.Length >= 12 Then
                    For i = 0 To 11
                        If Not IsNumeric(carcolParts(i)) Then carcolParts(i) = 0
                        If carcolParts(i) > 255 Then
                            carcolParts(i) = 255
                        ElseIf carcolParts(i) < 0 Then
                            carcolParts(i) = 0
                        End If
                    Next
                    ' For example, "1,2,3,4,5,6,7,8,9,10,11,12" becomes "1,2,3, 4,5,6, 7,8,9,
                    ' 10,11,12".
                    txt_carcolstext.Text = carcolParts(0) & "," & carcolParts(1) & "," & carcolParts(2) & ", " & carcolParts(3) & "," & carcolParts(4) & "," & carcolParts(5) & ", " & carcolParts(6) & "," & carcolParts(7) & "," & carcolParts(8) & ", " & carcolParts(9) & "," & carcolParts(10) & "," & carcolParts(11)
                    coloursample1.BackColor = Color.FromArgb(carcolParts(0), carcolParts(1), carcolParts(2))
                    coloursample2.BackColor = Color.FromArgb(carcolParts(3), carcolParts(4), carcolParts(5))
                    coloursample3.BackColor = Color.FromArgb(carcolParts(6), carcolParts(7), carcolParts(8))
                    coloursample4.BackColor = Color.FromArgb(carcolParts(9), carcolParts(10), carcolParts(11))
                Else
                    BadColour()
                End If
            Else
                BadColour()
            End If
        End If

        ' Only chart-index resets add lines under this header.
        Dim msgdialog As String = "The Following Errors Occured:"
        If CarcolChageCol1 = 1 Then
            msgdialog += vbCrLf & "Carcol 1 [" & CarcolChatext1 & "] was above 94, its has been set to 0"
        End If
        If CarcolChageCol2 = 1 Then
            msgdialog += vbCrLf & "Carcol 2 [" & CarcolChatext2 & "] was above 94, its has been set to 0"
        End If
        If CarcolChageCol3 = 1 Then
            msgdialog += vbCrLf & "Carcol 3 [" & CarcolChatext3 & "] was above 94, its has been set to 0"
        End If
        If CarcolChageCol4 = 1 Then
            msgdialog += vbCrLf & "Carcol 4 [" & CarcolChatext4 & "] was above 94, its has been set to 0"
        End If
        ' The hint is appended once, however many indexes were reset.
        If CarcolChageCol1 = 1 Or CarcolChageCol2 = 1 Or CarcolChageCol3 = 1 Or CarcolChageCol4 = 1 Then
            msgdialog += vbCrLf & vbCrLf & "Perhaps you should set the Type to RGBCOL instead of CARCOL" & vbCrLf & "CARCOL is limited to the Vice City original CARCOLS definitons."
        End If
        ' Comparing with the bare header shows whether any line was appended. RGB clamping on its
        ' own shows nothing and stores nothing until an update button is used.
        If msgdialog <> "The Following Errors Occured:" Then
            MsgBox(msgdialog)
            ' Stores the rewritten text in the slot right away, so reset chart indexes stay after
            ' the message is closed.
            Carcol_Updater()
        End If
        CarcolChageCol1 = 0
        CarcolChageCol2 = 0
        CarcolChageCol3 = 0
        CarcolChageCol4 = 0

    End Sub

    ''' <summary>
    ''' Clears all four swatches to Transparent. It is used when no type is chosen, the text is
    ''' empty, or the pieces are too few or invalid.
    ''' </summary>
    Sub BadColour()
        coloursample1.BackColor = Color.Transparent
        coloursample2.BackColor = Color.Transparent
        coloursample3.BackColor = Color.Transparent
        coloursample4.BackColor = Color.Transparent
    End Sub

    ''' <summary>
    ''' Returns True for any text that Double.TryParse reads, in the current culture, as zero or
    ''' more. Empty, non-numeric or negative text returns False, and fractions such as "2.5" pass.
    ''' </summary>
    Private Function IsCarcolIndex(ByVal s As String) As Boolean
        Dim n As Double
        Return Double.TryParse(s, n) AndAlso n >= 0
    End Function


    ''' <summary>
    ''' Shows the carcol_vc chart, makes Panel1 the default target, then copies the sixteen entries
    ''' from windo_carXML's controls into the working arrays. Edits stay in those arrays until
    ''' btn_savecarcols copies them back.
    ''' </summary>
    Private Sub windo_carcolcharts_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' PerformClick runs vc_colours_Click just as a button click would, so the list is filled
        ' before any panel is chosen.
        vc_colours.PerformClick()

        ' The default target is set only when no panel has been chosen yet.
        If selectedpanel = "" Then
            selectedpanel = "col1"
            Panel1_Border.BackColor = Color.White
            Panel2_Border.BackColor = Color.Gainsboro
            Panel3_Border.BackColor = Color.Gainsboro
            Panel4_Border.BackColor = Color.Gainsboro
        End If

        ' Slot i takes control Ecarcol(i+1), the same numbering that btn_savecarcols and
        ' btn_resetcarcol use.
        DisplayedColours(0) = windo_carXML.Ecarcol1.Text
        DisplayedColours(1) = windo_carXML.Ecarcol2.Text
        DisplayedColours(2) = windo_carXML.Ecarcol3.Text
        DisplayedColours(3) = windo_carXML.Ecarcol4.Text
        DisplayedColours(4) = windo_carXML.Ecarcol5.Text
        DisplayedColours(5) = windo_carXML.Ecarcol6.Text
        DisplayedColours(6) = windo_carXML.Ecarcol7.Text
        DisplayedColours(7) = windo_carXML.Ecarcol8.Text
        DisplayedColours(8) = windo_carXML.Ecarcol9.Text
        DisplayedColours(9) = windo_carXML.Ecarcol10.Text
        DisplayedColours(10) = windo_carXML.Ecarcol11.Text
        DisplayedColours(11) = windo_carXML.Ecarcol12.Text
        DisplayedColours(12) = windo_carXML.Ecarcol13.Text
        DisplayedColours(13) = windo_carXML.Ecarcol14.Text
        DisplayedColours(14) = windo_carXML.Ecarcol15.Text
        DisplayedColours(15) = windo_carXML.Ecarcol16.Text

        DisplayedColEnable(0) = windo_carXML.cb_carcol1.CheckState
        DisplayedColEnable(1) = windo_carXML.cb_carcol2.CheckState
        DisplayedColEnable(2) = windo_carXML.cb_carcol3.CheckState
        DisplayedColEnable(3) = windo_carXML.cb_carcol4.CheckState
        DisplayedColEnable(4) = windo_carXML.cb_carcol5.CheckState
        DisplayedColEnable(5) = windo_carXML.cb_carcol6.CheckState
        DisplayedColEnable(6) = windo_carXML.cb_carcol7.CheckState
        DisplayedColEnable(7) = windo_carXML.cb_carcol8.CheckState
        DisplayedColEnable(8) = windo_carXML.cb_carcol9.CheckState
        DisplayedColEnable(9) = windo_carXML.cb_carcol10.CheckState
        DisplayedColEnable(10) = windo_carXML.cb_carcol11.CheckState
        DisplayedColEnable(11) = windo_carXML.cb_carcol12.CheckState
        DisplayedColEnable(12) = windo_carXML.cb_carcol13.CheckState
        DisplayedColEnable(13) = windo_carXML.cb_carcol14.CheckState
        DisplayedColEnable(14) = windo_carXML.cb_carcol15.CheckState
        DisplayedColEnable(15) = windo_carXML.cb_carcol16.CheckState

        ' A combo box with no selection gives -1, which the editor treats as no type.
        DisplayedColType(0) = windo_carXML.combo_coltyp1.SelectedIndex
        DisplayedColType(1) = windo_carXML.combo_coltyp2.SelectedIndex
        DisplayedColType(2) = windo_carXML.combo_coltyp3.SelectedIndex
        DisplayedColType(3) = windo_carXML.combo_coltyp4.SelectedIndex
        DisplayedColType(4) = windo_carXML.combo_coltyp5.SelectedIndex
        DisplayedColType(5) = windo_carXML.combo_coltyp6.SelectedIndex
        DisplayedColType(6) = windo_carXML.combo_coltyp7.SelectedIndex
        DisplayedColType(7) = windo_carXML.combo_coltyp8.SelectedIndex
        DisplayedColType(8) = windo_carXML.combo_coltyp9.SelectedIndex
        DisplayedColType(9) = windo_carXML.combo_coltyp10.SelectedIndex
        DisplayedColType(10) = windo_carXML.combo_coltyp11.SelectedIndex
        DisplayedColType(11) = windo_carXML.combo_coltyp12.SelectedIndex
        DisplayedColType(12) = windo_carXML.combo_coltyp13.SelectedIndex
        DisplayedColType(13) = windo_carXML.combo_coltyp14.SelectedIndex
        DisplayedColType(14) = windo_carXML.combo_coltyp15.SelectedIndex
        DisplayedColType(15) = windo_carXML.combo_coltyp16.SelectedIndex


    End Sub

    ''' <summary>
    ''' Writes the editor's text, enable state and type into slot drop_carcollist.SelectedIndex, and
    ''' stores nothing if no entry is selected. SavedChecked then updates Label12, which hides
    ''' because the editor and the slot now match.
    ''' </summary>
    Private Sub Carcol_Updater()
        For i = 0 To 15
            If drop_carcollist.SelectedIndex = i Then
                DisplayedColours(i) = txt_carcolstext.Text
                DisplayedColEnable(i) = cb_carcolenable.CheckState
                DisplayedColType(i) = drop_coltype.SelectedIndex
            End If
        Next
        SavedChecked()
    End Sub

    ''' <summary>
    ''' Builds the entry text from the swatch panels for the chosen type, stores it with
    ''' Carcol_Updater, then reselects the entry so its checks and previews run again.
    ''' </summary>
    Private Sub btn_selectcolupdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_selectcolupdate.Click
        If drop_coltype.SelectedIndex = 0 Then
            ' Type 0 uses the Tags set by list clicks. For example, Tags 3 and 7 give "3,7". A
            ' panel never filled has no Tag and adds nothing, giving text such as ",7", which the
            ' checks reject by clearing the swatches.
            txt_carcolstext.Text = Panel1.Tag & "," & Panel2.Tag
        End If
        If drop_coltype.SelectedIndex = 2 Then
            ' Type 2 uses the panels' colours. For example, red and blue panels give "255,0,0,
            ' 0,0,255".
            txt_carcolstext.Text = Panel1.BackColor.R & "," & Panel1.BackColor.G & "," & Panel1.BackColor.B & ", " & Panel2.BackColor.R & "," & Panel2.BackColor.G & "," & Panel2.BackColor.B

        End If
        If drop_coltype.SelectedIndex = 1 Then
            txt_carcolstext.Text = Panel1.Tag & "," & Panel2.Tag & "," & Panel3.Tag & "," & Panel4.Tag
        End If
        If drop_coltype.SelectedIndex = 3 Then
            txt_carcolstext.Text = Panel1.BackColor.R & "," & Panel1.BackColor.G & "," & Panel1.BackColor.B & ", " & Panel2.BackColor.R & "," & Panel2.BackColor.G & "," & Panel2.BackColor.B & ", " & Panel3.BackColor.R & "," & Panel3.BackColor.G & "," & Panel3.BackColor.B & ", " & Panel4.BackColor.R & "," & Panel4.BackColor.G & "," & Panel4.BackColor.B
        End If
        If drop_carcollist.SelectedIndex = 0 Then
            If txt_carcolstext.Text <> windo_carXML.Ecarcol1.Text Then
            End If
        ElseIf drop_carcollist.SelectedIndex = 1 Then
            If txt_carcolstext.Text <> windo_carXML.Ecarcol2.Text Then
            End If
        ElseIf drop_carcollist.SelectedIndex = 2 Then
            If txt_carcolstext.Text <> windo_carXML.Ecarcol3.Text Then
            End If
        ElseIf drop_carcollist.SelectedIndex = 3 Then
            If txt_carcolstext.Text <> windo_carXML.Ecarcol4.Text Then
            End If
        ElseIf drop_carcollist.SelectedIndex = 4 Then
            If txt_carcolstext.Text <> windo_carXML.Ecarcol5.Text Then
            End If
        ElseIf drop_carcollist.SelectedIndex = 5 Then
            If txt_carcolstext.Text <> windo_carXML.Ecarcol6.Text Then
            End If
        ElseIf drop_carcollist.SelectedIndex = 6 Then
            If txt_carcolstext.Text <> windo_carXML.Ecarcol7.Text Then
            End If
        ElseIf drop_carcollist.SelectedIndex = 7 Then
            If txt_carcolstext.Text <> windo_carXML.Ecarcol8.Text Then
            End If
        ElseIf drop_carcollist.SelectedIndex = 8 Then
            If txt_carcolstext.Text <> windo_carXML.Ecarcol9.Text Then
            End If
        ElseIf drop_carcollist.SelectedIndex = 9 Then
            If txt_carcolstext.Text <> windo_carXML.Ecarcol10.Text Then
            End If
        ElseIf drop_carcollist.SelectedIndex = 10 Then
            If txt_carcolstext.Text <> windo_carXML.Ecarcol11.Text Then
            End If
        ElseIf drop_carcollist.SelectedIndex = 11 Then
            If txt_carcolstext.Text <> windo_carXML.Ecarcol12.Text Then
            End If
        ElseIf drop_carcollist.SelectedIndex = 12 Then
            If txt_carcolstext.Text <> windo_carXML.Ecarcol13.Text Then
            End If
        ElseIf drop_carcollist.SelectedIndex = 13 Then
            If txt_carcolstext.Text <> windo_carXML.Ecarcol14.Text Then
            End If
        ElseIf drop_carcollist.SelectedIndex = 14 Then
            If txt_carcolstext.Text <> windo_carXML.Ecarcol15.Text Then
            End If
        ElseIf drop_carcollist.SelectedIndex = 15 Then
            If txt_carcolstext.Text <> windo_carXML.Ecarcol16.Text Then
            End If
        End If
        Carcol_Updater()
        ' Setting a combo box to the index it already has raises no change event. Passing through
        ' -1 and then restoring both indexes makes the handlers run, so
        ' drop_carcollist_SelectedIndexChanged redraws from the stored entry. The type is restored
        ' before the entry.
        Dim CoolidgeID As Integer = drop_carcollist.SelectedIndex
        Dim CoolidgeType As Integer = drop_coltype.SelectedIndex
        drop_coltype.SelectedIndex = -1
        drop_carcollist.SelectedIndex = -1
        drop_coltype.SelectedIndex = CoolidgeType
        drop_carcollist.SelectedIndex = CoolidgeID
    End Sub

    ''' <summary>
    ''' Copies all sixteen working entries back into windo_carXML's controls. This is the only step
    ''' in this class that changes that form. A stored type of -1 leaves that combo box with no
    ''' selection.
    ''' </summary>
    Private Sub btn_savecarcols_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_savecarcols.Click
        windo_carXML.Ecarcol1.Text = DisplayedColours(0)
        windo_carXML.Ecarcol2.Text = DisplayedColours(1)
        windo_carXML.Ecarcol3.Text = DisplayedColours(2)
        windo_carXML.Ecarcol4.Text = DisplayedColours(3)
        windo_carXML.Ecarcol5.Text = DisplayedColours(4)
        windo_carXML.Ecarcol6.Text = DisplayedColours(5)
        windo_carXML.Ecarcol7.Text = DisplayedColours(6)
        windo_carXML.Ecarcol8.Text = DisplayedColours(7)
        windo_carXML.Ecarcol9.Text = DisplayedColours(8)
        windo_carXML.Ecarcol10.Text = DisplayedColours(9)
        windo_carXML.Ecarcol11.Text = DisplayedColours(10)
        windo_carXML.Ecarcol12.Text = DisplayedColours(11)
        windo_carXML.Ecarcol13.Text = DisplayedColours(12)
        windo_carXML.Ecarcol14.Text = DisplayedColours(13)
        windo_carXML.Ecarcol15.Text = DisplayedColours(14)
        windo_carXML.Ecarcol16.Text = DisplayedColours(15)

        windo_carXML.combo_coltyp1.SelectedIndex = DisplayedColType(0)
        windo_carXML.combo_coltyp2.SelectedIndex = DisplayedColType(1)
        windo_carXML.combo_coltyp3.SelectedIndex = DisplayedColType(2)
        windo_carXML.combo_coltyp4.SelectedIndex = DisplayedColType(3)
        windo_carXML.combo_coltyp5.SelectedIndex = DisplayedColType(4)
        windo_carXML.combo_coltyp6.SelectedIndex = DisplayedColType(5)
        windo_carXML.combo_coltyp7.SelectedIndex = DisplayedColType(6)
        windo_carXML.combo_coltyp8.SelectedIndex = DisplayedColType(7)
        windo_carXML.combo_coltyp9.SelectedIndex = DisplayedColType(8)
        windo_carXML.combo_coltyp10.SelectedIndex = DisplayedColType(9)
        windo_carXML.combo_coltyp11.SelectedIndex = DisplayedColType(10)
        windo_carXML.combo_coltyp12.SelectedIndex = DisplayedColType(11)
        windo_carXML.combo_coltyp13.SelectedIndex = DisplayedColType(12)
        windo_carXML.combo_coltyp14.SelectedIndex = DisplayedColType(13)
        windo_carXML.combo_coltyp15.SelectedIndex = DisplayedColType(14)
        windo_carXML.combo_coltyp16.SelectedIndex = DisplayedColType(15)

        windo_carXML.cb_carcol1.CheckState = DisplayedColEnable(0)
        windo_carXML.cb_carcol2.CheckState = DisplayedColEnable(1)
        windo_carXML.cb_carcol3.CheckState = DisplayedColEnable(2)
        windo_carXML.cb_carcol4.CheckState = DisplayedColEnable(3)
        windo_carXML.cb_carcol5.CheckState = DisplayedColEnable(4)
        windo_carXML.cb_carcol6.CheckState = DisplayedColEnable(5)
        windo_carXML.cb_carcol7.CheckState = DisplayedColEnable(6)
        windo_carXML.cb_carcol8.CheckState = DisplayedColEnable(7)
        windo_carXML.cb_carcol9.CheckState = DisplayedColEnable(8)
        windo_carXML.cb_carcol10.CheckState = DisplayedColEnable(9)
        windo_carXML.cb_carcol11.CheckState = DisplayedColEnable(10)
        windo_carXML.cb_carcol12.CheckState = DisplayedColEnable(11)
        windo_carXML.cb_carcol13.CheckState = DisplayedColEnable(12)
        windo_carXML.cb_carcol14.CheckState = DisplayedColEnable(13)
        windo_carXML.cb_carcol15.CheckState = DisplayedColEnable(14)
        windo_carXML.cb_carcol16.CheckState = DisplayedColEnable(15)
    End Sub

    ''' <summary>
    ''' Drops the edits to the selected slot by reloading it from windo_carXML, then reselects the
    ''' entry so the editor and swatches refresh. With no entry selected, nothing is reloaded.
    ''' </summary>
    Private Sub btn_resetcarcol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_resetcarcol.Click
        If drop_carcollist.SelectedIndex = 0 Then
            DisplayedColours(0) = windo_carXML.Ecarcol1.Text
            DisplayedColEnable(0) = windo_carXML.cb_carcol1.CheckState
            DisplayedColType(0) = windo_carXML.combo_coltyp1.SelectedIndex
        ElseIf drop_carcollist.SelectedIndex = 1 Then
            DisplayedColours(1) = windo_carXML.Ecarcol2.Text
            DisplayedColEnable(1) = windo_carXML.cb_carcol2.CheckState
            DisplayedColType(1) = windo_carXML.combo_coltyp2.SelectedIndex
        ElseIf drop_carcollist.SelectedIndex = 2 Then
            DisplayedColours(2) = windo_carXML.Ecarcol3.Text
            DisplayedColEnable(2) = windo_carXML.cb_carcol3.CheckState
            DisplayedColType(2) = windo_carXML.combo_coltyp3.SelectedIndex
        ElseIf drop_carcollist.SelectedIndex = 3 Then
            DisplayedColours(3) = windo_carXML.Ecarcol4.Text
            DisplayedColEnable(3) = windo_carXML.cb_carcol4.CheckState
            DisplayedColType(3) = windo_carXML.combo_coltyp4.SelectedIndex
        ElseIf drop_carcollist.SelectedIndex = 4 Then
            DisplayedColours(4) = windo_carXML.Ecarcol5.Text
            DisplayedColEnable(4) = windo_carXML.cb_carcol5.CheckState
            DisplayedColType(4) = windo_carXML.combo_coltyp5.SelectedIndex
        ElseIf drop_carcollist.SelectedIndex = 5 Then
            DisplayedColours(5) = windo_carXML.Ecarcol6.Text
            DisplayedColEnable(5) = windo_carXML.cb_carcol6.CheckState
            DisplayedColType(5) = windo_carXML.combo_coltyp6.SelectedIndex
        ElseIf drop_carcollist.SelectedIndex = 6 Then
            DisplayedColours(6) = windo_carXML.Ecarcol7.Text
            DisplayedColEnable(6) = windo_carXML.cb_carcol7.CheckState
            DisplayedColType(6) = windo_carXML.combo_coltyp7.SelectedIndex
        ElseIf drop_carcollist.SelectedIndex = 7 Then
            DisplayedColours(7) = windo_carXML.Ecarcol8.Text
            DisplayedColEnable(7) = windo_carXML.cb_carcol8.CheckState
            DisplayedColType(7) = windo_carXML.combo_coltyp8.SelectedIndex
        ElseIf drop_carcollist.SelectedIndex = 8 Then
            DisplayedColours(8) = windo_carXML.Ecarcol9.Text
            DisplayedColEnable(8) = windo_carXML.cb_carcol9.CheckState
            DisplayedColType(8) = windo_carXML.combo_coltyp9.SelectedIndex
        ElseIf drop_carcollist.SelectedIndex = 9 Then
            DisplayedColours(9) = windo_carXML.Ecarcol10.Text
            DisplayedColEnable(9) = windo_carXML.cb_carcol10.CheckState
            DisplayedColType(9) = windo_carXML.combo_coltyp10.SelectedIndex
        ElseIf drop_carcollist.SelectedIndex = 10 Then
            DisplayedColours(10) = windo_carXML.Ecarcol11.Text
            DisplayedColEnable(10) = windo_carXML.cb_carcol11.CheckState
            DisplayedColType(10) = windo_carXML.combo_coltyp11.SelectedIndex
        ElseIf drop_carcollist.SelectedIndex = 11 Then
            DisplayedColours(11) = windo_carXML.Ecarcol12.Text
            DisplayedColEnable(11) = windo_carXML.cb_carcol12.CheckState
            DisplayedColType(11) = windo_carXML.combo_coltyp12.SelectedIndex
        ElseIf drop_carcollist.SelectedIndex = 12 Then
            DisplayedColours(12) = windo_carXML.Ecarcol13.Text
            DisplayedColEnable(12) = windo_carXML.cb_carcol13.CheckState
            DisplayedColType(12) = windo_carXML.combo_coltyp13.SelectedIndex
        ElseIf drop_carcollist.SelectedIndex = 13 Then
            DisplayedColours(13) = windo_carXML.Ecarcol14.Text
            DisplayedColEnable(13) = windo_carXML.cb_carcol14.CheckState
            DisplayedColType(13) = windo_carXML.combo_coltyp14.SelectedIndex
        ElseIf drop_carcollist.SelectedIndex = 14 Then
            DisplayedColours(14) = windo_carXML.Ecarcol15.Text
            DisplayedColEnable(14) = windo_carXML.cb_carcol15.CheckState
            DisplayedColType(14) = windo_carXML.combo_coltyp15.SelectedIndex
        ElseIf drop_carcollist.SelectedIndex = 15 Then
            DisplayedColours(15) = windo_carXML.Ecarcol16.Text
            DisplayedColEnable(15) = windo_carXML.cb_carcol16.CheckState
            DisplayedColType(15) = windo_carXML.combo_coltyp16.SelectedIndex
        End If
        ' Passing through -1 makes the restore a real change, so
        ' drop_carcollist_SelectedIndexChanged runs even though the index is the same.
        Dim CoolidgeID As Integer = drop_carcollist.SelectedIndex
        drop_carcollist.SelectedIndex = -1
        drop_carcollist.SelectedIndex = CoolidgeID
    End Sub


    ''' <summary>
    ''' Stores the editor exactly as typed, without rebuilding the text from the panels.
    ''' </summary>
    Private Sub btn_localupdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_localupdate.Click
        Carcol_Updater()
    End Sub

    ''' <summary>
    ''' Toggles the form between widths 748 and 981. Any other width is left unchanged.
    ''' </summary>
    Private Sub btn_custmcols_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_custmcols.Click
        If Me.Width = 748 Then
            Me.Width = 981
        ElseIf Me.Width = 981 Then
            Me.Width = 748
        End If
    End Sub

    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        ' Setting the spin box raises NumericUpDown1_ValueChanged, so ChangedColour runs twice per
        ' scroll. Setting TrackBar.Value from code does not raise Scroll, so the two handlers do
        ' not loop.
        NumericUpDown1.Value() = TrackBar1.Value 'Changes Numberbox value to equal trackbar value
        ' The slider is tinted with its own channel only. For example, a value of 128 gives a dark
        ' red.
        TrackBar1.BackColor() = Color.FromArgb(TrackBar1.Value, 0, 0)
        ChangedColour()
    End Sub
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        ' When the user changes the spin box, the slider follows without raising its Scroll event.
        TrackBar1.Value() = NumericUpDown1.Value 'Changes Trackbar value to equal numberbox value
        TrackBar1.BackColor() = Color.FromArgb(TrackBar1.Value, 0, 0) 'Changes color of Trackbar as its value changes
        ChangedColour()
    End Sub
    Private Sub TrackBar2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll
        ' Mirrors TrackBar1_Scroll for the green channel.
        NumericUpDown2.Value() = TrackBar2.Value 'Changes Numberbox value to equal trackbar value
        TrackBar2.BackColor() = Color.FromArgb(0, TrackBar2.Value, 0)
        ChangedColour()
    End Sub
    Private Sub NumericUpDown2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown2.ValueChanged
        TrackBar2.Value() = NumericUpDown2.Value 'Changes Trackbar value to equal numberbox value
        TrackBar2.BackColor() = Color.FromArgb(0, TrackBar2.Value, 0)
        ChangedColour()
    End Sub
    Private Sub TrackBar3_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar3.Scroll
        ' Mirrors TrackBar1_Scroll for the blue channel.
        NumericUpDown3.Value() = TrackBar3.Value 'Changes Numberbox value to equal trackbar value
        TrackBar3.BackColor() = Color.FromArgb(0, 0, TrackBar3.Value)
        ChangedColour()
    End Sub
    Private Sub NumericUpDown3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown3.ValueChanged
        TrackBar3.Value() = NumericUpDown3.Value 'Changes Trackbar value to equal numberbox value
        TrackBar3.BackColor() = Color.FromArgb(0, 0, TrackBar3.Value)
        ChangedColour()
    End Sub
    ''' <summary>
    ''' Previews the three spin-box values as a colour and as a six-digit hex code. FromArgb throws
    ''' outside 0 to 255, so the spin-box ranges must stay within it. For example, 255, 10 and 0
    ''' give "FF", "A" padded to "0A", and "0" padded to "00", so the hex box shows "FF0A00".
    ''' </summary>
    Sub ChangedColour()
        Dim valuered As Decimal
        Dim valuegreen As Decimal
        Dim valueblue As Decimal
        valuered = NumericUpDown1.Value
        valuegreen = NumericUpDown2.Value
        valueblue = NumericUpDown3.Value
        txtbx_coldispla.BackColor = Color.FromArgb(valuered, valuegreen, valueblue) 'Changes the colour of the display textbox
        Dim RED As String = Hex(NumericUpDown1.Value) 'Creates HEX value for red
        Dim GREEN As String = Hex(NumericUpDown2.Value) 'Creates HEX value for green
        Dim BLUE As String = Hex(NumericUpDown3.Value) 'Creates HEX value for blue 
        If RED.Length < 2 Then 'As HEX is stored as 255, 00, 00 notated values need to contain 2 numbers in case of values between 0 and 15
            RED = "0" & RED 'Adds a 0 to the start of the string if a single digit value is created.
        End If
        If GREEN.Length < 2 Then
            GREEN = "0" & GREEN
        End If
        If BLUE.Length < 2 Then
            BLUE = "0" & BLUE
        End If
        txt_hexbox.Text() = RED & GREEN & BLUE 'Updates the text of the HEX Textbox

    End Sub

    ''' <summary>
    ''' A change to the enable box rechecks whether the editor differs from the stored slot.
    ''' </summary>
    Private Sub cb_carcolenable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_carcolenable.CheckedChanged
        SavedChecked()
    End Sub

    ''' <summary>
    ''' Changing the type also runs when drop_carcollist loads an entry, because that handler sets
    ''' this index.
    ''' </summary>
    Private Sub drop_coltype_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drop_coltype.SelectedIndexChanged
        SavedChecked()
    End Sub

    ''' <summary>
    ''' Compares the editor's enable state and type with the slot drop_carcollist points at. Label12
    ''' shows when either one differs. With no entry selected the flags stay 0 and the label hides.
    ''' </summary>
    Sub SavedChecked()
        Dim edited_col As Integer = 0
        Dim edited_type As Integer = 0
        Dim edited_text As Integer = 0
        For i = 0 To 15
            If drop_carcollist.SelectedIndex = i Then
                ' The stored value is untyped, so this comparison is late-bound against the
                ' CheckState enumeration.
                If cb_carcolenable.CheckState = DisplayedColEnable(i) Then
                    edited_col = 0
                Else
                    edited_col = 1
                End If
                If drop_coltype.SelectedIndex = DisplayedColType(i) Then
                    edited_type = 0
                Else
                    edited_type = 1
                End If
                If txt_carcolstext.Text = DisplayedColours(i) Then
                    edited_text = 0
                Else
                    edited_text = 1
                End If
            End If
        Next
        ' Both flags must be 0 for the label to hide. For example, a changed type with an
        ' unchanged enable box still shows it.
        If edited_col = 0 And edited_type = 0 Then
            Label12.Visible = False
        Else
            Label12.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Empties the chart list only. The panels, Tags and working entries are unchanged.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ListView1.Clear()
    End Sub

    ''' <summary>
    ''' Sets the first selected row's background from the three spin boxes, so Button7 then saves
    ''' the edited colour.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        For Each Itema As ListViewItem In ListView1.SelectedItems
            ListView1.SelectedItems(0).BackColor = Color.FromArgb(NumericUpDown1.Value, NumericUpDown2.Value, NumericUpDown3.Value)
        Next
    End Sub
End Class
