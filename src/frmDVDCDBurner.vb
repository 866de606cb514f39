' Drives a disc-burning component from a form: on load it creates the component, sets its
' credentials and lists the drives, and each later drive call passes the combo's SelectedIndex as
' the drive number. The add buttons put each path into both the component and lstItems, and remove
' and clear change both together, because Burn checks only lstItems before starting. A burn starts
' only when IsMediaReady returns 0. After that, the component's stage, status and progress events
' update lblStatus and prgProgress.
Imports CSDVDCDBurner
Public Class frmDVDCDBurner

    Friend WithEvents DvdcdBurner1 As DVDCDBurner

    Private Sub frmDVDCDBurner_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The Handles clauses below start receiving this component's events once it is assigned to
        ' the WithEvents field.
        DvdcdBurner1 = New DVDCDBurner
        DvdcdBurner1.UserName = "Your email"
        DvdcdBurner1.UserKey = "Your registration key"
        ' Drive names are added in DrivesInfo order, so combo index n stands for DrivesInfo(n) and
        ' for drive number n in every later call.
        For Each oDriv As DriveInfo In DvdcdBurner1.DrivesInfo
            comboDrives.Items.Add(oDriv.Name)
        Next
        ' With no drives the combo keeps SelectedIndex -1, and the drive buttons pass that value
        ' to the component as it is.
        If comboDrives.Items.Count > 0 Then
            comboDrives.SelectedIndex = 0
        End If
        ' Setting SelectedIndex to 0 throws ArgumentOutOfRangeException unless cmboVerification
        ' already holds at least one item.
        cmboVerification.SelectedIndex = 0
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        DvdcdBurner1.DriveOpen(comboDrives.SelectedIndex)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        DvdcdBurner1.DriveClose(comboDrives.SelectedIndex)
    End Sub

    Private Sub btnAddFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddFiles.Click
        If (OpenFileDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK) Then
            ' The same string goes to the component and to the list, and btnRemove later passes
            ' the list text back to RemoveFileDir.
            DvdcdBurner1.AddFile(OpenFileDialog1.FileName)
            lstItems.Items.Add(OpenFileDialog1.FileName)
            ' The new entry becomes the selected item, so Remove acts on it by default.
            lstItems.SelectedIndex = (lstItems.Items.Count - 1)
        End If
    End Sub

    Private Sub btnAddDir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddDir.Click
        Dim sPath As String = Nothing
        If (FolderBrowserDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK) Then
            sPath = FolderBrowserDialog1.SelectedPath
            ' need finish directory name with \
            sPath &= "\"
            ' add
            DvdcdBurner1.AddDir(sPath)
            ' The list stores the path with its added backslash, so "C:\Data" is shown as
            ' "C:\Data\", the same string that AddDir received.
            lstItems.Items.Add(sPath)
            lstItems.SelectedIndex = lstItems.Items.Count - 1
        End If
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        ' Returns before the prompt when no item is selected.
        If lstItems.SelectedItem Is Nothing Then
            Return
        End If
        If (MessageBox.Show("Remove " & lstItems.SelectedItem & " ?", "Remove item", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes) Then
            ' The list text identifies the entry to remove in the component.
            DvdcdBurner1.RemoveFileDir(lstItems.SelectedItem.ToString())
            lstItems.Items.Remove(lstItems.SelectedItem)
        End If
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Clearing both keeps the empty check in btnBurn accurate.
        DvdcdBurner1.ClearFilesDirs()
        lstItems.Items.Clear()
    End Sub

    Private Sub btnBurn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBurn.Click
        ' Only lstItems is checked for emptiness, which is why every add, remove and clear changes
        ' it along with the component.
        If (lstItems.Items.Count = 0) Then
            MessageBox.Show("The items list is empty")
            Return
        End If
        ' Zero from IsMediaReady means the drive and media are ready. Any other value shows a
        ' message and nothing is burned.
        If (DvdcdBurner1.IsMediaReady(comboDrives.SelectedIndex) = 0) Then
            AddToStatus("Preparing... Please wait")
            ' Results come back through the event handlers below, not through a return value.
            DvdcdBurner1.Burn(comboDrives.SelectedIndex, txtMediaLable.Text, chkCloseMedia.Checked, chkEject.Checked)
        Else
            MessageBox.Show("Drive or media is not ready")
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DvdcdBurner1.BurnCancel()
    End Sub

    Private Sub btnMediaType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMediaType.Click
        MessageBox.Show(DvdcdBurner1.MediaType(comboDrives.SelectedIndex))
    End Sub

    Private Sub btnMediaSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMediaSize.Click
        lblMedia.Text = DvdcdBurner1.MediaSizeString(comboDrives.SelectedIndex) & " (" & DvdcdBurner1.MediaSize(comboDrives.SelectedIndex) & " bytes)"
    End Sub

    Private Sub btnCapability_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCapability.Click
        ' Capability is read from the DrivesInfo entry at the index of the selected combo item.
        MessageBox.Show(DvdcdBurner1.DrivesInfo(comboDrives.SelectedIndex).Capability)
    End Sub

    Private Sub AddToStatus(ByVal sStr As String)
        ' Each call replaces the label text instead of appending to it, so only the latest stage
        ' or message stays visible.
        lblStatus.Text = sStr.Trim()
    End Sub

    Private Sub DvdcdBurner1_BurnCancelled() Handles DvdcdBurner1.BurnCancelled
        AddToStatus("BurnCancelled")
    End Sub

    Private Sub DvdcdBurner1_BurnCompleted() Handles DvdcdBurner1.BurnCompleted
        AddToStatus("BurnCompleted")
    End Sub

    Private Sub DvdcdBurner1_BurnError(ByVal Message As String) Handles DvdcdBurner1.BurnError
        AddToStatus("Error: " & Message)
    End Sub

    Private Sub DvdcdBurner1_BurnFinalizing() Handles DvdcdBurner1.BurnFinalizing
        ' Fills the bar to its Maximum whatever the last BurnProgress value was.
        prgProgress.Value = prgProgress.Maximum
    End Sub

    Private Sub DvdcdBurner1_BurnFinished() Handles DvdcdBurner1.BurnFinished
        AddToStatus("BurnFinished")
    End Sub

    Private Sub DvdcdBurner1_BurnFormatting() Handles DvdcdBurner1.BurnFormatting
        AddToStatus("BurnFormatting")
    End Sub

    Private Sub DvdcdBurner1_BurnInitializing() Handles DvdcdBurner1.BurnInitializing
        AddToStatus("BurnInitializing")
    End Sub

    Private Sub DvdcdBurner1_BurnOptimizing() Handles DvdcdBurner1.BurnOptimizing
        AddToStatus("BurnOptimizing")
    End Sub

    Private Sub DvdcdBurner1_BurnProgress(ByVal Percent As Long) Handles DvdcdBurner1.BurnProgress
        ' CInt narrows the Long. ProgressBar.Value throws ArgumentOutOfRangeException for values
        ' outside the bar's Minimum to Maximum range.
        prgProgress.Value = CInt(Percent)
    End Sub

    Private Sub DvdcdBurner1_BurnStart() Handles DvdcdBurner1.BurnStart
        AddToStatus("BurnStart")
    End Sub

    Private Sub DvdcdBurner1_BurnStatus(ByVal Message As String) Handles DvdcdBurner1.BurnStatus
        ' The status text from the component follows a fixed prefix, so it can be told apart from
        ' the stage names.
        AddToStatus("BurnStatus:" & Message)
    End Sub

    Private Sub DvdcdBurner1_BurnValidating() Handles DvdcdBurner1.BurnValidating
        AddToStatus("BurnValidating")
    End Sub

    Private Sub DvdcdBurner1_BurnVerifying() Handles DvdcdBurner1.BurnVerifying
        AddToStatus("BurnVerifying")
    End Sub

    Private Sub cmdOrderLicense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOrderLicense.Click
        ' Process.Start opens the order page with the system's default handler for web addresses.
        System.Diagnostics.Process.Start("https://www.burner-vendor.example/developers/cs-dvd-cd-burner/?cmd=order")
    End Sub
End Class
