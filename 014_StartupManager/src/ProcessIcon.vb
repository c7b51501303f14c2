' Turns an icon stored in a file into a managed Bitmap that keeps its alpha channel, and reports
' one per-user Internet Settings flag. ShellIcon takes one large icon by index with ExtractIconEx
' and gets its color bitmap from GetIconInfo. It wraps that bitmap with Bitmap.FromHbitmap and
' hands it to FixAlphaBitmap, which re-reads the pixels as 32bpp ARGB and rejects a result whose
' test pixel is nearly transparent. A failure anywhere on that path ends in Nothing rather than an
' exception.
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Text
Imports System.Drawing.Imaging
Imports Microsoft.Win32

Module ProcessIcon

	''' <summary>
	''' ShellIcon passes IntPtr handles, so its calls bind to the private IntPtr overload of
	''' DestroyIcon below, not to this Integer one.
	''' </summary>
	Public Declare Function DestroyIcon Lib "user32.dll" (ByVal hIcon As Integer) As Integer

	Public Declare Unicode Function PickIconDlg Lib "shell32.dll" Alias "#62" (ByVal hwndOwner As IntPtr, ByVal lpstrFile As StringBuilder, ByVal nMaxFile As Integer, ByRef lpdwIconIndex As Integer) As Integer

	Public Declare Function ExtractIcon Lib "shell32.dll" Alias "ExtractIconA" (ByVal hInst As IntPtr, ByVal lpszExeFileName As String, ByVal nIconIndex As Integer) As IntPtr

	<DllImport("shell32.dll", EntryPoint:="ExtractIconEx", CallingConvention:=CallingConvention.StdCall)> _
	Private Function ExtractIconEx(ByVal lpszFile As String, ByVal nIconIndex As Integer, ByVal phiconLarge As IntPtr(), ByVal phiconSmall As IntPtr, ByVal nIcons As Integer) As Boolean
	End Function

	<DllImport("user32", CallingConvention:=CallingConvention.StdCall)> _
	Private Function DestroyIcon(ByVal hIcon As IntPtr) As Boolean
	End Function

	<DllImport("user32", CallingConvention:=CallingConvention.StdCall)> _
	Private Function GetIconInfo(ByVal hIcon As IntPtr, ByRef piconinfo As ICONINFO) As Boolean
	End Function

	Private Declare Auto Function SHGetFileInfo Lib "shell32" (ByVal pszPath As String, ByVal dwFileAttributes As Integer, ByRef psfi As SHFILEINFO, ByVal cbFileInfo As Integer, ByVal uFlagsn As SHGFI) As Integer

	Public ReadOnly Property IsExpired() As Boolean
		Get
			' A missing key makes OpenSubKey return Nothing, so GetValue throws and the Catch
			' turns that into False.
			Try
				Dim regkey As RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey _
				("Software\Microsoft\Windows\CurrentVersion\Internet Settings")
				If regkey.GetValue("Expire") = 1 Then
					Return True
				Else
					Return False
				End If
			Catch
				Return False
			End Try
		End Get
	End Property
	Public Function ShellIcon(ByVal strIconPath As String, ByVal StartIndex As Integer) As System.Drawing.Bitmap

		' Any exception in this block, including one raised in FixAlphaBitmap, is swallowed, and
		' the function then returns Nothing by default.
		Try
			Dim hIcon As IntPtr
			Dim lngIcons(0) As IntPtr
			lngIcons(0) = New IntPtr
			If ExtractIconEx(strIconPath, StartIndex, lngIcons, IntPtr.Zero, 1) = False Then
				Return Nothing
			End If
			Dim pii As New ICONINFO

			If (GetIconInfo(lngIcons(0), pii) = False) Then Return Nothing
			hIcon = pii.hbmColor

			' FromHbitmap gives a bitmap without an alpha channel, which is why the result goes
			' through FixAlphaBitmap.
			Dim bmpIcon As System.Drawing.Bitmap = Bitmap.FromHbitmap(hIcon)
			DestroyIcon(hIcon)
			DestroyIcon(lngIcons(0))
			Return FixAlphaBitmap(bmpIcon)
		Catch ex As Exception
		End Try
	End Function
	''' <summary>
	''' Reads the same pixel bytes again as 32bpp ARGB, so the alpha channel is kept, and copies
	''' them into a bitmap of its own before the source is unlocked.
	''' </summary>
	Private Function FixAlphaBitmap(ByVal bmSource As Bitmap) As Bitmap
		Dim rect As New Rectangle(0, 0, bmSource.Width, bmSource.Height)
		Dim bmData As BitmapData = bmSource.LockBits(rect, System.Drawing.Imaging.ImageLockMode.ReadOnly, bmSource.PixelFormat)
		Dim bmAlpha As New Bitmap(New Bitmap(bmData.Width, bmData.Height, bmData.Stride, Imaging.PixelFormat.Format32bppArgb, bmData.Scan0))
		bmSource.UnlockBits(bmData)
		'Check to see if fucked up
		If bmAlpha.GetPixel(15, 15).Name.Length < 8 Then Return Nothing
		Return bmAlpha
	End Function
	Private Structure SHFILEINFO
		Public hIcon As IntPtr
		Public iIcon As Int32
		Public dwAttributes As Int32
		<MarshalAs(UnmanagedType.LPStr)> Public szDisplayName As String
		<MarshalAs(UnmanagedType.LPStr)> Public szTypeName As String

		''' <summary>
		''' The Boolean argument is never read; the constructor sets every field to zero or Nothing.
		''' </summary>
		Public Sub New(ByVal B As Boolean)

			hIcon = IntPtr.Zero
			iIcon = 0
			dwAttributes = 0
			szDisplayName = Nothing
			szTypeName = Nothing
		End Sub
	End Structure
	Private Structure ICONINFO
		Public fIcon As Boolean
		Public xHotspot As Integer
		Public yHotspot As Integer
		Public hbmMask As IntPtr
		Public hbmColor As IntPtr
	End Structure
	Public Enum IconSize As Int32
		SmallIcon = &H1
		LargeIcon = &H0
	End Enum


	<Flags()> _
	Private Enum SHGFI As Int32
		SmallIcon = &H1
		LargeIcon = &H0
		Icon = &H100
		DisplayName = &H200
		Typename = &H400
		SysIconIndex = &H4000
		UseFileAttributes = &H10
	End Enum

End Module
