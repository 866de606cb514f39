' Stand-in for the DVD/CD burner component, which drives real optical drives and can't be had here.
' It has two drives, each with a tray and a blank medium, keeps the list of items to burn, and
' holds no valid licence key: Burn refuses every UserName and UserKey and burns nothing.

''' <summary>A drive: its name and the media it writes, with the stand-in's tray and medium.</summary>
Public Class DriveInfo
    Public ReadOnly Property Name As String
    Public ReadOnly Property Capability As String
    Friend ReadOnly MediaType As String
    Friend ReadOnly MediaSize As Long
    Friend TrayOpen As Boolean

    Friend Sub New(ByVal sName As String, ByVal sCapability As String, ByVal sMediaType As String, ByVal lMediaSize As Long)
        Name = sName
        Capability = sCapability
        MediaType = sMediaType
        MediaSize = lMediaSize
    End Sub
End Class

Public Class DVDCDBurner
    Public Event BurnCancelled()
    Public Event BurnCompleted()
    Public Event BurnError(ByVal Message As String)
    Public Event BurnFinalizing()
    Public Event BurnFinished()
    Public Event BurnFormatting()
    Public Event BurnInitializing()
    Public Event BurnOptimizing()
    Public Event BurnProgress(ByVal Percent As Long)
    Public Event BurnStart()
    Public Event BurnStatus(ByVal Message As String)
    Public Event BurnValidating()
    Public Event BurnVerifying()

    Public Property UserName As String
    Public Property UserKey As String

    Public ReadOnly Property DrivesInfo As DriveInfo() = {
        New DriveInfo("D: Stand-in DVD writer", "CD-R, CD-RW, DVD-R, DVD-RW", "DVD-R", 4707319808L),
        New DriveInfo("E: Stand-in CD writer", "CD-R, CD-RW", "CD-R", 681984000L)}

    ' The items to burn, each the path text it was added with.
    Private ReadOnly items As New List(Of String)

    Public Sub DriveOpen(ByVal iDrive As Integer)
        DrivesInfo(iDrive).TrayOpen = True
    End Sub

    Public Sub DriveClose(ByVal iDrive As Integer)
        DrivesInfo(iDrive).TrayOpen = False
    End Sub

    ''' <returns>0 while the tray is closed on its medium, 1 while it is open.</returns>
    Public Function IsMediaReady(ByVal iDrive As Integer) As Integer
        Return If(DrivesInfo(iDrive).TrayOpen, 1, 0)
    End Function

    Public Function MediaType(ByVal iDrive As Integer) As String
        Return DrivesInfo(iDrive).MediaType
    End Function

    Public Function MediaSize(ByVal iDrive As Integer) As Long
        Return DrivesInfo(iDrive).MediaSize
    End Function

    ''' <summary>The medium's size in binary units with two decimals, such as "650.39 MB".</summary>
    Public Function MediaSizeString(ByVal iDrive As Integer) As String
        Dim units() As String = {"bytes", "KB", "MB", "GB", "TB"}
        Dim dSize As Double = MediaSize(iDrive)
        Dim iUnit As Integer = 0
        While dSize >= 1024 AndAlso iUnit < units.Length - 1
            dSize /= 1024
            iUnit += 1
        End While
        Return dSize.ToString("0.00") & " " & units(iUnit)
    End Function

    Public Sub AddFile(ByVal sPath As String)
        items.Add(sPath)
    End Sub

    Public Sub AddDir(ByVal sPath As String)
        items.Add(sPath)
    End Sub

    Public Sub RemoveFileDir(ByVal sPath As String)
        items.Remove(sPath)
    End Sub

    Public Sub ClearFilesDirs()
        items.Clear()
    End Sub

    Public Sub Burn(ByVal iDrive As Integer, ByVal sLabel As String, ByVal bCloseMedia As Boolean, ByVal bEject As Boolean)
        ' The licence check: no key is valid, so the burn stops here.
        RaiseEvent BurnError("The component is not registered: a license is needed to burn.")
    End Sub

    Public Sub BurnCancel()
        ' No burn can run behind the licence check, so there is nothing to cancel.
    End Sub
End Class
