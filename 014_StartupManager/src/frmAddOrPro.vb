' Creates a new startup entry or edits the one selected in the main form's list, and picks its
' mode from its own caption: "Properties" means edit, and any other caption means add. The fields
' are filled on the first timer tick after Load. The Find button picks a target and refreshes the
' icon, and OK writes the entry through MyClsAutoRun and then asks the main form to reload its
' list. The shared objFrmMain must be set before the dialog opens. In edit mode a list row must
' stay selected until OK finishes, because every read goes through SelectedItems(0).
Option Strict On
Option Explicit On 
Public Class frmAddOrPro
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by the caller before the dialog is shown; every edit-mode read and the final list reload
    ''' go through it.
    ''' </summary>
    Public Shared objFrmMain As frmMain = Nothing
    Dim ObjMyClsAutoRun As MyClsAutoRun = New MyClsAutoRun
    Dim objTrueCommandLineArg As TrueCommandLineArg = New TrueCommandLineArg

    Private Sub frmAddOrPro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabled first so the fill runs only once, and it runs after Load has returned rather
        ' than inside it.
        Timer1.Enabled = False

        If Me.Text = "Properties" Then
            ' List columns read here: 0 is the name, 1 the target and 3 the section; column 2 is
            ' not read.
            txtName.Text = objFrmMain.livStartup.SelectedItems(0).SubItems(0).Text
            txtTarget.Text = objFrmMain.livStartup.SelectedItems(0).SubItems(1).Text
            Dim strFileTarget As String = objTrueCommandLineArg.GetFileTarget(txtTarget.Text)
            System.Windows.Forms.Application.DoEvents()
            picImage.Image = ProcessIcon.ShellIcon(strFileTarget, 0)
            ' When the shell lookup returns no image, the default icon for the same path is shown
            ' instead.
            If picImage.Image Is Nothing Then
                picImage.Image = LORVARA.MyClsIcon.GetDefaultIcon(strFileTarget, LORVARA.MyClsIcon.IconSize.LargeIcon, "").ToBitmap
            End If
            cboSection.Text = objFrmMain.livStartup.SelectedItems(0).SubItems(3).Text
        Else
            txtName.Text = "New application"
            txtTarget.Text = ""
            picImage.Image = LORVARA.MyClsIcon.GetDefaultIcon("", LORVARA.MyClsIcon.IconSize.LargeIcon, "").ToBitmap
            cboSection.Text = "Registry\All Users\Run"
        End If
    End Sub

    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        OpenFileDialog1.Reset()
        OpenFileDialog1.Filter = "Applications (*.exe;*.com;*.bat)|*.exe;*.com;*.bat|All files (*.*)|*.*"
        If txtTarget.Text <> "" Then
            ' If the target cannot be split into folder and file name, the exception is swallowed
            ' and the dialog opens at its default location.
            Try
                Dim strTarget As String = objTrueCommandLineArg.GetFileTarget(txtTarget.Text)
                OpenFileDialog1.InitialDirectory = System.IO.Path.GetDirectoryName(strTarget)
                OpenFileDialog1.FileName = System.IO.Path.GetFileName(strTarget)
            Catch
            End Try
        End If

        ' Cancelling returns before the icon is touched, so the current target and picture stay as
        ' they were.
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtTarget.Text = OpenFileDialog1.FileName
        Else : Exit Sub
        End If

        Dim strFileTarget As String = objTrueCommandLineArg.GetFileTarget(txtTarget.Text)
        System.Windows.Forms.Application.DoEvents()
        picImage.Image = ProcessIcon.ShellIcon(strFileTarget, 0)
        If picImage.Image Is Nothing Then
            picImage.Image = LORVARA.MyClsIcon.GetDefaultIcon(strFileTarget, LORVARA.MyClsIcon.IconSize.LargeIcon, "").ToBitmap
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            If Me.Text = "Properties" Then
                ' In edit mode, if the name, target and section all match the selected row,
                ' nothing is written and the dialog just closes.
                If txtName.Text = objFrmMain.livStartup.SelectedItems(0).SubItems(0).Text And _
                txtTarget.Text = objFrmMain.livStartup.SelectedItems(0).SubItems(1).Text And _
                cboSection.Text = objFrmMain.livStartup.SelectedItems(0).SubItems(3).Text Then
                    Me.Close()
                    Exit Sub
                End If
            End If
            ' A missing file only warns: OK continues with the entry as typed, and Cancel leaves
            ' the dialog open for changes.
            If System.IO.File.Exists(objTrueCommandLineArg.GetFileTarget(txtTarget.Text)) = False Then
                If MessageBox.Show("The specified target could not be found. " & ControlChars.NewLine & _
                "Do you really want to continue?", "Invalid target", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Cancel Then Exit Sub
            End If

            Dim blnChecked As Boolean = True
            If Me.Text = "Properties" Then
                blnChecked = objFrmMain.livStartup.SelectedItems(0).Checked
                Try
                    ' The row stays selected, so the entry is re-added on its own side; GetAutoRun reloads the list.
                    ObjMyClsAutoRun.DelSelItem(objFrmMain.livStartup.SelectedItems(0))
                Catch
                End Try
            End If

            Try
                ' New entries are added enabled; an edited entry keeps its previous checked state.
                ObjMyClsAutoRun.AddAutoItem(ObjMyClsAutoRun.CreateSection(cboSection.Text, blnChecked), txtName.Text, txtTarget.Text)
            Catch ex As Exception
                ' If adding with the saved checked state throws, the add is tried again once with
                ' the entry enabled.
                ObjMyClsAutoRun.AddAutoItem(ObjMyClsAutoRun.CreateSection(cboSection.Text, True), txtName.Text, txtTarget.Text)
            End Try
            windows.forms.application.doevents()
            ' Reloading rebuilds the main list so that it shows the new or changed entry before
            ' the dialog closes.
            objFrmMain.GetAutoRun()
            windows.forms.application.doevents()
            Me.Close()

        Catch ex As Exception
            ' Empty fields are reported by name. Any other failure is shown with its message and
            ' leaves the dialog open.
            If txtName.Text = "" Then
                MessageBox.Show("Please insert a application name.", "Application name missing", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Exit Sub
            End If
            If txtTarget.Text = "" Then
                MessageBox.Show("Please insert a target.", "Target missing", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Exit Sub
            End If
            If cboSection.Text = "" Then
                MessageBox.Show("Please insert a section.", "Section missing", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Exit Sub
            End If
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Closes without writing anything.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
