Imports CSDVDCDBurnerExampleVB
Imports Xunit

''' <summary>Each job through the window, created and shown as the program does it.</summary>
Public Class FormTests
    Implements IDisposable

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

    <Fact>
    Public Sub Start_ListsTheDrivesInOrder_FirstSelected_VerificationNo()
        Dim comboDrives As ComboBox = Find(Of ComboBox)("comboDrives")
        Assert.Equal({"D: Stand-in DVD writer", "E: Stand-in CD writer"}, comboDrives.Items.Cast(Of String)())
        Assert.Equal(0, comboDrives.SelectedIndex)
        Assert.Equal("No", Find(Of ComboBox)("cmboVerification").Text)
    End Sub
End Class
