' Lists the files to work on and then encrypts or decrypts each one with the password the user
' types. On load it registers the "lock" extension to open with this program, then fills the list
' from SelectedFileOrDir, expanding each directory into its files through getFolderFiles. Each
' button reads the password into the shared strPWD through frmPWD, then runs one MyClsEncryptFile
' call per row inside StartWork/EndWork, writing the result to the row's second column. Closing
' the form ends the whole application.
Option Strict Off
#Region " Namespace "
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
#End Region

''' <summary>
''' This form to be used for Encrypt and Decrypt File
''' </summary>
''' <remarks></remarks>
Public Class frmEncrypt

    Private objFE As New MyClsEncryptFile
    ''' <summary>
    ''' Holds one row's column texts, the path at index 0 and the status at index 1; it is
    ''' overwritten for each row after that row's ListViewItem is built.
    ''' </summary>
    Private arrItem(1) As String

    ''' <summary>
    ''' Also serves as the loop variable of both For Each loops, so the Catch blocks there still
    ''' refer to the row that failed.
    ''' </summary>
    Private ObjLVI As ListViewItem
    Private objGetFolderFiles As New getFolderFiles

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub frmEncrypt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim FileAssociation As New FileAssociation
        FileAssociation.Extension = "lock"
        FileAssociation.ContentType = "application/fileSecurity"
        FileAssociation.FullName = "WinXP Manager encrypted files!"
        FileAssociation.ProperName = "LockFile"
        FileAssociation.IconPath = Application.ExecutablePath
        FileAssociation.IconIndex = 0
        FileAssociation.AddCommand("open", Application.ExecutablePath)
        FileAssociation.Create()

        ' The back button is hidden when haveComArg is set, and shown otherwise.
        If haveComArg Then
            btnBack.Visible = False
        Else
            btnBack.Visible = True
        End If
        Dim strItem As String
        ' Showing and pumping messages first paints the form before the listing loop, which can
        ' take a while on large folders.
        Me.Show()
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Me.livSelFile.BeginUpdate()
        Dim mIcon As Icon
        Dim cntDec As Integer
        For Each strItem In SelectedFileOrDir
            ' Any path that is not an existing directory counts as a file here, so a missing path
            ' still gets a row and only fails later.
            If IsFileOrDir(strItem) = "File" Then
                Try
                    arrItem(0) = strItem
                    arrItem(1) = "Pending"
                    ObjLVI = New ListViewItem(arrItem)
                    mIcon = LORVARA.MyClsIcon.GetDefaultIcon(arrItem(0), LORVARA.MyClsIcon.IconSize.Small, "")
                    If Not mIcon Is Nothing Then
                        ILEncrypt.Images.Add(mIcon)
                        ' The icon was just appended, so the last index of the image list is its
                        ' index; without an icon the row keeps the default.
                        ObjLVI.ImageIndex = ILEncrypt.Images.Count - 1
                    End If
                    Me.livSelFile.Items.Add(ObjLVI)
                    Application.DoEvents()
                    cntDec = cntDec + 1
                    sbpDec.Text = "Received files " & cntDec
                    Application.DoEvents()
                Catch
                End Try
            Else
                Try
                    Dim fn As String
                    ' Fills objGetFolderFiles.fileName with the directory's files; an error here
                    ' skips the whole directory, while an error on one file skips only that row.
                    objGetFolderFiles.getFiles(strItem)
                    For Each fn In objGetFolderFiles.fileName
                        Try
                            arrItem(0) = fn
                            arrItem(1) = "Pending"
                            ObjLVI = New ListViewItem(arrItem)
                            mIcon = LORVARA.MyClsIcon.GetDefaultIcon(arrItem(0), LORVARA.MyClsIcon.IconSize.Small, "")
                            If Not mIcon Is Nothing Then
                                ILEncrypt.Images.Add(mIcon)
                                ObjLVI.ImageIndex = ILEncrypt.Images.Count - 1
                            End If
                            Me.livSelFile.Items.Add(ObjLVI)
                            Application.DoEvents()
                            cntDec = cntDec + 1
                            sbpDec.Text = "Received files " & cntDec
                            Application.DoEvents()
                        Catch
                        End Try
                    Next
                Catch
                End Try
                ' Cleared after each directory so one directory's list is not left on the shared
                ' object for the next.
                objGetFolderFiles.fileName = Nothing
            End If
        Next
        Me.livSelFile.EndUpdate()
        Me.Cursor = Cursors.Default
        ' Uses the list's own count, so rows skipped by the Catch blocks are not included.
        sbpDec.Text = Me.livSelFile.Items.Count & " files selected."
    End Sub
    Private Sub frmEncrypt_FormClosed(ByVal sender As Object, _
                                    ByVal e As System.Windows.Forms.FormClosedEventArgs) _
                                    Handles MyBase.FormClosed
        ' Application.Exit closes the message loops, and End then stops the process at once.
        Application.Exit()
        End
    End Sub

    Private Sub btnEncryptData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEncryptData.Click
        If livSelFile.Items.Count = 0 Then
            MessageBox.Show("No files to be encrypted!", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim frmPass As New frmPWD
        frmPass.ShowDialog()
        ' An empty password means nothing is run and the buttons stay as they were.
        If strPWD <> "" Then
            StartWork()
            Me.Text = "Encrypting..."
            For Each ObjLVI In Me.livSelFile.Items
                Try
                    sbpDec.Text = ObjLVI.Text
                    Application.DoEvents()
                    ' Clears the row icon while it is being processed; afterwards indexes 0 and 1
                    ' of the image list mark success and failure.
                    ObjLVI.ImageIndex = -1
                    ObjLVI.SubItems(1).Text = "Encrypting..."
                    livSelFile.Focus()
                    ObjLVI.Selected = True
                    ObjLVI.EnsureVisible()
                    Application.DoEvents()
                    ' Files that already test as encrypted are not encrypted a second time.
                    If objFE.IsEncrypted(ObjLVI.Text) = False Then
                        ' pbEncrypt is handed over for progress; a False result marks the row
                        ' Aborted and the loop goes on.
                        If objFE.EncryptFiles(ObjLVI.Text, strPWD, Me.pbEncrypt) Then
                            ObjLVI.SubItems(1).Text = "E/ Successfully"
                            ObjLVI.ImageIndex = 0
                        Else
                            ObjLVI.SubItems(1).Text = "Aborted"
                            ObjLVI.ImageIndex = 1
                        End If
                    Else
                        ObjLVI.SubItems(1).Text = "Once Encrypted"
                        ObjLVI.ImageIndex = 0
                    End If
                    ObjLVI.Selected = False
                Catch
                    ' An exception on one file marks only that row and moves to the next.
                    ObjLVI.SubItems(1).Text = "Aborted"
                    ObjLVI.ImageIndex = 1
                    ObjLVI.Selected = False
                End Try
            Next
            EndWork("Encrypt files finished!")
        End If
    End Sub

    Private Sub btnDecryptData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDecryptData.Click
        If livSelFile.Items.Count = 0 Then
            MessageBox.Show("No files to be decrypted!", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim frmPass As New frmPWD
        frmPass.ShowDialog()
        If strPWD <> "" Then
            StartWork()
            Me.Text = "Decrypting..."
            For Each ObjLVI In Me.livSelFile.Items
                Try
                    sbpDec.Text = ObjLVI.Text
                    Application.DoEvents()
                    ObjLVI.ImageIndex = -1
                    ObjLVI.SubItems(1).Text = "Decrypting..."
                    livSelFile.Focus()
                    ObjLVI.Selected = True
                    ObjLVI.EnsureVisible()
                    Application.DoEvents()
                    If objFE.IsEncrypted(ObjLVI.Text) Then
                        ' A failed decryption is taken as a wrong password and stops the whole
                        ' batch, leaving later rows untouched.
                        If objFE.DecryptFiles(ObjLVI.Text, strPWD, Me.pbEncrypt) Then
                            ObjLVI.SubItems(1).Text = "D/ Successfully"
                            ObjLVI.ImageIndex = 0
                        Else
                            ObjLVI.SubItems(1).Text = "Password Error"
                            MessageBox.Show("Password Error!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ' EndWork is not called on this path, so the controls are restored
                            ' here by hand, and strPWD and the window title keep their values.
                            Me.btnEncryptData.Enabled = True
                            Me.btnDecryptData.Enabled = True
                            Me.btnBack.Enabled = True
                            Me.pbEncrypt.Visible = False
                            Exit Sub

                        End If
                    Else
                        ' Files that do not test as encrypted are skipped rather than decrypted.
                        ObjLVI.SubItems(1).Text = "UnEncrypted"
                        ObjLVI.ImageIndex = 1
                    End If
                    ObjLVI.Selected = False
                Catch
                    ObjLVI.SubItems(1).Text = "Aborted"
                    ObjLVI.ImageIndex = 1
                    ObjLVI.Selected = False
                End Try
            Next
            EndWork("Decrypt files finished!")
        End If
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        ' Opens the selection form and then disposes this one, so the user can pick files again.
        Dim mf As New frmFileOrFolder
        mf.Show()
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' The buttons are locked because the DoEvents calls in the loops would otherwise let a second
    ''' run or a back navigation start mid-batch.
    ''' </summary>
    Private Sub StartWork()
        btnEncryptData.Enabled = False
        btnDecryptData.Enabled = False
        btnBack.Enabled = False
        pbEncrypt.Visible = True
    End Sub
    Private Sub EndWork(ByVal strStatus As String)
        ' With auto-close checked the program ends as soon as a batch finishes; otherwise the
        ' controls are restored and strPWD is cleared so the password is not kept after the run.
        If chkAutoClose.Checked = True Then
            End
        Else
            btnEncryptData.Enabled = True
            btnDecryptData.Enabled = True
            btnBack.Enabled = True
            pbEncrypt.Visible = False
            sbpDec.Text = strStatus
            Me.Text = strStatus
            strPWD = ""
        End If
    End Sub
    Private Function IsFileOrDir(ByVal strPath As String) As String
        ' Returns "Directory" only for an existing directory that is not also a file; every other
        ' path, including one that does not exist, gives "File".
        If System.IO.Directory.Exists(strPath) And Not System.IO.File.Exists(strPath) Then
            Return "Directory"
        Else
            Return "File"
        End If
    End Function

    ' Adds the column sorting feature in Encrypt Form
#Region "Sorting in Encrypt Form"
    Private Sub livSelFile_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles livSelFile.ColumnClick
        ' Sorting is left to the shared sorter, which gets the list view and the clicked column.
        LORVARA.clsListViewItemSorter.sortListView(livSelFile, e)
    End Sub

#End Region
End Class
