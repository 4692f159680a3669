''' <summary>
''' The last page of the wizard. FormMain shows it after the last installer has exited.
''' </summary>
Public Class ucFinish

    Private Sub ucFinish_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateUI()
    End Sub

    Private Sub PopulateUI()
        finLabel1.Text = My.Resources.FFXIResource.FINISHLABEL1
        finLabel2.Text = My.Resources.FFXIResource.FINISHLABEL2
        finLabel3.Text = My.Resources.FFXIResource.FINISHLABEL3
    End Sub
End Class
