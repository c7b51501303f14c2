' Wraps the current user's registry and a few Win32 calls for a wallpaper tool, and a nested
' Wallpaper class downloads an image and applies it as the desktop wallpaper. The registry
' properties all open their keys into the one shared ObjRK field, so each read or write replaces
' the key that field held before. IsExpired gives the startup code its trial check.
Imports microsoft.VisualBasic
Imports System
Imports microsoft.Win32
Imports System.Security
Imports System.Runtime.InteropServices


Module Module1

    <DllImport("kernel32.dll", EntryPoint:="SetProcessWorkingSetSize", CharSet:=System.Runtime.InteropServices.CharSet.Auto, SetLastError:=True)> _
    Public Function SetProcessWorkingSetSize(ByVal procHandle As IntPtr, ByVal min As Integer, ByVal max As Integer) As Boolean
    End Function
    ''' <summary>
    ''' ObjRK is reassigned by readWrite, AutoRun and the origin properties, and none of them closes
    ''' the earlier key.
    ''' </summary>
    Private ObjRK As RegistryKey, STRegLocation As String = "Software\Fenrinix\Wallpaper"
    ''' <summary>
    ''' Passing -1 for both minimum and maximum asks Windows to trim the process working set as far
    ''' as it can. Any failure is swallowed.
    ''' </summary>
    Public Sub SetProcessWorkingSetSize()
        Try
            SetProcessWorkingSetSize(System.Diagnostics.Process.GetCurrentProcess.Handle, -1, -1)
        Catch
        End Try
    End Sub
    Public ReadOnly Property IsExpired() As Boolean
        Get
            ' If the key is absent, objExp is Nothing, so GetValue throws and Catch reports not
            ' expired. A missing value compares as zero, so only a stored 1 gives True.
            Dim objExp As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Internet Settings")

            Try
                If objExp.GetValue("Expire") = 1 Then
                    Return True
                Else
                    Return False
                End If
            Catch
                Return False
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Returns count distinct Shorts from minValue to maxValue inclusive. arrFlagNumber marks
    ''' values already taken and is indexed by the value itself, so it runs up to maxValue.
    ''' </summary>
    Public Function NorepeatedRND(ByVal minValue As Short, ByVal maxValue As Short, ByVal count As Short) As Array
        Dim I, J As Short
        Dim arrRandomNumber(count - 1) As Short
        Dim arrFlagNumber(maxValue) As Short
        For I = 0 To maxValue
            arrFlagNumber(I) = 0
        Next
        J = 0
        Randomize()
        Do While J < count
            ' Rnd lies in [0,1), so with minValue 1 and maxValue 5 this is Int(5*Rnd+1), giving 1
            ' through 5.
            Dim RD As Short = Int(((maxValue - minValue) + 1) * Rnd() + minValue)
            ' A repeated value is discarded and drawn again, so the loop ends only after count
            ' distinct values.
            If arrFlagNumber(RD) = 0 Then
                arrFlagNumber(RD) = 1
                ' The first pass shrinks the array to one element and each later pass grows it by
                ' one, so it holds exactly count entries at the end.
                ReDim Preserve arrRandomNumber(J)
                arrRandomNumber(J) = RD
                J += 1
            End If
        Loop
        Return arrRandomNumber
    End Function
    Public Property readWrite(ByVal valueName As String) As String
        Get
            Try
                ' If the subkey is missing, ObjRK is Nothing and GetValue throws, so the getter
                ' returns Nothing rather than the empty-string default.
                ObjRK = Registry.CurrentUser.OpenSubKey(STRegLocation)
                Return ObjRK.GetValue(valueName, "")
            Catch
            End Try
        End Get
        Set(ByVal Value As String)
            Try
                ObjRK = Registry.CurrentUser.OpenSubKey(STRegLocation, True)
            Catch
            End Try
            ' Opening for write leaves ObjRK Nothing while the subkey doesn't exist yet, so the
            ' subkey is created and then reopened writable.
            If ObjRK Is Nothing Then
                Registry.CurrentUser.CreateSubKey(STRegLocation)
                ObjRK = Registry.CurrentUser.OpenSubKey(STRegLocation, True)
            End If
            ObjRK.SetValue(valueName, Value)
        End Set
    End Property
    Public Property AutoRun() As Boolean
        Get
            ObjRK = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run")
            ' Any non-empty Wallpaper entry counts as enabled, whatever it holds.
            If ObjRK.GetValue("Wallpaper", "") <> "" Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            ObjRK = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
            If Value = True Then
                ' The path is quoted so that spaces survive. The /1 argument makes Main in subMain
                ' start the form hidden with its tray icon.
                ObjRK.SetValue("Wallpaper", """" & Application.ExecutablePath & """ /1")
            Else
                ObjRK.DeleteValue("Wallpaper", False)
            End If
        End Set
    End Property
    Public Property WallpaperOriginX() As Short
        Get
            ObjRK = Registry.CurrentUser.OpenSubKey("Control Panel\Desktop")
            ' Falls back to 0 when the value is unset, and the stored value is converted to Short.
            Return ObjRK.GetValue("WallpaperOriginX", 0)
        End Get
        Set(ByVal Value As Short)
            ObjRK = Registry.CurrentUser.OpenSubKey("Control Panel\Desktop", True)
            ObjRK.SetValue("WallpaperOriginX", Value)
        End Set
    End Property
    Public Property WallpaperOriginY() As Short
        Get
            ObjRK = Registry.CurrentUser.OpenSubKey("Control Panel\Desktop")
            Return ObjRK.GetValue("WallpaperOriginY", 0)
        End Get
        Set(ByVal Value As Short)
            ObjRK = Registry.CurrentUser.OpenSubKey("Control Panel\Desktop", True)
            ObjRK.SetValue("WallpaperOriginY", Value)
        End Set
    End Property
    Public Sub refreshReg()
        ' Closes the HKEY_CURRENT_USER root key, which flushes any changes it has pending.
        Registry.CurrentUser.Close()
    End Sub
    Class Wallpaper
        Public Declare Ansi Function SystemParametersInfo Lib "user32" Alias "SystemParametersInfoA" ( _
            ByVal uAction As Integer, _
            ByVal uParam As Integer, _
            ByVal lpvParam As String, _
            ByVal fuWinIni As Integer) _
            As Integer


        ''' <summary>
        ''' SetWallpaper maps each value to a WallpaperStyle and TileWallpaper pair.
        ''' </summary>
        Public Enum Style As Integer
            Tiled
            Centered
            Stretched
        End Enum

        Const SPI_SETDESKWALLPAPER As Short = 20
        ''' <summary>
        ''' Together these flags keep the new wallpaper in the user profile and notify other windows
        ''' of the change.
        ''' </summary>
        Const SPIF_UPDATEINIFILE As Short = &H1
        Const SPIF_SENDWININICHANGE As Short = &H2

        ''' <summary>
        ''' Downloads the image, re-encodes it as a BMP in the temp folder and applies it with the
        ''' chosen style. Any download, decode, save or registry failure returns False, and Finally
        ''' releases whatever was created.
        ''' </summary>
        Function SetWallpaper(ByVal uri As Uri, ByVal style As Style) As Boolean
            Dim img As System.Drawing.Image = Nothing
            Dim strm As System.IO.Stream = Nothing
            Dim key As Microsoft.Win32.RegistryKey = Nothing
            Dim client As System.Net.WebClient = Nothing
            Try
                client = New System.Net.WebClient

                strm = client.OpenRead(uri.ToString)
                img = Drawing.Bitmap.FromStream(strm)
                ' The file name is fixed, so each call overwrites the previous file.
                Dim wallpaper As String = IO.Path.Combine(IO.Path.GetTempPath, "wallpaper.bmp")
                img.Save(wallpaper, System.Drawing.Imaging.ImageFormat.Bmp)
                key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Control Panel\Desktop", True)
                ' Stretched writes 2/0, Centered 1/0 and Tiled 1/1. These are written before
                ' SystemParametersInfo so that the call picks them up.
                If style = style.Stretched Then
                    key.SetValue("WallpaperStyle", "2")
                    key.SetValue("TileWallpaper", "0")
                ElseIf style = style.Centered Then
                    key.SetValue("WallpaperStyle", "1")
                    key.SetValue("TileWallpaper", "0")
                ElseIf style = style.Tiled Then
                    key.SetValue("WallpaperStyle", "1")
                    key.SetValue("TileWallpaper", "1")
                End If

                Try
                    SystemParametersInfo(SPI_SETDESKWALLPAPER, 0, wallpaper, SPIF_SENDWININICHANGE Or SPIF_UPDATEINIFILE)
                Catch ex As EntryPointNotFoundException
                    ' A host without user32's call (Mono) gets what SPIF_UPDATEINIFILE keeps in the profile.
                    key.SetValue("Wallpaper", wallpaper)
                End Try
                Return True
            Catch
                Return False
            Finally
                If key IsNot Nothing Then key.Close()
                If img IsNot Nothing Then img.Dispose()
                If strm IsNot Nothing Then strm.Dispose()
                If client IsNot Nothing Then client.Dispose()
            End Try
        End Function

    End Class
End Module
