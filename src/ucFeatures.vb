' Shows a checked list of eight installable items with five labels, and keeps a running byte total
' of the toggled items in totalBytes, which is displayed in feaLabel5. Load fills all the texts
' from FFXIResource. Each toggle passes the item index to CalcSpace or CalcSpaceOnDoubleClick: a
' mouse click, a space-bar toggle (flagged in KeyPress and counted in ItemCheck), or a
' double-click. Both methods change the total by that item's fixed byte amount, in a direction set
' by the item's check state at that moment, and then reformat the label. The total changes only by
' these deltas, so it matches the list only while each toggle is counted exactly once.
Imports FFXISETUP.My.Resources

Public Class ucFeatures

    ''' <summary>
    ''' The field is Public, so other code can read the selected size. As a Double, it adds amounts
    ''' beyond Integer range, such as 4700000000, exactly. No code here changes it except the two
    ''' Calc methods.
    ''' </summary>
    Public totalBytes As Double

    ''' <summary>
    ''' Set while the space bar toggles an item, so that the ItemCheck it raises counts the item.
    ''' </summary>
    Private spaceToggle As Boolean

    Private Sub feaLabel3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles feaLabel3.Click
    End Sub
    Private Sub feaCheckedListBox1_MouseClick(ByVal sender As System.Object, ByVal e As MouseEventArgs) Handles feaCheckedListBox1.MouseClick
        ' IndexFromPoint is -1 when the click is on no item, such as below the last one, which
        ' toggles nothing. In that case no Case matches, and only the label is redrawn.
        CalcSpace(feaCheckedListBox1.IndexFromPoint(e.Location))
    End Sub
    Private Sub feaCheckedListBox1_KeyPress(ByVal sender As System.Object, ByVal e As KeyPressEventArgs) Handles feaCheckedListBox1.KeyPress
        ' The space bar toggles the focused item after this event, and raises no Click.
        spaceToggle = (e.KeyChar = " "c)
    End Sub
    ''' <summary>
    ''' ItemCheck fires before the new state is stored, so GetItemCheckState inside CalcSpace still
    ''' returns the old state, which matches CalcSpace subtracting the amount for Checked. The flag
    ''' is cleared first, so a later ItemCheck from some other source is not counted here.
    ''' </summary>
    Private Sub feaCheckedListBox1_ItemCheck(ByVal sender As System.Object, ByVal e As ItemCheckEventArgs) Handles feaCheckedListBox1.ItemCheck
        If spaceToggle Then
            spaceToggle = False
            CalcSpace(e.Index)
        End If
    End Sub
    Private Sub ucFeatures_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' PopulateUI replaces items 0 to 7 by index, so the list must already hold at least eight
        ' items at Load, or the assignment throws.
        PopulateUI()
    End Sub

    ''' <summary>
    ''' idx has no declared type, so it arrives as Object, and Select Case compares it with 0 to 7;
    ''' any other value, including -1, changes nothing. For a matched item, the amount is subtracted
    ''' when the state read is Checked and added otherwise, including Indeterminate. For example,
    ''' from a total of 0, toggling unchecked item 0 gives 26500000, shown as 26.5MB, and toggling
    ''' it back gives 0, shown as 0KB.
    ''' </summary>
    Public Sub CalcSpace(ByVal idx)
        Select Case idx
            Case 0
                Dim cState = feaCheckedListBox1.GetItemCheckState(0)
                If cState = CheckState.Checked Then
                    totalBytes -= 26500000
                Else
                    totalBytes += 26500000
                End If
            Case 1
                Dim cState = feaCheckedListBox1.GetItemCheckState(1)
                If cState = CheckState.Checked Then
                    totalBytes -= 350000000
                Else
                    totalBytes += 350000000
                End If
            Case 2
                Dim cState = feaCheckedListBox1.GetItemCheckState(2)
                If cState = CheckState.Checked Then
                    totalBytes -= 4700000000
                Else
                    totalBytes += 4700000000
                End If
            Case 3
                Dim cState = feaCheckedListBox1.GetItemCheckState(3)
                If cState = CheckState.Checked Then
                    totalBytes -= 1200000000
                Else
                    totalBytes += 1200000000
                End If
            Case 4
                Dim cState = feaCheckedListBox1.GetItemCheckState(4)
                If cState = CheckState.Checked Then
                    totalBytes -= 1300000000
                Else
                    totalBytes += 1300000000
                End If
            Case 5
                Dim cState = feaCheckedListBox1.GetItemCheckState(5)
                If cState = CheckState.Checked Then
                    totalBytes -= 1100000000
                Else
                    totalBytes += 1100000000
                End If
            Case 6
                Dim cState = feaCheckedListBox1.GetItemCheckState(6)
                If cState = CheckState.Checked Then
                    totalBytes -= 1000000000
                Else
                    totalBytes += 1000000000
                End If
            Case 7
                Dim cState = feaCheckedListBox1.GetItemCheckState(7)
                If cState = CheckState.Checked Then
                    totalBytes -= 315000000
                Else
                    totalBytes += 315000000
                End If

        End Select

        Dim actualLBL As Double
        ' Totals above 1000000000 are shown in decimal gigabytes, and all others in decimal
        ' megabytes. The format "0.##" keeps at most two decimals, drops trailing zeros, and uses
        ' the current culture's decimal separator. For example, 4700000000 + 1200000000 =
        ' 5900000000 shows as 5.9GB, while exactly 1000000000 is not above the bound and shows as
        ' 1000MB.
        If totalBytes > 1000000000 Then
            actualLBL = totalBytes / 1000000000
            feaLabel5.Text = FFXIResource.FEATURESLABEL5 + " " + String.Format("{0:0.##}", actualLBL) + "GB"
        Else
            actualLBL = totalBytes / 1000000
            feaLabel5.Text = FFXIResource.FEATURESLABEL5 + " " + String.Format("{0:0.##}", actualLBL) + "MB"
        End If

        ' This runs after the branch above, so an exact zero total replaces the "0MB" text from
        ' the Else branch with "0KB". A negative total falls into the MB branch and shows a minus
        ' sign.
        If totalBytes = 0 Then
            feaLabel5.Text = FFXIResource.FEATURESLABEL5 + " 0KB"
        End If
    End Sub

    ''' <summary>
    ''' Only texts are set here. Check states are neither read nor written, so the total reflects
    ''' only the toggles counted after Load.
    ''' </summary>
    Private Sub PopulateUI()
        feaLabel1.Text = FFXIResource.FEATURESLABEL1
        feaLabel2.Text = FFXIResource.FEATURESLABEL2
        feaLabel3.Text = FFXIResource.FEATURESLABEL3
        feaLabel4.Text = FFXIResource.FEATURESLABEL4
        feaLabel5.Text = FFXIResource.FEATURESLABEL5
        ' These assignments pair each string with the byte amount that both Calc methods use for
        ' the same index. Reordering them without changing both Select Case blocks puts the sizes
        ' on the wrong items.
        feaCheckedListBox1.Items(0) = FFXIResource.DIRECTX81
        feaCheckedListBox1.Items(1) = FFXIResource.PLAYONLINE
        feaCheckedListBox1.Items(2) = FFXIResource.FINALFANTASYXI
        feaCheckedListBox1.Items(3) = FFXIResource.FINALFANTASYXIZILART
        feaCheckedListBox1.Items(4) = FFXIResource.FINALFANTASYXIPROMATHIA
        feaCheckedListBox1.Items(5) = FFXIResource.FINALFANTASYXITREASURES
        feaCheckedListBox1.Items(6) = FFXIResource.FINALFANTASYXIWINGS
        feaCheckedListBox1.Items(7) = FFXIResource.FINALFANTASYXISEEKERS
    End Sub

    ''' <summary>
    ''' A double-click on no item gives index -1, which matches no Case, so only the label is
    ''' redrawn.
    ''' </summary>
    Private Sub feaCheckedListBox1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As MouseEventArgs) Handles feaCheckedListBox1.MouseDoubleClick
        CalcSpaceOnDoubleClick(feaCheckedListBox1.IndexFromPoint(e.Location))
    End Sub
    ''' <summary>
    ''' Mirrors CalcSpace with the opposite test: the amount is added when the state read is
    ''' Unchecked and subtracted otherwise, so an Indeterminate item is subtracted here but added in
    ''' CalcSpace. Both methods share totalBytes and the same display code, so any change to an
    ''' amount or to the format must be made in both.
    ''' </summary>
    Public Sub CalcSpaceOnDoubleClick(ByVal idx)
        Select Case idx
            Case 0
                Dim cState = feaCheckedListBox1.GetItemCheckState(0)
                ' The list raises the double-click before it toggles the item a second time, so
                ' Unchecked is read as the state before that toggle, and the item's size is added.
                If cState = CheckState.Unchecked Then
                    totalBytes += 26500000
                Else
                    totalBytes -= 26500000
                End If
            Case 1
                Dim cState = feaCheckedListBox1.GetItemCheckState(1)
                If cState = CheckState.Unchecked Then
                    totalBytes += 350000000
                Else
                    totalBytes -= 350000000
                End If
            Case 2
                Dim cState = feaCheckedListBox1.GetItemCheckState(2)
                If cState = CheckState.Unchecked Then
                    totalBytes += 4700000000
                Else
                    totalBytes -= 4700000000
                End If
            Case 3
                Dim cState = feaCheckedListBox1.GetItemCheckState(3)
                If cState = CheckState.Unchecked Then
                    totalBytes += 1200000000
                Else
                    totalBytes -= 1200000000
                End If
            Case 4
                Dim cState = feaCheckedListBox1.GetItemCheckState(4)
                If cState = CheckState.Unchecked Then
                    totalBytes += 1300000000
                Else
                    totalBytes -= 1300000000
                End If
            Case 5
                Dim cState = feaCheckedListBox1.GetItemCheckState(5)
                If cState = CheckState.Unchecked Then
                    totalBytes += 1100000000
                Else
                    totalBytes -= 1100000000
                End If
            Case 6
                Dim cState = feaCheckedListBox1.GetItemCheckState(6)
                If cState = CheckState.Unchecked Then
                    totalBytes += 1000000000
                Else
                    totalBytes -= 1000000000
                End If
            Case 7
                Dim cState = feaCheckedListBox1.GetItemCheckState(7)
                If cState = CheckState.Unchecked Then
                    totalBytes += 315000000
                Else
                    totalBytes -= 315000000
                End If

        End Select

        Dim actualLBL As Double
        ' Uses the same display rule as CalcSpace: GB above 1000000000 bytes, otherwise MB, and
        ' then 0KB for an exact zero. For example, a total of 315000000 shows as 315MB.
        If totalBytes > 1000000000 Then
            actualLBL = totalBytes / 1000000000
            feaLabel5.Text = FFXIResource.FEATURESLABEL5 + " " + String.Format("{0:0.##}", actualLBL) + "GB"
        Else
            actualLBL = totalBytes / 1000000
            feaLabel5.Text = FFXIResource.FEATURESLABEL5 + " " + String.Format("{0:0.##}", actualLBL) + "MB"
        End If

        If totalBytes = 0 Then
            feaLabel5.Text = FFXIResource.FEATURESLABEL5 + " 0KB"
        End If
    End Sub
End Class
