Partial Public Class frmSettings

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        AddHandler MyBase.Load, AddressOf frmPWD_Load
        AddHandler btnOK.Click, AddressOf btnOK_Click
    End Sub

    ''' <summary>
    ''' The old password must encrypt to the stored value, and a blank old password passes only when
    ''' nothing is stored. The new password and its confirmation must then match, so two blanks are
    ''' accepted.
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
        ' Parent of the system directory plus \media; for example, C:\Windows\System32 gives
        ' C:\Windows\media.
        OpenFileDialog1.InitialDirectory = System.IO.Directory.GetParent(System.Environment.SystemDirectory).ToString & "\media"
        OpenFileDialog1.ShowDialog()
        If OpenFileDialog1.FileName <> "" Then
            txtWavFile.Text = OpenFileDialog1.FileName
            playSound.PlayPathSound.Play(txtWavFile.Text, False)
        End If
    End Sub

    ''' <summary>
    ''' A blank path is shown as "Default Sound". The assignment raises this event once more, which
    ''' finds text and stops.
    ''' </summary>
    Private Sub txtWavFile_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWavFile.TextChanged
        If txtWavFile.Text = "" Then
            txtWavFile.Text = "Default Sound"
        End If
    End Sub
End Class
