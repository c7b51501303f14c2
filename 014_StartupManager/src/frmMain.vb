' Main window of a tool that lists programs started automatically at logon, from Startup folders
' and registry Run keys, and lets the user enable, disable, delete, move, run or end them. A tree
' node picks which sources to show, and GetAutoRun clears the list and calls the matching
' MyClsAutoRun loaders, which fill livStartup and ILListView, both handed to it at construction.
' Handlers read list columns by position: 1 holds the command line, 2 a Yes/No flag that gates
' file details and running, 3 the section name, 4 a Yes/No running flag. Setup waits for the first
' Timer1 tick after Load, and blnInit stays False until the first GetAutoRun finishes.
Imports System.IO
Imports Microsoft.Win32
Imports System.Diagnostics.FileVersionInfo
Public Class frmMain

	''' <summary>
	''' Created only in Timer1_Tick; every handler here that calls it relies on that tick having
	''' run.
	''' </summary>
	Dim ObjMyClsAutoRun As MyClsAutoRun
	''' <summary>
	''' Set True at the end of GetAutoRun and never set back, so it suppresses ItemCheck handling
	''' and tree-driven reloads only during the initial load.
	''' </summary>
	Private blnInit As Boolean = False

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

	''' <summary>
	''' Buttons are matched by position, so reordering them changes which action runs; indexes 4 and
	''' 5 are the delete and properties buttons that other handlers enable and disable.
	''' </summary>
	Private Sub ToolBar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick

		If e.Button Is ToolBar1.Buttons(1) Then ' Refresh
			menuRefresh_Click(sender, e)

		ElseIf e.Button Is ToolBar1.Buttons(3) Then
			menuAdd_Click(sender, e)

		ElseIf e.Button Is ToolBar1.Buttons(4) Then
			menuDel_Click(sender, e)

		ElseIf e.Button Is ToolBar1.Buttons(5) Then
			menuProperties_Click(sender, e)

		ElseIf e.Button Is ToolBar1.Buttons(7) Then
			Application.Exit()
		End If
	End Sub

	Private Sub livStartup_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles livStartup.SelectedIndexChanged
		If livStartup.SelectedItems.Count > 0 Then
			Dim objComList As New TrueCommandLineArg
			ToolBar1.Buttons(4).Enabled = True
			ToolBar1.Buttons(5).Enabled = True

			Try
				sbpPath.Text = "Folder: " & ObjMyClsAutoRun.CreateSection(livStartup.SelectedItems(0).SubItems(3).Text, True)
			Catch ex As Exception
				sbpPath.Text = "Registry: " & ObjMyClsAutoRun.CreateSection(livStartup.SelectedItems(0).SubItems(3).Text, True).ToString
			End Try

			' Version details are shown only when column 2 reads "Yes"; the file path comes from
			' GetFileTarget applied to the command line in column 1.
			If livStartup.SelectedItems(0).SubItems(2).Text = "Yes" Then
				GetFileVerInfo(objComList.GetFileTarget(livStartup.SelectedItems(0).SubItems(1).Text), livStartup.SelectedItems(0).Text)
			Else
				txtFileVerInfo.Text = ""
				picTxtFileInfo.Image = Nothing
			End If
		End If
	End Sub

	''' <summary>
	''' ItemCheck is raised before the item's Checked value changes, so DisableOrEnableItem receives
	''' the state from before the click.
	''' </summary>
	Private Sub livStartup_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles livStartup.ItemCheck
        If blnInit Then
			ObjMyClsAutoRun.DisableOrEnableItem(livStartup.Items(e.Index), livStartup.Items(e.Index).Checked)
			Application.DoEvents()
		End If
	End Sub

	Private Sub livStartup_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles livStartup.ColumnClick
		' sort listview based on current column's text
		sortListView(livStartup, e.Column, False)
	End Sub

	''' <summary>
	''' Clears the details panel when a click leaves nothing selected, because the
	''' SelectedIndexChanged handler only acts when an item is selected.
	''' </summary>
	Private Sub livStartup_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles livStartup.MouseUp
		If livStartup.SelectedItems.Count = 0 Then
			txtFileVerInfo.Text = ""
			picTxtFileInfo.Image = Nothing

			ToolBar1.Buttons(4).Enabled = False
			ToolBar1.Buttons(5).Enabled = False
		End If
	End Sub

	Private Sub ContextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenu1.Popup
		Dim mnu As Windows.Forms.MenuItem

		' With no selection, SelectedItems(0) throws and the Catch disables every item-specific
		' entry; menuAdd is left as it was.
		Try
			If livStartup.SelectedItems(0).Checked Then
				menuDis.Text = "Disable"
			Else
				menuDis.Text = "Enable"
			End If

			menuDis.Enabled = True
			menuAdd.Enabled = True
			menuDel.Enabled = True
			menuMove.Enabled = True

			' Marks the Move entry whose text equals the item's section in column 3, which
			' menuRegAllRun_Click uses to ignore a move to the current location.
			For Each mnu In menuMove.MenuItems
				If mnu.Text = livStartup.SelectedItems(0).SubItems(3).Text Then
					mnu.Checked = True
				Else
					mnu.Checked = False
				End If
			Next

			' Run and Abort are always opposite; for example, column 2 "Yes" and column 4 "No"
			' enable Run and disable Abort.
			If livStartup.SelectedItems(0).SubItems(2).Text = "No" Or livStartup.SelectedItems(0).SubItems(4).Text = "Yes" Then
				menuRun.Enabled = False
			Else
				menuRun.Enabled = True
			End If
			menuAbort.Enabled = Not (menuRun.Enabled)

			menuProperties.Enabled = True

		Catch ex As Exception
			menuDis.Enabled = False
			menuDel.Enabled = False
			menuMove.Enabled = False
			menuRun.Enabled = False
			menuAbort.Enabled = False
			menuProperties.Enabled = False

			txtFileVerInfo.Text = ""
			picTxtFileInfo.Image = Nothing
		End Try
	End Sub

	Private Sub menuDis_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuDis.Click
		' Passes the state before the toggle, matching what livStartup_ItemCheck passes; the
		' Checked flip happens afterwards.
		ObjMyClsAutoRun.DisableOrEnableItem(livStartup.SelectedItems(0), livStartup.SelectedItems(0).Checked)
		Application.DoEvents()
		livStartup.SelectedItems(0).Checked = Not (livStartup.SelectedItems(0).Checked)
	End Sub

	Private Sub menuAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuAdd.Click
		' The dialog reaches this form through frmAddOrPro.objFrmMain, which Timer1_Tick assigns.
		Dim ObjfrmAddOrPro As New frmAddOrPro
		ObjfrmAddOrPro.Text = "Add"
		ObjfrmAddOrPro.ShowDialog()
	End Sub

	Private Sub menuDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuDel.Click
		If MessageBox.Show("Do you really want to delete the Startup entry """ & livStartup.SelectedItems(0).Text & """?", "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
			' The entry is removed from its source before the list row is removed, while
			' SelectedItems(0) still refers to it.
			ObjMyClsAutoRun.DelSelItem(livStartup.SelectedItems(0))
			livStartup.SelectedItems(0).Remove()
			sbpTotal.Text = "Total: " & livStartup.Items.Count
			' Selects the first remaining row; on an empty list Items(0) throws and the details
			' panel is cleared instead.
			Try
				livStartup.Items(0).Selected = True
			Catch ex As Exception
				txtFileVerInfo.Text = ""
				picTxtFileInfo.Image = Nothing
			End Try
		End If
	End Sub

	Private Sub menuRun_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuRun.Click
		Dim objComList As New TrueCommandLineArg
		' Starts the resolved target and marks column 4 "Yes"; the started process is not kept.
		Process.Start(objComList.GetFileTarget(livStartup.SelectedItems(0).SubItems(1).Text))
		livStartup.SelectedItems(0).SubItems(4).Text = "Yes"
	End Sub

	Private Sub menuAbort_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuAbort.Click
		Dim objComList As New TrueCommandLineArg()
		Dim CurProcess As Process
		' Processes are matched only by the target's file name, without its folder.
		Dim FileName As String = IO.Path.GetFileName(objComList.GetFileTarget(livStartup.SelectedItems(0).SubItems(1).Text))
		Dim blnKilled As Boolean = False

		Try
			Dim Processes() As Process = Process.GetProcesses()

			For Each CurProcess In Processes

				' Check for module match
				Dim ModuleName As String = ""
				' Reading MainModule throws for processes this one cannot inspect; ModuleName then
				' stays empty and only the title test applies.
				Try
					ModuleName = CurProcess.MainModule.ModuleName
				Catch ex As Exception
				End Try

				' The first process whose module name or window title matches is killed and the
				' loop ends; a failed Kill shows its message and leaves column 4 unchanged.
				If ModuleName <> "" AndAlso ModuleName = FileName Then
					Try
						CurProcess.Kill()
						blnKilled = True
						Exit For

					Catch ex As Exception
						MessageBox.Show(ex.Message)
						Exit Sub
					End Try
				End If

				' Check for window title

				' Make sure we can get the title.
				If CurProcess.MainWindowTitle <> "" Then
					' InStr returns the 1-based position or 0, and any nonzero result counts as
					' True; a title "notepad.exe - x" with FileName "notepad.exe" gives 1 and
					' matches.
					If InStr(CurProcess.MainWindowTitle, FileName) Then
						Try
							CurProcess.Kill()
							blnKilled = True
							Exit For

						Catch ex As Exception
							MessageBox.Show(ex.Message)
							Exit Sub
						End Try
					End If
				End If

			Next

			' Reached both after a kill and when no process matched; success is told only after a kill.
			livStartup.SelectedItems(0).SubItems(4).Text = "No"
			If blnKilled Then MessageBox.Show("This application has been terminated successfully!", "Finish", _
						MessageBoxButtons.OK, MessageBoxIcon.Information)
		Catch ex As Exception
		End Try
	End Sub

	Private Sub menuProperties_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuProperties.Click

		Dim ObjFrmAddOrPro As New frmAddOrPro
		ObjFrmAddOrPro.Text = "Properties"

		Try
			ObjFrmAddOrPro.ShowDialog()

		Catch ex As Exception
		End Try
	End Sub

	Private Sub menuRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuRefresh.Click
		GetAutoRun()
	End Sub

	''' <summary>
	''' One handler serves all six Move targets; sender is used late-bound, so its Checked and Text
	''' are looked up at run time.
	''' </summary>
	Private Sub menuRegAllRun_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuRegAllRun.Click, menuRegAllRunOnce.Click, menuRegCurRun.Click, menuRegCurRunOnce.Click, menuFolederAll.Click, menuFolderCur.Click
		If sender.Checked = True Then Exit Sub

		' The entry is added at the new section, keeping its enabled state, before the old one is
		' deleted, so an exception in AddAutoItem leaves the original entry in place.
		ObjMyClsAutoRun.AddAutoItem(ObjMyClsAutoRun.CreateSection(sender.Text, livStartup.SelectedItems(0).Checked), livStartup.SelectedItems(0).Text, livStartup.SelectedItems(0).SubItems(1).Text)
		ObjMyClsAutoRun.DelSelItem(livStartup.SelectedItems(0))
		GetAutoRun()
	End Sub

	Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
		If blnInit Then GetAutoRun()
	End Sub

	Public Sub GetAutoRun()
		Dim CurSection As String

		Me.Cursor = Cursors.WaitCursor
		livStartup.Items.Clear()

		' Trims the image list back to its first image, removing from the end, before loaders add
		' icons for the new rows.
		While ILListView.Images.Count <> 1
			ILListView.Images.RemoveAt(ILListView.Images.Count - 1)
			Application.DoEvents()
		End While

		sbpPath.Text = ""

		With ObjMyClsAutoRun

			.GetProcess()

			' FullPath joins node texts with the tree's PathSeparator, backslash by default, so
			' each branch compares against a string like "All\Registry\Current user\Run"; renaming
			' a node makes no branch match and the list stays empty.
			CurSection = TreeView1.SelectedNode.FullPath

			If CurSection = "All" Then
				lblProgram.Text = "      All programs"
				lblProgram.ImageIndex = 1
				lblDescription.Text = "Programs that are run at system start or when a user logs in"

				' The "All" node calls all eight loaders; the two RunOther loaders are reached
				' only through "All", "All\Registry" and the two registry user nodes.
				.GetAllUserStartup()
				.GetCurUserStartup()
				.GetRegAllRun()
				.GetRegCurRun()
				.GetRegAllRunOnce()
				.GetRegCurRunOnce()
				.GetRegAllRunOther()
				.GetRegCurRunOther()

			ElseIf CurSection = "All\Startup folder" Then
				lblProgram.Text = "      Folder programs"
				lblProgram.ImageIndex = 4
				lblDescription.Text = "Programs listed in the Startup folder of the Start menu"

				.GetAllUserStartup()
				.GetCurUserStartup()

			ElseIf CurSection = "All\Startup folder\All users" Then
				lblProgram.Text = "      Folder - All users"
				lblProgram.ImageIndex = 4
				lblDescription.Text = "Programs that are listed in the shared Startup folder"

				.GetAllUserStartup()

			ElseIf CurSection = "All\Startup folder\Current user" Then
				lblProgram.Text = "      Folder - Current user"
				lblProgram.ImageIndex = 4
				lblDescription.Text = "Programs that are listed in the Startup folder of the current user"

				.GetCurUserStartup()

			ElseIf CurSection = "All\Registry" Then
				lblProgram.Text = "      Registry programs"
				lblProgram.ImageIndex = 5
				lblDescription.Text = "Programs listed in the Windows registry"

				.GetRegAllRun()
				.GetRegCurRun()
				.GetRegAllRunOnce()
				.GetRegCurRunOnce()
				.GetRegAllRunOther()
				.GetRegCurRunOther()

			ElseIf CurSection = "All\Registry\All users" Then
				lblProgram.Text = "      Registry\All users"
				lblProgram.ImageIndex = 5
				lblDescription.Text = "Programs run at Windows startup"

				.GetRegAllRun()
				.GetRegAllRunOnce()
				.GetRegAllRunOther()

			ElseIf CurSection = "All\Registry\All users\Run" Then
				lblProgram.Text = "      \All users\Run"
				lblProgram.ImageIndex = 5
				lblDescription.Text = "Programs that are run at the logon of all users"

				.GetRegAllRun()

			ElseIf CurSection = "All\Registry\All users\Run Once" Then
				lblProgram.Text = "      \All users\Run Once"
				lblProgram.ImageIndex = 5
				lblDescription.Text = "Programs that are run ONLY ONCE when a user logs in again"

				.GetRegAllRunOnce()

			ElseIf CurSection = "All\Registry\Current user" Then
				lblProgram.Text = "      Registry\Curr.User"
				lblProgram.ImageIndex = 5
				lblDescription.Text = "Programs that are run at current user logon"

				.GetRegCurRun()
				.GetRegCurRunOnce()
				.GetRegCurRunOther()

			ElseIf CurSection = "All\Registry\Current user\Run" Then
				lblProgram.Text = "      \Current user\Run"
				lblProgram.ImageIndex = 5
				lblDescription.Text = "Programs that are run when the current user logs in again"

				.GetRegCurRun()

			ElseIf CurSection = "All\Registry\Current user\Run Once" Then
				lblProgram.Text = "      \Curr.User\Run Once"
				lblProgram.ImageIndex = 5
				lblDescription.Text = "Programs that are run ONLY ONCE when the current user logs in again"

				.GetRegCurRunOnce()
			End If
		End With

		Application.DoEvents()

		Try
			' TopItem is Nothing when no rows were loaded, so the resulting exception leads to
			' clearing the details and disabling the delete and properties buttons.
			livStartup.TopItem.Selected = True
		Catch ex As Exception
			txtFileVerInfo.Text = ""
			picTxtFileInfo.Image = Nothing

			ToolBar1.Buttons(4).Enabled = False
			ToolBar1.Buttons(5).Enabled = False

		End Try

		sbpTotal.Text = "ProgramsCount: " & livStartup.Items.Count
		Me.Cursor = Cursors.Default
		blnInit = True
	End Sub

	Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' End stops the program at once, so the Closed handler and its refreshReg call do not run.
        If ProcessIcon.IsExpired Then
            MessageBox.Show("Trial escaped, please execute WinXP Manager to purchase software!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End
        End If
        Timer1.Enabled = True
	End Sub


	Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
		' Disabled first so the tick's setup runs once.
		Timer1.Enabled = False
		Dim ObjfrmInit As New frmInit
		ObjfrmInit.Show()
		Application.DoEvents()
		Me.Cursor = Cursors.WaitCursor

        frmAddOrPro.objFrmMain = Me
        ObjMyClsAutoRun = New MyClsAutoRun(livStartup, ILListView)

        TreeView1.ExpandAll()
		' Setting SelectedNode raises AfterSelect, but blnInit is still False, so the handler
		' skips GetAutoRun and the explicit call below does the single load.
		TreeView1.SelectedNode = TreeView1.Nodes(0)
		ToolBar1.Buttons(4).Enabled = False
		ToolBar1.Buttons(5).Enabled = False
		GetAutoRun()
		Application.DoEvents()

		sortListView(livStartup, 0, True)
		Application.DoEvents()

		' make it easier to always default to the top item!
		If livStartup.Items.Count <> 0 Then
			livStartup.TopItem.Selected = True
		End If

		Me.Cursor = Cursors.Default
		ObjfrmInit.Close()
	End Sub


	Private Sub frmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
		If WindowState = FormWindowState.Maximized Then
			Dim columnIndex As Byte

			' auto adjust columns when form is maximized.
			For columnIndex = 0 To CByte(livStartup.Columns.Count - 1)
				' A width of -2 sizes a column to fit its header text, and the last column fills
				' the remaining width.
				livStartup.Columns(columnIndex).Width = -2
			Next
		End If
	End Sub

	Private Sub frmMain_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
		' refreshReg runs on normal close after the window is gone; it is skipped when the trial
		' check ends the program through End.
		ObjMyClsAutoRun.refreshReg()
		Application.DoEvents()
	End Sub

	Private Sub GetFileVerInfo(ByVal FilePath As String, ByVal AppName As String)
		Dim Blank As String = "                    "
		Dim txtList(11) As String
		Dim objFileVersionInfo As FileVersionInfo

		' GetVersionInfo is FileVersionInfo's shared method, reached unqualified through the
		' Imports line.
		objFileVersionInfo = GetVersionInfo(FilePath)

		' If reading a property throws, the remaining entries stay Nothing and appear as empty
		' lines in the text box.
		Try
			txtList(0) = Blank & "Application name: " & AppName
			txtList(1) = Blank & "Product name: " & objFileVersionInfo.ProductName
			txtList(2) = Blank & "Product version: " & objFileVersionInfo.ProductVersion
			txtList(3) = Blank & "Company name: " & objFileVersionInfo.CompanyName
			txtList(4) = Blank & "File description: " & objFileVersionInfo.FileDescription
			txtList(5) = Blank & "File version: " & objFileVersionInfo.FileVersion
			txtList(6) = Blank & "Internal name: " & objFileVersionInfo.InternalName
			txtList(7) = Blank & "Legal copyright: " & objFileVersionInfo.LegalCopyright
			txtList(8) = Blank & "Legal trademarks: " & objFileVersionInfo.LegalTrademarks
			txtList(9) = Blank & "Original filename: " & objFileVersionInfo.OriginalFilename
			txtList(10) = Blank & "Language: " & objFileVersionInfo.Language
			txtList(11) = Blank & "Comments: " & objFileVersionInfo.Comments

		Catch ex As Exception
		End Try

		txtFileVerInfo.Lines = txtList

		' Display the icon bitmap of the selected file in the picturebox
		picTxtFileInfo.Image = ProcessIcon.ShellIcon(FilePath, 0)

		' Get the default icon
		If picTxtFileInfo.Image Is Nothing Then
			picTxtFileInfo.Image = LORVARA.MyClsIcon.GetDefaultIcon(FilePath, LORVARA.MyClsIcon.IconSize.LargeIcon, "").ToBitmap
		End If
	End Sub

End Class
