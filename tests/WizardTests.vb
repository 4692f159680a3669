''' <summary>
''' Drives FormMain from its welcome page. The first test checks the texts, then goes Next to the
''' features page and Back again. It expects the same welcome instance to return as currUC and as
''' Controls(0), with sysinfoButton disabled while away and enabled again on return. The second test
''' puts a shell script named msinfo32.exe first on PATH and checks, through the trace file the
''' script touches, that the system information button runs it.
''' </summary>
Public Class WizardTests

    <Fact>
    Public Sub WelcomeNextAndBack()
        Using wizard As FormMain = OpenWizard()
            Assert.Equal(FFXIResource.WINTITLE, wizard.Text)
            Assert.Equal(FFXIResource.NEXTBUTTON, wizard.NextButton.Text)
            Assert.Equal(FFXIResource.CANCELBUTTON, wizard.canButton.Text)
            Assert.Equal(FFXIResource.BACKBUTTON, wizard.backButton.Text)
            ' Back is hidden on the first page.
            Assert.False(wizard.backButton.Visible)
            Dim welcome As ucWelcome = Assert.IsType(Of ucWelcome)(wizard.currUC)
            Assert.Equal(FFXIResource.SYSINFOBUTTON, welcome.sysinfoButton.Text)

            wizard.NextButton.PerformClick()
            ' Processes the messages left pending by the page change before the checks.
            Application.DoEvents()
            Dim features As ucFeatures = Assert.IsType(Of ucFeatures)(wizard.currUC)
            Assert.Same(features, wizard.Controls(0))
            ' The eight items in list order, so index 0 is DIRECTX81 and index 7 is
            ' FINALFANTASYXISEEKERS.
            Assert.Equal(New String() {FFXIResource.DIRECTX81, FFXIResource.PLAYONLINE, FFXIResource.FINALFANTASYXI,
                FFXIResource.FINALFANTASYXIZILART, FFXIResource.FINALFANTASYXIPROMATHIA, FFXIResource.FINALFANTASYXITREASURES,
                FFXIResource.FINALFANTASYXIWINGS, FFXIResource.FINALFANTASYXISEEKERS},
                features.feaCheckedListBox1.Items.Cast(Of String)().ToArray())
            Assert.Equal(FFXIResource.NEXTBUTTON1, wizard.NextButton.Text)
            Assert.True(wizard.backButton.Visible)
            Assert.False(welcome.sysinfoButton.Enabled)

            wizard.backButton.PerformClick()
            Application.DoEvents()
            Assert.Same(welcome, wizard.currUC)
            Assert.Same(welcome, wizard.Controls(0))
            Assert.Equal(FFXIResource.NEXTBUTTON, wizard.NextButton.Text)
            Assert.True(welcome.sysinfoButton.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub SystemInformationStartsMsinfo32()
        Dim tools As String = IO.Path.Combine(Application.StartupPath, "tools")
        Dim trace As String = IO.Path.Combine(Application.StartupPath, "msinfo32.trace")
        IO.Directory.CreateDirectory(tools)
        IO.File.Delete(trace)
        IO.File.WriteAllText(IO.Path.Combine(tools, "msinfo32.exe"), "#!/bin/sh" + vbLf + "touch '" + trace + "'" + vbLf)
        ' The script needs the execute bit before the shell can run it.
        Process.Start("chmod", "+x " + IO.Path.Combine(tools, "msinfo32.exe")).WaitForExit()
        Dim path As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", tools + IO.Path.PathSeparator + path)
        Try
            Using wizard As FormMain = OpenWizard()
                CType(wizard.currUC, ucWelcome).sysinfoButton.PerformClick()
                ' Process.Start does not wait for the script, so this pumps until its trace file
                ' appears, for at most 10 seconds.
                PumpUntil(Function() IO.File.Exists(trace), 10)
                Assert.True(IO.File.Exists(trace))
            End Using
        Finally
            ' Restores PATH even when the test fails.
            Environment.SetEnvironmentVariable("PATH", path)
        End Try
    End Sub
End Class
