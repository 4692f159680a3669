' Runs a multi-step setup wizard that swaps user-control pages inside one form: welcome, feature
' selection, progress, then finish. The Next button's caption acts as the wizard state, so each
' click branches on which resource string it currently holds. Checked features become relative
' installer paths in arrFeatureList. These run one at a time: Process1's Exited handler launches
' the next installer until setupCount reaches the list count. Closing the form deletes the
' extracted and language folders beside the executable.
Imports Microsoft.Win32


Public Class FormMain



    ''' <summary>
    ''' The page currently in front. Its Tag holds the page it replaced, which is what the Back
    ''' button returns to.
    ''' </summary>
    Public currUC As Control
    ''' <summary>
    ''' Typed reference to the progress page, kept so LaunchSetup and Timer1_Tick can update its
    ''' label, log and bar after currUC has moved on.
    ''' </summary>
    Public progressUC As ucProgress
    Public arrFeatureList As ArrayList
    Public exePath As String
    ''' <summary>
    ''' Index of the next entry in arrFeatureList to launch. LaunchSetup increments it before
    ''' starting the process.
    ''' </summary>
    Public setupCount As Integer
    Public setupSize As Double

    Private Sub FormMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Must exist before WhatIsChecked adds paths or Timer1_Tick divides by its count.
        arrFeatureList = New ArrayList

        Me.Text = My.Resources.FFXIResource.WINTITLE
        NextButton.Text = My.Resources.FFXIResource.NEXTBUTTON
        canButton.Text = My.Resources.FFXIResource.CANCELBUTTON
        backButton.Text = My.Resources.FFXIResource.BACKBUTTON

        ' The back button has no functionality for the Final Fantasy XI setup

        backButton.Visible = False


        'Document Our Usercontrol UCWelcome   


        currUC = New ucWelcome

        Me.Controls.Add(currUC)
        currUC.Show()
        currUC.BringToFront()
        frmGroupBox1.Text = ""

    End Sub

    Private Sub NextButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextButton.Click


        ' Once ShowFinish has set this caption, the Next click only ends the application.
        If NextButton.Text = My.Resources.FFXIResource.NEXTBUTTON2 Then

            Application.Exit()


        End If


        Dim tempUC As UserControl

        ' The feature page is showing; validate the selection before leaving it.
        If NextButton.Text = My.Resources.FFXIResource.NEXTBUTTON1 Then

            ' WhatIsChecked fills arrFeatureList as a side effect. A zero count means nothing is
            ' checked, so the wizard stays on the feature page.
            If Not WhatIsChecked() > 0 Then

                MsgBox(My.Resources.FFXIResource.ERRORSTRING3, MsgBoxStyle.Exclamation, My.Resources.FFXIResource.ERRORSTRING4)
                Exit Sub

            End If



            tempUC = currUC

            tempUC.SendToBack()
            currUC = New ucProgress

            progressUC = currUC

            currUC.Tag = tempUC

            Me.Controls.Add(currUC)
            currUC.Show()
            NextButton.Text = My.Resources.FFXIResource.NEXTBUTTON
            ' Navigation and Cancel stay disabled while installers run; ShowFinish re-enables
            ' Next.
            NextButton.Enabled = False
            canButton.Enabled = False
            backButton.Visible = True
            backButton.Enabled = False

            currUC.BringToFront()
            ' Starts the chain with the first path. Later entries are launched from
            ' Process1_Exited.
            LaunchSetup(0)

        End If

        If NextButton.Text = My.Resources.FFXIResource.NEXTBUTTON Then
            ' The branch above has just reset the caption to NEXTBUTTON, so this type check keeps
            ' the welcome-to-features step from also firing on the progress page.
            If TypeOf (currUC) Is ucWelcome Then

                CType(currUC, ucWelcome).sysinfoButton.Enabled = False


                tempUC = currUC

                tempUC.SendToBack()
                currUC = New ucFeatures

                currUC.Tag = tempUC

                Me.Controls.Add(currUC)
                currUC.Show()


                ' Show the Backbutton
                backButton.Visible = True

                NextButton.Text = My.Resources.FFXIResource.NEXTBUTTON1
                frmGroupBox1.Text = "  LANRITIX CO., LTD."

                ' currUC is now the feature page, which SetCheckBoxes casts to.
                SetCheckBoxes()

                currUC.BringToFront()




            End If
        End If


    End Sub


    ' Sub to Implement the Backbutton
    Private Sub backButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles backButton.Click
        ' A page with no Tag (the welcome page) has nothing to go back to.
        If Not currUC.Tag Is Nothing Then
            backButton.Visible = False
            NextButton.Text = My.Resources.FFXIResource.NEXTBUTTON
            currUC = CType(currUC.Tag, UserControl)
            If TypeOf (currUC) Is ucWelcome Then
                CType(currUC, ucWelcome).sysinfoButton.Enabled = True
                frmGroupBox1.Text = ""
            End If
            currUC.BringToFront()
        End If

    End Sub

    Public Function WhatIsChecked() As Integer

        ' Precondition: currUC must be the feature page, or the cast throws.
        Dim features As ucFeatures = CType(currUC, ucFeatures)

        Dim checkedIndex As Integer = 0


        ' Each checked list index maps to one installer path relative to the exe folder, and any
        ' index outside 0 to 7 adds nothing. The paths are appended in the order CheckedIndices
        ' yields them, which is also the launch order.
        For Each checkedIndex In features.feaCheckedListBox1.CheckedIndices

            Select Case checkedIndex

                Case 0

                    ' If its DirectX

                    arrFeatureList.Add("\extracted\redist\Directx81\dxsetup.exe")

                Case 1

                    ' If its PlayOnline Viewer

                    arrFeatureList.Add("\extracted\PlayOnline\setup.exe")

                Case 2

                    ' If its FFXI us version

                    arrFeatureList.Add("\extracted\INST1\setup.exe")

                Case 3

                    ' If its FFXI: Rise of Zilart

                    arrFeatureList.Add("\extracted\INST2\setup.exe")

                Case 4

                    ' If its FFXI: Chains of Promathia

                    arrFeatureList.Add("\extracted\INST3\setup.exe")

                Case 5

                    ' If its FFXI: Treasures of Aht Urhgan

                    arrFeatureList.Add("\extracted\INST4\setup.exe")

                Case 6

                    ' If its FFXI: Wings of the Goddess

                    arrFeatureList.Add("\extracted\INST5\setup.exe")

                Case 7

                    ' If its FFXI: Seekers of Adoulin

                    arrFeatureList.Add("\extracted\INST6\setup.exe")


            End Select

        Next

        ' Returns the total number of entries in the list, not just the ones added by this call.
        Return arrFeatureList.Count


    End Function

    Private Sub canButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles canButton.Click

        ' Closing raises FormClosing, which runs CleanupWorkFolder before the exit.
        Me.Close()

        Application.Exit()
    End Sub

    Private Sub Process1_Exited(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Process1.Exited

        ' The 100 ms timer moves the progress bar one step for each installer that has exited.
        Timer1.Interval = 100
        Timer1.Start()
        ' setupCount already counts every launched installer, so it is the index of the next one.
        ' For example, with 3 entries, the third exit sees 3 and shows the finish page.
        If setupCount < arrFeatureList.Count Then
            LaunchSetup(setupCount)
        Else
            ShowFinish()
        End If
    End Sub

    Private Sub LaunchSetup(ByVal feature As Integer)

        ' Paths in arrFeatureList start with "\" and are relative to the exe folder, which
        ' Application.StartupPath gives without a trailing separator. For example,
        ' "C:\Setup" + "\extracted\INST1\setup.exe".
        Dim strExePath As String = Application.StartupPath + arrFeatureList.Item(feature)
        ' Incremented before Start so the Exited handler always sees the number launched so far.
        setupCount = setupCount + 1

        Process1.StartInfo.Arguments = ""
        Process1.StartInfo.FileName = strExePath
        Try ' to start the process
            ' The label shows only the current path, while the text box accumulates one line per
            ' launch as a log.
            progressUC.prgLabel3.Text = My.Resources.FFXIResource.PROGRESSTEXTBOX1 + arrFeatureList.Item(feature)
            progressUC.prgTextBox1.Text += My.Resources.FFXIResource.PROGRESSTEXTBOX1 + arrFeatureList.Item(feature) + vbCrLf
            Process1.Start()
        Catch ex As Exception
            ' A failed start ends the whole chain: the message names the path and the exception
            ' text, then the application exits.
            MsgBox(My.Resources.FFXIResource.ERRORSTRING1 + " " + arrFeatureList.Item(feature) + vbCrLf + vbCrLf + ex.Message, MsgBoxStyle.Exclamation, My.Resources.FFXIResource.ERRORSTRING2)
            Application.Exit()
        End Try
    End Sub


    Public Sub ShowFinish()

        currUC.SendToBack()
        ' The finish page is given no Tag, and Back is disabled.
        currUC = New ucFinish
        Me.Controls.Add(currUC)
        currUC.Show()
        currUC.BringToFront()
        NextButton.Text = My.Resources.FFXIResource.NEXTBUTTON2
        NextButton.Enabled = True
        canButton.Enabled = False
        backButton.Enabled = False

        frmGroupBox1.Text = ""

    End Sub

    Public Sub SetCheckBoxes()

       
        Dim features As ucFeatures = CType(currUC, ucFeatures)


        Dim sFolder As String
        sFolder = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)

        'See if there is DirectX Directory
        Dim sKey As String = "Software\Microsoft\DirectX"
        ' A missing DirectX registry key under HKLM counts as not installed, so item 0 is
        ' pre-checked.
        Dim rGKey As RegistryKey
        rGKey = Registry.LocalMachine.OpenSubKey(sKey)

        If rGKey Is Nothing Then
            ' Set the checkbox to be checked if the directory doesn't exist.
            features.CalcSpace(0)
            features.feaCheckedListBox1.SetItemChecked(0, True)

        Else
            ' The key was only opened to test that it exists.
            rGKey.Close()
        End If


        'See if the program files has PlayOnline Viewer
        If Not System.IO.File.Exists(sFolder + "\PlayOnline\LanriTix\PlayOnlineViewer\pol.exe") Then
            features.CalcSpace(1)
            features.feaCheckedListBox1.SetItemChecked(1, True)
        End If

        'See if the program files has FFXI US
        If Not System.IO.File.Exists(sFolder + "\PlayOnline\LanriTix\FINAL FANTASY XI\ftable.dat") Then
            features.CalcSpace(2)
            features.feaCheckedListBox1.SetItemChecked(2, True)
        End If

        'See if the program files has FFXI: Rise of Zilart
        If Not System.IO.File.Exists(sFolder + "\PlayOnline\LanriTix\FINAL FANTASY XI\ROM2\FTABLE2.DAT") Then
            features.CalcSpace(3)
            features.feaCheckedListBox1.SetItemChecked(3, True)
        End If

        'See if the program files has FFXI: Chains of Promathia
        If Not System.IO.File.Exists(sFolder + "\PlayOnline\LanriTix\FINAL FANTASY XI\ROM3\FTABLE3.DAT") Then
            features.CalcSpace(4)
            features.feaCheckedListBox1.SetItemChecked(4, True)
        End If

        'See if the program files has FFXI: Treasures of Aht Urhgan
        If Not System.IO.File.Exists(sFolder + "\PlayOnline\LanriTix\FINAL FANTASY XI\ROM4\FTABLE4.DAT") Then
            features.CalcSpace(5)
            features.feaCheckedListBox1.SetItemChecked(5, True)
        End If

        'See if the program files has FFXI: Wings of the Goddess
        If Not System.IO.File.Exists(sFolder + "\PlayOnline\LanriTix\FINAL FANTASY XI\ROM5\FTABLE5.DAT") Then
            features.CalcSpace(6)
            features.feaCheckedListBox1.SetItemChecked(6, True)
        End If

        'See if the program files has FFXI: Seekers of Adoulin
        If Not System.IO.File.Exists(sFolder + "\PlayOnline\LanriTix\FINAL FANTASY XI\ROM9\FTABLE9.DAT") Then
            features.CalcSpace(7)
            features.feaCheckedListBox1.SetItemChecked(7, True)
        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Step per installer is 100 divided by the count, rounded by CInt. For example, 8 entries
        ' give 12.5, which CInt rounds to even, so 12.
        Dim percentage As Integer = CInt(100 / arrFeatureList.Count)


        ' Stopped on the first tick so each installer exit advances the bar exactly once.
        Timer1.Stop()
        ' Clamps the bar at its 100 maximum.
        If progressUC.ProgressBar1.Value + percentage > 100 Then
            progressUC.ProgressBar1.Value = 100
        Else
            progressUC.ProgressBar1.Value += percentage
        End If
    End Sub

    ''' <summary>
    ''' Applies the same resource captions that FormMain_Load sets.
    ''' </summary>
    Private Sub PopulateUI()
        Me.Text = My.Resources.FFXIResource.WINTITLE
        Me.backButton.Text = My.Resources.FFXIResource.BACKBUTTON
        Me.NextButton.Text = My.Resources.FFXIResource.NEXTBUTTON
        Me.canButton.Text = My.Resources.FFXIResource.CANCELBUTTON
    End Sub

    Private Sub CleanupWorkFolder()

        Dim exeFolder As String = Application.StartupPath
        If Not Me.Process1 Is Nothing Then
            ' Releases the installer process object before its files are deleted.
            Me.Process1.Dispose()
            Me.Process1 = Nothing
        End If


        ' Moves the working directory out of any folder deleted below, since Windows will not
        ' remove a directory that is some process's current directory.
        Environment.CurrentDirectory = exeFolder

        ' A delete that fails, for a folder that is missing or locked, is skipped, and the deletes
        ' after it still run.
        On Error Resume Next
        ' Each Delete is recursive, removing the folder with all of its contents.
        System.IO.Directory.Delete(exeFolder + "\de-DE", True)
        System.IO.Directory.Delete(exeFolder + "\en-GB", True)
        System.IO.Directory.Delete(exeFolder + "\fr-CA", True)
        System.IO.Directory.Delete(exeFolder + "\fr-FR", True)
        System.IO.Directory.Delete(exeFolder + "\ja-JP", True)
        System.IO.Directory.Delete(exeFolder + "\extracted", True)


    End Sub

    Private Sub FormMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close path, including Cancel and the Next click on the finish page.
        CleanupWorkFolder()
    End Sub
End Class
