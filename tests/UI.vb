''' <summary>
''' Runs each test's body on one STA thread, as the program runs its windows on one thread, and
''' answers the modal dialogs that the program's own code opens, so that no test waits on a person.
''' </summary>
Friend Module UI
    Private ReadOnly Work As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private ReadOnly Answers As New Queue(Of Action(Of Form))
    Private UnexpectedDialog As String
    Private AnswerFailure As Exception
    ''' <summary>What the last answered dialog said.</summary>
    Public LastSaid As String
    Private WaitedTicks As Integer
    Private ReadOnly Answered As New HashSet(Of Form)
    Private Poster As Control

    Sub New()
        Dim Worker As New Threading.Thread(
            Sub()
                Poster = New Control()
                Dim PosterHandle = Poster.Handle ' creates the window that answers are posted to
                Dim Watch As New Timer With {.Interval = 100}
                AddHandler Watch.Tick, AddressOf AnswerDialog
                Watch.Start()
                For Each Job In Work.GetConsumingEnumerable()
                    Job()
                Next
            End Sub)
        Worker.IsBackground = True
        Worker.SetApartmentState(Threading.ApartmentState.STA)
        Worker.Start()
    End Sub

    ''' <summary>Runs body on the UI thread and rethrows what it threw.</summary>
    Sub Run(body As Action)
        Dim Failure As Exception = Nothing
        Dim Done As New Threading.ManualResetEventSlim()
        Work.Add(Sub()
                     Answers.Clear()
                     LastSaid = Nothing
                     AnswerFailure = Nothing
                     UnexpectedDialog = Nothing
                     Try
                         body()
                         Application.DoEvents()
                     Catch ex As Exception
                         Failure = ex
                     End Try
                     Done.Set()
                 End Sub)
        If Not Done.Wait(TimeSpan.FromSeconds(20)) Then Throw New TimeoutException("The UI thread did not finish.")
        If Failure Is Nothing Then Failure = AnswerFailure
        If Failure IsNot Nothing Then Throw New Exception(Failure.Message, Failure)
        If UnexpectedDialog IsNot Nothing Then Throw New Exception("Unexpected dialog: " & UnexpectedDialog)
    End Sub

    ''' <summary>Queues the answer to the next modal dialog the program opens.</summary>
    Sub Answer(reply As Action(Of Form))
        Answers.Enqueue(reply)
    End Sub

    ''' <summary>Answers a message box by clicking its button with this text (Yes, No, OK).</summary>
    Sub AnswerMessage(buttonText As String)
        Answer(Sub(box) ClickButton(box, buttonText))
    End Sub

    ''' <summary>Answers a file dialog with this path.</summary>
    Sub AnswerFile(path As String)
        Answer(Sub(dialog)
                   Dim NameBox = AllControls(dialog).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                   NameBox.Text = path
                   ClickButton(dialog, If(AllControls(dialog).OfType(Of Button).Any(Function(b) b.Text.Replace("&", "") = "Open"), "Open", "Save"))
               End Sub)
    End Sub

    ''' <summary>Answers a colour dialog by picking this colour in it and clicking OK.</summary>
    Sub AnswerColour(picker As ColorDialog, chosen As Color)
        Answer(Sub(dialog)
                   Dim Swatch = GetType(ColorDialog).GetField("selectedColorPanel", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                   CType(Swatch.GetValue(picker), Panel).BackColor = chosen
                   ClickButton(dialog, "OK")
               End Sub)
    End Sub

    ''' <summary>Types the text into the box a key at a time, as a user does.</summary>
    Sub TypeInto(box As TextBox, typed As String)
        For Each Key In typed
            box.SelectionStart = box.TextLength
            box.SelectedText = Key
        Next
    End Sub

    Sub ClickButton(owner As Control, buttonText As String)
        AllControls(owner).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = buttonText).PerformClick()
    End Sub

    Function AllControls(owner As Control) As IEnumerable(Of Control)
        Return owner.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    ''' <summary>A text written by the messages the dialog shows, for the test to read.</summary>
    Function Said(dialog As Form) As String
        Dim Message = dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return dialog.Text & " " & If(Message Is Nothing, "", CStr(Message.GetValue(dialog))) & " " & String.Join(" ", AllControls(dialog).Select(Function(c) c.Text))
    End Function

    ''' <summary>
    ''' Answers the newest modal dialog not yet answered. The answer is posted to the thread's
    ''' message loop, so that a dialog it opens in turn is answered too.
    ''' </summary>
    Private Sub AnswerDialog(sender As Object, e As EventArgs)
        Answered.RemoveWhere(Function(f) Not f.Visible)
        Dim Dialog = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not Answered.Contains(f))
        If Dialog Is Nothing Then WaitedTicks = 0 : Return
        If Answers.Count > 0 Then
            WaitedTicks = 0
            Answered.Add(Dialog)
            LastSaid = Said(Dialog)
            Dim Reply = Answers.Dequeue()
            Poster.BeginInvoke(New Action(
                Sub()
                    Try
                        Reply(Dialog)
                    Catch ex As Exception
                        If AnswerFailure Is Nothing Then AnswerFailure = ex
                        Try
                            Dialog.DialogResult = DialogResult.Cancel
                        Catch
                        End Try
                    End Try
                    Answered.Remove(Dialog)
                End Sub))
        Else
            WaitedTicks += 1
            If WaitedTicks > 30 Then
                UnexpectedDialog &= Said(Dialog) & vbLf
                Answered.Add(Dialog)
                Dialog.DialogResult = DialogResult.Cancel
            End If
        End If
    End Sub
End Module
