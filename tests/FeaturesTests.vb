''' <summary>
''' The features page: which items SetCheckBoxes ticks, and the "Space required" label.
''' </summary>
Public Class FeaturesTests

    ' Hands the list an input event through its own protected handler, as a real event would.
    Private Shared Sub Send(ByVal list As CheckedListBox, ByVal handler As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(list, New Object() {e})
    End Sub

    ' A press and release of the left button at a point of the list, through the list's own mouse
    ' handling: it raises Click, or DoubleClick for the second click, and then toggles the item
    ' under the pointer.
    Private Shared Sub ClickAt(ByVal list As CheckedListBox, ByVal where As Point, Optional ByVal clicks As Integer = 1)
        For Each handler As String In New String() {"OnMouseDown", "OnMouseUp"}
            Send(list, handler, New MouseEventArgs(MouseButtons.Left, clicks, where.X, where.Y, 0))
        Next
    End Sub

    Private Shared Sub ClickItem(ByVal features As ucFeatures, ByVal index As Integer, Optional ByVal clicks As Integer = 1)
        Dim list As CheckedListBox = features.feaCheckedListBox1
        ClickAt(list, list.GetItemRectangle(index).Location + New Size(20, 2), clicks)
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

            ' A double-click toggles the item twice, so it ends as it was.
            ClickItem(features, 1)
            ClickItem(features, 1, 2)
            Assert.False(features.feaCheckedListBox1.GetItemChecked(1))
            Assert.Equal(FFXIResource.FEATURESLABEL5 + " 0KB", features.feaLabel5.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ClicksBelowTheItemsAndTheSpaceBarKeepTheLabelRight()
        Using wizard As FormMain = OpenWizard()
            wizard.NextButton.PerformClick()
            Dim features As ucFeatures = wizard.currUC
            Dim list As CheckedListBox = features.feaCheckedListBox1
            ClickItem(features, 2)

            ' Below the last item nothing is toggled, though item 2 stays selected.
            Dim below As New Point(20, list.GetItemRectangle(7).Bottom + 10)
            For Each clicks As Integer In New Integer() {1, 2}
                ClickAt(list, below, clicks)
                Assert.Equal(7, list.CheckedIndices.Count)
                Assert.Equal(FFXIResource.FEATURESLABEL5 + " 5.29GB", features.feaLabel5.Text)
            Next

            ' The space bar toggles the focused item, the one clicked last, with no Click.
            Send(list, "OnKeyPress", New KeyPressEventArgs(" "c))
            Assert.True(list.GetItemChecked(2))
            Assert.Equal(FFXIResource.FEATURESLABEL5 + " 9.99GB", features.feaLabel5.Text)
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
