' Lists the selected paths for shredding and shreds them on request. On load, plain files become
' rows directly, and each folder is expanded through getFolderFiles into one row per file. Shred
' asks for confirmation, passes each row to MyClsShredFiles, removes the rows that succeed, and
' then deletes the selected folders. The buttons stay disabled while this runs, and closing is
' refused until they are re-enabled.
Imports System.IO
Imports LORVARA

Public Class frmShred

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

	End Sub

	Private objMyClsShredFiles As New MyClsShredFiles
	''' <summary>
	''' Scratch array reused for every row: the path goes in column 0 and the status in column 1.
	''' </summary>
	Private arrItem(1) As String
	Private ObjLVI As ListViewItem
	Private objGetFolderFiles As New getFolderFiles
	''' <summary>
	''' Folder paths from the selection, kept so they can be deleted after their files are shredded.
	''' </summary>
	Private SelFolders() As String

	Private Sub frmShred_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

		If haveComArg Then
			btnBack.Visible = False
		Else
			btnBack.Visible = True
		End If
		' Shows the form and pumps messages first, so the list fills visibly rather than only
		' after the whole scan.
		Me.Show()
		Application.DoEvents()
		Dim strCItem As String
		Dim SItem As String
		Dim intLoop As Integer
		Dim RowCount As Integer = 0
		Me.Cursor = Cursors.WaitCursor
		livSelFile.BeginUpdate()

		For Each SItem In SelectedFileOrDir

			If IsFileOrDir(SItem) = "File" Then
				Try
					arrItem(0) = SItem
					arrItem(1) = "Pending"
					ObjLVI = New ListViewItem(arrItem)
					Dim thisIcon As Icon = MyClsIcon.GetDefaultIcon(arrItem(0), MyClsIcon.IconSize.Small, "")
					If Not thisIcon Is Nothing Then
						ILShred.Images.Add(thisIcon)
						ObjLVI.ImageIndex = ILShred.Images.Count - 1
					End If
					livSelFile.Items.Add(ObjLVI)
					Call Application.DoEvents()
					intLoop = intLoop + 1
					sbpDec.Text = "Received files " & intLoop
					Call Application.DoEvents()
				Catch
				End Try
			Else
				Try
					ReDim Preserve SelFolders(RowCount)
					SelFolders.SetValue(SItem, RowCount)
					RowCount = RowCount + 1
					' If the folder holds no files, fileName stays Nothing and the For Each below
					' throws; the outer Try then skips that folder.
					objGetFolderFiles.getFiles(SItem)
					For Each strCItem In objGetFolderFiles.fileName
						Try
							arrItem(0) = strCItem
							arrItem(1) = "Pending"
							ObjLVI = New ListViewItem(arrItem)
							Dim folderIcon As Icon = MyClsIcon.GetDefaultIcon(arrItem(0), MyClsIcon.IconSize.Small, "")
							If Not folderIcon Is Nothing Then
								ILShred.Images.Add(folderIcon)
								ObjLVI.ImageIndex = ILShred.Images.Count - 1
							End If
							livSelFile.Items.Add(ObjLVI)
							Call Application.DoEvents()
							intLoop = intLoop + 1
							sbpDec.Text = "Received files " & intLoop
							Call Application.DoEvents()
						Catch
						End Try
					Next
				Catch
				End Try
				' Clearing the list makes the next getFiles call restart its counter at zero
				' instead of appending.
				objGetFolderFiles.fileName = Nothing
			End If
		Next
		livSelFile.EndUpdate()
		Me.Cursor = Cursors.Default
		sbpDec.Text = "Total " & livSelFile.Items.Count & " files selected."
	End Sub

	Private Sub frmShred_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
		' btnShred is disabled only between StartWork and EndWork, so the window cannot close in
		' the middle of shredding.
		If Not btnShred.Enabled Then e.Cancel = True
	End Sub

	Private Sub frmShred_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
		' Main runs its loop without a main form, so closing this window has to end the
		' application itself.
		Application.Exit()
	End Sub

	Private Sub btnShred_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShred.Click
		Dim result As DialogResult = MessageBox.Show( _
		  "Shredded files will impossibly be recovered, do you want really to delete the files?", _
		  "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
		If result = DialogResult.No Then
			Exit Sub
		End If
		StartWork()
		' Rows are removed as they are shredded, so the loop walks a copy of the list.
		Dim arrLVI(livSelFile.Items.Count - 1) As ListViewItem
		livSelFile.Items.CopyTo(arrLVI, 0)
		For Each ObjLVI In arrLVI
			' Saved so the icon can be put back if shredding this file fails.
			Dim intIcon As Integer = ObjLVI.ImageIndex
			Try
				sbpDec.Text = ObjLVI.Text
				Call Application.DoEvents()
				ObjLVI.ImageIndex = -1
				ObjLVI.SubItems(1).Text = "Shredding..."
				livSelFile.Focus()
				ObjLVI.Selected = True
				ObjLVI.EnsureVisible()
				Call Application.DoEvents()
				' A True result removes the row; False leaves the row marked Aborted, with its
				' icon restored.
				If objMyClsShredFiles.shredFiles(ObjLVI.Text, pbEncrypt) Then
					ObjLVI.Remove()
				Else
					ObjLVI.SubItems(1).Text = "Aborted"
					ObjLVI.ImageIndex = intIcon
				End If
			Catch
			End Try
		Next

		Try
			' Each folder is deleted recursively, so anything still inside it goes too. If no
			' folder was selected, SelFolders is Nothing and the loop's exception is swallowed
			' here.
			delFolderes()
		Catch
		End Try

		EndWork("Done!")
	End Sub

	Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
		Dim objfrmFileOrFolder As New frmFileOrFolder
		objfrmFileOrFolder.Show()
		Me.Dispose()
	End Sub

	Private Sub delFolderes()
		Dim strDirName As String
		For Each strDirName In SelFolders
			Directory.Delete(strDirName, True)
			Call Application.DoEvents()
		Next
	End Sub

	Private Sub StartWork()
		btnShred.Enabled = False
		btnBack.Enabled = False
		pbEncrypt.Visible = True
		Me.Text = "Shredding..."
	End Sub

	Private Sub EndWork(ByVal strStatus As String)
		' End stops the process at once when the user chose to close after finishing.
		If chkDoneClose.Checked Then
			End
		Else
			btnShred.Enabled = True
			btnBack.Enabled = True
			pbEncrypt.Visible = False
			sbpDec.Text = strStatus
			Me.Text = "File Shredder"
		End If
	End Sub

	Private Function IsFileOrDir(ByVal strPath As String) As String
		' A path counts as a folder only if it exists as a directory and not as a file; missing
		' paths are treated as files.
		If Directory.Exists(strPath) And Not File.Exists(strPath) Then
			Return "Directory"
		Else
			Return "File"
		End If
	End Function

	Private Sub livSelFile_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles livSelFile.ColumnClick
		clsListViewItemSorter.sortListView(livSelFile, e)
	End Sub

End Class
