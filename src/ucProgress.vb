''' <summary>
''' The page shown while the installers run. FormMain writes the running installer into
''' prgLabel3, appends it to the log in prgTextBox1 and moves ProgressBar1.
''' </summary>
Public Class ucProgress

    Private Sub ucProgress_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateUI()
    End Sub

    ' The log starts hidden. The details button shows it and hides itself.
    Private Sub prgButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles prgButton1.Click
        prgTextBox1.Visible = True
        prgButton1.Visible = False
    End Sub

    Private Sub PopulateUI()
        prgLabel1.Text = My.Resources.FFXIResource.PROGRESSLABEL1
        prgLabel2.Text = My.Resources.FFXIResource.PROGRESSLABEL2
        prgLabel3.Text = My.Resources.FFXIResource.PROGRESSLABEL3
        prgButton1.Text = My.Resources.FFXIResource.PROGRESSDETAILBUTTON
    End Sub
End Class
