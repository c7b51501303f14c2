' A settings dialog that loads seven check boxes and a wav path from RegistryPro.objMyClsProReg,
' keyed by each control's Name, and writes them back only after the password check passes. Saving
' runs in order: password check, then password write or removal, then options, then close. The
' check box arrays in load and save must list the same controls, because the control names are the
' keys.
Partial Public Class frmSettings

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        AddHandler MyBase.Load, AddressOf frmSettings_Load
        ' Load and OK are attached here instead of with Handles like the other handlers.
        AddHandler btnOK.Click, AddressOf btnOK_Click
    End Sub

    ''' <summary>
    ''' Shows the saved options; each check box and the wav path are kept under its control name.
    ''' </summary>
    Private Sub frmSettings_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        For Each chk As CheckBox In New CheckBox() {chkDisableTM, chkDisableRE, chkRelease, chkAutoDisable, chkEveryDay, chkPlaySound, chkLoop}
            ' Any stored value other than True leaves the box unchecked.
            chk.Checked = (RegistryPro.objMyClsProReg(chk.Name) = "True")
        Next
        txtWavFile.Text = RegistryPro.objMyClsProReg(txtWavFile.Name)
    End Sub

    ''' <summary>
    ''' Passes when the old password, compared in encrypted form, matches the stored one (or both
    ''' are blank) and the two new fields agree. Example: nothing stored, old blank, new and again
    ''' both abc gives True.
    ''' </summary>
    Private Function verifyPWD() As Boolean
        If txtOldPWD.Text <> "" Then
            If RegistryPro.EncryptCode(txtOldPWD.Text) <> RegistryPro.objMyClsProReg.setPWD Then
                Return False
            End If
        Else
            If RegistryPro.objMyClsProReg.setPWD <> "" Then
                Return False
            End If
        End If
        If txtNewPWD.Text <> txtAgain.Text Then
            Return False
        End If
        Return True
    End Function

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If verifyPWD() = False Then
            MessageBox.Show("The original password is wrong, or the new passwords do not match!", "Options", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' A blank new password removes the startup password.
        If txtNewPWD.Text <> "" Then
            LORVARA.DeterminePassword.WriteRegPwd(txtNewPWD.Text)
        ElseIf RegistryPro.objMyClsProReg.setPWD <> "" Then
            ' Removal runs only if a password exists, so a blank submit with none stored changes
            ' nothing.
            LORVARA.DeterminePassword.RemoveRegPwd()
        End If
        For Each chk As CheckBox In New CheckBox() {chkDisableTM, chkDisableRE, chkRelease, chkAutoDisable, chkEveryDay, chkPlaySound, chkLoop}
            RegistryPro.objMyClsProReg(chk.Name) = chk.Checked.ToString
        Next
        ' This can save Default Sound, because clearing the box puts that text back.
        RegistryPro.objMyClsProReg(txtWavFile.Name) = txtWavFile.Text
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub chkPlaySound_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPlaySound.CheckedChanged
        txtWavFile.Enabled = chkPlaySound.Checked
        btnFindWav.Enabled = chkPlaySound.Checked
        chkLoop.Enabled = chkPlaySound.Checked
    End Sub

    Private Sub btnFindWav_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFindWav.Click
        OpenFileDialog1.Filter = "Wave Sound Files(*.wav)|*.wav"
        ' The Windows folder plus \media, for example C:\Windows\media (Mono has no system directory,
        ' whose parent this was taken from).
        OpenFileDialog1.InitialDirectory = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Windows) & "\media"
        OpenFileDialog1.ShowDialog()
        ' A cancelled dialog with no earlier choice leaves FileName empty, so nothing changes.
        If OpenFileDialog1.FileName <> "" Then
            txtWavFile.Text = OpenFileDialog1.FileName
            playSound.PlayPathSound.Play(txtWavFile.Text, False)
        End If
    End Sub

    Private Sub txtWavFile_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWavFile.TextChanged
        If txtWavFile.Text = "" Then
            ' Setting Text fires this handler again, but the text is no longer empty, so it stops.
            txtWavFile.Text = "Default Sound"
        End If
    End Sub
End Class
