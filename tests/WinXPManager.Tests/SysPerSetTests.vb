Imports Microsoft.Win32
Imports Xunit
Imports WinXP_Manager

Public Class SysPerSetTests
    Private Const EXP As String = "Software\Microsoft\Windows\CurrentVersion\Explorer"

    ' 调用窗体的事件过程;期间弹出的消息框(SaveAsk 等)以 answer 作答
    Private Shared Sub Click(ByVal f As frmSysPerSet, ByVal handler As String, ByVal answer As DialogResult)
        Dim t As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each m As Form In Application.OpenForms
                                   If m.Modal Then m.DialogResult = answer : Exit For
                               Next
                           End Sub
        t.Start()
        Try
            GetType(frmSysPerSet).GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, New Object() {f, EventArgs.Empty})
        Finally
            t.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SaveExploreMapsComboIndexToShowDriveLettersFirst()
        Dim f As New frmSysPerSet
        For Each c In New Integer()() {New Integer() {1, 1}, New Integer() {2, 4}, New Integer() {3, 2}}
            f.chkShowDriveLettersFirst.Checked = True
            f.cbShowDriveLettersFirst.SelectedIndex = c(0)
            Click(f, "btnSaveExplore_Click", DialogResult.No)
            Assert.Equal(c(1), Registry.CurrentUser.OpenSubKey(EXP).GetValue("ShowDriveLettersFirst"))
        Next
        ' 重新打开时按存的值选回组合框
        Dim g As New frmSysPerSet
        Assert.True(g.chkShowDriveLettersFirst.Checked)
        Assert.Equal(3, g.cbShowDriveLettersFirst.SelectedIndex)
        f.chkShowDriveLettersFirst.Checked = False
        Click(f, "btnSaveExplore_Click", DialogResult.No)
        Assert.Equal(0, Registry.CurrentUser.OpenSubKey(EXP).GetValue("ShowDriveLettersFirst"))
        f.Dispose()
        g.Dispose()
    End Sub

    <Fact>
    Public Sub OEMInfoSavedReadBackAndRestored()
        Dim win As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString)
        IO.Directory.CreateDirectory(IO.Path.Combine(win, "system32"))
        Environment.SetEnvironmentVariable("WINDIR", win)
        Try
            Dim f As New frmSysPerSet
            f.txtManufacturer.Text = "Acme"
            f.txtModel.Text = "X-1"
            f.txtSupportInfo.Lines = New String() {"Tel 123", "Mail a@b.example"}
            Click(f, "btnSaveOEM_Click", DialogResult.OK)
            Dim ini As String = IO.Path.Combine(win, "system32", "oeminfo.ini")
            Assert.Equal("Acme", MyClsOther.MyClsAccessINI.INIRead(ini, "General", "Manufacturer"))
            Dim g As New frmSysPerSet
            Assert.Equal("X-1", g.txtModel.Text)
            Assert.Equal(New String() {"Tel 123", "Mail a@b.example"}, g.txtSupportInfo.Lines)
            Click(g, "btnRecOEM_Click", DialogResult.OK)
            Assert.False(IO.File.Exists(ini))
            f.Dispose()
            g.Dispose()
        Finally
            Environment.SetEnvironmentVariable("WINDIR", Nothing)
            IO.Directory.Delete(win, True)
        End Try
    End Sub

    <Fact>
    Public Sub MaxRecentDocsWrittenOnlyWhenTicked()
        Dim pol = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer")
        pol.DeleteValue("MaxRecentDocs", False)
        Dim f As New frmSysPerSet
        Assert.Equal(15D, f.nudMaxRecentDocs.Value)
        f.chkMaxRecentDocs.Checked = False
        f.nudMaxRecentDocs.Value = 20
        Click(f, "BtnSaveDM_Click", DialogResult.No)
        Assert.Null(pol.GetValue("MaxRecentDocs"))
        f.chkMaxRecentDocs.Checked = True
        Click(f, "BtnSaveDM_Click", DialogResult.No)
        Assert.Equal(20, pol.GetValue("MaxRecentDocs"))
        Dim g As New frmSysPerSet
        Assert.Equal(20D, g.nudMaxRecentDocs.Value)
        f.Dispose()
        g.Dispose()
    End Sub
End Class
