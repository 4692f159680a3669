''' <summary>
''' Install runs the chosen stand-in installers from the extracted folder beside the exe.
''' </summary>
Public Class InstallTests

    <Fact>
    Public Sub ChosenInstallersRunInOrderThenFinish()
        ' Copies the stub installers into extracted beside the exe, overwriting any left there by
        ' an earlier test.
        PutInstallers()
        Using wizard As FormMain = OpenWizard()
            ' Only items 1, 3 and 7 stay ticked, and the log checked below shows they run the
            ' PlayOnline, INST2 and INST6 setups.
            ChooseFeatures(wizard, 1, 3, 7)
            wizard.NextButton.PerformClick()
            ' Gives the three installers up to 30 seconds to exit before the checks.
            PumpUntil(Function() TypeOf wizard.currUC Is ucFinish, 30)
            ' The last exit's progress step ticks 100 ms after the finish page comes up.
            PumpUntil(Function() False, 0.5)

            Assert.IsType(Of ucFinish)(wizard.currUC)
            ' Each nonblank log line is the PROGRESSTEXTBOX1 prefix followed by a path, so
            ' stripping the prefix leaves the paths in the order they ran.
            Assert.Equal(New String() {"\extracted\PlayOnline\setup.exe", "\extracted\INST2\setup.exe", "\extracted\INST6\setup.exe"},
                wizard.progressUC.prgTextBox1.Lines.Where(Function(l) l <> "").Select(Function(l) l.Substring(FFXIResource.PROGRESSTEXTBOX1.Length)).ToArray())
            Assert.Equal(FFXIResource.NEXTBUTTON2, wizard.NextButton.Text)
            Assert.True(wizard.NextButton.Enabled)
            Assert.False(wizard.canButton.Enabled)
            Assert.False(wizard.backButton.Enabled)
            ' Three installers: CInt(100 / 3) = 33 a step.
            Assert.Equal(99, wizard.progressUC.ProgressBar1.Value)
        End Using
    End Sub

    <Fact>
    Public Sub MissingInstallerEndsTheWizard()
        PutInstallers()
        IO.File.Delete(IO.Path.Combine(Application.StartupPath, "extracted", "INST2", "setup.exe"))
        Using wizard As FormMain = OpenWizard()
            ChooseFeatures(wizard, 3)
            ' Next blocks in the modal MsgBox about the missing file until the helper's timer
            ' closes it.
            Dim shown As String() = DismissMessageBox(AddressOf wizard.NextButton.PerformClick)

            Assert.Equal(FFXIResource.ERRORSTRING2, shown(0))
            Assert.StartsWith(FFXIResource.ERRORSTRING1 + " \extracted\INST2\setup.exe", shown(1))
            Assert.False(wizard.Visible)
        End Using
    End Sub
End Class
