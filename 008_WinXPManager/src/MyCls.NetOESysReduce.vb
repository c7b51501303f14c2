' Reads and toggles Windows registry settings for network sharing, anonymous access and Outlook
' Express, creates a desktop mail shortcut, and fills ListViews with wallpapers, screen savers and
' keyboard layouts. Most properties open a key into the shared ObjRK variable, compare one value,
' and map it to a Boolean. Setters write a marker value or delete it, and they swallow every
' error. Properties that call the MyClsREG_SZ, MyClsBlnREG_DWORD or MyClsREG_DWORD helpers first
' assign MainRK to the hive that the relative path belongs under. The listing methods add an icon
' to a class-level ImageList for each row and call Application.DoEvents after each row so the form
' keeps repainting.
Option Strict Off
Option Explicit On

Imports System
Imports Microsoft
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports System.Management
Imports System.IO
Imports LORVARA
Imports ServiceControllerExtended
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Drawing.Imaging
Imports System.Windows.Forms


Partial Module MyCls

    Partial Public Class MyClsNet

		''' <summary>
		''' Builds a .lnk through the WSH COM object in the user's Desktop folder. It targets
		''' rundll32 with hmmapi.dll's OpenInboxHandler entry. On any failure it shows the exception
		''' text instead of the success box.
		''' </summary>
		Public Sub CreateHotmailShortcut()
			Try
				Dim WSH As New IWshRuntimeLibrary.WshShellClass
				Dim strShortCutFile As String
				' The desktop path is lower-cased before the fixed file name is appended, so only
				' the folder part changes case.
				strShortCutFile = Environment.GetFolderPath(Environment.SpecialFolder.Desktop).ToLower & "\Hotmail邮箱.lnk"
				Dim shortCut As IWshRuntimeLibrary.IWshShortcut
				shortCut = WSH.CreateShortcut(strShortCutFile)
				With shortCut
					' The icon is picked by index from shell32.dll in the system directory.
					' TargetPath and Arguments keep %windir% and %ProgramFiles% as literal text in
					' the shortcut.
					.IconLocation = Environment.SystemDirectory & "\shell32.dll,130"
					.TargetPath = "%windir%\System32\rundll32.exe"
					.Arguments = """%ProgramFiles%\Internet Explorer\hmmapi.dll"",OpenInboxHandler"
					.Save()
				End With
				MessageBox.Show("成功创建桌面Hotmail快捷方式！", "完成", MessageBoxButtons.OK, MessageBoxIcon.Information)
			Catch ex As Exception
				MessageBox.Show(ex.Message)
			End Try
		End Sub

        ''' <summary>
        ''' True only when AutoShareWks exists and equals 0. A missing value falls back to -1 and
        ''' gives False. A missing key leaves ObjRK as Nothing, GetValue throws, and the result is
        ''' False.
        ''' </summary>
        Public Property NoAutoShareWks() As Boolean
            Get
                Try
                    ObjRK = Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Services\lanmanserver\parameters")
                    If ObjRK.GetValue("AutoShareWks", -1) = 0 Then
                        Return True
                    Else
                        Return False
                    End If
                Catch
                    Return False
                Finally
                    ' Closes the key on every path out of the getter. The Nothing check covers the
                    ' case where OpenSubKey found no key.
                    If ObjRK IsNot Nothing Then ObjRK.Close()
                End Try
            End Get
            Set(ByVal Value As Boolean)
                Try
                    ObjRK = Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Services\lanmanserver\parameters", True)
                    ' True writes 0. False deletes the value so the service default applies.
                    ' DeleteValue with False does not throw when the value is already absent, and
                    ' any other failure, such as no write access, leaves the registry unchanged
                    ' without notice.
                    If Value = True Then
                        ObjRK.SetValue("AutoShareWks", 0)
                    Else
                        ObjRK.DeleteValue("AutoShareWks", False)
                    End If
                Catch

                End Try
            End Set
        End Property

        ''' <summary>
        ''' Same mapping as NoAutoShareWks but for AutoShareServer: 0 means True, and absent or any
        ''' other number means False.
        ''' </summary>
        Public Property NoAutoShareServer() As Boolean
            Get
                Try
                    ObjRK = Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Services\lanmanserver\parameters")
                    If ObjRK.GetValue("AutoShareServer", -1) = 0 Then
                        Return True
                    Else
                        Return False
                    End If
                Catch
                    Return False
                End Try
            End Get
            Set(ByVal Value As Boolean)
                Try
                    ObjRK = Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Services\lanmanserver\parameters", True)
                    If Value = True Then
                        ObjRK.SetValue("AutoShareServer", 0)
                    Else
                        ObjRK.DeleteValue("AutoShareServer", False)
                    End If
                Catch

                End Try
            End Set
        End Property

        ''' <summary>
        ''' True only when RestrictAnonymous is 1. A missing value comes back as Nothing, and the
        ''' late-bound comparison with 1 treats it as 0, so the result is False; a value of 2 is
        ''' also False.
        ''' </summary>
        Public Property RestrictAnonymous() As Boolean
            Get
                ObjRK = Registry.LocalMachine.OpenSubKey("System\CurrentControlSet\Control\Lsa")
                Try
                    If ObjRK.GetValue("RestrictAnonymous") = 1 Then
                        Return True
                    Else
                        Return False
                    End If
                Catch
                    Return False
                End Try
            End Get
            Set(ByVal Value As Boolean)
                Try
                    ObjRK = Registry.LocalMachine.OpenSubKey("System\CurrentControlSet\Control\Lsa", True)
                    If Value = True Then
                        ObjRK.SetValue("RestrictAnonymous", 1)
                    Else
                        ObjRK.DeleteValue("RestrictAnonymous", False)
                    End If
                Catch

                End Try
            End Set
        End Property

        ''' <summary>
        ''' Inverse logic: True means the delegate-folder subkey with this GUID name is absent. A
        ''' missing or unreadable DelegateFolders key also reports True.
        ''' </summary>
        Public Property DisSharedFolder() As Boolean
            Get
                Try
                    ObjRK = Registry.LocalMachine.OpenSubKey("SOFTWARE\microsoft\windows\CurrentVersion\Explorer\MyComputer\NameSpace\DelegateFolders")
                    Dim SubKeyName As String
                    For Each SubKeyName In ObjRK.GetSubKeyNames()
                        ' An exact, case-sensitive string compare, so a subkey spelled with
                        ' upper-case hex digits would not be matched and the getter would report
                        ' True.
                        If SubKeyName = "{59031a47-3f72-44a7-89c5-5595fe6b30ee}" Then
                            Return False
                        End If
                    Next
                    Return True
                Catch
                    Return True
                End Try
            End Get
            Set(ByVal Value As Boolean)
                Try
                    ObjRK = Registry.LocalMachine.OpenSubKey("SOFTWARE\microsoft\windows\CurrentVersion\Explorer\MyComputer\NameSpace\DelegateFolders", True)
                    If Value = True Then
                        ' DeleteSubKey throws if the subkey is already gone. That error is
                        ' swallowed, so setting True twice is harmless.
                        ObjRK.DeleteSubKey("{59031a47-3f72-44a7-89c5-5595fe6b30ee}")
                    Else
                        ' Setting False recreates the subkey with no values.
                        ObjRK.CreateSubKey("{59031a47-3f72-44a7-89c5-5595fe6b30ee}")
                    End If
                Catch

                End Try
            End Set
        End Property

        ''' <summary>
        ''' True only when the HKCU Explorer policy value NoRecentDocsNetHood is 1.
        ''' </summary>
        Public Property NoRecentDocsNetHood() As Boolean
            Get
                ObjRK = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer")
                Try
                    If ObjRK.GetValue("NoRecentDocsNetHood") = 1 Then
                        Return True
                    Else
                        Return False
                    End If
                Catch
                    Return False
                End Try
            End Get
            Set(ByVal Value As Boolean)
                Try
                    ' If the Policies\Explorer key does not exist under HKCU, OpenSubKey returns
                    ' Nothing, the next call throws, and nothing is written; this setter never
                    ' creates the key.
                    ObjRK = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", True)
                    If Value = True Then
                        ObjRK.SetValue("NoRecentDocsNetHood", 1)
                    Else
                        ObjRK.DeleteValue("NoRecentDocsNetHood", False)
                    End If
                Catch

                End Try
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Outlook Express settings, stored under HKCU\Identities per identity or under HKLM for
    ''' machine-wide switches.
    ''' </summary>
    Public Class MyClsOE
        ''' <summary>
        ''' Reads "Default User ID", as OEStoreRoot and EncodeMessages do. On
        ''' any failure it returns an empty string.
        ''' </summary>
        Public Function GetDefaultUserID() As String
            Try
                ObjRK = Registry.CurrentUser.OpenSubKey("Identities")
                ' If the key exists but the value does not, GetValue returns Nothing and the
                ' function returns Nothing rather than the empty string.
                GetDefaultUserID = ObjRK.GetValue("Default User ID")
            Catch
                GetDefaultUserID = ""
            End Try
        End Function

        ''' <summary>
        ''' Removes every identity and its settings. A missing Identities tree throws, and that
        ''' error is swallowed. Afterwards GetDefaultUserID yields an empty string.
        ''' </summary>
        Public Sub DelOldIdentities()
            Try
                Registry.CurrentUser.DeleteSubKeyTree("Identities")
            Catch

            End Try
        End Sub

        ''' <summary>
        ''' Two-step lookup: first the default identity ID, then Store Root under that identity's
        ''' Outlook Express 5.0 key. With an empty ID the path becomes "Identities\\Software\...",
        ''' which does not name any identity's key.
        ''' </summary>
        Public Property OEStoreRoot() As String
            Get
                MainRK = Registry.CurrentUser
                Dim UserID As String = MyClsREG_SZ.GetRegValue("Identities", "Default User ID")
                Application.DoEvents()
                Return MyClsREG_SZ.GetRegValue("Identities\" & UserID & "\Software\Microsoft\Outlook Express\5.0", "Store Root")
            End Get
            Set(ByVal Value As String)
                MainRK = Registry.CurrentUser
                Dim UserID As String = MyClsREG_SZ.GetRegValue("Identities", "Default User ID")
                Application.DoEvents()
                MyClsREG_SZ.SetRegValue("Identities\" & UserID & "\Software\Microsoft\Outlook Express\5.0", "Store Root", Value)
            End Set
        End Property

        Public Property OEAddressBook() As String
            Get
                MainRK = Registry.CurrentUser
                ' An empty value name addresses the key's default (unnamed) value, here holding
                ' the address book file path.
                Return MyClsREG_SZ.GetRegValue("Software\Microsoft\WAB\WAB4\Wab File Name", "")
            End Get
            Set(ByVal Value As String)
                MainRK = Registry.CurrentUser
                MyClsREG_SZ.SetRegValue("Software\Microsoft\WAB\WAB4\Wab File Name", "", Value)
            End Set
        End Property

        ''' <summary>
        ''' Deletes all mail account definitions for the current user. An absent tree is ignored.
        ''' </summary>
        Public Sub DelOldAccounts()
            Try
                Registry.CurrentUser.DeleteSubKeyTree("Software\Microsoft\Internet Account Manager")
            Catch
            End Try
        End Sub

        ''' <summary>
        ''' True when any identity blocks attachments. A Mail key without "Safe Attachments" counts
        ''' as 1 through the GetValue default. Example: the first identity has 0 and the second has
        ''' no value, so the result is True.
        ''' </summary>
        Public Property BlockAttachments() As Boolean
            Get
                BlockAttachments = False
                ObjRK = Registry.CurrentUser.OpenSubKey("Identities")
                ' No Identities key means there is nothing to inspect, so the getter keeps its
                ' False default.
                If ObjRK Is Nothing Then Exit Property
                Dim IDsubKeyNames As String
                Dim ID As String
                ' GetSubKeyNames is evaluated once before the loop, so reassigning ObjRK inside
                ' the loop does not disturb the enumeration. An identity with no Mail key throws
                ' inside the inner Try and is skipped.
                For Each IDsubKeyNames In ObjRK.GetSubKeyNames()
                    ID = IDsubKeyNames
                    Try
                        ObjRK = Registry.CurrentUser.OpenSubKey("Identities\" & ID & "\Software\Microsoft\Outlook Express\5.0\Mail")
                        If ObjRK.GetValue("Safe Attachments", 1) = 1 Then
                            BlockAttachments = True
                            Exit For
                        End If
                    Catch

                    End Try
                Next
            End Get
            Set(ByVal Value As Boolean)
                Try
                    Dim ID As String
                    ObjRK = Registry.CurrentUser.OpenSubKey("Identities")
                    Dim IDsubKeyNames As String
                    For Each IDsubKeyNames In ObjRK.GetSubKeyNames()
                        ID = IDsubKeyNames
                        ' CreateSubKey opens the Mail key or creates it, so every identity gets
                        ' the value written, 1 for True and 0 for False. A missing Identities key
                        ' aborts the whole loop silently.
                        ObjRK = Registry.CurrentUser.CreateSubKey("Identities\" & ID & "\Software\Microsoft\Outlook Express\5.0\Mail")
                        If Value = True Then
                            ObjRK.SetValue("Safe Attachments", 1)
                        Else
                            ObjRK.SetValue("Safe Attachments", 0)
                        End If
                    Next
                Catch ex As Exception

                End Try
            End Set
        End Property

        Public Property DisableMsoe() As Boolean
            Get
                Try
                    ' Reads the COM server path registered for this class ID. A missing key throws
                    ' and is reported as disabled.
                    Dim ComValue As String = Registry.ClassesRoot.OpenSubKey("CLSID\{abc00000-0000-0000-0000-000000000000}\InProcServer32").GetValue("", "")
                    Dim ComPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles).ToString & "\Outlook Express\msoe.dll"
                    ' Case-insensitive comparison with msoe.dll under Program Files. Only an exact
                    ' path match counts as enabled (False).
                    If ComValue.ToLower = ComPath.ToLower Then
                        Return False
                    Else
                        Return True
                    End If
                Catch ex As Exception
                    Return True
                End Try
            End Get
            Set(ByVal Value As Boolean)
                Dim ComPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles).ToString & "\Outlook Express\msoe.dll"
                If Value = True Then
                    Try
                        ' Silently unregisters the DLL. The quotes keep the space in the Program
                        ' Files path intact, and the call waits at most 1000 ms for regsvr32 to
                        ' finish.
                        Shell("regsvr32.exe /s /u """ & ComPath & """", AppWinStyle.Hide, True, 1000)
                    Catch

                    End Try
                Else
                    Try
                        ' Registers the same DLL again, with the same quoting and timeout, to
                        ' re-enable it.
                        Shell("regsvr32.exe /s """ & ComPath & """", AppWinStyle.Hide, True, 1000)
                    Catch

                    End Try
                End If
            End Set
        End Property

        Public Property OEWinTitle() As String
            Get
                MainRK = Registry.CurrentUser
                ' Uses GetDefaultUserID, which yields "" on failure, rather than the MyClsREG_SZ
                ' lookup used by OEStoreRoot.
                Return MyClsREG_SZ.GetRegValue("Identities\" & GetDefaultUserID() & "\Software\Microsoft\Outlook Express\5.0", "WindowTitle")
            End Get
            Set(ByVal Value As String)
                MainRK = Registry.CurrentUser
                MyClsREG_SZ.SetRegValue("Identities\" & GetDefaultUserID() & "\Software\Microsoft\Outlook Express\5.0", "WindowTitle", Value)
            End Set
        End Property

        Public Property NoModifyAccts() As Boolean
            Get
                MainRK = Registry.LocalMachine
                ' Machine-wide switch under HKLM, read and written as a Boolean DWORD through the
                ' helper.
                Return MyClsBlnREG_DWORD.RegIsSeted("SOFTWARE\Microsoft\Outlook Express", "No Modify Accts")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue("SOFTWARE\Microsoft\Outlook Express", "No Modify Accts", Value)
            End Set
        End Property

        Public Property NoSplash() As Boolean
            Get
                MainRK = Registry.CurrentUser
                ' Per-identity flag under the default identity's Outlook Express 5.0 key.
                Return MyClsBlnREG_DWORD.RegIsSeted("Identities\" & GetDefaultUserID() & "\Software\Microsoft\Outlook Express\5.0", "NoSplash")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue("Identities\" & GetDefaultUserID() & "\Software\Microsoft\Outlook Express\5.0", "NoSplash", Value)
            End Set
        End Property

        Public Property HideMessenger() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Dim HideMessengerValue As Integer = MyClsREG_DWORD.GetRegValue("SOFTWARE\Microsoft\Outlook Express", "Hide Messenger")
                ' Only the value 2 counts as hidden; 0, 1 or any other number reads as False.
                If HideMessengerValue = 2 Then
                    Return True
                Else
                    Return False
                End If
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                If Value = True Then
                    ' Hiding writes DWORD 2 directly. Showing again goes through the Boolean
                    ' helper with False instead.
                    MyClsREG_DWORD.SetRegValue("SOFTWARE\Microsoft\Outlook Express", "Hide Messenger", 2)
                Else
                    MyClsBlnREG_DWORD.SetRegValue("SOFTWARE\Microsoft\Outlook Express", "Hide Messenger", Value)
                End If
            End Set
        End Property

        Public Property EncodeMessages() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Dim UserID As String = MyClsREG_SZ.GetRegValue("Identities", "Default User ID")
                Application.DoEvents()
                ' Same two-step identity lookup as OEStoreRoot, then a Boolean DWORD check on
                ' "Encode incoming messages".
                Return MyClsBlnREG_DWORD.RegIsSeted("Identities\" & UserID & "\Software\Microsoft\Outlook Express\5.0", "Encode incoming messages")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                Dim UserID As String = MyClsREG_SZ.GetRegValue("Identities", "Default User ID")
                Application.DoEvents()
                MyClsBlnREG_DWORD.SetRegValue("Identities\" & UserID & "\Software\Microsoft\Outlook Express\5.0", "Encode incoming messages", Value)
            End Set
        End Property
	End Class

#Region "系统精简"

	Partial Public Class MyClsSysReduce
		''' <summary>
		''' Icons for the wallpaper list. The list is never cleared, so a second GetWallpaper call
		''' appends more images; each row's ImageIndex is Count - 1 right after its own icon was
		''' added.
		''' </summary>
		Private ILWP As New ImageList
		''' <summary>
		''' Icons for the screen-saver list, used the same append-then-index way.
		''' </summary>
		Private ILSCR As New ImageList
		''' <summary>
		''' Row buffer used only by GetRegLanguage. GetEachWP and GetSCR declare their own local
		''' arrays with this name.
		''' </summary>
		Private arrItem(3) As String

		''' <summary>
		''' Collects three sources: *.bmp in the Windows folder, every file in Web\Wallpaper, and
		''' jpg/bmp/gif/png in My Pictures. Each source has its own Try, so a missing folder skips
		''' only that source.
		''' </summary>
		Public Sub GetWallpaper(ByVal listviewName As ListView)
			ILWP.ColorDepth = ColorDepth.Depth32Bit
			' The image list is attached before rows are added so each row's ImageIndex resolves
			' against it.
			listviewName.SmallImageList = ILWP
			Dim WallpaperFolder As String
			Try
				WallpaperFolder = MyClsSysInfo.GetWinPath
				Dim FilePath() As String = Directory.GetFiles(WallpaperFolder, "*.bmp")
				GetEachWP(listviewName, FilePath)
			Catch

			End Try

			Try
				WallpaperFolder = MyClsSysInfo.GetWinPath & "\Web\Wallpaper"
				Dim FilePath() As String = Directory.GetFiles(WallpaperFolder)
				GetEachWP(listviewName, FilePath)
			Catch

			End Try

			Try
				WallpaperFolder = Environment.GetFolderPath(Environment.SpecialFolder.Personal).ToString & "\My Pictures"
				' Within My Pictures a failure on one pattern skips the remaining patterns,
				' because all four share one Try.
				Dim FilePath() As String = Directory.GetFiles(WallpaperFolder, "*.jpg")
				GetEachWP(listviewName, FilePath)
				FilePath = Directory.GetFiles(WallpaperFolder, "*.bmp")
				GetEachWP(listviewName, FilePath)
				FilePath = Directory.GetFiles(WallpaperFolder, "*.gif")
				GetEachWP(listviewName, FilePath)
				FilePath = Directory.GetFiles(WallpaperFolder, "*.png")
				GetEachWP(listviewName, FilePath)
			Catch

			End Try

		End Sub

		''' <summary>
		''' Exact, case-sensitive comparison with ConvertedWallpaper under HKCU Control
		''' Panel\Desktop. A missing key leaves "" and a missing value leaves Nothing, and neither
		''' matches a real path.
		''' </summary>
		Private Function IsCurrnetWP(ByVal WPFile As String) As Boolean
			Dim CurrnetWP As String = ""
			Try
				ObjRK = Registry.CurrentUser.OpenSubKey("Control Panel\Desktop")
				CurrnetWP = ObjRK.GetValue("ConvertedWallpaper")
			Catch

			End Try
			If CurrnetWP = WPFile Then
				Return True
			Else
				Return False
			End If
		End Function

		''' <summary>
		''' Each file becomes a row of name, size in KB and full path. The current wallpaper gets a
		''' suffix and is inserted at index 0 so it shows first. Errors on one file skip only that
		''' file.
		''' </summary>
		Private Sub GetEachWP(ByVal listviewName As ListView, ByVal arrWPFile() As String)
			Dim arrItem(3) As String
			Dim IsTopItem As Boolean
			Dim ObjFI As FileInfo
			For Each EachItem In arrWPFile
				Try
					ObjFI = New FileInfo(EachItem)
					If IsCurrnetWP(EachItem) = True Then
						arrItem(0) = ObjFI.Name & "(当前墙纸)"
						IsTopItem = True
					Else
						arrItem(0) = ObjFI.Name
						IsTopItem = False
					End If
					' The Thumbs.db filter checks the display name, so it only skips that file
					' when it is not the current wallpaper.
					If arrItem(0) <> "Thumbs.db" Then
						' Bytes divided by 1024 with two decimals and grouping. Example: 1536
						' bytes gives "1.50", and 2,048,000 bytes gives "2,000.00".
						arrItem(1) = Format(ObjFI.Length / 1024, "###,###,##0.00")
						arrItem(2) = EachItem
						ObjLVI = New ListViewItem(arrItem)
						ILWP.Images.Add(MyClsIcon.GetDefaultIcon(arrItem(2), MyClsIcon.IconSize.Large, ""))
						ObjLVI.ImageIndex = ILWP.Images.Count - 1
						If IsTopItem = False Then
							listviewName.Items.Add(ObjLVI)
						Else
							listviewName.Items.Insert(0, ObjLVI)
						End If
						Application.DoEvents()
					End If
				Catch ex As Exception

				End Try
			Next EachItem
		End Sub

		''' <summary>
		''' Copies the file into Web\Wallpaper under its own name. File.Copy without overwrite
		''' throws if the name already exists, and that is swallowed, so an existing wallpaper is
		''' never replaced.
		''' </summary>
		Public Sub AddWPFile(ByVal sourceFileName As String)
			Try
				File.Copy(sourceFileName, MyClsSysInfo.GetWinPath & "\Web\Wallpaper\" & Path.GetFileName(sourceFileName))
			Catch

			End Try
		End Sub

		''' <summary>
		''' Lists *.scr files from the system directory first, then from the Windows directory, into
		''' one ListView with one icon per row.
		''' </summary>
		Public Sub GetSCR(ByVal listviewName As ListView)
			Dim arrItem(3) As String
			ILSCR.ColorDepth = ColorDepth.Depth32Bit
			listviewName.SmallImageList = ILSCR
			' No system folder (Mono without WINDIR): no screen savers to list.
			If MyClsSysInfo.GetSysDirectory = "" Then Exit Sub
			Dim strSCRFile() As String = Directory.GetFiles(MyClsSysInfo.GetSysDirectory, "*.scr")
			Dim ObjFI As FileInfo
			For Each EachItem In strSCRFile
				Try
					ObjFI = New FileInfo(EachItem)
					arrItem(0) = ObjFI.Name
					arrItem(1) = Format(ObjFI.Length / 1024, "###,###,##0.00")
					arrItem(2) = ObjFI.FullName
					ObjLVI = New ListViewItem(arrItem)
					ILSCR.Images.Add(MyClsIcon.GetDefaultIcon(EachItem, MyClsIcon.IconSize.Large, ""))
					ObjLVI.ImageIndex = ILSCR.Images.Count - 1
					listviewName.Items.Add(ObjLVI)
					Application.DoEvents()
				Catch ex As Exception

				End Try
			Next EachItem
			' The second pass is outside any outer Try, so a failure to list the Windows folder
			' leaves the method with an exception after the first pass.
			strSCRFile = Directory.GetFiles(MyClsSysInfo.GetWinPath, "*.scr")
			For Each EachItem In strSCRFile
				Try
					ObjFI = New FileInfo(EachItem)
					arrItem(0) = ObjFI.Name
					' Sizes are computed differently from the first pass. Example: 2560 bytes is
					' 2.5 KB, CInt(250) / 100 gives 2.5, and the column shows "2.5" rather than
					' "2.50".
					arrItem(1) = CInt((ObjFI.Length / 1024) * 100) / 100
					arrItem(2) = ObjFI.FullName
					ObjLVI = New ListViewItem(arrItem)
					ILSCR.Images.Add(MyClsIcon.GetDefaultIcon(EachItem, MyClsIcon.IconSize.Large, ""))
					ObjLVI.ImageIndex = ILSCR.Images.Count - 1
					listviewName.Items.Add(ObjLVI)
					Application.DoEvents()
				Catch ex As Exception

				End Try
			Next EachItem
		End Sub

		''' <summary>
		''' Lists every keyboard layout under ControlSet001 except the one whose Layout File is
		''' kbdus.dll, compared case-insensitively. Columns hold the layout text, file name, file
		''' size from the system directory, and the subkey name that DelSubKey expects.
		''' </summary>
		Public Sub GetRegLanguage(ByVal ListViewName As ListView)
			Try
				ObjRK = Registry.LocalMachine.OpenSubKey("SYSTEM\ControlSet001\Control\Keyboard Layouts")
				' The subkey names are fetched once before the loop, so closing and reopening
				' ObjRK inside it does not break the enumeration.
				For Each EachItem In ObjRK.GetSubKeyNames
					Try
						If ObjRK IsNot Nothing Then ObjRK.Close()
						ObjRK = Registry.LocalMachine.OpenSubKey("SYSTEM\ControlSet001\Control\Keyboard Layouts\" & EachItem)
						' A subkey without Layout File returns Nothing, ToString throws, and the
						' inner Catch skips that layout.
						If ObjRK.GetValue("Layout File").ToString.ToLower <> "kbdus.dll" Then
							arrItem(0) = ObjRK.GetValue("Layout Text")
							arrItem(1) = ObjRK.GetValue("Layout File")
							arrItem(2) = MyClsOther.MyClsGetFileInfo.GetFileSize(MyClsSysInfo.GetSysDirectory & "\" & arrItem(1))
							arrItem(3) = EachItem
							ObjLVI = New ListViewItem(arrItem)
							ListViewName.Items.Add(ObjLVI)
							Application.DoEvents()
						End If
					Catch

					End Try
				Next EachItem
			Catch ex As Exception

			End Try
			' Closes the last subkey opened in the loop, or the parent key if the loop never ran.
			ObjRK.Close()
		End Sub

		''' <summary>
		''' Tries DeleteSubKey first, which fails when the layout key has children, then falls back
		''' to deleting the whole tree. An error from the fallback is not caught here and reaches
		''' the caller.
		''' </summary>
		Public Sub DelSubKey(ByVal SubKeyName As String)
			Try
				Registry.LocalMachine.DeleteSubKey("SYSTEM\ControlSet001\Control\Keyboard Layouts\" & SubKeyName)
			Catch
				Registry.LocalMachine.DeleteSubKeyTree("SYSTEM\ControlSet001\Control\Keyboard Layouts\" & SubKeyName)
			End Try
		End Sub
	End Class

#End Region

	End Module
