' The tests open forms and change the working directory, so they run one at a time.
<Assembly: Xunit.v3.Parallelization(Mode:=Xunit.Sdk.ParallelMode.None)>

''' <summary>
''' Helpers that drive FormMain as a user would, through its buttons, with the pages it creates
''' itself.
''' </summary>
Friend Module Wizard

    Friend Function OpenWizard() As FormMain
        Dim form As New FormMain
        form.Show()
        ' Cancel and a failed installer end the program with Application.Exit, which posts quit
        ' messages for Application.Run. The tests run none, so those stay queued and would end the
        ' next MsgBox at once. DoEvents stops at each one, so pump until a call queued behind them
        ' has run.
        Dim reached As Boolean = False
        form.BeginInvoke(New MethodInvoker(Sub() reached = True))
        PumpUntil(Function() reached, 10)
        Return form
    End Function

    ''' <summary>
    ''' Goes Next to the features page and leaves only the given items ticked.
    ''' </summary>
    Friend Sub ChooseFeatures(ByVal form As FormMain, ByVal ParamArray chosen As Integer())
        form.NextButton.PerformClick()
        Dim features As ucFeatures = form.currUC
        For i As Integer = 0 To 7
            features.feaCheckedListBox1.SetItemChecked(i, chosen.Contains(i))
        Next
    End Sub

    ''' <summary>
    ''' Copies stubs/extracted beside the test exe, where LaunchSetup looks for the installers.
    ''' </summary>
    Friend Sub PutInstallers()
        My.Computer.FileSystem.CopyDirectory(IO.Path.Combine(Application.StartupPath, "..", "..", "..", "..", "stubs", "extracted"),
            IO.Path.Combine(Application.StartupPath, "extracted"), True)
    End Sub

    ''' <summary>
    ''' Pumps the form's messages until the condition holds or the time is up.
    ''' </summary>
    Friend Sub PumpUntil(ByVal condition As Func(Of Boolean), ByVal seconds As Double)
        Dim deadline As Date = Date.Now.AddSeconds(seconds)
        Do Until condition() OrElse Date.Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Runs the action, which waits in a modal MsgBox; a WinForms timer closes the box. Returns
    ''' the box's caption and message, or Nothing when no box came up.
    ''' </summary>
    Friend Function DismissMessageBox(ByVal action As Action) As String()
        Dim shown As String() = Nothing
        Using timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick,
                Sub()
                    For Each box As Form In Application.OpenForms
                        If TypeOf box IsNot FormMain Then
                            ' Mono's message box form draws its message, kept in msgbox_text.
                            Dim message = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                            shown = New String() {box.Text, message.GetValue(box)}
                            box.Close()
                            timer.Stop()
                            Exit For
                        End If
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return shown
    End Function
End Module
