Imports System.IO
Imports Microsoft.Win32
Imports Xunit

Public Class HistoryViewerTests
    Private WithEvents tmrAnswer As New Timer With {.Interval = 100}

    ' Answers the delete confirmation with Yes.
    Private Sub tmrAnswer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrAnswer.Tick
        For Each frm As Form In Application.OpenForms
            If frm.GetType.Name.Contains("MessageBox") Then
                For Each ctl As Control In frm.Controls
                    If TypeOf ctl Is Button AndAlso ctl.Text.Replace("&", "") = "Yes" Then CType(ctl, Button).PerformClick() : Exit Sub
                Next
            End If
        Next
    End Sub

    ' Writes the URL cache stand-in: name, local file, last access, expiry, hits.
    Private Shared Sub WriteCache(ByVal ParamArray entries()() As Object)
        Directory.CreateDirectory(Path.GetDirectoryName(WinINet.UrlCache.IndexFile))
        File.WriteAllLines(WinINet.UrlCache.IndexFile, entries.Select(Function(f) String.Format("{0}{4}{1}{4}{2:yyyy-MM-dd HH:mm:ss}{4}{2:yyyy-MM-dd HH:mm:ss}{4}{3}", f(0), f(1), f(2), f(3), ControlChars.Tab)).ToArray())
    End Sub

    Private Shared Function Rows(ByVal lv As ListView) As String()
        Return lv.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
    End Function

    <Fact>
    Public Sub ByDayListsOnlyTheChosenDaysEntriesOfTheChosenKind()
        WriteCache(New Object() {"Visited: user@http://a.example/", "", Today.AddHours(9), 3},
                   New Object() {"Visited: user@http://b.example/", "", Today.AddDays(-1).AddHours(20), 1},
                   New Object() {"http://a.example/logo.png", "/tmp/logo.png", Today.AddHours(9), 1},
                   New Object() {"Visited: user@http://c.example/", "", Today.AddHours(23), 2})
        Dim frm As New WindowsApplication7.frmHistoryViewer
        frm.Show()
        frm.initHistory()
        Assert.Equal(New String() {"Visited: user@http://a.example/", "Visited: user@http://c.example/"}, Rows(frm.livHistory))
        frm.cboDay.SelectedIndex = 1
        Assert.Equal(New String() {"Visited: user@http://b.example/"}, Rows(frm.livHistory))
        frm.cboDay.SelectedIndex = 0
        frm.optTemp.Checked = True
        Assert.Equal(New String() {"http://a.example/logo.png"}, Rows(frm.livHistory))
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheCheckedHistoryEntriesAndTypedURLs()
        WriteCache(New Object() {"Visited: user@http://a.example/", "", Today.AddHours(9), 3},
                   New Object() {"Visited: user@http://b.example/", "", Today.AddHours(10), 1})
        Dim key As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Internet Explorer\TypedURLs")
        key.SetValue("url1", "http://a.example/")
        key.SetValue("url2", "http://b.example/")
        key.SetValue("url3", "http://c.example/")
        key.Close()
        Dim frm As New WindowsApplication7.frmHistoryViewer
        frm.Show()
        While frm.livTypedURLs.Items.Count = 0 And frm.Timer1.Enabled
            Application.DoEvents()
        End While
        tmrAnswer.Start()

        frm.livHistory.Items(0).Checked = True
        frm.btnDelete.PerformClick()
        Assert.Equal(New String() {"Visited: user@http://b.example/"}, Rows(frm.livHistory))
        Assert.Equal(New String() {"Visited: user@http://b.example/"}, WinINet.UrlCache.GetUrlCacheEntries().Select(Function(e) e.lpszSourceUrlName).ToArray())

        frm.TabControl1.SelectedTab = frm.tpTypedURLs
        For Each lvi As ListViewItem In frm.livTypedURLs.Items
            lvi.Checked = (lvi.Text <> "url2")
        Next
        frm.btnDelete.PerformClick()
        tmrAnswer.Stop()
        Assert.Equal(New String() {"url2"}, Rows(frm.livTypedURLs))
        Assert.Equal(New String() {"url2"}, Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\TypedURLs").GetValueNames())
        Assert.Equal("The checked entries deleted.", frm.lblStatus.Text)
        frm.Dispose()
    End Sub

    ' View hands the visited page's address, and a typed URL, to Explorer (the host stand-in, which logs it).
    <Fact>
    Public Sub ViewOpensTheVisitedAddressAndTheTypedURL()
        WriteCache(New Object() {"Visited: user@http://a.example/page", "", Today.AddHours(9), 3})
        Registry.CurrentUser.CreateSubKey("Software\Microsoft\Internet Explorer\TypedURLs").SetValue("url1", "http://typed.example/")
        Dim strLog As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "host-programs.log")
        Dim frm As New WindowsApplication7.frmHistoryViewer
        frm.Show()
        While frm.livTypedURLs.Items.Count = 0 And frm.Timer1.Enabled
            Application.DoEvents()
        End While
        frm.livHistory.Items(0).Selected = True
        frm.btnView.PerformClick()
        Assert.True(Threading.SpinWait.SpinUntil(Function() File.Exists(strLog) AndAlso File.ReadAllText(strLog).Contains("explorer http://a.example/page" & vbLf), 10000))
        frm.TabControl1.SelectedTab = frm.tpTypedURLs
        frm.livTypedURLs.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "url1").Selected = True
        frm.btnView.PerformClick()
        Assert.True(Threading.SpinWait.SpinUntil(Function() File.ReadAllText(strLog).Contains("explorer http://typed.example/" & vbLf), 10000))
        frm.Dispose()
    End Sub
End Class
