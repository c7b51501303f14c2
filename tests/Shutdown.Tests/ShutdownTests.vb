Imports Xunit

Public Class ShutdownTests
    Shared Sub New()
        ' The key a Windows machine has and the startup password lives in (the registry seed holds it).
        Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Internet Explorer\Main").Close()
    End Sub

    <Fact>
    Public Sub OKSavesTheOptionsAndReopeningShowsThem()
        Dim frm As New Shutdown.frmSettings
        frm.Show()
        frm.chkDisableTM.Checked = True
        frm.chkPlaySound.Checked = True
        frm.txtWavFile.Text = "C:\alarm.wav"
        frm.btnOK.PerformClick()
        Assert.True(frm.IsDisposed)
        frm = New Shutdown.frmSettings
        frm.Show()
        Assert.True(frm.chkDisableTM.Checked)
        Assert.False(frm.chkDisableRE.Checked)
        Assert.True(frm.chkPlaySound.Checked)
        Assert.True(frm.txtWavFile.Enabled)
        Assert.Equal("C:\alarm.wav", frm.txtWavFile.Text)
        frm.Close()
    End Sub

    ' Sets the password boxes and presses OK; True when the dialog accepted them and closed.
    Private Shared Function SetPassword(ByVal strOld As String, ByVal strNew As String, ByVal strAgain As String) As Boolean
        Dim frm As New Shutdown.frmSettings
        frm.Show()
        frm.txtOldPWD.Text = strOld
        frm.txtNewPWD.Text = strNew
        frm.txtAgain.Text = strAgain
        ' The refusal is a message box: close it from a timer on the UI thread.
        Dim tmr As New Timer With {.Interval = 300}
        AddHandler tmr.Tick, Sub()
                                 For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                     If f IsNot frm Then f.Close()
                                 Next
                             End Sub
        tmr.Start()
        frm.btnOK.PerformClick()
        tmr.Stop()
        Dim blnClosed As Boolean = frm.IsDisposed
        If Not blnClosed Then frm.Close()
        Return blnClosed
    End Function

    <Fact>
    Public Sub ThePasswordNeedsTheOldOneAndTwoEqualNewOnes()
        Assert.False(SetPassword("", "abc", "abd"))                  ' new and confirm differ
        Assert.True(SetPassword("", "abc", "abc"))                   ' none stored: blank old passes
        Assert.Equal(LORVARA.Encrypt.startUpPwd.EncryptCode("abc"), Shutdown.RegistryPro.objMyClsProReg.setPWD)
        Assert.True(LORVARA.DeterminePassword.PwdIsRight("abc"))    ' the suite's startup password
        Assert.False(SetPassword("", "", ""))                        ' one is stored: blank old fails
        Assert.False(SetPassword("xyz", "", ""))                     ' wrong old
        Assert.True(SetPassword("abc", "", ""))                      ' right old, blank new removes it
        Assert.Equal("", Shutdown.RegistryPro.objMyClsProReg.setPWD)
    End Sub
End Class
