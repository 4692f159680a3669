''' <summary>
''' The first page of the wizard. FormMain disables sysinfoButton when it leaves this page and
''' enables it again on Back.
''' </summary>
Public Class ucWelcome

    Private Sub ucWelcome_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateUI()
    End Sub

    ' Shows the computer's system information before setup starts.
    Private Sub sysinfoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sysinfoButton.Click
        Process.Start("msinfo32.exe")
    End Sub

    Private Sub PopulateUI()
        welLabel1.Text = My.Resources.FFXIResource.WELCOMELABEL1
        welLabel2.Text = My.Resources.FFXIResource.WELCOMELABEL2
        welLabel4.Text = My.Resources.FFXIResource.WELCOMELABEL4
        welLabel5.Text = My.Resources.FFXIResource.WELCOMELABEL5
        sysinfoButton.Text = My.Resources.FFXIResource.SYSINFOBUTTON
    End Sub
End Class
