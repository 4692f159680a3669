''' <summary>
''' The features page: which items SetCheckBoxes ticks, and the "Space required" label.
''' </summary>
Public Class FeaturesTests

    ' What a click on an item does: the list raises Click, which CalcSpace handles with the state
    ' from before the click, and then CheckOnClick toggles the item.
    Private Shared Sub ClickItem(ByVal features As ucFeatures, ByVal index As Integer)
        Dim list As CheckedListBox = features.feaCheckedListBox1
        list.SelectedIndex = index
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(list, New Object() {EventArgs.Empty})
        list.SetItemChecked(index, Not list.GetItemChecked(index))
    End Sub

    <Fact>
    Public Sub PreselectionSkipsInstalledDirectX()
        Microsoft.Win32.Registry.LocalMachine.CreateSubKey("Software\Microsoft\DirectX").Close()
        Try
            Using wizard As FormMain = OpenWizard()
                wizard.NextButton.PerformClick()
                Dim features As ucFeatures = wizard.currUC
                Assert.False(features.feaCheckedListBox1.GetItemChecked(0))
                Assert.Equal(7, features.feaCheckedListBox1.CheckedIndices.Count)
                Assert.Equal(FFXIResource.FEATURESLABEL5 + " 9.97GB", features.feaLabel5.Text)
            End Using
        Finally
            Microsoft.Win32.Registry.LocalMachine.DeleteSubKeyTree("Software\Microsoft\DirectX")
        End Try
    End Sub

    <Fact>
    Public Sub PreselectionAndClicksSetSpaceLabel()
        Using wizard As FormMain = OpenWizard()
            wizard.NextButton.PerformClick()
            Dim features As ucFeatures = wizard.currUC
            ' Nothing is installed here, so all eight are preselected and counted.
            Assert.Equal(8, features.feaCheckedListBox1.CheckedIndices.Count)
            Assert.Equal(FFXIResource.FEATURESLABEL5 + " 9.99GB", features.feaLabel5.Text)

            ClickItem(features, 2)
            Assert.Equal(FFXIResource.FEATURESLABEL5 + " 5.29GB", features.feaLabel5.Text)
            ClickItem(features, 2)
            Assert.Equal(FFXIResource.FEATURESLABEL5 + " 9.99GB", features.feaLabel5.Text)
            For Each index As Integer In New Integer() {0, 1, 2, 3, 4, 5, 6}
                ClickItem(features, index)
            Next
            Assert.Equal(FFXIResource.FEATURESLABEL5 + " 315MB", features.feaLabel5.Text)
            ClickItem(features, 0)
            ClickItem(features, 7)
            Assert.Equal(FFXIResource.FEATURESLABEL5 + " 26.5MB", features.feaLabel5.Text)
            ClickItem(features, 0)
            Assert.Equal(FFXIResource.FEATURESLABEL5 + " 0KB", features.feaLabel5.Text)

            ' A double-click has toggled the item once more before its handler reads the state.
            features.feaCheckedListBox1.SetItemChecked(1, True)
            features.CalcSpaceOnDoubleClick(1)
            Assert.Equal(FFXIResource.FEATURESLABEL5 + " 350MB", features.feaLabel5.Text)
            features.feaCheckedListBox1.SetItemChecked(1, False)
            features.CalcSpaceOnDoubleClick(1)
            Assert.Equal(FFXIResource.FEATURESLABEL5 + " 0KB", features.feaLabel5.Text)
        End Using
    End Sub

    <Fact>
    Public Sub InstallWithNothingChosenStaysOnFeatures()
        Using wizard As FormMain = OpenWizard()
            ChooseFeatures(wizard)
            Dim shown As String() = DismissMessageBox(AddressOf wizard.NextButton.PerformClick)

            Assert.Equal(New String() {FFXIResource.ERRORSTRING4, FFXIResource.ERRORSTRING3}, shown)
            Assert.Equal(0, wizard.WhatIsChecked())
            Assert.IsType(Of ucFeatures)(wizard.currUC)
            Assert.Equal(FFXIResource.NEXTBUTTON1, wizard.NextButton.Text)
            Assert.True(wizard.Visible)
        End Using
    End Sub
End Class
