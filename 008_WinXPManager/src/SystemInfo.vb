' Reads hardware and system details through WMI queries and shows them in a WinForms TreeView. It
' also fills public module variables with a few totals, such as memory, disk size, CPU name and
' refresh rate. Each Get method that takes a TreeView first calls AddMainNode, which adds a
' top-level node and empties the ObjAL buffer, and then walks every object its query returns. For
' each object it sets HardName as the child's title, lets the AddArray helpers append "Label:
' value" lines to ObjAL through the shared info field, and calls AddNode, which turns the buffered
' lines into leaves under a new child. Because query, search, info, ObjAL and the node fields are
' shared, the calls must run one at a time.
Imports System.Management
Module SystemInfo
    ''' <summary>
    ''' ObjTN1 is the top-level node that AddMainNode created last, and every child built by AddNode
    ''' goes under it, so a section's children land under its own heading only if AddMainNode ran
    ''' first. ObjTN2 and ObjTN3 only hold the most recently created child and leaf.
    ''' </summary>
    Dim ObjTN1 As TreeNode, ObjTN2 As TreeNode, ObjTN3 As TreeNode
    ''' <summary>
    ''' Title for the next child node; each loop sets it from the current WMI object before the
    ''' helpers run, and AddNode reads it once that object is done.
    ''' </summary>
    Private HardName As String
    ''' <summary>
    ''' Holds the Name of the last processor object read by GetCPU or GetCPUType.
    ''' </summary>
    Public CPUType As String
    ''' <summary>
    ''' Physical memory totals in MB, rounded up, which GetOperatingSystem adds to rather than
    ''' replaces, so they keep growing if that method runs again without the caller resetting them.
    ''' </summary>
    Public TotalPhysicalMem, FreePhysicalMem As Integer
    ''' <summary>
    ''' Filled by GetHDSize: TotalHDSize in GB and FreeHDSize in MB, each drive rounded up on its
    ''' own before being added, and never reset here.
    ''' </summary>
    Public TotalHDSize, FreeHDSize As Integer
    ''' <summary>
    ''' Virtual memory totals in MB, accumulated by GetOperatingSystem the same way as the physical
    ''' memory totals.
    ''' </summary>
    Public TotalVRMem, FreeVRMem As Integer
    ''' <summary>
    ''' Set by getRefreshRate to the value of the last video controller whose rate could be read.
    ''' </summary>
    Public CurrentRefreshRate As Integer
    Public CDRomType As String
    ''' <summary>
    ''' Each shared method runs one WMI query and either builds a tree section or updates module
    ''' totals. The private helpers read the current object from the shared info field, so they only
    ''' work inside a For Each that has set it.
    ''' </summary>
    Public Class MyClsSystemInfo
        ''' <summary>
        ''' Also serves as the loop variable of every For Each over search.Get, which is how the
        ''' helpers see the object being processed; two calls running at once on different threads
        ''' would overwrite it for each other.
        ''' </summary>
        Dim Shared info As ManagementObject
        Dim Shared search As ManagementObjectSearcher
        Dim Shared query As SelectQuery

        ''' <summary>
        ''' Appends Name followed by the property value as text. The &amp; operator treats a null
        ''' property as an empty string, so the label still appears with nothing after it. A
        ''' property name the object lacks raises an error that is swallowed, and then no line is
        ''' added.
        ''' </summary>
        Private Shared Sub strAddArray(ByVal Name As String, ByVal value As String)
            Try
                ObjAL.Add(Name & info(value))
            Catch
            End Try
        End Sub
        ''' <summary>
        ''' Same as the other strAddArray but places the line at the given position in ObjAL; an
        ''' index past the current count makes Insert throw, which is swallowed, so the line is
        ''' lost.
        ''' </summary>
        Private Shared Sub strAddArray(ByVal index As Byte, ByVal Name As String, ByVal value As String)
            Try
                ObjAL.Insert(index, Name & info(value))
            Catch
            End Try
        End Sub
        ''' <summary>
        ''' Like strAddArray but calls ToString first and adds a space and the unit, so a null
        ''' property throws inside the Try and its line is left out entirely rather than shown
        ''' empty. With an empty unit the line ends in a trailing space.
        ''' </summary>
        Private Shared Sub uintAddArray(ByVal Name As String, ByVal value As String, ByVal unit As String)
            Try
                ObjAL.Add(Name & info(value).ToString & " " & unit)
            Catch
            End Try
        End Sub
        ''' <summary>
        ''' Positioned variant of uintAddArray; the same index rule as the other Insert overload
        ''' applies.
        ''' </summary>
        Private Shared Sub uintAddArray(ByVal index As Byte, ByVal Name As String, ByVal value As String, ByVal unit As String)
            Try
                ObjAL.Insert(index, Name & info(value).ToString & " " & unit)
            Catch
            End Try
        End Sub
        ''' <summary>
        ''' Divides the numeric property by 1024 num1024 times to change its unit, e.g. num1024 = 2
        ''' turns 536870912 bytes into 512 MB. tempValue is a Long, so each quotient is converted
        ''' back to a whole number, rounded to nearest with halves going to the even number, before
        ''' the next step; Math.Ceiling then has nothing left to round. For example 2560 with
        ''' num1024 = 1 gives 2.5, stored as 2.
        ''' </summary>
        Private Shared Sub calcAddArray(ByVal Name As String, ByVal value As String, ByVal num1024 As Byte, ByVal unit As String)
            Try
                Dim intX As Byte, tempValue As Long
                tempValue = CLng(info(value).ToString)
                For intX = 0 To num1024 - 1
                    tempValue /= 1024
                Next
                ObjAL.Add(Name & Math.Ceiling(CDbl(tempValue)) & " " & unit)
            Catch
            End Try
        End Sub
        ''' <summary>
        ''' Applies the same repeated division to two properties and writes them as one line, the
        ''' first as the total and the second in the Remaining part. For example, Size 21474836480
        ''' and FreeSpace 5368709120 with num1024 = 2 give "20480 MB(Remaining: 5120 MB)". If either
        ''' value is missing or not numeric, the whole line is dropped.
        ''' </summary>
        Private Shared Sub reCalcAddArray(ByVal Name As String, ByVal value1 As String, ByVal value2 As String, ByVal num1024 As Byte, ByVal unit As String)
            Try
                Dim intX As Byte, tempValue1, tempValue2 As Long
                tempValue1 = CLng(info(value1).ToString)
                tempValue2 = CLng(info(value2).ToString)
                For intX = 0 To num1024 - 1
                    tempValue1 /= 1024
                    tempValue2 /= 1024
                Next
                ObjAL.Add(Name & Math.Ceiling(CDbl(tempValue1)) & " " & unit & "(Remaining: " & Math.Ceiling(CDbl(tempValue2)) & " " & unit & ")")
            Catch
            End Try
        End Sub
        ''' <summary>
        ''' Builds one top-level node holding two kinds of child: one per Win32_OperatingSystem
        ''' object, under a fixed title, and one per Win32_ComputerSystem object. Both loops attach
        ''' to the ObjTN1 made by the single AddMainNode call, which is why the second query does
        ''' not call it again. It also adds the memory figures to the module totals.
        ''' </summary>
        Public Shared Sub GetOperatingSystem(ByVal TreeViewName As TreeView, ByVal imageID As Byte)
            query = New SelectQuery("Win32_OperatingSystem")
            search = New ManagementObjectSearcher(query)
            AddMainNode(TreeViewName, "Computer System Infomation", imageID)
            For Each info In search.Get
                Try
                    HardName = "Operation System Infomation"
                    strAddArray("Caption: ", "Caption")
                    strAddArray("Manufacturer: ", "Manufacturer")
                    strAddArray("Version: ", "Version")
                    strAddArray("BuildType: ", "BuildType")
                    strAddArray("SerialNumber: ", "SerialNumber")
                    strAddArray("CSDVersion: ", "CSDVersion")
                    uintAddArray("ServicePackMajorVersion: ", "ServicePackMajorVersion", "")
                    uintAddArray("ServicePackMinorVersion: ", "ServicePackMinorVersion", "")
                    strAddArray("CodeSet: ", "CodeSet")
                    strAddArray("CountryCode: ", "CountryCode")
                    strAddArray("Description: ", "Description")
                    strAddArray("Organization: ", "Organization")
                    strAddArray("RegisteredUser: ", "RegisteredUser")
                    uintAddArray("NumberOfUsers: ", "NumberOfUsers", "")
                    uintAddArray("MaxNumberOfProcesses: ", "MaxNumberOfProcesses", "")
                    ' WMI reports these operating system sizes in kilobytes, so one division by
                    ' 1024 gives MB. MaxProcessMemorySize is listed twice: once converted and once
                    ' as the raw value the query returns.
                    calcAddArray("MaxProcessMemorySize: ", "MaxProcessMemorySize", 1, "MB")
                    strAddArray("MaxProcessMemorySize: ", "MaxProcessMemorySize")
                    ' The label reads FreeVirtualMemory, but the first number is
                    ' TotalVirtualMemorySize and the free amount follows in the Remaining part.
                    reCalcAddArray("FreeVirtualMemory: ", "TotalVirtualMemorySize", "FreeVirtualMemory", 1, "MB")
                    Try
                        ' The totals take Math.Ceiling of the exact quotient, so they round up
                        ' where the tree line rounds to nearest: 523760 KB gives 511.48, which
                        ' becomes 512 here but 511 in the tree. The inner Try keeps a bad value
                        ' from stopping the rest of this object's lines.
                        TotalVRMem += CInt(Math.Ceiling(CDbl(info("TotalVirtualMemorySize").ToString) / 1024))
                        FreeVRMem += CInt(Math.Ceiling(CDbl(info("FreeVirtualMemory").ToString) / 1024))
                    Catch
                    End Try
                    ' Same pairing for physical memory: total visible memory first, free physical
                    ' memory in the Remaining part.
                    reCalcAddArray("TotalVisibleMemorySize: ", "TotalVisibleMemorySize", "FreePhysicalMemory", 1, "MB")
                    Try
                        TotalPhysicalMem += CInt(Math.Ceiling(CDbl(info("TotalVisibleMemorySize").ToString) / 1024))
                        FreePhysicalMem += CInt(Math.Ceiling(CDbl(info("FreePhysicalMemory").ToString) / 1024))
                    Catch
                    End Try
                    calcAddArray("FreeSpaceInPagingFiles: ", "FreeSpaceInPagingFiles", 1, "MB")
                    strAddArray("SystemDrive: ", "SystemDrive")
                    strAddArray("WindowsDirectory: ", "WindowsDirectory")
                    strAddArray("SystemDirectory: ", "SystemDirectory")

                    AddNode(ObjTN1, HardName, imageID)
                Catch
                End Try
            Next
            query = New SelectQuery("Win32_ComputerSystem")
            search = New ManagementObjectSearcher(query)
            For Each info In search.Get()
                Try
                    HardName = "Computer System Infomation"
                    strAddArray("Name: ", "Name")
                    strAddArray("SystemType: ", "SystemType")
                    uintAddArray("NumberOfProcessors: ", "NumberOfProcessors", "")
                    strAddArray("PrimaryOwnerName: ", "PrimaryOwnerName")
                    ' The label says CurrentUserName, but the value comes from the UserName
                    ' property.
                    strAddArray("CurrentUserName: ", "UserName")
                    strAddArray("NetworkServerModeEnabled: ", "NetworkServerModeEnabled")
                    strAddArray("Workgroup: ", "Workgroup")
                    strAddArray("Domain: ", "Domain")
                    AddNode(ObjTN1, HardName, imageID)
                Catch
                End Try
            Next
        End Sub
        ''' <summary>
        ''' One child per physical disk, titled with its Name. Size is divided by 1024 three times
        ''' with rounding at each step: 80026361856 bytes gives 78150744, then 76319 (from
        ''' 76319.09), then 75 (from 74.53) GB.
        ''' </summary>
        Public Shared Sub GetDiskDrive(ByVal TreeViewName As TreeView, ByVal imageID As Byte)
            query = New SelectQuery("Win32_DiskDrive")
            search = New ManagementObjectSearcher(query)
            AddMainNode(TreeViewName, "Physical HardDisk", imageID)
            For Each info In search.Get
                Try
                    HardName = "Name: " & info("Name")
                    strAddArray("Model: ", "Model")
                    strAddArray("Manufacturer: ", "Manufacturer")
                    strAddArray("InterfaceType: ", "InterfaceType")
                    calcAddArray("Size: ", "Size", 3, "GB")
                    uintAddArray("TotalHeads: ", "TotalHeads", "")
                    uintAddArray("TotalTracks: ", "TotalTracks", "")
                    uintAddArray("TotalSectors: ", "TotalSectors", "")
                    uintAddArray("TotalCylinders: ", "TotalCylinders", "")
                    uintAddArray("BytesPerSector: ", "BytesPerSector", "")
                    uintAddArray("SectorsPerTrack: ", "SectorsPerTrack", "")
                    uintAddArray("TracksPerCylinder: ", "TracksPerCylinder", "")
                    AddNode(ObjTN1, HardName, imageID)
                Catch
                End Try
            Next
        End Sub
        Public Shared Sub GetLogicalDisk(ByVal TreeViewName As TreeView, ByVal imageID As Byte)
            query = New SelectQuery("Win32_LogicalDisk")
            search = New ManagementObjectSearcher(query)
            AddMainNode(TreeViewName, "LogicalDisk", imageID)
            For Each info In search.Get
                Try
                    ' Only drives whose DriveType is LocalDisk are listed. GetHDSize uses the same
                    ' test, so its totals cover the same drives.
                    If CDbl(info("DriveType").ToString) = MyClsWMIInfo.DriveType.LocalDisk Then
                        HardName = "Name: " & info("Name")
                        strAddArray("FileSystem: ", "FileSystem")
                        strAddArray("VolumeName: ", "VolumeName")
                        strAddArray("VolumeSerialNumber: ", "VolumeSerialNumber")
                        ' Size and FreeSpace are in bytes, so two divisions by 1024 give MB for
                        ' both the total and the remaining space.
                        reCalcAddArray("FreeSpace: ", "Size", "FreeSpace", 2, "MB")
                        AddNode(ObjTN1, HardName, imageID)
                    End If
                Catch
                End Try
            Next
        End Sub
        ''' <summary>
        ''' Builds no tree nodes; it only adds each local drive's size to TotalHDSize in GB and its
        ''' free space to FreeHDSize in MB. Each drive is rounded up before adding, so two drives of
        ''' 10.1 GB add 22, not 21. The totals are not cleared first, so a caller must reset them to
        ''' get a fresh figure.
        ''' </summary>
        Public Shared Sub GetHDSize()
            query = New SelectQuery("Win32_LogicalDisk")
            search = New ManagementObjectSearcher(query)
            For Each info In search.Get
                Try
                    If CDbl(info("DriveType").ToString) = MyClsWMIInfo.DriveType.LocalDisk Then
                        Try
                            TotalHDSize += Math.Ceiling(CDbl(info("Size").ToString) / 1024 / 1024 / 1024)
                        Catch
                        End Try
                        ' Separate Try blocks let the free space still be counted when Size cannot
                        ' be read, and the other way round.
                        Try
                            FreeHDSize += Math.Ceiling(CDbl(info("FreeSpace").ToString) / 1024 / 1024)
                        Catch
                        End Try
                    End If
                Catch
                End Try
            Next
        End Sub
        Public Shared Sub GetCDROM(ByVal TreeViewName As TreeView, ByVal imageID As Byte)
            query = New SelectQuery("Win32_CDROMDrive")
            search = New ManagementObjectSearcher(query)
            AddMainNode(TreeViewName, "CDROM Drive", imageID)
            For Each info In search.Get
                Try
                    ' Every device section below follows the same pattern: the title comes from
                    ' Name, and the helpers add whichever listed properties can be read.
                    HardName = "Name: " & info("Name")
                    strAddArray("Manufacturer: ", "Manufacturer")
                    strAddArray("Drive: ", "Drive")
                    AddNode(ObjTN1, HardName, imageID)
                Catch
                End Try
            Next
        End Sub
        Public Shared Sub GetFloppyDrive(ByVal TreeViewName As TreeView, ByVal imageID As Byte)
            query = New SelectQuery("Win32_FloppyDrive")
            search = New ManagementObjectSearcher(query)
            AddMainNode(TreeViewName, "Floppy Drive", imageID)
            For Each info In search.Get
                Try
                    HardName = "Name: " & info("Name")
                    strAddArray("Manufacturer: ", "Manufacturer")
                    strAddArray("Status: ", "Status")
                    AddNode(ObjTN1, HardName, imageID)
                Catch
                End Try
            Next
        End Sub
        Public Shared Sub GetPhysicalMemory(ByVal TreeViewName As TreeView, ByVal imageID As Byte)
            query = New SelectQuery("Win32_PhysicalMemory")
            search = New ManagementObjectSearcher(query)
            AddMainNode(TreeViewName, "Physical Memory", imageID)
            For Each info In search.Get
                Try
                    HardName = "Name: " & info("Name")
                    strAddArray("DeviceLocator: ", "DeviceLocator")
                    ' Capacity is in bytes; a 536870912-byte module shows as 512 MB.
                    calcAddArray("Capacity: ", "Capacity", 2, "MB")
                    AddNode(ObjTN1, HardName, imageID)
                Catch
                End Try
            Next
        End Sub
        Public Shared Sub GetSoundDevice(ByVal TreeViewName As TreeView, ByVal imageID As Byte)
            query = New SelectQuery("Win32_SoundDevice")
            search = New ManagementObjectSearcher(query)
            AddMainNode(TreeViewName, "Sound Device", imageID)
            For Each info In search.Get
                Try
                    HardName = "Name: " & info("Name")
                    strAddArray("Manufacturer: ", "Manufacturer")
                    strAddArray("Status: ", "Status")
                    AddNode(ObjTN1, HardName, imageID)
                Catch
                End Try
            Next
        End Sub
        Public Shared Sub GetDesktopMonitor(ByVal TreeViewName As TreeView, ByVal imageID As Byte)
            query = New SelectQuery("Win32_DesktopMonitor")
            search = New ManagementObjectSearcher(query)
            AddMainNode(TreeViewName, "Desktop Monitor", imageID)
            For Each info In search.Get
                Try
                    ' Monitors are titled by MonitorType instead of Name.
                    HardName = "MonitorType: " & info("MonitorType")
                    strAddArray("MonitorManufacture: ", "MonitorManufacturer")
                    uintAddArray("ScreenWidth: ", "ScreenWidth", "pixels")
                    uintAddArray("ScreenHeight: ", "ScreenHeight", "pixels")
                    uintAddArray("PixelsPerXLogicalInch: ", "PixelsPerXLogicalInch", "pixels/Inch")
                    uintAddArray("PixelsPerYLogicalInch: ", "PixelsPerYLogicalInch", "pixels/Inch")
                    AddNode(ObjTN1, HardName, imageID)
                Catch
                End Try
            Next
        End Sub
        Public Shared Sub GetVideoController(ByVal TreeViewName As TreeView, ByVal imageID As Byte)
            query = New SelectQuery("Win32_VideoController")
            search = New ManagementObjectSearcher(query)
            AddMainNode(TreeViewName, "Video Controller", imageID)
            For Each info In search.Get
                Try
                    HardName = "Name: " & info("Name")
                    strAddArray("AdapterDACType: ", "AdapterDACType")
                    ' AdapterRAM is in bytes; two divisions give MB, e.g. 134217728 shows as 128
                    ' MB.
                    calcAddArray("AdapterRAM: ", "AdapterRAM", 2, "MB")
                    strAddArray("InstalledDisplayDrivers: ", "InstalledDisplayDrivers")
                    strAddArray("DriverVersion: ", "DriverVersion")
                    strAddArray("DriverDate: ", "DriverDate")
                    strAddArray("InfFilename: ", "InfFilename")
                    strAddArray("VideoModeDescription: ", "VideoModeDescription")
                    uintAddArray("CurrentBitsPerPixel: ", "CurrentBitsPerPixel", "Bits")
                    uintAddArray("MinRefreshRate: ", "MinRefreshRate", "Hz")
                    uintAddArray("MaxRefreshRate: ", "MaxRefreshRate", "Hz")
                    uintAddArray("CurrentRefreshRate: ", "CurrentRefreshRate", "Hz")
                    uintAddArray("CurrentHorizontalResolution: ", "CurrentHorizontalResolution", "pixels")
                    uintAddArray("CurrentVerticalResolution: ", "CurrentVerticalResolution", "pixels")
                    AddNode(ObjTN1, HardName, imageID)
                Catch
                End Try
            Next
        End Sub
        ''' <summary>
        ''' Only updates CurrentRefreshRate. With several controllers, the last one whose value
        ''' converts wins; a controller whose value is null or not numeric throws inside the Try and
        ''' leaves the earlier value in place.
        ''' </summary>
        Public Shared Sub getRefreshRate()
            query = New SelectQuery("Win32_VideoController")
            search = New ManagementObjectSearcher(query)
            For Each info In search.Get
                Try
                    CurrentRefreshRate = CInt(info("CurrentRefreshRate").ToString)
                Catch
                End Try
            Next
        End Sub
        Public Shared Sub GetPointingDevice(ByVal TreeViewName As TreeView, ByVal imageID As Byte)
            query = New SelectQuery("Win32_PointingDevice")
            search = New ManagementObjectSearcher(query)
            AddMainNode(TreeViewName, "Pointing Device", imageID)
            For Each info In search.Get
                Try
                    HardName = "Name: " & info("Name")
                    strAddArray("Manufacturer: ", "Manufacturer")
                    strAddArray("NumberOfButtons: ", "NumberOfButtons")
                    strAddArray("Status: ", "Status")
                    AddNode(ObjTN1, HardName, imageID)
                Catch
                End Try
            Next
        End Sub
        Public Shared Sub GetKeyboard(ByVal TreeViewName As TreeView, ByVal imageID As Byte)
            query = New SelectQuery("Win32_Keyboard")
            search = New ManagementObjectSearcher(query)
            AddMainNode(TreeViewName, "Keyboard", imageID)
            For Each info In search.Get
                Try
                    HardName = "Name: " & info("Name")
                    uintAddArray("NumberOfFunctionKeys: ", "NumberOfFunctionKeys", "")
                    strAddArray("Status: ", "Status")
                    AddNode(ObjTN1, HardName, imageID)
                Catch
                End Try
            Next
        End Sub
        Public Shared Sub GetPrinter(ByVal TreeViewName As TreeView, ByVal imageID As Byte)
            query = New SelectQuery("Win32_Printer")
            search = New ManagementObjectSearcher(query)
            AddMainNode(TreeViewName, "Printer", imageID)
            For Each info In search.Get
                Try
                    HardName = "Name: " & info("Name")
                    strAddArray("Default: ", "Default")
                    strAddArray("PortName: ", "PortName")
                    strAddArray("Network: ", "Network")
                    strAddArray("Shared: ", "Shared")
                    strAddArray("ShareName: ", "ShareName")
                    AddNode(ObjTN1, HardName, imageID)
                Catch
                End Try
            Next
        End Sub
        Public Shared Sub GetSerialPort(ByVal TreeViewName As TreeView, ByVal imageID As Byte)
            query = New SelectQuery("Win32_SerialPort")
            search = New ManagementObjectSearcher(query)
            AddMainNode(TreeViewName, "SerialPort", imageID)
            For Each info In search.Get
                Try
                    HardName = "Name: " & info("Name")
                    strAddArray("ProviderType: ", "ProviderType")
                    strAddArray("Status: ", "Status")
                    AddNode(ObjTN1, HardName, imageID)
                Catch
                End Try
            Next
        End Sub
        Public Shared Sub GetUSBController(ByVal TreeViewName As TreeView, ByVal imageID As Byte)
            query = New SelectQuery("Win32_USBController")
            search = New ManagementObjectSearcher(query)
            AddMainNode(TreeViewName, "USB Controller", imageID)
            For Each info In search.Get
                Try
                    HardName = "Name: " & info("Name")
                    strAddArray("Manufacturer: ", "Manufacturer")
                    strAddArray("Status: ", "Status")
                    AddNode(ObjTN1, HardName, imageID)
                Catch
                End Try
            Next
        End Sub
        Public Shared Sub GetParallelPort(ByVal TreeViewName As TreeView, ByVal imageID As Byte)
            query = New SelectQuery("Win32_ParallelPort")
            search = New ManagementObjectSearcher(query)
            AddMainNode(TreeViewName, "ParallelPort", imageID)
            For Each info In search.Get
                Try
                    HardName = "Name: " & info("Name")
                    strAddArray("Status: ", "Status")
                    AddNode(ObjTN1, HardName, imageID)
                Catch
                End Try
            Next
        End Sub
        Public Shared Sub GetMotherboardDevice(ByVal TreeViewName As TreeView, ByVal imageID As Byte)
            query = New SelectQuery("Win32_MotherboardDevice")
            search = New ManagementObjectSearcher(query)
            AddMainNode(TreeViewName, "Motherboard Device", imageID)
            For Each info In search.Get
                Try
                    HardName = "Name: " & info("Name")
                    strAddArray("PrimaryBusType: ", "PrimaryBusType")
                    strAddArray("SecondaryBusType: ", "SecondaryBusType")
                    AddNode(ObjTN1, HardName, imageID)
                Catch
                End Try
            Next
        End Sub
        ''' <summary>
        ''' Besides the tree section, this stores each processor's Name in CPUType, so after the
        ''' loop it holds the last processor's name.
        ''' </summary>
        Public Shared Sub GetCPU(ByVal TreeViewName As TreeView, ByVal imageID As Byte)
            query = New SelectQuery("Win32_processor")
            search = New ManagementObjectSearcher(query)
            AddMainNode(TreeViewName, "processor", imageID)
            For Each info In search.Get
                Try
                    HardName = "Name: " & info("Name")
                    ' Its own Try keeps a failed assignment from dropping the processor's
                    ' remaining lines.
                    Try
                        CPUType = info("Name")
                    Catch
                    End Try
                    strAddArray("Version: ", "Version")
                    strAddArray("Manufacturer: ", "Manufacturer")
                    uintAddArray("CurrentClockSpeed: ", "CurrentClockSpeed", "MHz")
                    uintAddArray("L2CacheSize: ", "L2CacheSize", "KB")
                    uintAddArray("L2CacheSpeed: ", "L2CacheSpeed", "MHz")
                    strAddArray("Description: ", "Description")
                    strAddArray("DeviceID: ", "DeviceID")
                    AddNode(ObjTN1, HardName, imageID)
                Catch
                End Try
            Next
        End Sub
        ''' <summary>
        ''' Fills CPUType without touching any tree or ObjAL; as in GetCPU, the last processor
        ''' returned wins.
        ''' </summary>
        Public Shared Sub GetCPUType()
            query = New SelectQuery("Win32_processor")
            search = New ManagementObjectSearcher(query)
            For Each info In search.Get
                Try
                    CPUType = info("Name")
                Catch
                End Try
            Next
        End Sub
        Public Shared Sub GetIDEController(ByVal TreeViewName As TreeView, ByVal imageID As Byte)
            query = New SelectQuery("Win32_IDEController")
            search = New ManagementObjectSearcher(query)
            AddMainNode(TreeViewName, "IDE Controller", imageID)
            For Each info In search.Get
                Try
                    HardName = "Name: " & info("Name")
                    strAddArray("Manufacturer: ", "Manufacturer")
                    AddNode(ObjTN1, HardName, imageID)
                Catch
                End Try
            Next
        End Sub
        Public Shared Sub GetBIOS(ByVal TreeViewName As TreeView, ByVal imageID As Byte)
            query = New SelectQuery("Win32_BIOS")
            search = New ManagementObjectSearcher(query)
            AddMainNode(TreeViewName, "BIOS", imageID)
            For Each info In search.Get
                Try
                    Dim str, tmp As String
                    ' BIOSVersion is an array of strings, and each element is appended after two
                    ' spaces, so elements "A" and "B" give the title "BIOS:   A  B". str starts as
                    ' Nothing, which & treats as empty. If the property is null, the For Each
                    ' throws and this BIOS object gets no node.
                    For Each tmp In info("BIOSVersion")
                        str = str & "  " & tmp
                    Next
                    HardName = "BIOS: " & str
                    strAddArray("Manufacturer: ", "Manufacturer")
                    strAddArray("CurrentLanguage: ", "CurrentLanguage")
                    strAddArray("ReleaseDate: ", "ReleaseDate")
                    strAddArray("SMBIOSBIOSVersion: ", "SMBIOSBIOSVersion")
                    uintAddArray("SMBIOSMajorVersion: ", "SMBIOSMajorVersion", "")
                    uintAddArray("SMBIOSMinorVersion: ", "SMBIOSMinorVersion", "")
                    AddNode(ObjTN1, HardName, imageID)
                Catch
                End Try
            Next
        End Sub
        Public Shared Sub GetPOTSModem(ByVal TreeViewName As TreeView, ByVal imageID As Byte)
            query = New SelectQuery("Win32_POTSModem")
            search = New ManagementObjectSearcher(query)
            AddMainNode(TreeViewName, "POTS Modem", imageID)
            For Each info In search.Get
                Try
                    HardName = "Name: " & info("Name")
                    strAddArray("Model: ", "Model")
                    strAddArray("Status: ", "Status")
                    AddNode(ObjTN1, HardName, imageID)
                Catch
                End Try
            Next
        End Sub
        ''' <summary>
        ''' Lists only adapters whose IPEnabled is True, each titled by its Caption. The address
        ''' properties are arrays, so they are joined here rather than passed to strAddArray.
        ''' </summary>
        Public Shared Sub GetNetworkAdapterConfiguration(ByVal TreeViewName As TreeView, ByVal imageID As Byte)
            query = New SelectQuery("Win32_NetworkAdapterConfiguration")
            search = New ManagementObjectSearcher(query)
            AddMainNode(TreeViewName, "NetworkAdapter Configuration", imageID)
            For Each info In search.Get
                Try
                    If info("IPEnabled") = True Then
                        HardName = "Caption: " & info("Caption")
                        strAddArray("MACAddress: ", "MACAddress")
                        Dim strs, strt As String
                        Try
                            ' Elements are joined with nothing between them. strs is emptied
                            ' afterwards so that the gateway line does not begin with the
                            ' addresses.
                            For Each strt In info("IPAddress")
                                strs += strt
                            Next
                            ObjAL.Add("IPAddress:  " & strs)
                            strs = ""
                        Catch
                        End Try
                        Try
                            For Each strt In info("DefaultIPGateway")
                                strs += strt
                            Next
                            ObjAL.Add("DefaultIPGateway:  " & strs)
                            strs = ""
                        Catch
                        End Try
                        Try
                            ' The loop has no body, so strt ends up holding only the last element,
                            ' and that is the one value listed for IPSubnet.
                            For Each strt In info("IPSubnet")
                            Next
                            ObjAL.Add("IPSubnet:  " & strt)
                            strt = ""
                        Catch
                        End Try
                        strAddArray("DNSHostName: ", "DNSHostName")
                        strAddArray("DNSDomain: ", "DNSDomain")
                        AddNode(ObjTN1, HardName, imageID)
                    End If
                Catch
                End Try
            Next
        End Sub
        ''' <summary>
        ''' Unlike the configuration section, no IPEnabled filter is applied, so every adapter
        ''' object the query returns gets a child.
        ''' </summary>
        Public Shared Sub GetNetworkAdapter(ByVal TreeViewName As TreeView, ByVal imageID As Byte)
            query = New SelectQuery("Win32_NetworkAdapter")
            search = New ManagementObjectSearcher(query)
            AddMainNode(TreeViewName, "NetworkAdapter", imageID)
            For Each info In search.Get
                Try
                    HardName = "Name: " & info("Name")
                    strAddArray("AdapterType: ", "AdapterType")
                    strAddArray("Manufacturer: ", "Manufacturer")
                    strAddArray("MACAddress: ", "MACAddress")
                    AddNode(ObjTN1, HardName, imageID)
                Catch
                End Try
            Next
        End Sub
    End Class
    ''' <summary>
    ''' Starts a section. It empties ObjAL so lines left by an object whose processing failed cannot
    ''' appear in this section, then adds a root node to the TreeView and makes it the parent for
    ''' later AddNode calls. imageID is used for both the normal and the selected image.
    ''' </summary>
    Private Sub AddMainNode(ByVal TreeViewName As TreeView, ByVal NodeName As String, ByVal imageID As Byte)
        ObjAL.Clear()
        ObjTN1 = New TreeNode(NodeName, imageID, imageID)
        TreeViewName.Nodes.Add(ObjTN1)
    End Sub
    ''' <summary>
    ''' Adds a child titled NodeName under node, then moves the buffered ObjAL lines into it as
    ''' leaves; the child is added before its leaves, so it stays in the tree even if filling it
    ''' fails.
    ''' </summary>
    Private Sub AddNode(ByVal node As TreeNode, ByVal NodeName As String, ByVal imageID As Byte)
        ObjTN2 = New TreeNode(NodeName, imageID, imageID)
        node.Nodes.Add(ObjTN2)
        AddSubNode(ObjTN2, imageID)
    End Sub
    ''' <summary>
    ''' Each ObjAL entry becomes one leaf, in the order the helpers added them. Clearing the list
    ''' afterwards is what keeps one object's lines from appearing under the next object's node.
    ''' </summary>
    Private Sub AddSubNode(ByVal node As TreeNode, ByVal imageID As Byte)
        Dim intX As Byte
        For intX = 0 To ObjAL.Count - 1
            ObjTN3 = New TreeNode(ObjAL(intX), imageID, imageID)
            node.Nodes.Add(ObjTN3)
        Next
        ObjAL.Clear()
    End Sub
    ''' <summary>
    ''' ObjAL buffers the formatted lines for the child node being built: the AddArray helpers fill
    ''' it, AddSubNode empties it into leaves, and AddMainNode clears it at the start of each
    ''' section.
    ''' </summary>
    Public ObjAL As New ArrayList, ObjNameAL As New ArrayList
End Module
