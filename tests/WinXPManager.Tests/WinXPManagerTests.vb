Imports Microsoft.Win32
Imports Xunit
Imports WinXP_Manager

Public Class TrialTests
    ' 试用期:开始日期按 Encrypt 自己的编码写入 Ksrq,再经程序启动时的 InitPublicVar 算出剩余天数
    Private Shared Function Encode(ByVal day As Date) As String
        Dim m = GetType(LORVARA.Encrypt).GetMethod("Encode", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
        Return CStr(m.Invoke(Nothing, New Object() {CStr(day), CShort(5)}))
    End Function

    Private Shared Function RemainAfterStart(ByVal startDay As Date?) As String
        Dim win = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows NT\CurrentVersion\Windows")
        Dim ie = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Internet Settings")
        win.DeleteValue("Ksrq", False)
        ie.DeleteValue("Expire", False)
        If startDay.HasValue Then win.SetValue("Ksrq", Encode(startDay.Value))
        Startup.InitPublicVar()
        Return publicVarFun.RemainDays
    End Function

    <Fact>
    Public Sub TrialDaysFreshCountingDownExpiredAndClockSetBack()
        Try
            TrialDays()
        Finally
            ' The other tests, and the other parts' tests in this registry, begin on a fresh trial.
            RemainAfterStart(Nothing)
        End Try
    End Sub

    Private Sub TrialDays()
        Assert.Equal("15", RemainAfterStart(Nothing))
        Assert.False(publicVarFun.IsRegistered)
        Assert.NotEqual("", CStr(Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows NT\CurrentVersion\Windows").GetValue("Ksrq", "")))
        Dim f As New frmOverdue
        Assert.Equal("剩余 15 天的试用期！", f.lblRemainDay.Text)
        f.Dispose()

        Assert.Equal("10", RemainAfterStart(Date.Today.AddDays(-5)))
        Assert.Equal("已过期", RemainAfterStart(Date.Today.AddDays(-20)))
        Assert.Equal(1, CInt(Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Internet Settings").GetValue("Expire", 0)))
        Assert.Equal("已过期", RemainAfterStart(Date.Today.AddDays(3)))
    End Sub
End Class

Public Class SideBarTests
    <Fact>
    Public Sub SideBarItemOpensItsChildOnceAndSetsStatus()
        Dim f As New frmMain
        Dim t = GetType(frmMain)
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        t.GetField("CheckedButtonItem", flags).SetValue(f, f.BIWelcome)
        Dim click = t.GetMethod("SideBar1_ItemClick", flags)
        click.Invoke(f, New Object() {f.BIProductKey, EventArgs.Empty})
        Dim child = t.GetField("ObjfrmProductKey", flags).GetValue(f)
        Assert.IsType(Of frmProductKey)(child)
        Assert.Same(f, CType(child, Form).MdiParent)
        Assert.Equal("帮您找回微软产品的注册码.", f.BIStatus.Text)
        Assert.True(f.BIProductKey.Checked)
        Assert.False(f.BIWelcome.Checked)
        click.Invoke(f, New Object() {f.BIProductKey, EventArgs.Empty})
        Assert.Same(child, t.GetField("ObjfrmProductKey", flags).GetValue(f))
        ' Once that window is closed, the item opens a new one.
        CType(child, Form).Close()
        click.Invoke(f, New Object() {f.BIProductKey, EventArgs.Empty})
        Assert.False(CType(t.GetField("ObjfrmProductKey", flags).GetValue(f), Form).IsDisposed)
        f.Dispose()
    End Sub

    ' 托盘菜单的设置:closing the settings window and choosing settings again opens a new one.
    <Fact>
    Public Sub SettingsOpenAgainAfterTheirWindowIsClosed()
        Dim f As New frmMain
        Dim setting = GetType(frmMain).GetField("ObjSoftwareSet", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        f.TSMISettings.PerformClick()
        CType(setting.GetValue(f), Form).Close()
        f.TSMISettings.PerformClick()
        Dim again As Form = CType(setting.GetValue(f), Form)
        Assert.False(again.IsDisposed)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub SideBarItemStartsItsPartFromTheProgramFolderWhateverTheCurrentFolder()
        ' 一个记录自己被启动的程序,以部件的名字放在程序文件夹;当前文件夹是另一个空文件夹
        Dim host = Environment.GetEnvironmentVariable("PATH").Split(IO.Path.PathSeparator).Select(Function(d) IO.Path.Combine(d, "HostProgram.exe")).First(AddressOf IO.File.Exists)
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString)
        IO.Directory.CreateDirectory(dir)
        Dim part = IO.Path.Combine(Application.StartupPath, "ProcessManager.exe")
        IO.File.Copy(host, part, True)
        Dim log = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "host-programs.log")
        Dim before = If(IO.File.Exists(log), IO.File.ReadAllLines(log).Length, 0)
        Dim f As New frmMain
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        GetType(frmMain).GetField("CheckedButtonItem", flags).SetValue(f, f.BIWelcome)
        Dim old = Environment.CurrentDirectory
        Environment.CurrentDirectory = dir
        Try
            Using New MsgAnswer("OK")
                GetType(frmMain).GetMethod("SideBar1_ItemClick", flags).Invoke(f, New Object() {f.BIProcessManager, EventArgs.Empty})
            End Using
        Finally
            Environment.CurrentDirectory = old
        End Try
        Dim deadline = Date.Now.AddSeconds(30)
        While (Not IO.File.Exists(log) OrElse IO.File.ReadAllLines(log).Length = before) AndAlso Date.Now < deadline
            Threading.Thread.Sleep(200)
        End While
        IO.File.Delete(part)
        Assert.Equal(before + 1, If(IO.File.Exists(log), IO.File.ReadAllLines(log).Length, 0))
        f.Dispose()
    End Sub
End Class

Public Class RegistryHelperTests
    Private Const K As String = "Software\WinXPManagerTests"

    <Fact>
    Public Sub NormalAndInvertedRules()
        MyCls.MainRK = Registry.CurrentUser
        Registry.CurrentUser.DeleteSubKeyTree(K, False)
        Assert.Equal("", MyCls.MyClsREG_SZ.GetRegValue(K, "S"))
        Assert.Null(MyCls.MyClsREG_DWORD.GetRegValue(K, "D"))

        MyCls.MyClsBlnREG_DWORD.SetRegValue(K, "N", True)
        Assert.Equal(1, Registry.CurrentUser.OpenSubKey(K).GetValue("N"))
        Assert.True(MyCls.MyClsBlnREG_DWORD.RegIsSeted(K, "N"))
        Assert.False(MyCls.MyClsBlnREG_DWORD.RegIsSeted(True, K, "N"))

        MyCls.MyClsBlnREG_DWORD.SetRegValue(True, K, "I", True)
        Assert.Equal(0, Registry.CurrentUser.OpenSubKey(K).GetValue("I"))
        Assert.True(MyCls.MyClsBlnREG_DWORD.RegIsSeted(True, K, "I"))
        MyCls.MyClsBlnREG_DWORD.SetRegValue(True, K, "I", False)
        Assert.Equal(1, Registry.CurrentUser.OpenSubKey(K).GetValue("I"))
        Assert.False(MyCls.MyClsBlnREG_DWORD.RegIsSeted(True, K, "I"))
        Assert.False(MyCls.MyClsBlnREG_DWORD.RegIsSeted(True, K, "Missing"))

        MyCls.MyClsBlnREG_SZ.SetRegValue(K, "Z", "0", True)
        Assert.True(MyCls.MyClsBlnREG_SZ.RegIsSeted(K, "Z", "0"))
        MyCls.MyClsBlnREG_SZ.SetRegValue(K, "Z", "0", False)
        Assert.False(MyCls.MyClsBlnREG_SZ.RegIsSeted(K, "Z", "0"))
        Registry.CurrentUser.DeleteSubKeyTree(K, False)
    End Sub

    <Fact>
    Public Sub SettingClassWritesThroughHelpers()
        Dim p As New MyCls.MyClsPersonalSet
        p.CaretWidth = 2
        Assert.Equal(2, Registry.CurrentUser.OpenSubKey("Control Panel\Desktop").GetValue("CaretWidth"))
        Assert.Equal(CByte(2), p.CaretWidth)
        p.Beep = True
        Assert.Equal("no", Registry.CurrentUser.OpenSubKey("Control Panel\Sound").GetValue("Beep"))
        Assert.True(p.Beep)
    End Sub
End Class

Public Class IniTests
    <Fact>
    Public Sub ReadWriteDeleteWithCaseInsensitiveSections()
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString & ".ini")
        IO.File.WriteAllText(file, "[Reduce]" & vbCrLf & "A=False" & vbCrLf & "[Other]" & vbCrLf & "X=1" & vbCrLf)
        MyClsOther.MyClsAccessINI.INIWrite(file, "reduce", "A", True)
        MyClsOther.MyClsAccessINI.INIWrite(file, "reduce", "B", 5)
        Assert.Equal("True", MyClsOther.MyClsAccessINI.INIRead(file, "Reduce", "a"))
        Assert.Equal("A" & Chr(0) & "B" & Chr(0), MyClsOther.MyClsAccessINI.INIRead(file, "REDUCE"))
        Assert.Equal("Reduce" & Chr(0) & "Other" & Chr(0), New MyClsOther.MyClsAccessINI().INIRead(file))
        MyClsOther.MyClsAccessINI.INIDelete(file, "Reduce", "A")
        Assert.Equal("", MyClsOther.MyClsAccessINI.INIRead(file, "Reduce", "A"))
        MyClsOther.MyClsAccessINI.INIDelete(file, "other")
        Assert.Equal("Reduce" & Chr(0), MyClsOther.MyClsAccessINI.INIRead(file))
        MyClsOther.MyClsAccessINI.INIWrite(file, "New", "K", "v")
        Assert.Equal("v", MyClsOther.MyClsAccessINI.INIRead(file, "new", "K"))
        IO.File.Delete(file)
        Assert.Equal("", MyClsOther.MyClsAccessINI.INIRead(file, "Reduce"))
    End Sub
End Class

Public Class UnitAndKeyTests
    <Fact>
    Public Sub ConvertMathUnit()
        Assert.Equal(2, MyClsOther.MyClsConvertMathUnit.KBToMB(2048))
        Assert.Equal(3, MyClsOther.MyClsConvertMathUnit.KBToGB(3L * 1024 * 1024))
        Assert.Equal(5, MyClsOther.MyClsConvertMathUnit.ByteToGB(5L * 1024 * 1024 * 1024))
    End Sub

    <Fact>
    Public Sub ProductKeyDecodedFromRegistry()
        ' 25 个 base-24 数字组成的大数,按小端序放在 DigitalProductId 的第 52~66 字节
        Const Digits As String = "BCDFGHJKMPQRTVWXY2346789"
        Const Key As String = "BCDFG-HJKMP-QRTVW-XY234-6789B"
        Dim n As Numerics.BigInteger = 0
        For Each c As Char In Key.Replace("-", "")
            n = n * 24 + Digits.IndexOf(c)
        Next
        Dim dpid(163) As Byte
        Dim b() As Byte = n.ToByteArray
        Array.Copy(b, 0, dpid, 52, Math.Min(b.Length, 15))
        Dim rk = Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion")
        rk.SetValue("ProductName", "Test Windows")
        rk.SetValue("ProductId", "12345-OEM-0000000-00000")
        rk.SetValue("DigitalProductId", dpid, RegistryValueKind.Binary)
        Dim o As New GetProductKey.GetMicrosoftProductKeyAndID
        o.GetProductParameter(GetProductKey.GetMicrosoftProductKeyAndID.ProductName.Windows)
        Assert.Equal(Key, o.objProductParameter.ProductKey)
        Assert.Equal("12345-OEM-0000000-00000", o.objProductParameter.ProductID)
        Assert.Equal("Test Windows", o.objProductParameter.ProductName)
    End Sub
End Class
