' Reads and writes Windows tuning switches from the registry, covering DirectX and DirectDraw,
' Windows Media Player, CD-ROM and USB autorun, image and media shell extensions, and TCP/IP and
' network sharing, as properties of three classes nested in module MyCls. Most accessors first
' assign the shared MainRK to a hive and then pass a relative key path and value name to
' MyClsBlnREG_DWORD, MyClsBlnREG_SZ, MyClsREG_DWORD or MyClsREG_SZ, so that assignment has to come
' right before each helper call. Boolean properties map a flag onto a registry value, while string
' and integer properties pass the value through unchanged. Some accessors open keys directly
' through the shared ObjRK or a Using block, and two run regsvr32 instead of writing values. Every
' getter that opens keys itself catches exceptions and falls back to a fixed answer, so a missing
' key reads as a default rather than raising.
Option Explicit On
Imports System
Imports System.Reflection
Imports System.Security
Imports System.Security.Cryptography
Imports System.IO.Compression
Imports Microsoft.VisualBasic
Imports System.Text.RegularExpressions
Imports Microsoft.Win32
Imports System.Net.Sockets

Partial Module MyCls

#Region "新增:多媒体"
    Partial Public Class MyClsMultimedia
        ''' <summary>
        ''' SoftwareOnly sits under Direct3D\Drivers, unlike the DirectDraw flags that follow. Each
        ''' accessor sets MainRK to HKLM before calling the helper, because the helper receives only
        ''' a relative path.
        ''' </summary>
        Public Property SoftwareOnly() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted("SOFTWARE\Microsoft\Direct3D\Drivers", "SoftwareOnly")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue("SOFTWARE\Microsoft\Direct3D\Drivers", "SoftwareOnly", Value)
            End Set
        End Property
        ''' <summary>
        ''' The version string is read and written as is, with no format check. The setter only
        ''' changes the Version value.
        ''' </summary>
        Public Property DirectXVersion() As String
            Get
                MainRK = Registry.LocalMachine
                Return MyClsREG_SZ.GetRegValue("SOFTWARE\Microsoft\DirectX", "Version")
            End Get
            Set(ByVal Value As String)
                MainRK = Registry.LocalMachine
                MyClsREG_SZ.SetRegValue("SOFTWARE\Microsoft\DirectX", "Version", Value)
            End Set
        End Property
        ''' <summary>
        ''' ForceNoSysLock and DisableNoSysLock are separate values, and nothing here keeps them
        ''' mutually exclusive, so both can be on at once.
        ''' </summary>
        Public Property ForceNoSysLock() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted("SOFTWARE\Microsoft\DirectDraw", "ForceNoSysLock")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue("SOFTWARE\Microsoft\DirectDraw", "ForceNoSysLock", Value)
            End Set
        End Property
        Public Property DisableNoSysLock() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted("SOFTWARE\Microsoft\DirectDraw", "DisableNoSysLock")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue("SOFTWARE\Microsoft\DirectDraw", "DisableNoSysLock", Value)
            End Set
        End Property
        Public Property DisableMMX() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted("SOFTWARE\Microsoft\DirectDraw", "DisableMMX")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue("SOFTWARE\Microsoft\DirectDraw", "DisableMMX", Value)
            End Set
        End Property
        Public Property DisableWiderSurfaces() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted("SOFTWARE\Microsoft\DirectDraw", "DisableWiderSurfaces")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue("SOFTWARE\Microsoft\DirectDraw", "DisableWiderSurfaces", Value)
            End Set
        End Property
        Public Property EnablePrintScreen() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted("SOFTWARE\Microsoft\DirectDraw", "EnablePrintScreen")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue("SOFTWARE\Microsoft\DirectDraw", "EnablePrintScreen", Value)
            End Set
        End Property
        Public Property ShowFrameRate() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted("SOFTWARE\Microsoft\DirectDraw", "ShowFrameRate")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue("SOFTWARE\Microsoft\DirectDraw", "ShowFrameRate", Value)
            End Set
        End Property
        Public Property EmulationOnly() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted("SOFTWARE\Microsoft\DirectDraw", "EmulationOnly")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue("SOFTWARE\Microsoft\DirectDraw", "EmulationOnly", Value)
            End Set
        End Property
        Public Property DisableAGPSupport() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted("SOFTWARE\Microsoft\DirectDraw", "DisableAGPSupport")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue("SOFTWARE\Microsoft\DirectDraw", "DisableAGPSupport", Value)
            End Set
        End Property
        ''' <summary>
        ''' The property name differs in case from the value name EnableVIA4X. Registry value names
        ''' are case-insensitive, so lookups still match.
        ''' </summary>
        Public Property Enablevia4x() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted("SOFTWARE\Microsoft\DirectDraw", "EnableVIA4X")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue("SOFTWARE\Microsoft\DirectDraw", "EnableVIA4X", Value)
            End Set
        End Property
        ''' <summary>
        ''' DisableDP2 is stored directly under the Direct3D key, not under Drivers and not under
        ''' DirectDraw.
        ''' </summary>
        Public Property DisableDP2() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted("SOFTWARE\Microsoft\Direct3D", "DisableDP2")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue("SOFTWARE\Microsoft\Direct3D", "DisableDP2", Value)
            End Set
        End Property
        ''' <summary>
        ''' Probes the 10.0, then 9.0, then 8.0 registration keys and uses the first one that
        ''' exists. If none exists, ObjRK stays Nothing, GetValue throws, the empty Catch swallows
        ''' it, and the getter returns "".
        ''' </summary>
        Public ReadOnly Property MediaplayerVersion() As String
            Get
                Try
                    ObjRK = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\MediaPlayer\10.0\Registration")
                    If ObjRK Is Nothing Then
                        ObjRK = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\MediaPlayer\9.0\Registration")
                        If ObjRK Is Nothing Then
                            ObjRK = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\MediaPlayer\8.0\Registration")
                        End If
                    End If
                    ' A missing UDBVersion comes back as Nothing, which the late-bound comparison
                    ' treats as equal to "". Execution then falls through to Return "" instead of
                    ' returning Nothing.
                    If ObjRK.GetValue("UDBVersion") <> "" Then Return ObjRK.GetValue("UDBVersion")
                Catch ex As Exception

                Finally
                    ' Finally still runs after the Return inside Try. The key is therefore closed
                    ' only after its value has been read.
                    If ObjRK IsNot Nothing Then ObjRK.Close()
                End Try
                Return ""
            End Get
        End Property
        ''' <summary>
        ''' This policy is written under HKCU, while DisableAutoUpdate below uses the same policy
        ''' path under HKLM. The two settings live in different hives.
        ''' </summary>
        Public Property PreventCodecDownload() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_DWORD.RegIsSeted("Software\Policies\Microsoft\WindowsMediaPlayer", "PreventCodecDownload")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue("Software\Policies\Microsoft\WindowsMediaPlayer", "PreventCodecDownload", Value)
            End Set
        End Property
        Public Property DisableAutoUpdate() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted("SOFTWARE\Policies\Microsoft\WindowsMediaPlayer", "DisableAutoUpdate")
            End Get
            Set(ByVal Value As Boolean)
                ' Creates the HKLM policy key before the helper writes to it, so the value has a
                ' parent key even where no Media Player policy existed yet.
                Registry.LocalMachine.CreateSubKey("SOFTWARE\Policies\Microsoft\WindowsMediaPlayer")
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue("SOFTWARE\Policies\Microsoft\WindowsMediaPlayer", "DisableAutoUpdate", Value)
            End Set
        End Property
        ''' <summary>
        ''' This is a string flag, where true means EnableDVDUI equals "yes". Both the getter and
        ''' the setter pass that "yes" to the MyClsBlnREG_SZ helper.
        ''' </summary>
        Public Property EnableDVDUI() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_SZ.RegIsSeted("Software\Microsoft\MediaPlayer\Player\Settings", "EnableDVDUI", "yes")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_SZ.SetRegValue("Software\Microsoft\MediaPlayer\Player\Settings", "EnableDVDUI", "yes", Value)
            End Set
        End Property
        ''' <summary>
        ''' OpenDir is passed through as a plain string. The path is not checked for existence.
        ''' </summary>
        Public Property MediaPlayerOpenDir() As String
            Get
                MainRK = Registry.CurrentUser
                Return MyClsREG_SZ.GetRegValue("Software\Microsoft\MediaPlayer\Player\Settings", "OpenDir")
            End Get
            Set(ByVal Value As String)
                MainRK = Registry.CurrentUser
                MyClsREG_SZ.SetRegValue("Software\Microsoft\MediaPlayer\Player\Settings", "OpenDir", Value)
            End Set
        End Property
        ''' <summary>
        ''' Reports on when HighRate is nonzero and ignores the other three rates. After the setter
        ''' writes true, HighRate holds 192000, so the getter returns True.
        ''' </summary>
        Public Property MediaPlayerMP3Encoding() As Boolean
            Get
                Try
                    ObjRK = Registry.LocalMachine.OpenSubKey("Software\Microsoft\MediaPlayer\Settings\MP3Encoding")
                    ' A missing HighRate comes back as Nothing, which compares as 0, so the result
                    ' is False. A missing MP3Encoding key leaves ObjRK as Nothing, the call
                    ' throws, and the Catch returns False.
                    If ObjRK.GetValue("HighRate") <> 0 Then Return True Else Return False
                Catch ex As Exception
                    Return False
                End Try
            End Get
            Set(ByVal Value As Boolean)
                '写4个项HighRate=192000、LowRate=56000、MediumHighRate=128000、MediumRate=64000
                Try
                    ' Turning the setting on creates the key or opens it writable, then writes
                    ' four DWORD rates. Turning it off removes the whole MP3Encoding subkey rather
                    ' than zeroing the values, so the getter later finds no key and reads False.
                    If Value = True Then
                        ObjRK = Registry.LocalMachine.CreateSubKey("Software\Microsoft\MediaPlayer\Settings\MP3Encoding")
                        ObjRK.SetValue("HighRate", 192000)
                        ObjRK.SetValue("LowRate", 56000)
                        ObjRK.SetValue("MediumHighRate", 128000)
                        ObjRK.SetValue("MediumRate", 64000)
                    Else
                        ObjRK = Registry.LocalMachine.OpenSubKey("Software\Microsoft\MediaPlayer\Settings", True)
                        ' Passing False as the throw flag makes turning it off twice harmless. If
                        ' the Settings key itself is missing, OpenSubKey returns Nothing and the
                        ' resulting exception is swallowed.
                        ObjRK.DeleteSubKey("MP3Encoding", False)
                    End If
                Catch ex As Exception
                End Try
            End Set
        End Property
        ''' <summary>
        ''' TitleBar is a string under the HKCU Media Player policy key, passed through unchanged.
        ''' </summary>
        Public Property MediaPlayerTitleBar() As String
            Get
                MainRK = Registry.CurrentUser
                Return MyClsREG_SZ.GetRegValue("Software\Policies\Microsoft\WindowsMediaPlayer", "TitleBar")
            End Get
            Set(ByVal Value As String)
                MainRK = Registry.CurrentUser
                MyClsREG_SZ.SetRegValue("Software\Policies\Microsoft\WindowsMediaPlayer", "TitleBar", Value)
            End Set
        End Property
        ''' <summary>
        ''' A parameterized property keyed by ValueName. The getter is True only when that entry in
        ''' Types equals FileType under VB string comparison, and Desc is not used when reading. If
        ''' the Types key is missing, the exception is caught and the getter ends with no Return,
        ''' yielding False.
        ''' </summary>
        Public Property [MPKnowOtherFileType](ByVal ValueName As String, ByVal FileType As String, ByVal Desc As String) As Boolean
            Get
                Try
                    ObjRK = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\MediaPlayer\Player\Extensions\Types")
                    If ObjRK.GetValue(ValueName) = FileType Then
                        Return True
                    Else
                        Return False
                    End If
                Catch ex As Exception
                End Try
            End Get
            Set(ByVal Value As Boolean)
                Try
                    ' Turning it on writes the same ValueName into three sibling keys. For
                    ' example, FileType ".foo" with Desc "Foo" stores ".foo" in Types, "Foo(.foo)"
                    ' in Descriptions and "Foo" in MUIDescriptions. The keys are opened, not
                    ' created, so a missing key makes SetValue throw, and any earlier keys keep
                    ' their new values.
                    If Value = True Then
                        With Registry.LocalMachine
                            Using rk As RegistryKey = .OpenSubKey("SOFTWARE\Microsoft\MediaPlayer\Player\Extensions\Types", True)
                                rk.SetValue(ValueName, FileType)
                            End Using
                            Using rk As RegistryKey = .OpenSubKey("SOFTWARE\Microsoft\MediaPlayer\Player\Extensions\Descriptions", True)
                                rk.SetValue(ValueName, Desc & "(" + FileType + ")")
                            End Using
                            Using rk As RegistryKey = .OpenSubKey("SOFTWARE\Microsoft\MediaPlayer\Player\Extensions\MUIDescriptions", True)
                                rk.SetValue(ValueName, Desc)
                            End Using
                        End With
                    Else
                        ' Turning it off deletes the value from all three keys. The False flag
                        ' lets a value that is absent from one key be skipped instead of stopping
                        ' the other deletes.
                        With Registry.LocalMachine
                            Using rk As RegistryKey = .OpenSubKey("SOFTWARE\Microsoft\MediaPlayer\Player\Extensions\Types", True)
                                rk.DeleteValue(ValueName, False)
                            End Using
                            Using rk As RegistryKey = .OpenSubKey("SOFTWARE\Microsoft\MediaPlayer\Player\Extensions\Descriptions", True)
                                rk.DeleteValue(ValueName, False)
                            End Using
                            Using rk As RegistryKey = .OpenSubKey("SOFTWARE\Microsoft\MediaPlayer\Player\Extensions\MUIDescriptions", True)
                                rk.DeleteValue(ValueName, False)
                            End Using
                        End With
                    End If
                Catch ex As Exception
                End Try
            End Set
        End Property
    End Class
#End Region

#Region "新增:CDRom"
    ''' <summary>
    ''' Groups settings for CD and USB autorun, the CDFS cache, the CD burning policy, file
    ''' allocation size, the BMP icon, and registration of the image and media shell extensions.
    ''' </summary>
    Public Class MyClsCDRom
        ''' <summary>
        ''' AutoRunCD calls the helper overload that takes a leading True, while AutoRunUSB uses the
        ''' plain overload. Both target a value named AutoRun under different service keys.
        ''' </summary>
        Public Property AutoRunCD() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted(True, "SYSTEM\CurrentControlSet\Services\Cdrom", "AutoRun")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue(True, "SYSTEM\CurrentControlSet\Services\Cdrom", "AutoRun", Value)
            End Set
        End Property
        Public Property AutoRunUSB() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted("SYSTEM\CurrentControlSet\Services\USBSTOR", "AutoRun")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue("SYSTEM\CurrentControlSet\Services\USBSTOR", "AutoRun", Value)
            End Set
        End Property
        ''' <summary>
        ''' CacheSize and Prefetch are passed through as raw integers, and 0 is written like any
        ''' other value.
        ''' </summary>
        Public Property CDRomCache() As Integer
            Get
                MainRK = Registry.LocalMachine
                Return MyClsREG_DWORD.GetRegValue("SYSTEM\CurrentControlSet\Control\FileSystem\CDFS", "CacheSize")
            End Get
            Set(ByVal Value As Integer)
                MainRK = Registry.LocalMachine
                MyClsREG_DWORD.SetRegValue("SYSTEM\CurrentControlSet\Control\FileSystem\CDFS", "CacheSize", Value)
            End Set
        End Property
        Public Property CDRomPrefetch() As Integer
            Get
                MainRK = Registry.LocalMachine
                Return MyClsREG_DWORD.GetRegValue("SYSTEM\CurrentControlSet\Control\FileSystem\CDFS", "Prefetch")
            End Get
            Set(ByVal Value As Integer)
                MainRK = Registry.LocalMachine
                MyClsREG_DWORD.SetRegValue("SYSTEM\CurrentControlSet\Control\FileSystem\CDFS", "Prefetch", Value)
            End Set
        End Property
        ''' <summary>
        ''' The policy is written under HKCU, so it applies only to the user running the program.
        ''' </summary>
        Public Property NoCDBurning() As Boolean
            Get
                'HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_DWORD.RegIsSeted("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoCDBurning")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoCDBurning", Value)
            End Set
        End Property
        ''' <summary>
        ''' The getter is True only when ConfigFileAllocSize is exactly 500, so a value such as 1000
        ''' reads False. If the helper throws, the Catch falls through and the getter returns the
        ''' Boolean default, False.
        ''' </summary>
        Public Property ConfigFileAllocSize() As Boolean
            Get
                Try
                    MainRK = Registry.LocalMachine
                    If MyClsREG_DWORD.GetRegValue("SYSTEM\CurrentControlSet\Control\FileSystem", "ConfigFileAllocSize") <> 500 Then Return False
                    Return True
                Catch ex As Exception
                End Try
            End Get
            Set(ByVal Value As Boolean)
                Try
                    MainRK = Registry.LocalMachine
                    ' Turning it on writes 500 and returns early, so the delete below never runs.
                    ' Turning it off removes the value instead of writing 0, and the False flag
                    ' makes the removal harmless when the value is already gone.
                    If Value = True Then
                        MyClsREG_DWORD.SetRegValue("SYSTEM\CurrentControlSet\Control\FileSystem", "ConfigFileAllocSize", 500)
                        Return
                    End If
                    Try
                        ObjRK = MainRK.OpenSubKey("System\CurrentControlSet\Control\FileSystem", True)
                        ObjRK.DeleteValue("ConfigFileAllocSize", False)
                    Catch ex As Exception
                    End Try
                Catch ex As Exception
                End Try
            End Set
        End Property
        ''' <summary>
        ''' Compares the default (unnamed) value of Paint.Picture\DefaultIcon with "%1".
        ''' </summary>
        Public Property BMPDefaultIcon() As Boolean
            'HKEY_CLASSES_ROOT\Paint.Picture\DefaultIcon
            Get
                MainRK = Registry.ClassesRoot
                Return MyClsBlnREG_SZ.RegIsSeted("Paint.Picture\DefaultIcon", "", "%1")
            End Get
            Set(ByVal Value As Boolean)
                '与其他不同！
                Try
                    ' Turning it off writes "shimgvw.dll,1" rather than deleting the value.
                    ' CreateSubKey builds the key if it is missing, so after any set the default
                    ' value exists.
                    ObjRK = Registry.ClassesRoot.CreateSubKey("Paint.Picture\DefaultIcon")
                    If Value Then ObjRK.SetValue("", "%1") Else ObjRK.SetValue("", "shimgvw.dll,1")
                Catch ex As Exception

                End Try
            End Set
        End Property
        ''' <summary>
        ''' The getter returns False only when the InProcServer32 default value equals the system
        ''' directory plus \shimgvw.dll, ignoring case. Any other path, an empty value, or a missing
        ''' key (OpenSubKey returns Nothing and the call throws) reads True. GetValue expands
        ''' environment references by default, so a %SystemRoot% path compares in expanded form.
        ''' </summary>
        Public Property CloseShimgvw() As Boolean
            'HKEY_CLASSES_ROOT\CLSID\{6e33091c-d2f8-4740-b55e-2e11d1477a2c}\InProcServer32
            '@ = %SystemRoot%\System32\shimgvw.dll
            Get
                Try
                    Dim sPic As String = Registry.ClassesRoot.OpenSubKey("CLSID\{6e33091c-d2f8-4740-b55e-2e11d1477a2c}\InProcServer32").GetValue("", "")
                    If sPic.ToLower = (Environment.SystemDirectory + "\shimgvw.dll").ToLower Then Return False Else Return True
                Catch ex As Exception
                    Return True
                End Try
            End Get
            Set(ByVal Value As Boolean)
                If Value Then
                    '关闭是一个shell命令
                    '关闭
                    Try
                        ' Runs regsvr32 silently in a hidden window and waits at most 1000 ms. If
                        ' registration takes longer, Shell returns anyway. The outcome is not
                        ' inspected, so only reading the getter again shows the new state.
                        Shell("regsvr32.exe /s /u shimgvw.dll", AppWinStyle.Hide, True, 1000)
                    Catch ex As Exception

                    End Try
                Else
                    '开启
                    Try
                        Shell("regsvr32.exe /s shimgvw.dll", AppWinStyle.Hide, True, 1000)
                    Catch ex As Exception

                    End Try
                End If
            End Set
        End Property
        ''' <summary>
        ''' Follows the same pattern as CloseShimgvw, but checks the shmedia.dll class registration
        ''' and registers or unregisters shmedia.dll.
        ''' </summary>
        Public Property CloseShmedia() As Boolean
            Get
                'HKEY_CLASSES_ROOT\CLSID\{875CB1A1-0F29-45de-A1AE-CFB4950D0B78}\InProcServer32
                '@ = %SystemRoot%\System32\shmedia.dll
                Try
                    Dim sMedia As String = Registry.ClassesRoot.OpenSubKey("CLSID\{875CB1A1-0F29-45de-A1AE-CFB4950D0B78}\InProcServer32").GetValue("", "")
                    If sMedia.ToLower = (Environment.SystemDirectory + "\shmedia.dll").ToLower Then Return False Else Return True
                Catch ex As Exception
                    Return True
                End Try
            End Get
            Set(ByVal Value As Boolean)
                If Value Then
                    '关闭是一个shell命令
                    '关闭
                    Try
                        Shell("regsvr32.exe /s /u shmedia.dll", AppWinStyle.Hide, True, 1000)
                    Catch ex As Exception
                    End Try
                Else
                    '开启
                    Try
                        Shell("regsvr32.exe /s shmedia.dll", AppWinStyle.Hide, True, 1000)
                    Catch ex As Exception
                    End Try
                End If
            End Set
        End Property


    End Class
#End Region

#Region "新增:网络"
    Partial Public Class MyClsNet
        ''' <summary>
        ''' Network and sharing settings. The integer properties pass values through with no range
        ''' check.
        ''' </summary>
        ''' <remarks>
        ''' MTU is a value of each adapter's key under Interfaces: the first adapter's is read and
        ''' every adapter's is written.
        ''' </remarks>
        Public Property MTU() As Integer
            Get
                ' With no adapter subkeys the loop never runs, and the getter ends with the
                ' Integer default, 0. A missing Interfaces key throws inside the Try, so it also
                ' reads 0.
                MainRK = Registry.LocalMachine
                Try
                    For Each sAdapter As String In MainRK.OpenSubKey("SYSTEM\CurrentControlSet\Services\Tcpip\Parameters\Interfaces").GetSubKeyNames()
                        Return MyClsREG_DWORD.GetRegValue("SYSTEM\CurrentControlSet\Services\Tcpip\Parameters\Interfaces\" & sAdapter, "MTU")
                    Next
                Catch
                End Try
            End Get
            Set(ByVal Value As Integer)
                MainRK = Registry.LocalMachine
                Try
                    ' The Try encloses the whole loop. An exception on one adapter therefore ends
                    ' the loop, and the adapters after it keep their old MTU.
                    For Each sAdapter As String In MainRK.OpenSubKey("SYSTEM\CurrentControlSet\Services\Tcpip\Parameters\Interfaces").GetSubKeyNames()
                        MyClsREG_DWORD.SetRegValue("SYSTEM\CurrentControlSet\Services\Tcpip\Parameters\Interfaces\" & sAdapter, "MTU", Value)
                    Next
                Catch
                End Try
            End Set
        End Property
        ''' <summary>
        ''' TCPWindowSize is written as given, and 0 is stored like any other value.
        ''' </summary>
        Public Property TCPWindowSize() As Integer
            Get
                MainRK = Registry.LocalMachine
                Return MyClsREG_DWORD.GetRegValue("SYSTEM\CurrentControlSet\Services\Tcpip\Parameters", "TCPWindowSize")
            End Get
            Set(ByVal Value As Integer)
                MainRK = Registry.LocalMachine
                MyClsREG_DWORD.SetRegValue("SYSTEM\CurrentControlSet\Services\Tcpip\Parameters", "TCPWindowSize", Value)
            End Set
        End Property
        Public Property DefaultTTL() As Integer
            Get
                MainRK = Registry.LocalMachine
                Return MyClsREG_DWORD.GetRegValue("SYSTEM\CurrentControlSet\Services\Tcpip\Parameters", "DefaultTTL")
            End Get
            Set(ByVal Value As Integer)
                MainRK = Registry.LocalMachine
                MyClsREG_DWORD.SetRegValue("SYSTEM\CurrentControlSet\Services\Tcpip\Parameters", "DefaultTTL", Value)
            End Set
        End Property
        ''' <summary>
        ''' Unlike its neighbours, this value is under VxD\MSTCP rather than Tcpip\Parameters.
        ''' </summary>
        Public Property NameSrvQueryTimeout() As Integer
            Get
                MainRK = Registry.LocalMachine
                Return MyClsREG_DWORD.GetRegValue("System\CurrentControlSet\Services\VxD\MSTCP", "NameSrvQueryTimeout")
            End Get
            Set(ByVal Value As Integer)
                MainRK = Registry.LocalMachine
                MyClsREG_DWORD.SetRegValue("System\CurrentControlSet\Services\VxD\MSTCP", "NameSrvQueryTimeout", Value)
            End Set
        End Property
        ''' <summary>
        ''' EnablePMTUDiscovery and EnablePMTUBHDetect are independent flags under Tcpip\Parameters.
        ''' Setting one does not change the other.
        ''' </summary>
        Public Property EnablePMTUDiscovery() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted("SYSTEM\CurrentControlSet\Services\Tcpip\Parameters", "EnablePMTUDiscovery")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue("SYSTEM\CurrentControlSet\Services\Tcpip\Parameters", "EnablePMTUDiscovery", Value)
            End Set
        End Property
        Public Property EnablePMTUBHDetect() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted("SYSTEM\CurrentControlSet\Services\Tcpip\Parameters", "EnablePMTUBHDetect")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue("SYSTEM\CurrentControlSet\Services\Tcpip\Parameters", "EnablePMTUBHDetect", Value)
            End Set
        End Property
        Public Property SackOpts() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted("SYSTEM\CurrentControlSet\Services\Tcpip\Parameters", "SackOpts")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue("SYSTEM\CurrentControlSet\Services\Tcpip\Parameters", "SackOpts", Value)
            End Set
        End Property
        ''' <summary>
        ''' True only when Tcp1323Opts is exactly 3, so 1 or 2 read False. The setter writes only 3
        ''' or 0, and CreateSubKey opens the key writable, creating it if needed.
        ''' </summary>
        Public Property Tcp1323Opts() As Boolean
            Get
                Try
                    ObjRK = Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Services\Tcpip\Parameters")
                    If ObjRK.GetValue("Tcp1323Opts") = 3 Then Return True Else Return False
                Catch ex As Exception
                    Return False
                End Try
            End Get
            Set(ByVal Value As Boolean)
                '默认不启用
                Try
                    ObjRK = Registry.LocalMachine.CreateSubKey("SYSTEM\CurrentControlSet\Services\Tcpip\Parameters")
                    If Value Then ObjRK.SetValue("Tcp1323Opts", 3) Else ObjRK.SetValue("Tcp1323Opts", 0)
                Catch ex As Exception
                End Try
            End Set
        End Property
        ''' <summary>
        ''' The flag is inverted: True means the NameSpace key is absent. Setting True deletes the
        ''' key, and the Catch absorbs the exception DeleteSubKey raises when the key is already
        ''' gone. Setting False recreates the key with a fixed default string; that branch has no
        ''' Try, so a failure there reaches the caller.
        ''' </summary>
        Public Property ConnectSpeed() As Boolean
            Get
                'HKLM\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\RemoteComputer\NameSpace\{D6277990-4C6A-11CF-8D87-00AA0060F5BF}
                Try
                    ObjRK = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\RemoteComputer\NameSpace\{D6277990-4C6A-11CF-8D87-00AA0060F5BF}")
                    If ObjRK Is Nothing Then Return True Else Return False
                Catch ex As Exception
                    Return True
                End Try
            End Get
            Set(ByVal Value As Boolean)
                If Value Then
                    Try
                        Registry.LocalMachine.DeleteSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\RemoteComputer\NameSpace\{D6277990-4C6A-11CF-8D87-00AA0060F5BF}")
                    Catch ex As Exception
                    End Try
                Else
                    ObjRK = Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\RemoteComputer\NameSpace\{D6277990-4C6A-11CF-8D87-00AA0060F5BF}")
                    ObjRK.SetValue("", "任务计划")
                End If
            End Set
        End Property
        ''' <summary>
        ''' Like AutoRunCD and fDenyTSConnections, this calls the helper overload with a leading
        ''' True.
        ''' </summary>
        Public Property DisableTaskOffload() As Boolean
            'HKLM\SYSTEM\CurrentControlSet\Services\Tcpip\Parameters, DisableTaskOffload (REG_DWORD)
            Get

                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted(True, "SYSTEM\CurrentControlSet\Services\Tcpip\Parameters", "DisableTaskOffload")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue(True, "SYSTEM\CurrentControlSet\Services\Tcpip\Parameters", "DisableTaskOffload", Value)
            End Set
        End Property
        ''' <summary>
        ''' Reads NonBestEffortLimit with 20 as the fallback when the value is missing. A missing
        ''' Psched key leaves ObjRK as Nothing, the call throws, and the Catch also yields 20. The
        ''' setter writes through the helper instead.
        ''' </summary>
        Public Property NonBestEffortLimit() As Integer
            Get
                Try
                    ObjRK = Registry.LocalMachine.OpenSubKey("SOFTWARE\Policies\Microsoft\Windows\Psched")
                    Return ObjRK.GetValue("NonBestEffortLimit", 20)
                Catch ex As Exception
                    Return 20
                End Try
            End Get
            Set(ByVal Value As Integer)
                MainRK = Registry.LocalMachine
                MyClsREG_DWORD.SetRegValue("SOFTWARE\Policies\Microsoft\Windows\Psched", "NonBestEffortLimit", Value)
            End Set
        End Property
        '============================================================================
        Public Property fDenyTSConnections() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted(True, "SYSTEM\CurrentControlSet\Control\Terminal Server", "fDenyTSConnections")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue(True, "SYSTEM\CurrentControlSet\Control\Terminal Server", "fDenyTSConnections", Value)
            End Set
        End Property
        ''' <summary>
        ''' The flag is stored as the value named Hidden under LanmanServer\Parameters.
        ''' </summary>
        Public Property HiddenServerName() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted("SYSTEM\CurrentControlSet\Services\LanmanServer\Parameters", "Hidden")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue("SYSTEM\CurrentControlSet\Services\LanmanServer\Parameters", "Hidden", Value)
            End Set
        End Property

        ''' <summary>
        ''' The policy is written under HKCU, so it applies to the current user only.
        ''' </summary>
        Public Property NoEntireNetwork() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_DWORD.RegIsSeted("Software\Microsoft\Windows\CurrentVersion\Policies\Network", "NoEntireNetwork")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue("Software\Microsoft\Windows\CurrentVersion\Policies\Network", "NoEntireNetwork", Value)
            End Set
        End Property
        ''' <summary>
        ''' The getter reads only the Software\Policies copy. The setter first writes the Group
        ''' Policy Objects\LocalUser mirror and then that copy, with DoEvents between them so
        ''' pending UI messages are handled between the two writes.
        ''' </summary>
        Public Property PreventRun() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_DWORD.RegIsSeted("Software\Policies\Microsoft\Messenger\Client", "PreventRun")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue("Software\Microsoft\Windows\CurrentVersion\Group Policy Objects\LocalUser\Software\Policies\Microsoft\Messenger\Client", "PreventRun", Value)
                Application.DoEvents()
                MyClsBlnREG_DWORD.SetRegValue("Software\Policies\Microsoft\Messenger\Client", "PreventRun", Value)
            End Set
        End Property
        Public Property EnableRemoteConnect() As Boolean
            Get
                MainRK = Registry.LocalMachine
                ' This is a string flag, where true means EnableRemoteConnect equals "Y".
                Return MyClsBlnREG_SZ.RegIsSeted("SOFTWARE\Microsoft\Ole", "EnableRemoteConnect", "Y")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_SZ.SetRegValue("SOFTWARE\Microsoft\Ole", "EnableRemoteConnect", "Y", Value)
            End Set
        End Property
        ' Messenger 服务:Start = 4 为禁用,2 为自动
        Public ReadOnly Property MessangerIsClose() As Boolean
            Get
                MainRK = Registry.LocalMachine
                ' Converts Start to text and compares it with "4". Automatic (2) reads False, and
                ' so does any other value such as 3.
                Return CStr(MyClsREG_DWORD.GetRegValue("SYSTEM\CurrentControlSet\Services\Messenger", "Start")) = "4"
            End Get
        End Property
        Public Sub CloseMessanger()
            MainRK = Registry.LocalMachine
            ' CloseMessanger and EnableMessanger are the only writers of Start here. Enabling
            ' always writes 2, so a previous setting such as 3 is not restored.
            MyClsREG_DWORD.SetRegValue("SYSTEM\CurrentControlSet\Services\Messenger", "Start", 4)
        End Sub
        Public Sub EnableMessanger()
            MainRK = Registry.LocalMachine
            MyClsREG_DWORD.SetRegValue("SYSTEM\CurrentControlSet\Services\Messenger", "Start", 2)
        End Sub
        ' 局域网中的一台计算机:本机
        Public Function GetBrowseNetworkWorkstation() As String
            ' Returns the local computer name from Environment; no registry value is read.
            Return Environment.MachineName
        End Function
        Public Property NoNetCrawling() As Boolean
            Get
                MainRK = Registry.CurrentUser
                ' NoNetCrawling is a per-user flag under Explorer\Advanced in HKCU.
                Return MyClsBlnREG_DWORD.RegIsSeted("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "NoNetCrawling")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "NoNetCrawling", Value)
            End Set
        End Property

    End Class
#End Region

End Module
