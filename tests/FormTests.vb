Imports System.Reflection
Imports CSDVDCDBurnerExampleVB
Imports Xunit

''' <summary>Each job through the window, created and shown as the program does it.</summary>
Public Class FormTests
    Implements IDisposable

    Private Const NotRegistered As String = "Error: The component is not registered: a license is needed to burn."
    Private ReadOnly form As New frmDVDCDBurner

    Public Sub New()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    Private Function Find(Of T As Control)(ByVal sName As String) As T
        Return CType(form.Controls.Find(sName, True)(0), T)
    End Function

    ''' <summary>
    ''' Clicks a button; the first modal window that it opens (message box, file or folder dialog)
    ''' is closed with answer. Returns the message box's text, the dialog's title, or Nothing when
    ''' no window opened.
    ''' </summary>
    Private Function Click(ByVal sButton As String, Optional ByVal answer As DialogResult = DialogResult.OK) As String
        Dim sShown As String = Nothing
        Dim oTimer As New Timer With {.Interval = 50}
        AddHandler oTimer.Tick,
            Sub()
                For Each oForm As Form In Application.OpenForms
                    If oForm.Modal Then
                        oTimer.Stop()
                        ' Mono's message box draws its text itself and keeps it in this field.
                        Dim oText As FieldInfo = oForm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                        sShown = If(oText Is Nothing, oForm.Text, CStr(oText.GetValue(oForm)))
                        If answer = DialogResult.OK AndAlso oForm.AcceptButton IsNot Nothing Then
                            ' Mono's file dialog takes the chosen file only through its own Open button.
                            CType(oForm.AcceptButton, Button).PerformClick()
                        Else
                            oForm.DialogResult = answer
                        End If
                        Exit For
                    End If
                Next
            End Sub
        oTimer.Start()
        Find(Of Button)(sButton).PerformClick()
        oTimer.Dispose()
        Return sShown
    End Function

    <Fact>
    Public Sub Start_ListsTheDrivesInOrder_FirstSelected_VerificationNo()
        Dim comboDrives As ComboBox = Find(Of ComboBox)("comboDrives")
        Assert.Equal({"D: Stand-in DVD writer", "E: Stand-in CD writer"}, comboDrives.Items.Cast(Of String)())
        Assert.Equal(0, comboDrives.SelectedIndex)
        Assert.Equal("No", Find(Of ComboBox)("cmboVerification").Text)
    End Sub

    <Fact>
    Public Sub Open_MakesBurnFindTheDriveNotReady()
        Find(Of ListBox)("lstItems").Items.Add("/tmp/a.txt")
        Click("btnOpen")
        Assert.Equal("Drive or media is not ready", Click("btnBurn"))
    End Sub

    <Fact>
    Public Sub Close_LetsBurnReachTheComponentAgain()
        Find(Of ListBox)("lstItems").Items.Add("/tmp/a.txt")
        Click("btnOpen")
        Click("btnClose")
        Assert.Null(Click("btnBurn"))
        Assert.Equal(NotRegistered, Find(Of Label)("lblStatus").Text)
    End Sub

    <Fact>
    Public Sub MediaType_ShowsTheSelectedDrivesMedium()
        Find(Of ComboBox)("comboDrives").SelectedIndex = 1
        Assert.Equal("CD-R", Click("btnMediaType"))
    End Sub

    <Fact>
    Public Sub MediaSize_ShowsSizeTextAndBytes()
        Click("btnMediaSize")
        Assert.Equal("4.38 GB (4707319808 bytes)", Find(Of Label)("lblMedia").Text)
        Find(Of ComboBox)("comboDrives").SelectedIndex = 1
        Click("btnMediaSize")
        Assert.Equal("650.39 MB (681984000 bytes)", Find(Of Label)("lblMedia").Text)
    End Sub

    <Fact>
    Public Sub Capability_ShowsTheSelectedDrivesCapability()
        Find(Of ComboBox)("comboDrives").SelectedIndex = 1
        Assert.Equal("CD-R, CD-RW", Click("btnCapability"))
    End Sub
End Class
