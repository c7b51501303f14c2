Imports System.Runtime.InteropServices
Imports System.IO

''' <summary>
''' Icons of files through the shell (SHGetFileInfo, ExtractIconEx). Where the shell gives no icon
''' (no shell32 under Mono, a file without one) a blank placeholder of the asked size comes back,
''' never Nothing: several callers add the result to an ImageList unchecked.
''' </summary>
Public Class MyClsIcon
	Private Declare Auto Function SHGetFileInfo Lib "shell32" (ByVal pszPath As String, _
	ByVal dwFileAttributes As Integer, _
	ByRef psfi As SHFILEINFO, _
	ByVal cbFileInfo As Integer, _
	ByVal uFlagsn As SHGFI) As Integer

	Private Declare Auto Function ExtractIconEx Lib "shell32" (ByVal lpszFile As String, ByVal nIconIndex As Integer, _
	ByVal phiconLarge As IntPtr(), ByVal phiconSmall As IntPtr(), ByVal nIcons As Integer) As Integer

	''' <summary>
	''' UseFileAttributes makes the shell go by the name alone, so Path need not exist.
	''' </summary>
	Public Shared Function GetDefaultIcon(ByVal Path As String, _
	Optional ByVal IconSize As IconSize = IconSize.SmallIcon, Optional ByVal SaveIconPath As String = "") As Icon
		Try
			Dim Icon As Icon
			Dim Filename As String = Path

			Dim FInfo As New SHFILEINFO(True)
			Dim Cbfileinfo As Integer = Marshal.SizeOf(FInfo)
			Dim Flags As SHGFI = SHGFI.Icon Or SHGFI.UseFileAttributes

			' IconSize adds only bit 0, which no other flag here sets. Icon Or
			' UseFileAttributes is &H110, and SmallIcon makes it &H111.
			Flags += CInt(IconSize)

			SHGetFileInfo(Filename, 256, FInfo, Cbfileinfo, Flags)

			Icon = Icon.FromHandle(FInfo.hIcon)

			' save icon
			If SaveIconPath <> "" Then
				' FileMode.Create overwrites an existing file at SaveIconPath.
				Dim Stream As New FileStream(SaveIconPath, FileMode.Create)
				Icon.Save(Stream)
				Stream.Close()
			End If
			Return Icon
		Catch
			Return BlankIcon(If((CInt(IconSize) And SHGFI.SmallIcon) <> 0, 16, 32))
		End Try
	End Function

	''' <summary>
	''' The icon at Index (negative: the resource id) in an exe, dll or ico file, large size.
	''' </summary>
	Public Shared Function ExtractIcons(ByVal FileName As String, ByVal Index As Integer) As Icon
		Try
			Dim hLarge(0) As IntPtr
			If ExtractIconEx(FileName, Index, hLarge, Nothing, 1) > 0 AndAlso hLarge(0) <> IntPtr.Zero Then
				Return Icon.FromHandle(hLarge(0))
			End If
		Catch
		End Try
		Return BlankIcon(32)
	End Function

	''' <summary>
	''' Splits a DefaultIcon text "file,index" at its last comma: {"file", "index"}. Without a comma
	''' the index is "0".
	''' </summary>
	Public Shared Function splitPathIndex(ByVal PathIndex As String) As String()
		Dim i As Integer = PathIndex.LastIndexOf(",")
		If i < 0 Then Return New String() {PathIndex, "0"}
		Return New String() {PathIndex.Substring(0, i), PathIndex.Substring(i + 1)}
	End Function

	''' <summary>
	''' The icon at IconIndex in FileName as a bitmap, large (32) or small (16).
	''' </summary>
	Public Shared Function GetIconFromFilename(ByVal FileName As String, ByVal IconIndex As Short, ByVal LargeIcon As Boolean) As Bitmap
		Try
			Dim hLarge(0), hSmall(0) As IntPtr
			If ExtractIconEx(FileName, IconIndex, hLarge, hSmall, 1) > 0 Then
				Dim hIcon As IntPtr = If(LargeIcon, hLarge(0), hSmall(0))
				If hIcon <> IntPtr.Zero Then Return Icon.FromHandle(hIcon).ToBitmap
			End If
		Catch
		End Try
		Return BlankIcon(If(LargeIcon, 32, 16)).ToBitmap
	End Function

	''' <summary>
	''' The placeholder: a transparent square icon.
	''' </summary>
	Private Shared Function BlankIcon(ByVal Size As Integer) As Icon
		Return Icon.FromHandle(New Bitmap(Size, Size).GetHicon)
	End Function

	''' <summary>
	''' These values equal the SHGFI small and large bits, so they can be added straight to the
	''' flags. The callers' names for the small icon are SmallIcon, Small, Small32 and idxSmall.
	''' </summary>
	Public Enum IconSize As Int32
		SmallIcon = &H1
		LargeIcon = &H0
		Small = &H1
		Large = &H0
		Small32 = &H1
		idxSmall = &H1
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

	''' <summary>
	''' The field order and Marshal.SizeOf of this layout set where the shell writes. Do not
	''' reorder or add fields.
	''' </summary>
	Private Structure SHFILEINFO
		Public hIcon As IntPtr
		Public iIcon As Int32
		Public dwAttributes As Int32
		<MarshalAs(UnmanagedType.LPStr)> Public szDisplayName As String
		<MarshalAs(UnmanagedType.LPStr)> Public szTypeName As String

		''' <summary>
		''' B is ignored. It only lets every field be cleared through a constructor call.
		''' </summary>
		Public Sub New(ByVal B As Boolean)

			hIcon = IntPtr.Zero
			iIcon = 0
			dwAttributes = 0
			szDisplayName = Nothing
			szTypeName = Nothing
		End Sub
	End Structure

End Class
