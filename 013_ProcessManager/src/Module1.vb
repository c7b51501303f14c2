Imports System.Runtime.InteropServices
Imports System.IO
Imports Microsoft.Win32
Module Module1


        ' This Function returns the address of the icon as a System.Drawing.Bitmap
        ' and takes 2 variables, first the path and filename of the exe/dll to 
        ' load and the icon index.
        Public Function ShellIcon(ByVal strIconPath As String, ByVal StartIndex As Integer) As Bitmap
            Dim hIcon As IntPtr
            Dim hIconEx(0) As IntPtr
            Dim icoInfo As ICONINFO

            'get one icon out of the file
            Try
                If ExtractIconEx(strIconPath, StartIndex, hIconEx, IntPtr.Zero, 1) = False Then
                    ' Nothing means no icon was found at StartIndex, for example when the file has
                    ' fewer icons than that.
                    Return Nothing
                End If
            Catch ex As DllNotFoundException
                ' Mono has no shell32: the caller falls back to the default icon.
                Return Nothing
            End Try
            'get the icon info
            If GetIconInfo(hIconEx(0), icoInfo) = False Then
                Return Nothing
            End If
            hIcon = icoInfo.hbmColor
            ' Only the color bitmap is used and the mask is ignored, so any transparency has to
            ' come from alpha in these bits.
            Dim bmp As Bitmap = Bitmap.FromHbitmap(hIcon)
            ' Release resources

            DestroyIcon(hIcon)
            ' The extracted handle is released only after its pixels are in bmp.
            DestroyIcon(hIconEx(0))

            ' Return icon
            Return FixAlphaBitmap(bmp)
        End Function
        Private Function FixAlphaBitmap(ByVal bmSource As Bitmap) As Bitmap
            Dim rect As New Rectangle(0, 0, bmSource.Width, bmSource.Height)
            Dim dataIn As System.Drawing.Imaging.BitmapData
            dataIn = bmSource.LockBits(rect, System.Drawing.Imaging.ImageLockMode.ReadOnly, bmSource.PixelFormat)
            ' The color bits are read again as 32bpp ARGB with the same stride, so alpha bytes in
            ' the icon's color bitmap are kept rather than treated as plain RGB. They are copied
            ' into a bitmap of its own before the source is unlocked.
            Dim bmOut As New Bitmap(New Bitmap(dataIn.Width, dataIn.Height, dataIn.Stride, System.Drawing.Imaging.PixelFormat.Format32bppArgb, dataIn.Scan0))
            bmSource.UnlockBits(dataIn)
            ' A color built from ARGB values names itself in hex without leading zeros, so an
            ' alpha below &H10 gives fewer than 8 characters; fully transparent black gives "0".
            ' Such a bitmap returns Nothing, and the caller falls back to the shell icon. The
            ' bitmap must be at least 16x16 or GetPixel throws.
            If bmOut.GetPixel(15, 15).Name.Length < 8 Then Return Nothing
            Return bmOut
        End Function

        Public Function GetFilePath(ByVal FilePath As String) As String
            ' InStr is 1-based, so subtracting 2 gives the 0-based index of the drive letter:
            ' "\??\C:\a.exe" finds ":\" at 6, and Substring(4) returns "C:\a.exe". The path must
            ' contain ":\", or the index is -2 and Substring throws. A Unix path (Mono) is taken as is.
            If FilePath.StartsWith("/") Then Return FilePath
            Return FilePath.Substring(InStr(FilePath, ":\") - 2)
        End Function
        Public Sub SetPicImage(ByVal picProcess As PictureBox, ByVal ProcessPath As String)
            picProcess.Image = ShellIcon(ProcessPath, 0)
            If picProcess.Image Is Nothing Then
                picProcess.Image = MyClsIcon.GetDefaultIcon(ProcessPath, MyClsIcon.IconSize.LargeIcon).ToBitmap()
            End If
        End Sub
#Region "Win32 APIs and structures"

        ''' <summary>
        ''' This dialog is exported only by ordinal 62, and nMaxFile must give the StringBuilder's
        ''' capacity.
        ''' </summary>
        Public Declare Unicode Function PickIconDlg Lib "shell32.dll" Alias "#62" _
                                    (ByVal hwndOwner As IntPtr, _
                                    ByVal lpstrFile As System.Text.StringBuilder, _
                                    ByVal nMaxFile As Int32, _
                                    ByRef lpdwIconIndex As Int32) As Int32
#End Region
        ' This Function destroys unmanaged icon resource
        <System.Runtime.InteropServices.DllImport("user32.dll", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
        Public Function DestroyIcon(ByVal hIcon As Integer) As Integer
        End Function
        <System.Runtime.InteropServices.DllImport("shell32.dll", EntryPoint:="ExtractIconA", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
        Public Function ExtractIcon(ByVal hInst As IntPtr, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.VBByRefStr)> ByRef lpszExeFileName As String, ByVal nIconIndex As Integer) As IntPtr
        End Function
        ' DllImports
        'Extract Icons From File
        <DllImport("shell32.dll", EntryPoint:="ExtractIconEx", CallingConvention:=CallingConvention.StdCall)> _
        Private Function ExtractIconEx(ByVal lpszFile As String, _
        ByVal nIconIndex As Integer, _
        ByVal phiconLarge() As IntPtr, _
        ByVal phiconSmall As IntPtr, _
        ByVal nIcons As Integer) As Boolean
        End Function

        'destroys registerd System Resource
        <DllImport("user32", EntryPoint:="DestroyIcon", CallingConvention:=CallingConvention.StdCall)> _
        Private Function DestroyIcon(ByVal hIcon As IntPtr) As Boolean
        End Function

        ' fills ICONINFO structure for a given icon handle
        <DllImport("user32", EntryPoint:="GetIconInfo", CallingConvention:=CallingConvention.StdCall)> _
        Private Function GetIconInfo(ByVal hIcon As IntPtr, _
        ByRef piconinfo As ICONINFO) As Boolean
        End Function

        Private Declare Auto Function SHGetFileInfo Lib "shell32" Alias "SHGetFileInfo" (ByVal pszPath As String, ByVal dwFileAttributes As Integer, ByRef psfi As SHFILEINFO, ByVal cbFileInfo As Integer, ByVal uFlagsn As SHGFI) As Integer

        'Explains ICONINFO STRUCTUR
        <StructLayout(LayoutKind.Sequential)> _
        Private Structure ICONINFO
            ''' <summary>
            ''' Boolean marshals as a 4-byte BOOL, which keeps the later fields at their Win32
            ''' offsets.
            ''' </summary>
            Public fIcon As Boolean
            Public xHotspot As Int32
            Public yHotspot As Int32
            Public hbmMask As IntPtr
            Public hbmColor As IntPtr
        End Structure

        ' SHFILEINFO explains

        Private Structure _
      SHFILEINFO

            Public Sub New(ByVal B As Boolean)
                hIcon = IntPtr.Zero
                iIcon = 0
                dwAttributes = 0
                szDisplayName = Nothing
                szTypeName = Nothing
            End Sub

            Public hIcon As IntPtr
            ' : icon 
            Public iIcon As Int32
            ' : icoIndex 
            Public dwAttributes As Int32
            ' : SFGAO_ flags 
            <MarshalAs(UnmanagedType.LPStr)> Public szDisplayName As String ' : Display name (or path) 
            <MarshalAs(UnmanagedType.LPStr)> Public szTypeName As String ' : Type name 

        End Structure

        'Param to specify what attributes to get 
        <Flags()> Private Enum SHGFI

            SmallIcon = &H1 ' : get small icon 
            LargeIcon = &H0 ' : (default) get large icon 
            Icon = &H100 ' : get icon 
            DisplayName = &H200 ' : get display name 
            Typename = &H400 ' : get type name - 
            SysIconIndex = &H4000 ' : get system icon index 
            UseFileAttributes = &H10 ' : use passed dwFileAttribute 
        End Enum

        'This only needed to get and return icon size from user 
        Public Enum IconSize

            SmallIcon = SHGFI.SmallIcon
            LargeIcon = SHGFI.LargeIcon

        End Enum

        Public ReadOnly Property IsExpired() As Boolean
            Get
                Dim key As Microsoft.Win32.RegistryKey
                key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Internet Settings")
                ' A missing key leaves key Nothing, and the exception is caught here, so the
                ' property then returns False.
                Try
                    ' The value is compared late-bound, so only a stored 1 gives True; a missing
                    ' value compares as Nothing and gives False.
                    If key.GetValue("Expire") = 1 Then
                        Return True
                    End If
                Catch
                End Try
            End Get
        End Property

    End Module
