''' <summary>
''' Closing the wizard deletes the language folders and extracted beside the exe.
''' </summary>
Public Class CleanupTests

    Private Shared ReadOnly WorkFolders As String() = {"de-DE", "en-GB", "fr-CA", "fr-FR", "ja-JP", "extracted"}

    Private Shared Function Beside(ByVal folder As String) As String
        Return IO.Path.Combine(Application.StartupPath, folder)
    End Function

    <Fact>
    Public Sub CancelDeletesTheWorkFolders()
        For Each folder As String In WorkFolders
            IO.Directory.CreateDirectory(Beside(folder))
        Next
        Environment.CurrentDirectory = IO.Path.GetTempPath()
        Using wizard As FormMain = OpenWizard()
            wizard.canButton.PerformClick()
        End Using
        Assert.All(WorkFolders, Sub(folder) Assert.False(IO.Directory.Exists(Beside(folder)), folder))
        Assert.Equal(Application.StartupPath, Environment.CurrentDirectory)

        ' A missing de-DE is skipped, and the others are still deleted.
        For Each folder As String In WorkFolders.Skip(1)
            IO.Directory.CreateDirectory(Beside(folder))
        Next
        Using wizard As FormMain = OpenWizard()
            wizard.canButton.PerformClick()
        End Using
        Assert.All(WorkFolders, Sub(folder) Assert.False(IO.Directory.Exists(Beside(folder)), folder))
    End Sub
End Class
