Imports System.IO
Imports Microsoft.Win32
Imports Xunit

Public Class StartupManagerTests
    Private Const strRun As String = "Software\Microsoft\Windows\CurrentVersion\Run"
    Private Const strRunOnce As String = "Software\Microsoft\Windows\CurrentVersion\RunOnce"
    Private WithEvents tmrAnswer As New Timer With {.Interval = 200}
    Private strAddName, strAddTarget As String

    ' Fills the Add dialog once it has set its defaults, and answers a message box with Yes.
    Private Sub tmrAnswer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrAnswer.Tick
        For Each frm As Form In Application.OpenForms
            If TypeOf frm Is StartupManager.frmAddOrPro Then
                Dim frmAdd As StartupManager.frmAddOrPro = CType(frm, StartupManager.frmAddOrPro)
                If frmAdd.txtName.Text <> "New application" Then Exit Sub
                frmAdd.txtName.Text = strAddName
                frmAdd.txtTarget.Text = strAddTarget
                frmAdd.cboSection.Text = "Registry\Current User\Run"
                frmAdd.btnOK.PerformClick()
                Exit Sub
            ElseIf frm.GetType.Name.Contains("MessageBox") Then
                For Each ctl As Control In frm.Controls
                    If TypeOf ctl Is Button AndAlso ctl.Text.Replace("&", "") = "Yes" Then
                        CType(ctl, Button).PerformClick()
                        Exit Sub
                    End If
                Next
            End If
        Next
    End Sub

    ' A program file and a Run entry for it under a name of this test's own.
    Private Shared Function NewEntry() As String()
        Dim strDir As String = Path.Combine(Path.GetTempPath, Path.GetRandomFileName)
        Directory.CreateDirectory(strDir)
        Dim strTarget As String = Path.Combine(strDir, "app.exe")
        File.WriteAllText(strTarget, "")
        Dim strName As String = "App" & Path.GetFileNameWithoutExtension(Path.GetRandomFileName)
        Registry.CurrentUser.CreateSubKey(strRun).SetValue(strName, strTarget)
        Return New String() {strName, strTarget}
    End Function

    Private Shared Function ShowLoaded() As StartupManager.frmMain
        Dim frm As New StartupManager.frmMain
        frm.Show()
        Dim dtEnd As Date = Now.AddSeconds(20)
        Do While frm.livStartup.Items.Count = 0 AndAlso Now < dtEnd
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return frm
    End Function

    Private Shared Function RowOf(ByVal frm As StartupManager.frmMain, ByVal strName As String) As ListViewItem
        Return frm.livStartup.Items.Cast(Of ListViewItem).FirstOrDefault(Function(i) i.Text = strName)
    End Function

    Private Shared Function ValueOf(ByVal strKey As String, ByVal strName As String) As Object
        Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey(strKey)
        If key Is Nothing Then Return Nothing
        Return key.GetValue(strName)
    End Function

    <Fact>
    Public Sub UncheckingDisablesAnEntryAndCheckingEnablesItAgain()
        Dim arrEntry() As String = NewEntry()
        Dim frm As StartupManager.frmMain = ShowLoaded()
        Dim itm As ListViewItem = RowOf(frm, arrEntry(0))
        Assert.Equal(New String() {arrEntry(0), arrEntry(1), "Yes", "Registry\Current User\Run", "No"}, itm.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray)
        Assert.True(itm.Checked)

        itm.Checked = False
        Assert.Null(ValueOf(strRun, arrEntry(0)))
        Assert.Equal(arrEntry(1), ValueOf(strRun & "-", arrEntry(0)))

        itm.Checked = True
        Assert.Equal(arrEntry(1), ValueOf(strRun, arrEntry(0)))
        Assert.Null(ValueOf(strRun & "-", arrEntry(0)))
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub MoveToPutsTheEntryUnderTheOtherKey()
        Dim arrEntry() As String = NewEntry()
        Dim frm As StartupManager.frmMain = ShowLoaded()
        RowOf(frm, arrEntry(0)).Selected = True
        frm.menuRegCurRunOnce.PerformClick()
        Assert.Null(ValueOf(strRun, arrEntry(0)))
        Assert.Equal(arrEntry(1), ValueOf(strRunOnce, arrEntry(0)))
        Assert.Equal("Registry\Current User\RunOnce", RowOf(frm, arrEntry(0)).SubItems(3).Text)
        frm.Dispose()
        Registry.CurrentUser.OpenSubKey(strRunOnce, True).DeleteValue(arrEntry(0))
    End Sub

    <Fact>
    Public Sub AddWritesANewEntryAndDeleteRemovesIt()
        Dim arrEntry() As String = NewEntry()
        Dim frm As StartupManager.frmMain = ShowLoaded()
        ' A disabled row is selected; the new entry is still added enabled.
        RowOf(frm, arrEntry(0)).Checked = False
        RowOf(frm, arrEntry(0)).Selected = True
        strAddName = arrEntry(0) & "Second"
        strAddTarget = arrEntry(1)
        tmrAnswer.Start()
        frm.menuAdd.PerformClick()
        Assert.Equal(arrEntry(1), ValueOf(strRun, strAddName))
        Dim itmAdded As ListViewItem = RowOf(frm, strAddName)
        Assert.True(itmAdded.Checked)

        frm.livStartup.SelectedItems.Clear()
        itmAdded.Selected = True
        frm.menuDel.PerformClick()
        tmrAnswer.Stop()
        Assert.Null(ValueOf(strRun, strAddName))
        Assert.Null(RowOf(frm, strAddName))
        Assert.Equal(arrEntry(1), ValueOf(strRun & "-", arrEntry(0)))
        frm.Dispose()
        Registry.CurrentUser.OpenSubKey(strRun & "-", True).DeleteValue(arrEntry(0))
    End Sub
End Class
