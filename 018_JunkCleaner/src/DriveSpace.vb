Imports System.IO

''' <summary>
''' Drive type and capacity (GB) of the drive list.
''' </summary>
Module DriveSpace
    ''' <summary>
    ''' "Local Disk" for a fixed disk, "Removeable Disk" for a removable one, else the type's name.
    ''' </summary>
    Public Function GetADriveType(ByVal Drive As String) As String
        Select Case New DriveInfo(Drive).DriveType
            Case DriveType.Fixed
                Return "Local Disk"
            Case DriveType.Removable
                Return "Removeable Disk"
            Case Else
                Return New DriveInfo(Drive).DriveType.ToString
        End Select
    End Function

    Public Function GetDiskTotalSpaceGB(ByVal Drive As String) As String
        Return Format(New DriveInfo(Drive).TotalSize / 1024 ^ 3, "0.00")
    End Function

    Public Function GetDiskFreeSpaceGB(ByVal Drive As String) As String
        Return Format(New DriveInfo(Drive).TotalFreeSpace / 1024 ^ 3, "0.00")
    End Function
End Module
