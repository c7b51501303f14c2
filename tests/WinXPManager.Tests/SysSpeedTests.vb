Imports Microsoft.Win32
Imports Xunit
Imports WinXP_Manager

' 系统提速(frmSysSpeed)与多媒体(frmMultimedia):保存写入注册表,重新打开窗体显示保存的值
Public Class SysSpeedTests
    Private Const MM As String = "SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management"

    ' 调用窗体的按钮处理过程;SaveAsk 等消息框由计时器关闭(不选"是")
    Private Shared Sub ClickSave(ByVal frm As Form, ByVal handler As String)
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType.Name.Contains("MessageBox")).ToList().ForEach(Sub(f) f.Close())
        closer.Start()
        frm.GetType.GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, New Object() {frm, EventArgs.Empty})
        closer.Stop()
    End Sub

    <Fact>
    Public Sub VisualLevelsAreSavedAndShownAgain()
        Registry.CurrentUser.CreateSubKey("Control Panel\Desktop").DeleteValue("UserPreferencesMask", False)
        Dim f As New frmSysSpeed
        Assert.Equal(1, f.tbUserPreferencesMask.Value)
        For level As Integer = 5 To 1 Step -1
            f.tbUserPreferencesMask.Value = level
            ClickSave(f, "btnSaveVisual_Click")
            Dim g As New frmSysSpeed
            Assert.Equal(level, g.tbUserPreferencesMask.Value)
            g.Dispose()
            If level = 5 Then
                Assert.Equal("2", Registry.CurrentUser.OpenSubKey("Control Panel\Desktop").GetValue("FontSmoothing"))
                Assert.Equal(1, Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced").GetValue("ListviewWatermark"))
                Assert.Equal(2, Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Services\Themes").GetValue("Start"))
            End If
        Next
        Assert.Null(Registry.CurrentUser.OpenSubKey("Control Panel\Desktop").GetValue("FontSmoothing"))
        Assert.Equal(0, Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced").GetValue("ListviewShadow"))
        Assert.Equal(4, Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Services\Themes").GetValue("Start"))
        ' 只移动滑块不写入
        f.tbUserPreferencesMask.Value = 4
        Dim h As New frmSysSpeed
        Assert.Equal(1, h.tbUserPreferencesMask.Value)
        h.Dispose()
        f.Dispose()
    End Sub

    <Fact>
    Public Sub DiskCacheChoiceIsSavedAndShownAgain()
        Dim f As New frmSysSpeed
        f.rad256.Checked = True
        f.Rad1L2.Checked = True
        ClickSave(f, "btnSaveCache_Click")
        f.Dispose()
        Assert.Equal(65536, Registry.LocalMachine.OpenSubKey(MM).GetValue("IoPageLockLimit"))
        Assert.Equal(1024, Registry.LocalMachine.OpenSubKey(MM).GetValue("SecondLevelDataCache"))
        Dim g As New frmSysSpeed
        Assert.True(g.rad256.Checked)
        Assert.True(g.Rad1L2.Checked)
        g.Dispose()
    End Sub

    <Fact>
    Public Sub MediaPlayerAndDirectXSettingsAreSavedAndShownAgain()
        Dim f As New frmMultimedia
        f.chkVCD.Checked = True
        f.chkTitleBar.Checked = True
        f.txtTitleBar.Text = "My Player"
        ClickSave(f, "BtnAVSave_Click")
        f.chkDisableMMX.Checked = True
        ClickSave(f, "btnDirectXSave_Click")
        f.Dispose()
        Assert.Equal("*.dat", Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\MediaPlayer\Player\Extensions\Types").GetValue("VCD"))
        Assert.Equal("My Player", Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\WindowsMediaPlayer").GetValue("TitleBar"))
        Assert.Equal(1, Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\DirectDraw").GetValue("DisableMMX"))
        Dim g As New frmMultimedia
        Assert.True(g.chkVCD.Checked)
        Assert.False(g.chkRM.Checked)
        Assert.Equal("My Player", g.txtTitleBar.Text)
        Assert.True(g.chkDisableMMX.Checked)
        g.Dispose()
    End Sub
End Class
