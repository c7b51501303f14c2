' Lets the user pick an .exe and give it XP visual styles by copying the manifest from the
' program's own folder beside it, or remove that manifest again. picOEPath_Click must run first:
' it sets ThemePathName and enables the buttons that the apply, preview and uninstall handlers
' rely on. Whether a manifest already exists decides whether apply or uninstall is offered.
Imports System.IO

Public Class frmTheme
    ''' <summary>
    ''' Full path of the manifest beside the chosen exe; it stays empty until a file is picked.
    ''' </summary>
    Dim ThemePathName As String
    Dim IsTheme As Boolean

    Public Sub New()
        InitializeComponent()
        initFrm()
    End Sub

    Private Sub initFrm()
        Me.BackgroundImage = BG
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Panel1.BackColor = Color.Transparent
        picOEPath.Image = [OF]
        picMyXP1.Image = MyXP

    End Sub

    Private Sub btnApply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Try
            ' Copy without overwrite throws if the target already exists, and any exception ends
            ' in the failure message.
            File.Copy(Application.StartupPath + "\WinXP Manager.exe.manifest", ThemePathName)
            MessageBox.Show("Apply XP Visual Style to the Application successfully!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch
            MessageBox.Show("Failure in applying XP Visual Style to the Application!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Stop)

        End Try
        
    End Sub


    Private Sub picOEPath_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picOEPath.Click
        Try
            OFDApplication.Filter = "Program Files(*.EXE)|*.exe"
            OFDApplication.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)
            Dim DR As DialogResult = OFDApplication.ShowDialog()
            If DR = Windows.Forms.DialogResult.OK Then
                txtAppPath.Text = OFDApplication.FileName
                ' For example, C:\App\foo.exe gives C:\App\foo.exe.manifest.
                ThemePathName = Path.GetDirectoryName(txtAppPath.Text) + "\" + Path.GetFileName(txtAppPath.Text) + ".manifest"
                btnPreview.Enabled = True

                ' An existing manifest means the style is already applied, so only uninstall is
                ' enabled.
                If File.Exists(ThemePathName) Then
                    IsTheme = True
                    btnUninstallStyle.Enabled = True
                    btnApply.Enabled = False

                Else
                    IsTheme = False
                    btnUninstallStyle.Enabled = False
                    btnApply.Enabled = True

                End If

            End If

        Catch

        End Try


    End Sub


    Private Sub btnPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        Try
            ' Runs the chosen exe so the user can see the current style.
            Diagnostics.Process.Start(txtAppPath.Text)
        Catch
            MessageBox.Show("Failure in starting the application!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Stop)

        End Try
    End Sub

    Private Sub btnUninstallStyle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUninstallStyle.Click
        Try
            ' File.Delete does not throw when the file is already missing.
            File.Delete(ThemePathName)
            MessageBox.Show("The application has restored to original style!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch
            MessageBox.Show("Failure in restoring to original style!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Stop)

        End Try


    End Sub
End Class
