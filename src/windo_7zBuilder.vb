' Collects files in a list view and packs them into a 7z archive by writing a batch file next to
' the chosen archive and launching it. Column 0 of each row holds the file name and column 1 the
' full path, which the build step quotes into the 7zr command. The build step fills WholeDirectory
' from the save dialog's folder, can write XML text from another form beside the archive, then
' moves the folder into LastDirectory for the open-folder button and clears WholeDirectory.
Imports System.IO
Imports System.Runtime.InteropServices
Public Class windo_7zBuilder
    ''' <summary>
    ''' Built up by appending in the build step, so it must be empty before each build.
    ''' </summary>
    Dim WholeDirectory As String = ""
    Dim ProgramHome = Application.StartupPath
    Dim LastDirectory As String = ""

    Private Sub windo_7zBuilder_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub
    Private Sub btn_addfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_addfile.Click
        OpenFileDialog2.Filter = "GTA MVL Vehicle Files (*.dff, *.txd, *.col, *.xml)|*.dff; *.txd; *.col; *.xml|GTA Model Files|*.dff|GTA Texture Files|*.txd|GTA Collision Files|*.col|MVL XML Files|*.xml|All Files|*.*"
        OpenFileDialog2.Multiselect = True
        OpenFileDialog2.Title = "Select Files"
        OpenFileDialog2.FilterIndex = 1
        OpenFileDialog2.FileName = ""
        OpenFileDialog2.RestoreDirectory = True

        If OpenFileDialog2.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Dim itm(2) As String
            Dim itd As String = ""
            Dim itc As Integer = -1
            Dim itnd As String()
            itd = ""

            For i1 = 0 To OpenFileDialog2.FileNames.Length - 1 Step 1
                ' Matches are checked before the new row is added, so the recorded indices point
                ' only at older rows; new rows go to the end and leave those indices unchanged.
                If ListView1.Items.Count >= 1 Then
                    For i2 = 0 To ListView1.Items.Count - 1 Step 1
                        If OpenFileDialog2.SafeFileNames(i1) = ListView1.Items(i2).SubItems(0).Text Then
                            itd = itd & CStr(i2) & "#"
                        End If
                    Next
                Else
                End If
                itm(0) = OpenFileDialog2.SafeFileNames(i1)
                itm(1) = OpenFileDialog2.FileNames(i1)
                Dim lvi As New ListViewItem(itm)
                ListView1.Items.Add(lvi)
            Next
            ' A string such as "0#3#" splits into "0", "3" and a trailing empty element, which is
            ' why the loop below stops at Length - 2.
            itnd = itd.Split("#")
            If itd <> "" Then
                Dim itl As New List(Of Integer)
                For it = 0 To itnd.Length - 2
                    itl.Add(CInt(itnd(it)))
                Next
                itl.Sort()
                ' Removing from the highest index down keeps lower indices valid; for rows 1 and
                ' 3, row 3 goes first, then row 1.
                For it = itl.Count - 1 To 0 Step -1
                    itc = itl(it)
                    ListView1.Items.RemoveAt(itc)
                Next
                MsgBox("You have added Files that have the same name as an already added file, the existing file will be replaced with the new one.")
            End If
        End If
    End Sub
    Private Sub btn_removefile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_removefile.Click
        For Each item As ListViewItem In ListView1.SelectedItems
            item.Remove()
        Next
    End Sub
    Private Sub btn_zipmake_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_zipmake.Click
        Dim ExtraBats As String = ""


        If ListView1.Items.Count > 0 Then
            SaveFileDialog1.Filter = "MVL 7zip Archive (*.7z)|*.7z"

            SaveFileDialog1.FilterIndex = 1
            SaveFileDialog1.RestoreDirectory = True

            If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

                Dim FullLocal As String = ""
                ' Splits on either slash; for C:\out\car.7z, FullLocal becomes "car.7z" and the
                ' loop rebuilds WholeDirectory as "C:\out\".
                Dim NewDif() = SaveFileDialog1.FileName.Split("\"c, "/"c)
                SaveFileDialog1.FileName = NewDif(NewDif.Length - 1)
                FullLocal = NewDif(NewDif.Length - 1)
                For i3 = 0 To NewDif.Length - 2 Step 1
                    WholeDirectory = WholeDirectory + NewDif(i3) + "\"
                Next
                Dim VehiclePath As String = WholeDirectory + "MVLVehicleData.xml"

                If cb_usexmldata.Checked = True Then
                    Dim XMLFlle As New StreamWriter(VehiclePath)
                    If Not XMLFlle Is Nothing Then
                        XMLFlle.Write(My.Forms.windo_carXML.xml_outputTXT.Text)
                        XMLFlle.Close()
                    End If
                    ' The quoted XML path becomes one more 7zr argument, and the DEL line removes
                    ' the XML after archiving, since the batch runs inside that folder.
                    ExtraBats = """" & VehiclePath & """" & vbNewLine & "DEL MVLVehicleData.XML"
                End If

                Dim ListSection As String = ""
                For i9 = 0 To ListView1.Items.Count - 1 Step 1

                    ListSection = ListSection + """" & ListView1.Items(i9).SubItems(1).Text & """ "

                Next
                ' The batch switches to the archive folder and deletes any existing archive, so
                ' that "a" does not add to an old one. It then runs 7zr from the program's startup
                ' folder and finally deletes itself.
                Dim ChangeDir As String = "CD /D """ + WholeDirectory + """" + vbNewLine + "IF EXIST """ + FullLocal + """ DEL """ + FullLocal + """" + vbNewLine + """" + ProgramHome + "\7zr.exe" + """" + " a " + """" + FullLocal + """" + " " + ListSection + ExtraBats + vbNewLine + "DEL 7zbuilder.bat"
                ' Doubles each % so that cmd does not expand parts of paths as variables.
                ChangeDir = ChangeDir.Replace("%", "%%")

                Dim BatPath As String = WholeDirectory + "7zbuilder.bat"
                ' Written in the OEM code page that cmd uses to read batch files, so that
                ' non-ASCII paths survive.
                System.IO.File.WriteAllText(BatPath, ChangeDir, System.Text.Encoding.GetEncoding(System.Globalization.CultureInfo.CurrentCulture.TextInfo.OEMCodePage))

                ' Process.Start does not wait, so the archive is still being built after this
                ' handler returns.
                System.Diagnostics.Process.Start(WholeDirectory + "7zbuilder.bat")

                LastDirectory = WholeDirectory
                ' Cleared so that the next build's appending starts from an empty folder string.
                WholeDirectory = ""

                NewDif = {}
            End If

        Else
            MsgBox("You need atleast 1 file to include in the 7z Archive")
        End If
    End Sub

    Private Sub btn_lastoutput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_lastoutput.Click
        If LastDirectory <> "" Then

            ' Opens the folder of the last build in the shell; nothing happens until a build has
            ' run.
            System.Diagnostics.Process.Start(LastDirectory)

        End If

    End Sub

    Private Sub windo_7zBuilder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub HELP_7z_BTN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HELP_7z_BTN.Click
        Help_7z.ShowDialog()
    End Sub

End Class
