' Queries Windows Management Instrumentation classes through System.Management and turns each
' returned record into a branch of a WinForms TreeView. Each query gets one top-level category
' node, each record gets one child node, and each property line becomes a leaf. The tree-building
' routines follow the same order: AddMainNode creates the category node and empties the pending
' list, the loop assigns the shared info field to each record, the add helpers read properties
' from info into ObjAL, and AddNode attaches a record node and moves ObjAL into its leaves. All
' working state is shared, so these routines must not run at the same time, and ObjHarewareTV or
' ObjSystemTV must be assigned before any routine that fills it.
Imports System.Management
Public Class MyClsWMIInfo
    ''' <summary>
    ''' Scratch text for the record's heading property. Routines that clear it after building
    ''' SecNodeName make a failed read on the next record give an empty heading instead of the
    ''' previous record's text.
    ''' </summary>
    Private Shared temp As String
    ''' <summary>
    ''' The WMI record currently being read. The For Each loops assign it directly, and every add
    ''' helper reads its properties from here, so a helper only gives sensible output inside such a
    ''' loop.
    ''' </summary>
    Private Shared info As System.Management.ManagementObject
    ''' <summary>
    ''' Holds the last searcher built. Each routine and each collection function overwrites it.
    ''' </summary>
    Private Shared search As System.Management.ManagementObjectSearcher
    Private Shared query As System.Management.SelectQuery
    ''' <summary>
    ''' Label for the record node in progress. AddNode uses it only after all of that record's
    ''' property lines have been queued.
    ''' </summary>
    Private Shared SecNodeName As String
    ''' <summary>
    ''' Target tree for hardware categories. The caller must set it before any hardware routine
    ''' runs, because AddMainNode adds to it without checking.
    ''' </summary>
    Public Shared ObjHarewareTV As TreeView
    ''' <summary>
    ''' Target tree for system and account categories, with the same precondition as ObjHarewareTV.
    ''' </summary>
    Public Shared ObjSystemTV As TreeView
    ''' <summary>
    ''' Current category node, set by AddMainNode. Every record node produced by the same routine is
    ''' attached under it.
    ''' </summary>
    Private Shared ObjTN1 As TreeNode
    ''' <summary>
    ''' ObjTN2 holds the latest record node and ObjTN3 the latest leaf. Both are only working
    ''' references, and the tree owns the nodes.
    ''' </summary>
    Private Shared ObjTN2 As TreeNode
    Private Shared ObjTN3 As TreeNode
    ''' <summary>
    ''' Pending display lines for one record, filled by the helpers and emptied by AddSubNode. The
    ''' order of the adds is the order of the leaves on screen.
    ''' </summary>
    Private Shared ObjAL As New ArrayList
    ''' <summary>
    ''' The values mirror the Win32_LogicalDisk DriveType codes. GetDriveType parses the numeric
    ''' code text straight into this enum, so the numbers must stay as they are.
    ''' </summary>
    Enum DriveType As Integer
        Unknown = 0
        NoRootDirectory = 1
        RemoveableDisk = 2
        LocalDisk = 3
        NetworkDrive = 4
        CompactDisk = 5
        RamDisk = 6
    End Enum
#Region " Private Function and Sub for Internal Use "

    ' Private Sub for handling unit conversion
    Private Shared Sub strAddArray(ByVal Name As String, ByVal value As String)
        ' Queues Name followed by the property value. The & operator treats a null value as empty
        ' text, so a property with no value still gives a line with only its label. An unknown
        ' property name raises an exception that is swallowed, and no line is added.
        Try
            ObjAL.Add(Name & info(value))
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same as the other overload, but inserts at position index. An index past the current count
    ''' throws and the line is silently dropped.
    ''' </summary>
    Private Shared Sub strAddArray(ByVal index As Byte, ByVal Name As String, ByVal value As String)
        Try
            ObjAL.Insert(index, Name & info(value))
        Catch
        End Try
    End Sub
    Private Shared Sub uintAddArray(ByVal Name As String, ByVal value As String, ByVal unit As String)
        ' Unlike strAddArray, this calls ToString on the value, so a null property throws and no
        ' line is added. The unit goes after a space, which leaves a trailing space when unit is
        ' empty, e.g. "Partitions: 2 ".
        Try
            ObjAL.Add(Name + info(value).ToString + " " + unit)
        Catch
        End Try
    End Sub

    Private Shared Sub uintAddArray(ByVal index As Byte, ByVal Name As String, ByVal value As String, ByVal unit As String)
        ' Insert variant with the same handling of null values and out-of-range positions as the
        ' Add variant.
        Try
            ObjAL.Insert(index, Name + info(value).ToString + " " + unit)
        Catch
        End Try
    End Sub
    Private Shared Sub calcAddArray(ByVal Name As String, ByVal value As String, ByVal num1024 As Byte, ByVal unit As String)
        Dim NumSerial As Byte
        ' Reads the property as a Long and divides it by 1024 num1024 times. Each quotient is
        ' stored back into the Long, so it is rounded to a whole number on every pass. Example:
        ' Size 500107862016 with 3 passes gives 488386584, then 476940, then 466, shown as "Size:
        ' 466 GB". A null or non-numeric value throws and nothing is added.
        Try
            Dim tempLong As Long = CType(info(value).ToString, Long)
            ' With num1024 of 0 the upper bound is -1, so the loop does not run and the value
            ' passes through unscaled.
            For NumSerial = 0 To num1024 - 1
                tempLong = tempLong / 1024
            Next
            ObjAL.Add(Name + CType(System.Math.Ceiling(tempLong), String) + " " + unit)
        Catch
        End Try
    End Sub
    Private Shared Sub reCalcAddArray(ByVal Name As String, ByVal value1 As String, ByVal value2 As String, ByVal num1024 As Byte, ByVal unit As String)
        Dim NumSerial As Byte
        ' Applies the same scaling to a total (value1) and a remaining amount (value2) in
        ' lockstep, and builds one line holding both. Example: 1048576 and 524288 with one pass
        ' give "1024 MB(Remaining: 512 MB)" after the label, with no space before the parenthesis.
        ' If either property fails, the whole line is dropped.
        Try
            Dim tempLong1 As Long = CType(info(value1).ToString, Long)
            Dim tempLong2 As Long = CType(info(value2).ToString, Long)
            For NumSerial = 0 To num1024 - 1
                tempLong1 /= 1024
                tempLong2 /= 1024
            Next
            ObjAL.Add(Name + CType(System.Math.Ceiling(tempLong1), String) + " " + unit + "(Remaining: " + CType(System.Math.Ceiling(tempLong2), String) + " " + unit + ")")
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Starts a new category. It clears any lines left over from a record that never reached
    ''' AddNode, then makes a top-level node that uses imageID as both its normal and selected
    ''' image. It keeps that node in ObjTN1 for the record nodes that follow.
    ''' </summary>
    Private Shared Sub AddMainNode(ByVal TreeViewName As System.Windows.Forms.TreeView, ByVal NodeName As String, ByVal imageID As Byte)
        ObjAL.Clear()
        ObjTN1 = New TreeNode(NodeName, imageID, imageID)
        TreeViewName.Nodes.Add(ObjTN1)
    End Sub
    ''' <summary>
    ''' Adds a record node under node, then moves every queued line beneath it. The queue must
    ''' already hold this record's lines when this is called.
    ''' </summary>
    Private Shared Sub AddNode(ByVal node As TreeNode, ByVal NodeName As String, ByVal imageID As Byte)
        ObjTN2 = New TreeNode(NodeName, imageID, imageID)
        node.Nodes.Add(ObjTN2)
        AddSubNode(ObjTN2, imageID)
    End Sub
    Private Shared Sub AddSubNode(ByVal node As TreeNode, ByVal imageID As Byte)
        Dim index As Byte
        ' Turns each queued line into a leaf in queue order. Emptying the queue afterwards lets
        ' the next record start clean.
        For index = 0 To ObjAL.Count - 1
            ObjTN3 = New TreeNode(CType(ObjAL(index), String), imageID, imageID)

            node.Nodes.Add(ObjTN3)
        Next
        ObjAL.Clear()
    End Sub
#End Region
#Region " Procedure for Retriving Info "
    ''' <summary>
    ''' Lists each physical disk. The heading comes from Name, the geometry counts are shown as
    ''' plain numbers, and Size is scaled into GB by three divisions by 1024.
    ''' </summary>
    Public Shared Sub GetDiskDrive(ByVal imageID As Byte)
        '' retrieve temp information 
        query = New SelectQuery("Win32_DiskDrive")
        search = New System.Management.ManagementObjectSearcher(query)
        AddMainNode(ObjHarewareTV, "Physical HardDisk", imageID)
        ' For Each assigns the shared info field, so every helper call in the body reads the
        ' current disk.
        For Each info In search.Get
            ' If reading Name throws, temp still holds the empty text set after the previous
            ' record, and the heading becomes "Name: ".
            Try : temp = info("Name") : Catch : End Try
            SecNodeName = "Name: " + temp
            temp = ""
            uintAddArray("Index: ", "Index", "")
            strAddArray("Model: ", "Model")
            strAddArray("Manufacturer: ", "Manufacturer")
            strAddArray("InterfaceType: ", "InterfaceType")
            calcAddArray("Size: ", "Size", 3, "GB")
            uintAddArray("Partitions: ", "Partitions", "")
            uintAddArray("TotalHeads: ", "TotalHeads", "")
            uintAddArray("TotalTracks: ", "TotalTracks", "")
            uintAddArray("TotalSectors: ", "TotalSectors", "")
            uintAddArray("TotalCylinders: ", "TotalCylinders", "")
            uintAddArray("BytesPerSector: ", "BytesPerSector", "")
            uintAddArray("SectorsPerTrack: ", "SectorsPerTrack", "")
            uintAddArray("TracksPerCylinder: ", "TracksPerCylinder", "")
            ' AddNode must come last in the loop body, because it consumes the lines queued by the
            ' calls above it.
            AddNode(ObjTN1, SecNodeName, imageID)
        Next
    End Sub
    ''' <summary>
    ''' Lists optical drives by name, with their manufacturer and drive letter.
    ''' </summary>
    Public Shared Sub GetCDROM(ByVal imageID As Byte)
        '' retrieve temp information 
        query = New SelectQuery("Win32_CDROMDrive")
        search = New System.Management.ManagementObjectSearcher(query)
        AddMainNode(ObjHarewareTV, "CDROM Drive", imageID)
        For Each info In search.Get
            Try : temp = info("Name") : Catch : End Try
            SecNodeName = "Name: " + temp
            temp = ""
            strAddArray("Manufacturer: ", "Manufacturer")
            strAddArray("Drive: ", "Drive")
            AddNode(ObjTN1, SecNodeName, imageID)
        Next
    End Sub
    ''' <summary>
    ''' Lists floppy drives by name, with their manufacturer and status.
    ''' </summary>
    Public Shared Sub GetFloppyDrive(ByVal imageID As Byte)
        '' retrieve temp information 
        query = New SelectQuery("Win32_FloppyDrive")
        search = New System.Management.ManagementObjectSearcher(query)
        AddMainNode(ObjHarewareTV, "Floppy Drive", imageID)
        For Each info In search.Get
            Try : temp = info("Name") : Catch : End Try
            SecNodeName = "Name: " + temp
            temp = ""
            strAddArray("Manufacturer: ", "Manufacturer")
            strAddArray("Status: ", "Status")
            AddNode(ObjTN1, SecNodeName, imageID)
        Next
    End Sub
    ''' <summary>
    ''' Lists memory modules. Capacity is scaled by two divisions by 1024, e.g. 8589934592 becomes
    ''' 8388608 and then "Capacity: 8192 MB".
    ''' </summary>
    Public Shared Sub GetPhysicalMemory(ByVal imageID As Byte)
        '' retrieve temp information 
        query = New SelectQuery("Win32_PhysicalMemory")
        search = New System.Management.ManagementObjectSearcher(query)
        AddMainNode(ObjHarewareTV, "Physical Memory", imageID)
        For Each info In search.Get
            Try : temp = info("Name") : Catch : End Try
            SecNodeName = "Name: " + temp
            temp = ""
            strAddArray("DeviceLocator: ", "DeviceLocator")
            calcAddArray("Capacity: ", "Capacity", 2, "MB")
            AddNode(ObjTN1, SecNodeName, imageID)
        Next
    End Sub
    ''' <summary>
    ''' Lists sound devices by name, with their manufacturer and status.
    ''' </summary>
    Public Shared Sub GetSoundDevice(ByVal imageID As Byte)
        '' retrieve temp information 
        query = New SelectQuery("Win32_SoundDevice")
        search = New System.Management.ManagementObjectSearcher(query)
        AddMainNode(ObjHarewareTV, "Sound Device", imageID)
        For Each info In search.Get
            Try : temp = info("Name") : Catch : End Try
            SecNodeName = "Name: " + temp
            temp = ""
            strAddArray("Manufacturer: ", "Manufacturer")
            strAddArray("Status: ", "Status")
            AddNode(ObjTN1, SecNodeName, imageID)
        Next
    End Sub
    ''' <summary>
    ''' The record heading here comes from MonitorType rather than Name. The display label
    ''' "MonitorManufacture: " stays as written.
    ''' </summary>
    Public Shared Sub GetDesktopMonitor(ByVal imageID As Byte)
        query = New SelectQuery("Win32_DesktopMonitor")
        search = New System.Management.ManagementObjectSearcher(query)
        AddMainNode(ObjHarewareTV, "Desktop Monitor", imageID)
        For Each info In search.Get
            Try : temp = info("MonitorType") : Catch : End Try
            SecNodeName = "MonitorType: " + temp
            temp = ""
            strAddArray("MonitorManufacture: ", "MonitorManufacturer")
            uintAddArray("ScreenWidth: ", "ScreenWidth", "pixels")
            uintAddArray("ScreenHeight: ", "ScreenHeight", "pixels")
            uintAddArray("PixelsPerXLogicalInch: ", "PixelsPerXLogicalInch", "pixels/Inch")
            uintAddArray("PixelsPerYLogicalInch: ", "PixelsPerYLogicalInch", "pixels/Inch")
            AddNode(ObjTN1, SecNodeName, imageID)
        Next
    End Sub
    ''' <summary>
    ''' Runs the Win32_VideoController query and returns the raw collection, so other code can
    ''' enumerate it without touching the trees. It still replaces the shared searcher.
    ''' </summary>
    Public Shared Function GetVideoControllerCollection() As System.Management.ManagementObjectCollection
        search = New System.Management.ManagementObjectSearcher("SELECT * From Win32_VideoController")
        GetVideoControllerCollection = search.Get()
    End Function
    ''' <summary>
    ''' Uses the collection function instead of its own query. AdapterRAM is scaled by two divisions
    ''' by 1024, e.g. 268435456 becomes "AdapterRAM: 256 MB".
    ''' </summary>
    Public Shared Sub GetVideoController(ByVal imageID As Byte)
        AddMainNode(ObjHarewareTV, "Video Controller", imageID)
        For Each info In GetVideoControllerCollection()
            Try : temp = info("Name") : Catch : End Try
            SecNodeName = "Name: " + temp
            temp = ""
            strAddArray("AdapterDACType: ", "AdapterDACType")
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
            AddNode(ObjTN1, SecNodeName, imageID)
        Next
    End Sub
    ''' <summary>
    ''' Lists pointing devices. NumberOfButtons goes through strAddArray, so a null count still
    ''' shows its label.
    ''' </summary>
    Public Shared Sub GetPointingDevice(ByVal imageID As Byte)
        '' retrieve temp information 
        query = New SelectQuery("Win32_PointingDevice")
        search = New System.Management.ManagementObjectSearcher(query)
        AddMainNode(ObjHarewareTV, "Pointing Device", imageID)
        For Each info In search.Get
            Try : temp = info("Name") : Catch : End Try
            SecNodeName = "Name: " + temp
            temp = ""
            strAddArray("Description: ", "Description")
            strAddArray("Manufacturer: ", "Manufacturer")
            strAddArray("NumberOfButtons: ", "NumberOfButtons")
            strAddArray("Status: ", "Status")
            strAddArray("DeviceID: ", "DeviceID")
            strAddArray("PNPDeviceID: ", "PNPDeviceID")
            AddNode(ObjTN1, SecNodeName, imageID)
        Next
    End Sub
    ''' <summary>
    ''' Lists keyboards. NumberOfFunctionKeys goes through uintAddArray, so a null count leaves no
    ''' line.
    ''' </summary>
    Public Shared Sub GetKeyboard(ByVal imageID As Byte)
        '' retrieve temp information 
        query = New SelectQuery("Win32_Keyboard")
        search = New System.Management.ManagementObjectSearcher(query)
        AddMainNode(ObjHarewareTV, "Keyboard", imageID)
        For Each info In search.Get
            Try : temp = info("Name") : Catch : End Try
            SecNodeName = "Name: " + temp
            temp = ""
            strAddArray("Description: ", "Description")
            uintAddArray("NumberOfFunctionKeys: ", "NumberOfFunctionKeys", "")
            strAddArray("Status: ", "Status")
            strAddArray("Layout: ", "Layout")
            strAddArray("DeviceID: ", "DeviceID")
            strAddArray("PNPDeviceID: ", "PNPDeviceID")
            AddNode(ObjTN1, SecNodeName, imageID)
        Next
    End Sub
    ''' <summary>
    ''' Lists printers. The Default, Network and Shared flags are shown in their text form, such as
    ''' "True".
    ''' </summary>
    Public Shared Sub GetPrinter(ByVal imageID As Byte)
        '' retrieve temp information 
        query = New SelectQuery("Win32_Printer")
        search = New System.Management.ManagementObjectSearcher(query)
        AddMainNode(ObjHarewareTV, "Printer", imageID)
        For Each info In search.Get
            Try : temp = info("Name") : Catch : End Try
            SecNodeName = "Name: " + temp
            temp = ""
            strAddArray("Default: ", "Default")
            strAddArray("PortName: ", "PortName")
            strAddArray("Network: ", "Network")
            strAddArray("Shared: ", "Shared")
            strAddArray("ShareName: ", "ShareName")
            AddNode(ObjTN1, SecNodeName, imageID)
        Next
    End Sub
    ''' <summary>
    ''' Lists serial ports by name, with their provider type and status.
    ''' </summary>
    Public Shared Sub GetSerialPort(ByVal imageID As Byte)
        '' retrieve temp information 
        query = New SelectQuery("Win32_SerialPort")
        search = New System.Management.ManagementObjectSearcher(query)
        AddMainNode(ObjHarewareTV, "SerialPort", imageID)
        For Each info In search.Get
            Try : temp = info("Name") : Catch : End Try
            SecNodeName = "Name: " + temp
            temp = ""
            strAddArray("ProviderType: ", "ProviderType")
            strAddArray("Status: ", "Status")
            AddNode(ObjTN1, SecNodeName, imageID)
        Next
    End Sub
    ''' <summary>
    ''' Lists USB controllers by name, with their manufacturer and status.
    ''' </summary>
    Public Shared Sub GetUSBController(ByVal imageID As Byte)
        '' retrieve temp information 
        query = New SelectQuery("Win32_USBController")
        search = New System.Management.ManagementObjectSearcher(query)
        AddMainNode(ObjHarewareTV, "USB Controller", imageID)
        For Each info In search.Get
            Try : temp = info("Name") : Catch : End Try
            SecNodeName = "Name: " + temp
            temp = ""
            strAddArray("Manufacturer: ", "Manufacturer")
            strAddArray("Status: ", "Status")
            AddNode(ObjTN1, SecNodeName, imageID)
        Next
    End Sub
    ''' <summary>
    ''' Lists parallel ports by name, with their status.
    ''' </summary>
    Public Shared Sub GetParallelPort(ByVal imageID As Byte)
        '' retrieve temp information 
        query = New SelectQuery("Win32_ParallelPort")
        search = New System.Management.ManagementObjectSearcher(query)
        AddMainNode(ObjHarewareTV, "ParallelPort", imageID)
        For Each info In search.Get
            Try : temp = info("Name") : Catch : End Try
            SecNodeName = "Name: " + temp
            temp = ""
            strAddArray("Status: ", "Status")
            AddNode(ObjTN1, SecNodeName, imageID)
        Next
    End Sub
    ''' <summary>
    ''' Lists motherboard devices by name, with their primary and secondary bus types.
    ''' </summary>
    Public Shared Sub GetMotherboardDevice(ByVal imageID As Byte)
        '' retrieve temp information 
        query = New SelectQuery("Win32_MotherboardDevice")
        search = New System.Management.ManagementObjectSearcher(query)
        AddMainNode(ObjHarewareTV, "Motherboard Device", imageID)
        For Each info In search.Get
            Try : temp = info("Name") : Catch : End Try
            SecNodeName = "Name: " + temp
            temp = ""
            strAddArray("PrimaryBusType: ", "PrimaryBusType")
            strAddArray("SecondaryBusType: ", "SecondaryBusType")
            AddNode(ObjTN1, SecNodeName, imageID)
        Next
    End Sub
    ''' <summary>
    ''' Lists system slots titled by SlotDesignation. The numeric CurrentUsage code is shown as text
    ''' through CurrentUsageDESC.
    ''' </summary>
    Public Shared Sub GetSystemSlot(ByVal imageID As Byte)
        '' retrieve temp information 
        query = New SelectQuery("Win32_SystemSlot")
        search = New System.Management.ManagementObjectSearcher(query)
        AddMainNode(ObjHarewareTV, "System Slot Info", imageID)
        Dim CurrUsage As Short
        For Each info In search.Get
            Try : temp = info("SlotDesignation") : Catch : End Try
            SecNodeName = "SlotDesignation: " + temp
            temp = ""
            strAddArray("Tag: ", "Tag")
            strAddArray("Status: ", "Status")
            Try
                ' The code is converted to Short through its text form. A null value throws here
                ' and the usage line is skipped, while a code outside 0 to 4 gives "CurrentUsage:
                ' " with nothing after it.
                CurrUsage = CType(info("CurrentUsage").ToString(), Short)
                ObjAL.Add("CurrentUsage: " + CurrentUsageDESC(CurrUsage))
            Catch : End Try
            AddNode(ObjTN1, SecNodeName, imageID)
        Next
    End Sub
    ''' <summary>
    ''' Maps the usage codes 0 to 4 to words. Any other code leaves the result as Nothing, which the
    ''' caller's concatenation shows as empty text.
    ''' </summary>
    Private Shared Function CurrentUsageDESC(ByVal intValue As Short) As String
        Select Case intValue
            Case 0 : CurrentUsageDESC = "Reserved" 'This value is Reserved.
            Case 1 : CurrentUsageDESC = "Other" 'System slot type is Other.
            Case 2 : CurrentUsageDESC = "Unknown" 'System slot type is Unknown.
            Case 3 : CurrentUsageDESC = "Available" 'System slot is Available.
            Case 4 : CurrentUsageDESC = "In use" 'System slot is In use.
        End Select
    End Function
    Public Shared Sub GetIDEController(ByVal imageID As Byte)
        '' retrieve temp information 
        query = New SelectQuery("Win32_IDEController")
        search = New System.Management.ManagementObjectSearcher(query)
        AddMainNode(ObjHarewareTV, "IDE Controller", imageID)
        For Each info In search.Get
            Try : temp = info("Name") : Catch : End Try
            SecNodeName = "Name: " + temp
            temp = ""
            strAddArray("Manufacturer: ", "Manufacturer")
            AddNode(ObjTN1, SecNodeName, imageID)
        Next
    End Sub
    ''' <summary>
    ''' Builds the BIOS branch. Each record is titled by its version strings, and its numeric
    ''' BiosCharacteristics codes are listed as readable text.
    ''' </summary>
    Public Shared Sub GetBIOS(ByVal imageID As Byte)
        '' retrieve temp information 
        'find the discription for bios
        Dim bioscollection(39) As String
        query = New SelectQuery("Win32_BIOS")
        search = New System.Management.ManagementObjectSearcher(query)
        ' Slot n holds the text for characteristic code n. The declared bound 39 gives 40 entries,
        ' covering codes 0 through 39.
        bioscollection(0) = "Reservered"
        bioscollection(1) = "Reservered"
        bioscollection(2) = "Unknown"
        bioscollection(3) = "BIOS Characteristics Not Supported"
        bioscollection(4) = "ISA is supported"
        bioscollection(5) = "MCA is supported"
        bioscollection(6) = "EISA is supported"
        bioscollection(7) = "PCI is supported"
        bioscollection(8) = "PC Card (PCMCIA) is supported"
        bioscollection(9) = "Plug and Play is supported"
        bioscollection(10) = "APM is supported"
        bioscollection(11) = "BIOS is Upgradable (Flash)"
        bioscollection(12) = "BIOS shadowing is allowed"
        bioscollection(13) = "VL-VESA is supported"
        bioscollection(14) = "ESCD support is available"
        bioscollection(15) = "Boot from CD is supported"
        bioscollection(16) = "Selectable Boot is supported"
        bioscollection(17) = "BIOS ROM is socketed"
        bioscollection(18) = "Boot From PC Card (PCMCIA) is supported"
        bioscollection(19) = "EDD (Enhanced Disk Drive) Specification is supported"
        bioscollection(20) = "Int 13h - Japanese Floppy for NEC 9800 1.2mb (3.5, 1kBytes/Sector, 360 RPM) is supported"
        bioscollection(21) = "Int 13h - Japanese Floppy for Toshiba 1.2mb (3.5, 360RPM) is supported"
        bioscollection(22) = "Int 13h - 5.25 / 360 KB Floppy Services are supported"
        bioscollection(23) = "Int 13h - 5.25 /1.2MB Floppy Services are supported"
        bioscollection(24) = "Int 13h - 3.5 / 720 KB Floppy Services are supported"
        bioscollection(25) = "Int 13h - 3.5 / 2.88 MB Floppy Services are supported"
        bioscollection(26) = "Int 5h, Print Screen Service is supported"
        bioscollection(27) = "Int 9h, 8042 Keyboard services are supported"
        bioscollection(28) = "Int 14h, Serial Services are supported"
        bioscollection(29) = "Int 17h, printer services are supported"
        bioscollection(30) = "Int 10h, CGA/Mono Video Services are supported"
        bioscollection(31) = "NEC PC-98"
        bioscollection(32) = "ACPI supported"
        bioscollection(33) = "USB Legacy is supported"
        bioscollection(34) = "AGP is supported"
        bioscollection(35) = "I2O boot is supported"
        bioscollection(36) = "LS-120 boot is supported"
        bioscollection(37) = "ATAPI ZIP Drive boot is supported"
        bioscollection(38) = "1394 boot is supported"
        bioscollection(39) = "Smart Battery supported"
        AddMainNode(ObjHarewareTV, "BIOS", imageID)

        ' Collects the BIOSVersion array elements, each with two leading spaces, so the elements
        ' "A" and "B" give "  A  B".
        Dim tempSingle As String
        Dim tempInt As Integer
        Dim BiosArray() As UShort
        For Each info In search.Get
            Try
                ' BIOSVersion is an array property. If it is null, the For Each throws, the
                ' exception is swallowed, and the heading keeps only what was already collected.
                For Each temp In info("BIOSVersion")
                    tempSingle += "  " + temp
                Next
            Catch : End Try
            SecNodeName = "BIOS: " + tempSingle
            temp = ""
            strAddArray("PrimaryBIOS: ", "PrimaryBIOS")

            strAddArray("Manufacturer: ", "Manufacturer")
            strAddArray("CurrentLanguage: ", "CurrentLanguage")
            strAddArray("ReleaseDate: ", "ReleaseDate")
            strAddArray("SMBIOSBIOSVersion: ", "SMBIOSBIOSVersion")
            uintAddArray("SMBIOSMajorVersion: ", "SMBIOSMajorVersion", "")
            uintAddArray("SMBIOSMinorVersion: ", "SMBIOSMinorVersion", "")
            Try
                ' Each code picks its table entry, so code 7 adds "PCI is supported". A code above
                ' 39 throws when indexing the table, the exception is swallowed, and any later
                ' codes for that BIOS are not listed.
                BiosArray = CType(info("BiosCharacteristics"), UShort())
                For index As Short = 0 To BiosArray.GetUpperBound(0)
                    tempInt = CType(BiosArray(index).ToString(), Integer)
                    ObjAL.Add(bioscollection(tempInt))
                Next
            Catch : End Try
            AddNode(ObjTN1, SecNodeName, imageID)
        Next
    End Sub
#End Region
    ''' <summary>
    ''' Runs the Win32_processor query and returns the raw collection for use inside or outside this
    ''' class. It replaces the shared searcher.
    ''' </summary>
    Public Shared Function GetCPUCollection() As System.Management.ManagementObjectCollection
        search = New System.Management.ManagementObjectSearcher("SELECT * From Win32_processor")
        GetCPUCollection = search.Get()
    End Function
    Public Shared Sub GetCPU(ByVal imageID As Byte)
        AddMainNode(ObjHarewareTV, "processor", imageID)
        For Each info In GetCPUCollection()
            ' Trim removes spaces around the processor name before it becomes the heading.
            Try : temp = Trim(CType(info("Name"), String)) : Catch : End Try
            SecNodeName = "Name: " + temp
            temp = ""
            strAddArray("Description: ", "Description")
            strAddArray("Version: ", "Version")
            strAddArray("ProcessorId: ", "ProcessorId")
            strAddArray("Manufacturer: ", "Manufacturer")
            uintAddArray("MaxClockSpeed: ", "MaxClockSpeed", "MHz")
            ' The L2CacheSize line after this one is added only when the value is present and its
            ' text is not "0", so a reported size of zero leaves no line. The L2CacheSpeed line is
            ' still attempted in either case.
            uintAddArray("CurrentClockSpeed: ", "CurrentClockSpeed", "MHz")
            'DeviceID: CPU0, L2CacheSize: 0, is pentium
            If (info("L2CacheSize") IsNot Nothing AndAlso info("L2CacheSize").ToString <> "0") Then uintAddArray("L2CacheSize: ", "L2CacheSize", "KB")
            uintAddArray("L2CacheSpeed: ", "L2CacheSpeed", "MHz")
            uintAddArray("ExtClock: ", "ExtClock", "MHZ")
            uintAddArray("AddressWidth: ", "AddressWidth", "bits")
            uintAddArray("DataWidth: ", "DataWidth", "bits")
            strAddArray("SocketDesignation: ", "SocketDesignation")
            strAddArray("PowerManagementSupported: ", "PowerManagementSupported")
            ' LoadPercentage is a live reading taken at query time, so it changes between
            ' refreshes.
            uintAddArray("LoadPercentage: ", "LoadPercentage", "%")
            AddNode(ObjTN1, SecNodeName, imageID)
        Next
    End Sub
    ''' <summary>
    ''' Lists analog modems by name, with their model and status.
    ''' </summary>
    Public Shared Sub GetPOTSModem(ByVal imageID As Byte)
        '' retrieve temp information 
        query = New SelectQuery("Win32_POTSModem")
        search = New System.Management.ManagementObjectSearcher(query)
        AddMainNode(ObjHarewareTV, "POTS Modem", imageID)
        For Each info In search.Get
            Try : temp = info("Name") : Catch : End Try
            SecNodeName = "Name: " + temp
            temp = ""
            strAddArray("Model: ", "Model")
            strAddArray("Status: ", "Status")
            AddNode(ObjTN1, SecNodeName, imageID)
        Next
    End Sub
#Region ""
    ''' <summary>
    ''' Builds one node per network configuration, but only for records whose IPEnabled is True.
    ''' Other records create no node, so the category can end up empty.
    ''' </summary>
    Public Shared Sub GetNetworkAdapterConfiguration(ByVal imageID As Byte)
        '' retrieve temp information 
        query = New SelectQuery("Win32_NetworkAdapterConfiguration")
        search = New System.Management.ManagementObjectSearcher(query)
        AddMainNode(ObjHarewareTV, "NetworkAdapter Configuration", imageID)
        ' For array property, retieve the 1st element from the array and
        ' put into temp, if failed, this property contains no data, to speed up
        ' the query, we just skip this one.
        Dim tempIPAddress As String
        For Each info In search.Get
            Try : temp = info("Caption") : Catch : End Try
            ' The Caption read above runs for every record, including skipped ones. temp is
            ' cleared only inside this branch.
            If info("IPEnabled") = True Then
                SecNodeName = "Caption: " + temp
                temp = ""
                strAddArray("MACAddress: ", "MACAddress")
                Try
                    ' Each address is followed by a space, so two addresses a and b give
                    ' "IPAddress:  a b ", with two spaces after the colon. A null array throws and
                    ' the line is omitted.
                    For Each temp In info("IPAddress")
                        tempIPAddress += temp + " "
                    Next
                    ObjAL.Add("IPAddress:  " + tempIPAddress)
                    tempIPAddress = ""
                Catch
                End Try
                Try
                    ' Gateway entries are appended to each other with no separator between them.
                    For Each temp In info("DefaultIPGateway")
                        tempIPAddress += temp
                    Next
                    ObjAL.Add("DefaultIPGateway:  " + tempIPAddress)
                    tempIPAddress = ""
                Catch
                End Try
                Try
                    ' The loop body is empty, so temp is left holding the last element and only
                    ' that subnet is shown. temp is then cleared.
                    For Each temp In info("IPSubnet")
                    Next
                    ObjAL.Add("IPSubnet:  " + temp)
                    temp = ""
                Catch
                End Try
                strAddArray("DNSHostName: ", "DNSHostName")
                strAddArray("DNSDomain: ", "DNSDomain")
                AddNode(ObjTN1, SecNodeName, imageID)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Lists every adapter by name, with no IPEnabled filter, showing its type, manufacturer and
    ''' MAC address.
    ''' </summary>
    Public Shared Sub GetNetworkAdapter(ByVal imageID As Byte)
        query = New SelectQuery("Win32_NetworkAdapter")
        search = New System.Management.ManagementObjectSearcher(query)
        AddMainNode(ObjHarewareTV, "NetworkAdapter", imageID)

        For Each info In search.Get()
            Try : temp = info("Name") : Catch : End Try
            SecNodeName = "Name: " + temp
            temp = "'"
            strAddArray("AdapterType: ", "AdapterType")
            strAddArray("Manufacturer: ", "Manufacturer")
            strAddArray("MACAddress: ", "MACAddress")
            AddNode(ObjTN1, SecNodeName, imageID)
        Next
    End Sub
#End Region
    ''' <summary>
    ''' Runs the Win32_OperatingSystem query and returns the raw collection. It replaces the shared
    ''' searcher.
    ''' </summary>
    Public Shared Function GetOperatingSystemCollection() As System.Management.ManagementObjectCollection
        search = New System.Management.ManagementObjectSearcher("SELECT * From Win32_OperatingSystem")
        GetOperatingSystemCollection = search.Get()
    End Function
    ''' <summary>
    ''' The record heading is fixed text and is not read from the record, so each returned record
    ''' gets the same label.
    ''' </summary>
    Public Shared Sub GetOperatingSystem(ByVal imageID As Byte)
        AddMainNode(ObjSystemTV, "System Infomation", imageID)
        For Each info In GetOperatingSystemCollection()
            SecNodeName = "Operation System Infomation"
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
            ' MaxProcessMemorySize is queued twice under the same label: once after one division
            ' by 1024 (2097024 becomes 2048 MB) and once as the raw value from the next call.
            calcAddArray("MaxProcessMemorySize: ", "MaxProcessMemorySize", 1, "MB")
            strAddArray("MaxProcessMemorySize: ", "MaxProcessMemorySize")
            'The difference between FreeVirtual Memory and free Space in Paging Files is that Virtual Memory contains the largest amount of contiguous memory accessible to a process, while the Free Space in Paging File contains the largest amount disk space that can be used to increase the Commit Limit before all of these files are at their maximum size.
            'relation between "TotalVirtualMemorySize", "FreeVirtualMemory", "TotalVisibleMemorySize", "FreePhysicalMemory", "SizeStoredInPagingFiles" can be seen in control panel->administration tools->performance->performance monitor(the one display all the memory configuration).
            reCalcAddArray("FreeVirtualMemory: ", "TotalVirtualMemorySize", "FreeVirtualMemory", 1, "MB")
            ' Pairs total visible memory with free physical memory in one line, e.g. 8388608 and
            ' 2097152 give "TotalVisibleMemorySize: 8192 MB(Remaining: 2048 MB)". The line before
            ' it pairs total and free virtual memory the same way under the FreeVirtualMemory
            ' label.
            reCalcAddArray("TotalVisibleMemorySize: ", "TotalVisibleMemorySize", "FreePhysicalMemory", 1, "MB")
            calcAddArray("FreeSpaceInPagingFiles: ", "FreeSpaceInPagingFiles", 1, "MB")
            strAddArray("SystemDrive: ", "SystemDrive")
            strAddArray("WindowsDirectory: ", "WindowsDirectory")
            strAddArray("SystemDirectory: ", "SystemDirectory")
            AddNode(ObjTN1, SecNodeName, imageID)
        Next
    End Sub
    ''' <summary>
    ''' Builds a single summary node for the computer. Several numeric codes are turned into words
    ''' by the lookup functions below.
    ''' </summary>
    Public Shared Sub GetComputerSystem(ByVal imageID As Byte)
        query = New SelectQuery("Win32_ComputerSystem")
        search = New System.Management.ManagementObjectSearcher(query)
        AddMainNode(ObjSystemTV, "Computer Infomation", imageID)
        For Each info In search.Get()
            SecNodeName = "Computer System Infomation"
            strAddArray("SystemType: ", "SystemType")
            strAddArray("Description: ", "Description")
            strAddArray("Manufacturer: ", "Manufacturer")
            strAddArray("Model: ", "Model")
            uintAddArray("NumberOfProcessors: ", "NumberOfProcessors", "")
            strAddArray("Name: ", "Name")
            'NumberOfProcessors, OSBuildNumber(win32_operatingsystem.version), OSName(win32_operationsystem.name), OSSerialNumber(win32_operatingsystem.SerialNumber)
            'CurTimeZone, Language(win32_OperatingSystem.Local)
            strAddArray("PrimaryOwnerName: ", "PrimaryOwnerName")
            ' The display label says CurrentUserName, but the value read is the UserName property.
            strAddArray("CurrentUserName: ", "UserName")
            strAddArray("NetworkServerModeEnabled: ", "NetworkServerModeEnabled")
            strAddArray("Workgroup: ", "Workgroup")
            strAddArray("Domain: ", "Domain")
            Try
                ' A null DomainRole throws on ToString and the line is skipped. A code outside the
                ' lookup gives "DomainRole: " with nothing after it.
                ObjAL.Add("DomainRole: " + DomainRole(CType(info("DomainRole").ToString, Short)))
            Catch : End Try

            Try
                ObjAL.Add("AdminPasswordStatus: " + AdminPasswordStatus(CType(info("AdminPasswordStatus").ToString, Short)))
            Catch : End Try

            strAddArray("BootupState: ", "BootupState")
            ' WakeUpType follows the same pattern as DomainRole: null skips the line, and
            ' unmatched codes show an empty description.
            Try : ObjAL.Add("WakeUpType: " + WakeUpType(CType(info("WakeUpType").ToString, Short))) : Catch : End Try
            uintAddArray("CurrentTimeZone: ", "CurrentTimeZone", "")
            AddNode(ObjTN1, SecNodeName, imageID)
        Next
    End Sub
    ''' <summary>
    ''' Maps the codes 0 to 3 to words. Case Else returns empty text instead of failing.
    ''' </summary>
    Private Shared Function AdminPasswordStatus(ByVal Value As Short) As String
        Select Case Value
            Case 0 : Return "Disabled"
            Case 1 : Return "Enabled"
            Case 2 : Return "Not Implemented"
            Case 3 : Return "Unknown"
            Case Else : Return ""
        End Select
    End Function
    ''' <summary>
    ''' Maps the codes 0 to 5, from standalone workstation through primary domain controller, to
    ''' words. Any other code returns empty text.
    ''' </summary>
    Private Shared Function DomainRole(ByVal Value As Short) As String
        Select Case Value
            Case 0 : Return "Standalone Workstation"
            Case 1 : Return "Member Workstation"
            Case 2 : Return "Standalone Server"
            Case 3 : Return "Member Server"
            Case 4 : Return "Backup Domain Controller"
            Case 5 : Return "Primary Domain Controller"
            Case Else : Return ""
        End Select
    End Function
    ''' <summary>
    ''' Maps the codes 0 to 8 to wake-up causes. Any other code returns empty text.
    ''' </summary>
    Private Shared Function WakeUpType(ByVal Value As Short) As String
        Select Case Value
            Case 0 : Return "Reserved"
            Case 1 : Return "Other"
            Case 2 : Return "Unknown"
            Case 3 : Return "APM Timer"
            Case 4 : Return "Modem Ring"
            Case 5 : Return "LAN Remote"
            Case 6 : Return "Power Switch"
            Case 7 : Return "PCI PME#"
            Case 8 : Return "AC Power Restored"
            Case Else : Return ""
        End Select
    End Function
    ''' <summary>
    ''' Runs the Win32_LogicalDisk query over every logical disk and returns the raw collection. It
    ''' replaces the shared searcher.
    ''' </summary>
    Public Shared Function getDrivesCollection() As System.Management.ManagementObjectCollection
        search = New System.Management.ManagementObjectSearcher("SELECT * From Win32_LogicalDisk")
        getDrivesCollection = search.Get()
    End Function
    ''' <summary>
    ''' Each drive heading combines Name and Description, as "Name: " plus the name, then the
    ''' description in parentheses.
    ''' </summary>
    Public Shared Sub GetLogicalDisk(ByVal imageID As Byte)
        AddMainNode(ObjSystemTV, "LogicalDisk", imageID)
        Dim DriveVolumnName As String
        For Each info In getDrivesCollection()
            Try
                temp = CType(info("Name"), String)
                DriveVolumnName = CType(info("Description"), String)
            Catch
            End Try
            SecNodeName = "Name: " + temp + " (" + DriveVolumnName + ")"   '  for each drive
            temp = ""
            strAddArray("FileSystem: ", "FileSystem")
            strAddArray("VolumeName: ", "VolumeName")
            strAddArray("VolumeSerialNumber: ", "VolumeSerialNumber")
            ' Size and FreeSpace are each divided twice by 1024, so 107374182400 and 53687091200
            ' give "FreeSpace: 102400 MB(Remaining: 51200 MB)". A drive that reports no size
            ' throws inside the helper, and the line is left out.
            reCalcAddArray("FreeSpace: ", "Size", "FreeSpace", 2, "MB")
            AddNode(ObjTN1, SecNodeName, imageID)
        Next
    End Sub
    ''' <summary>
    ''' Returns the names of logical disks whose DriveType is 5, which is CompactDisk in the enum
    ''' above, e.g. {"D:", "E:"}. It returns Nothing when no drive matches.
    ''' </summary>
    Public Shared Function GetCDRomDrvLetter() As String()
        search = New System.Management.ManagementObjectSearcher("SELECT * From Win32_LogicalDisk WHERE DriveType = '5'")
        Dim Drives() As String
        Dim numOfDrive As Byte
        For Each info In search.Get()
            ' ReDim Preserve grows the array by one slot for each match, keeping the earlier
            ' entries.
            ReDim Preserve Drives(numOfDrive)
            ' The value is stored at the current count, which is then increased, so array order
            ' follows the order in which WMI returns the drives.
            Drives.SetValue(info("Name").ToString, numOfDrive)
            numOfDrive += 1
        Next
        GetCDRomDrvLetter = Drives
    End Function
    ''' <summary>
    ''' Uses only the first two characters of the input, so "D:\" becomes the object path
    ''' Win32_LogicalDisk='D:'. The numeric DriveType text, such as "5", is parsed straight into the
    ''' enum (here CompactDisk).
    ''' </summary>
    Public Shared Function GetDriveType(ByVal strDrive As String) As DriveType
        '  WMI object instance for the CDROM
        strDrive = "Win32_LogicalDisk='" + strDrive.Substring(0, 2) + "'"
        Dim DiskSize As New System.Management.ManagementObject(strDrive)
        ' Input shorter than two characters throws in Substring, and a path with no matching disk
        ' raises a WMI exception. Nothing here catches either.
        GetDriveType = CType([Enum].Parse(GetType(DriveType), DiskSize.Item("DriveType").ToString), DriveType)
    End Function
    ''' <summary>
    ''' The node heading is the bare account name with no label. The flag properties are shown in
    ''' their text form.
    ''' </summary>
    Public Shared Sub GetUserAccount(ByVal imageID As Byte)
        AddMainNode(ObjSystemTV, "User Account", imageID)
        For Each info In GetUserAccountCollection()
            Try : temp = info("Name") : Catch : End Try
            SecNodeName = temp
            strAddArray("Description: ", "Description")
            strAddArray("Domain: ", "Domain")
            strAddArray("Security Identifier(SID): ", "SID")
            strAddArray("Status: ", "Status")
            strAddArray("Disabled: ", "Disabled")
            strAddArray("Lockout: ", "Lockout")
            strAddArray("LocalAccount: ", "LocalAccount")
            strAddArray("PasswordChangeable: ", "PasswordChangeable")
            strAddArray("PasswordRequired: ", "PasswordRequired")
            AddNode(ObjTN1, SecNodeName, imageID)
        Next
    End Sub
    ''' <summary>
    ''' Runs the Win32_UserAccount query and returns the raw collection. It replaces the shared
    ''' searcher.
    ''' </summary>
    Public Shared Function GetUserAccountCollection() As System.Management.ManagementObjectCollection
        search = New System.Management.ManagementObjectSearcher("SELECT * From Win32_UserAccount")
        GetUserAccountCollection = search.Get
    End Function
    ''' <summary>
    ''' Runs the Win32_Environment query and returns the raw collection. It replaces the shared
    ''' searcher.
    ''' </summary>
    Public Shared Function GetEnvironmentCollection() As System.Management.ManagementObjectCollection
        search = New System.Management.ManagementObjectSearcher("SELECT * From Win32_Environment")
        GetEnvironmentCollection = search.Get
    End Function
    ''' <summary>
    ''' One node per environment variable, titled by its name. UserName tells which account the
    ''' variable belongs to.
    ''' </summary>
    Public Shared Sub GetEnvironment(ByVal imageID As Byte)
        AddMainNode(ObjSystemTV, "System Environment", imageID)
        For Each info In GetEnvironmentCollection()
            Try : temp = info("Name") : Catch : End Try
            SecNodeName = temp
            strAddArray("UserName: ", "UserName")
            strAddArray("VariableValue: ", "VariableValue")
            strAddArray("Status: ", "Status")
            AddNode(ObjTN1, SecNodeName, imageID)
        Next
    End Sub
    Public Shared Function GetShareCollection() As System.Management.ManagementObjectCollection
        search = New System.Management.ManagementObjectSearcher("SELECT * From Win32_Share")
        GetShareCollection = search.Get()
    End Function
    ''' <summary>
    ''' One node per share, titled by its name. The numeric Type is shown in words through
    ''' GetShareType.
    ''' </summary>
    Public Shared Sub GetShare(ByVal imageID As Byte)
        AddMainNode(ObjSystemTV, "System Share Info", imageID)
        For Each info In GetShareCollection()
            Try : temp = info("Name") : Catch : End Try
            SecNodeName = temp

            Try
                ' A null Type throws on ToString and the line is skipped. An unmatched type gives
                ' "Type: " with nothing after it.
                ObjAL.Add("Type: " + GetShareType(info("Type").ToString()))
            Catch : End Try
            strAddArray("Path: ", "Path")
            AddNode(ObjTN1, SecNodeName, imageID)
        Next
    End Sub
    ''' <summary>
    ''' Compares the decimal text of the type. The four high values are 0x80000000 plus 0 to 3, i.e.
    ''' the base types with the administrative flag set, so "2147483649" gives "Print Queue Admin".
    ''' Any other text leaves the result as Nothing.
    ''' </summary>
    Private Shared Function GetShareType(ByVal strTypeValue As String) As String
        Select Case strTypeValue
            Case "0" : GetShareType = "Disk Drive"
            Case "1" : GetShareType = "Print Queue"
            Case "2" : GetShareType = "Device"
            Case "3" : GetShareType = "IPC" ''Special share reserved for interprocess communication (IPC) or remote administration of this server.
            Case "2147483648" : GetShareType = "Disk Drive Admin" '''' 0x80000000 Disk Drive Admin: Disk drive that the server is sharing for administrative purposes.
            Case "2147483649" : GetShareType = "Print Queue Admin"  ''0x80000001 Print Queue Admin: Print queue that the server is sharing for administrative purposes.
            Case "2147483650" : GetShareType = "Device Admin" ''0x80000002 Device Admin: Device that the server is sharing for administrative purposes.
            Case "2147483651" : GetShareType = "IPC Admin" ''0x80000003 IPC Admin: IPC that the server is sharing for administrative purposes.
        End Select
    End Function
    ''' <summary>
    ''' Lists page files. The sizes are shown as read, without scaling, with "Byte" after FileSize
    ''' and "MB" after the others.
    ''' </summary>
    Public Shared Sub GetPageFile(ByVal imageID As Byte)
        AddMainNode(ObjSystemTV, "Page File", imageID)
        search = New System.Management.ManagementObjectSearcher("SELECT * From Win32_PageFile")
        For Each info In search.Get()
            Try : temp = info("Name") : Catch : End Try
            SecNodeName = temp
            strAddArray("File System Name: ", "FSName")
            uintAddArray("FileSize: ", "FileSize", "Byte")
            uintAddArray("InitialSize: ", "InitialSize", "MB")
            uintAddArray("MaximumSize: ", "MaximumSize", "MB")
            uintAddArray("FreeSpace: ", "FreeSpace", "MB")
            strAddArray("FileType: ", "FileType")
            strAddArray("Writeable: ", "Writeable")
            strAddArray("Readable: ", "Readable")
            strAddArray("Compressed: ", "Compressed")
            strAddArray("Encrypted: ", "Encrypted")
            strAddArray("Hidden: ", "Hidden")
            strAddArray("CreationDate: ", "CreationDate")
            strAddArray("LastModified: ", "LastModified")
            strAddArray("LastAccessed: ", "LastAccessed")
            strAddArray("Status: ", "Status")
            AddNode(ObjTN1, SecNodeName, imageID)
        Next
    End Sub
    ''' <summary>
    ''' Lists desktop settings per desktop record. Numeric settings carry the unit text given here,
    ''' and the flags are shown as text.
    ''' </summary>
    Public Shared Sub GetDesktopInfo(ByVal imageID As Byte)
        AddMainNode(ObjSystemTV, "Desktop", imageID)
        search = New System.Management.ManagementObjectSearcher("SELECT * From Win32_Desktop")
        For Each info In search.Get()
            Try : temp = info("Name") : Catch : End Try
            SecNodeName = temp
            strAddArray("IconTitleFaceName: ", "IconTitleFaceName")
            uintAddArray("IconSpacing: ", "IconSpacing", "Pixels")
            uintAddArray("IconTitleSize: ", "IconTitleSize", "Point")
            strAddArray("IconTitleWrap: ", "IconTitleWrap")
            uintAddArray("CursorBlinkRate: ", "CursorBlinkRate", "Milliseconds")
            strAddArray("Pattern: ", "Pattern")
            strAddArray("ScreenSaverExecutable: ", "ScreenSaverExecutable")
            strAddArray("ScreenSaverActive: ", "ScreenSaverActive")
            strAddArray("ScreenSaverSecure: ", "ScreenSaverSecure")
            uintAddArray("ScreenSaverTimeout: ", "ScreenSaverTimeout", "Seconds")
            strAddArray("Wallpaper: ", "Wallpaper")
            strAddArray("WallpaperStretched: ", "WallpaperStretched")
            strAddArray("WallpaperTiled: ", "WallpaperTiled")
            uintAddArray("BorderWidth: ", "BorderWidth", "")
            AddNode(ObjTN1, SecNodeName, imageID)
        Next
    End Sub
    ''' <summary>
    ''' Lists registry size figures as read, without scaling, each followed by "MB".
    ''' </summary>
    Public Shared Sub GetRegistryInfo(ByVal imageID As Byte)
        AddMainNode(ObjSystemTV, "Registry Information", imageID)
        search = New System.Management.ManagementObjectSearcher("SELECT * From Win32_Registry")
        For Each info In search.Get()
            Try : temp = info("Name") : Catch : End Try
            SecNodeName = temp
            strAddArray("InstallDate: ", "InstallDate")
            uintAddArray("CurrentSize: ", "CurrentSize", "MB")
            uintAddArray("MaximumSize: ", "MaximumSize", "MB")
            uintAddArray("ProposedSize: ", "ProposedSize", "MB")
            strAddArray("Status: ", "Status")
            AddNode(ObjTN1, SecNodeName, imageID)
        Next
    End Sub
End Class
