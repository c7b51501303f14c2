Imports System.IO
Imports Microsoft.Win32
Imports Xunit

Public Class HostRegeditTests
    <Fact>
    Public Sub ExportThenImportRestoresKeyValuesAndSubkeys()
        Dim key As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\RegeditRoundTrip")
        key.SetValue("", "default")
        key.SetValue("Text", "a ""quoted"" \ path")
        key.SetValue("Number", -2, RegistryValueKind.DWord)
        key.SetValue("Bytes", New Byte() {1, 2, 255}, RegistryValueKind.Binary)
        key.SetValue("Expand", "%TEMP%\x", RegistryValueKind.ExpandString)
        key.SetValue("Multi", New String() {"one", "two"}, RegistryValueKind.MultiString)
        key.SetValue("Big", 1L << 40, RegistryValueKind.QWord)
        key.CreateSubKey("Child").SetValue("Name", "value")
        key.Close()
        Dim regFile As String = Path.GetTempFileName()

        Assert.Equal(0, HostRegedit.Module1.Main(New String() {"/e", regFile, "HKEY_CURRENT_USER\Software\RegeditRoundTrip"}))
        Registry.CurrentUser.DeleteSubKeyTree("Software\RegeditRoundTrip")
        Assert.Equal(0, HostRegedit.Module1.Main(New String() {"/s", regFile}))

        key = Registry.CurrentUser.OpenSubKey("Software\RegeditRoundTrip")
        Assert.Equal("default", key.GetValue(""))
        Assert.Equal("a ""quoted"" \ path", key.GetValue("Text"))
        Assert.Equal(-2, key.GetValue("Number"))
        Assert.Equal(New Byte() {1, 2, 255}, key.GetValue("Bytes"))
        Assert.Equal(RegistryValueKind.ExpandString, key.GetValueKind("Expand"))
        Assert.Equal("%TEMP%\x", key.GetValue("Expand", Nothing, RegistryValueOptions.DoNotExpandEnvironmentNames))
        Assert.Equal(New String() {"one", "two"}, key.GetValue("Multi"))
        Assert.Equal(1L << 40, key.GetValue("Big"))
        Assert.Equal("value", key.OpenSubKey("Child").GetValue("Name"))
    End Sub
End Class
