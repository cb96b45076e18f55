''' <summary>
''' Drives the programs' own forms as a user would, on the stand-in card from stubs/: sets the
''' stand-in's settings, clicks, answers message boxes and waits for the forms' timers and threads.
''' </summary>
Module Harness

    ''' <summary>The inputs file that the stand-in reads (PISO725_DI).</summary>
    ReadOnly InputsPath As String = Path.Combine(Path.GetTempPath(), "piso725-inputs-" & Process.GetCurrentProcess().Id & ".txt")

    ''' <summary>Sets the number of cards found and clears the 8 input lines.</summary>
    Sub StartCard(ByVal boards As Integer)
        Environment.SetEnvironmentVariable("PISO725_BOARDS", boards.ToString())
        Environment.SetEnvironmentVariable("PISO725_DI", InputsPath)
        SetInputs(0)
    End Sub

    Sub SetInputs(ByVal value As Integer)
        File.WriteAllText(InputsPath, value.ToString())
    End Sub

    Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>A user's click on a check box: it toggles the box and raises Click.</summary>
    Sub ClickBox(ByVal box As CheckBox)
        GetType(CheckBox).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {EventArgs.Empty})
    End Sub

    ''' <summary>Lets the form's messages flow until the condition holds or the seconds pass.</summary>
    Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Double = 5) As Boolean
        Dim deadline = DateTime.Now.AddSeconds(seconds)
        Do Until condition()
            If DateTime.Now > deadline Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return True
    End Function

    ''' <summary>
    ''' Runs action (showing a form, a click) while a timer answers each message box with its first
    ''' button, noting its text (Mono's message box keeps it in msgbox_text), and takes the script's
    ''' steps: each step runs once the condition that the step before it yielded holds. Past ten
    ''' seconds the script is disposed, which runs its Finally. Returns the texts of the boxes answered.
    ''' </summary>
    Function Answering(ByVal action As Action, Optional ByVal script As IEnumerable(Of Func(Of Boolean)) = Nothing) As List(Of String)
        Dim said As New List(Of String)
        Dim steps = If(script, New Func(Of Boolean)() {}).GetEnumerator()
        Dim ready As Func(Of Boolean) = Function() True
        Dim deadline = DateTime.Now.AddSeconds(10)
        Using timer As New System.Windows.Forms.Timer With {.Interval = 20}
            AddHandler timer.Tick,
                Sub()
                    Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
                    If box IsNot Nothing Then
                        said.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                        box.Controls.OfType(Of Button)().First().PerformClick()
                    ElseIf DateTime.Now > deadline Then
                        steps.Dispose()
                    ElseIf ready IsNot Nothing AndAlso ready() Then
                        ready = If(steps.MoveNext(), steps.Current, Nothing)
                    End If
                End Sub
            timer.Start()
            action()
            steps.Dispose()
        End Using
        Return said
    End Function

End Module
