''' <summary>
''' 驱动器类型及容量(GB)
''' </summary>
Module DriveSpace
    ''' <summary>
    ''' 固定磁盘返回 "Local Disk",可移动磁盘返回 "Removeable Disk",其它返回类型名
    ''' </summary>
    Public Function GetADriveType(ByVal Drive As String) As String
        Select Case New System.IO.DriveInfo(Drive).DriveType
            Case System.IO.DriveType.Fixed
                Return "Local Disk"
            Case System.IO.DriveType.Removable
                Return "Removeable Disk"
            Case Else
                Return New System.IO.DriveInfo(Drive).DriveType.ToString
        End Select
    End Function

    Public Function GetDiskTotalSpacGB(ByVal Drive As String) As String
        Return Format(New System.IO.DriveInfo(Drive).TotalSize / 1024 ^ 3, "0.00")
    End Function

    Public Function GetDiskFreeSpacGB(ByVal Drive As String) As String
        Return Format(New System.IO.DriveInfo(Drive).TotalFreeSpace / 1024 ^ 3, "0.00")
    End Function
End Module
