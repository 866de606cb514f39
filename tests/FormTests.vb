Imports System.IO
Imports System.Reflection
Imports CSDVDCDBurner
Imports CSDVDCDBurnerExampleVB
Imports Xunit

''' <summary>Each job through the window, created and shown as the program does it.</summary>
Public Class FormTests
    Implements IDisposable

    ''' <summary>
    ''' The component's BurnError message with "Error: " before it, which is what the tests expect
    ''' lblStatus to hold after a refused burn.
    ''' </summary>
    Private Const NotRegistered As String = "Error: The component is not registered: a license is needed to burn."
    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so every test gets its own window
    ''' and component, with empty lists and closed trays.
    ''' </summary>
    Private ReadOnly form As New frmDVDCDBurner

    Public Sub New()
        ' A hidden button ignores PerformClick, so the window must be shown before any Click.
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    Private Function Find(Of T As Control)(ByVal sName As String) As T
        ' searchAllChildren True also finds controls inside panels and group boxes. No match fails
        ' at index 0, and a control of another type fails the cast.
        Return CType(form.Controls.Find(sName, True)(0), T)
    End Function

    ''' <summary>
    ''' Clicks a button; the first modal window that it opens (message box, file or folder dialog)
    ''' is closed with answer. Returns the message box's text, the dialog's title, or Nothing when
    ''' no window opened.
    ''' </summary>
    Private Function Click(ByVal sButton As String, Optional ByVal answer As DialogResult = DialogResult.OK) As String
        Dim sShown As String = Nothing
        ' A Windows Forms timer ticks through the message loop, and a modal window pumps its own
        ' loop. So the handler runs while PerformClick below is still blocked inside ShowDialog.
        Dim oTimer As New Timer With {.Interval = 50}
        AddHandler oTimer.Tick,
            Sub()
                For Each oForm As Form In Application.OpenForms
                    If oForm.Modal Then
                        ' Stopped at once so that only the first modal window is answered and no
                        ' later tick answers another.
                        oTimer.Stop()
                        ' Mono's message box draws its text itself and keeps it in this field.
                        Dim oText As FieldInfo = oForm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                        ' Other windows have no such field, so a dialog's caption, its title, is
                        ' returned instead.
                        sShown = If(oText Is Nothing, oForm.Text, CStr(oText.GetValue(oForm)))
                        If answer = DialogResult.OK AndAlso oForm.AcceptButton IsNot Nothing Then
                            ' Mono's file dialog takes the chosen file only through its own Open button.
                            oForm.AcceptButton.PerformClick()
                        Else
                            ' Setting DialogResult on a modal window closes it, and ShowDialog
                            ' returns this value to the button's handler.
                            oForm.DialogResult = answer
                        End If
                        Exit For
                    End If
                Next
            End Sub
        oTimer.Start()
        ' Returns only when the handler is done. If it opened no modal window, the timer never
        ' ticks and sShown stays Nothing.
        Find(Of Button)(sButton).PerformClick()
        ' Disposed so the timer cannot tick during a later Click and answer another test's window.
        oTimer.Dispose()
        Return sShown
    End Function

    ''' <summary>Chooses a new file in the Add Files dialog and returns its path.</summary>
    Private Function AddFile(ByVal sName As String) As String
        ' A folder of text files only: Mono's file view deadlocks on Open while it draws thumbnails of images.
        Dim sFolder As String = Path.Combine(Path.GetTempPath(), "burner-tests")
        Dim sPath As String = Path.Combine(sFolder, sName)
        Directory.CreateDirectory(sFolder)
        ' The file must exist for the dialog to accept it, and its content is never read.
        File.WriteAllText(sPath, "")
        form.OpenFileDialog1.InitialDirectory = sFolder
        ' Set in advance, so the dialog's Open button takes exactly this file.
        form.OpenFileDialog1.FileName = sPath
        Click("btnAddFiles")
        Return sPath
    End Function

    ''' <summary>The component's own list of items to burn.</summary>
    Private Function ComponentItems() As List(Of String)
        ' Reads the private list by reflection, so tests can check the component itself as well as
        ' the ListBox.
        Return CType(GetType(DVDCDBurner).GetField("items", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form.DvdcdBurner1), List(Of String))
    End Function

    <Fact>
    Public Sub Start_ListsTheDrivesInOrder_FirstSelected_VerificationNo()
        Dim comboDrives As ComboBox = Find(Of ComboBox)("comboDrives")
        ' The combo box is expected to hold DrivesInfo's names in array order.
        Assert.Equal({"D: Stand-in DVD writer", "E: Stand-in CD writer"}, comboDrives.Items.Cast(Of String)())
        Assert.Equal(0, comboDrives.SelectedIndex)
        Assert.Equal("No", Find(Of ComboBox)("cmboVerification").Text)
    End Sub

    <Fact>
    Public Sub Open_MakesBurnFindTheDriveNotReady()
        ' Added only to the ListBox, not the component. This is enough to get past the empty-list
        ' message that Burn_EmptyList expects.
        Find(Of ListBox)("lstItems").Items.Add("/tmp/a.txt")
        ' DriveOpen sets TrayOpen, so IsMediaReady now returns 1.
        Click("btnOpen")
        Assert.Equal("Drive or media is not ready", Click("btnBurn"))
    End Sub

    <Fact>
    Public Sub Close_LetsBurnReachTheComponentAgain()
        Find(Of ListBox)("lstItems").Items.Add("/tmp/a.txt")
        Click("btnOpen")
        Click("btnClose")
        ' Nothing means no message box. The refusal shows only in the status label.
        Assert.Null(Click("btnBurn"))
        Assert.Equal(NotRegistered, Find(Of Label)("lblStatus").Text)
    End Sub

    <Fact>
    Public Sub MediaType_ShowsTheSelectedDrivesMedium()
        ' Index 1 is the E: drive, whose medium is CD-R.
        Find(Of ComboBox)("comboDrives").SelectedIndex = 1
        Assert.Equal("CD-R", Click("btnMediaType"))
    End Sub

    <Fact>
    Public Sub MediaSize_ShowsSizeTextAndBytes()
        Click("btnMediaSize")
        ' 4707319808 bytes divided by 1024 three times is about 4.384, shown as 4.38 GB.
        Assert.Equal("4.38 GB (4707319808 bytes)", Find(Of Label)("lblMedia").Text)
        Find(Of ComboBox)("comboDrives").SelectedIndex = 1
        Click("btnMediaSize")
        ' 681984000 / 1024 = 666000, then / 1024 = 650.390625, shown as 650.39 MB. It stays below
        ' 1024, so the unit stops at MB.
        Assert.Equal("650.39 MB (681984000 bytes)", Find(Of Label)("lblMedia").Text)
    End Sub

    <Fact>
    Public Sub Capability_ShowsTheSelectedDrivesCapability()
        Find(Of ComboBox)("comboDrives").SelectedIndex = 1
        Assert.Equal("CD-R, CD-RW", Click("btnCapability"))
    End Sub

    <Fact>
    Public Sub AddFiles_AddsToComponentAndList_LastSelected()
        Dim sPaths() As String = {AddFile("a.txt"), AddFile("b.txt")}
        Dim lstItems As ListBox = Find(Of ListBox)("lstItems")
        Assert.Equal(sPaths, lstItems.Items.Cast(Of String)())
        Assert.Equal(1, lstItems.SelectedIndex)
        Assert.Equal(sPaths, ComponentItems())
    End Sub

    <Fact>
    Public Sub AddDir_AddsThePathWithTrailingBackslash_Selected()
        form.FolderBrowserDialog1.SelectedPath = "/tmp"
        Click("btnAddDir")
        ' A backslash is added even where the system separator is "/".
        Assert.Equal("/tmp\", Find(Of ListBox)("lstItems").SelectedItem)
        Assert.Equal({"/tmp\"}, ComponentItems())
    End Sub

    <Fact>
    Public Sub Remove_AsksAndTakesTheItemOnYesOnly()
        Dim lstItems As ListBox = Find(Of ListBox)("lstItems")
        Dim sPath As String = AddFile("a.txt")
        lstItems.ClearSelected()
        ' With nothing selected, Remove asks nothing and opens no window.
        Assert.Null(Click("btnRemove"))
        lstItems.SelectedIndex = 0
        Assert.Equal("Remove " & sPath & " ?", Click("btnRemove", DialogResult.No))
        ' Answering No leaves the item in the component.
        Assert.Equal({sPath}, ComponentItems())
        Click("btnRemove", DialogResult.Yes)
        Assert.Empty(lstItems.Items)
        Assert.Empty(ComponentItems())
    End Sub

    <Fact>
    Public Sub Clear_EmptiesComponentAndList()
        AddFile("a.txt")
        Click("btnClear")
        Assert.Empty(Find(Of ListBox)("lstItems").Items)
        Assert.Empty(ComponentItems())
    End Sub

    <Fact>
    Public Sub Burn_EmptyList_SaysSoAndLeavesTheComponentAlone()
        Assert.Equal("The items list is empty", Click("btnBurn"))
        ' "..." is the label's text before anything is burned.
        Assert.Equal("...", Find(Of Label)("lblStatus").Text)
    End Sub

    <Fact>
    Public Sub Burn_ShowsPreparingThenTheLicenceRefusal()
        Dim shown As New List(Of String)
        Dim lblStatus As Label = Find(Of Label)("lblStatus")
        ' Records every text the label takes, so the passing "Preparing..." is caught even though
        ' the refusal replaces it.
        AddHandler lblStatus.TextChanged, Sub() shown.Add(lblStatus.Text)
        AddFile("a.txt")
        Click("btnBurn")
        Assert.Equal({"Preparing... Please wait", NotRegistered}, shown)
    End Sub

    <Fact>
    Public Sub Cancel_WithNoBurnRunning_ChangesNothing()
        ' BurnCancel does nothing, so no window opens and the status stays as it was.
        Assert.Null(Click("btnCancel"))
        Assert.Equal("...", Find(Of Label)("lblStatus").Text)
    End Sub
End Class
