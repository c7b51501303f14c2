' Lists browser cache entries (visited URLs, temporary files and cookies) and typed URLs on two
' tabs, and lets the user filter cache entries by one day or all times, check entries to delete,
' open one, and sort by column. Load checks IsExpired and then starts Timer1, whose first tick
' fills the day combo and the typed-URL list, so the form can appear before that work runs. Every
' filter change calls oHistoryClass.GetURLCache again to refill the shared arrays URL, URLHistory
' and Cookies. Both getcachentry and radAllTime_CheckedChanged then turn one of those arrays into
' livHistory rows through the shared eachItem buffer and oLVI. TipStatus overwrites the status
' label with the current tab's total after each load.
Option Strict Off
Option Explicit On
Imports System
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports System.Diagnostics
Imports Microsoft.Win32
Imports HistoryViewer
Public Class frmHistoryViewer
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "Codes about the frmCache"
#Region "Declare Objects"
    ''' <summary>
    ''' One instance serves the whole life of the form: GetURLCache reads the cache and
    ''' deleteselecteditem removes entries.
    ''' </summary>
    Private oHistoryClass As New clsHistoryClass                                    'Object that declare clsHistoryClass
    Private oLVI As ListViewItem                                                'Object that declare ListViewItem
    ''' <summary>
    ''' Five slots, of which only 0 to 3 are filled (source URL, last access, expiry, hit rate);
    ''' slot 4 is never assigned here. The same array is refilled before each new ListViewItem is
    ''' built from it.
    ''' </summary>
    Private eachItem(4) As String                                               'the items, needed to get a new instance of oLVI
    ''' <summary>
    ''' Date part of the entry last parsed; when parsing fails it keeps the previous entry's value.
    ''' </summary>
    Private xdate As Date                                                       'one date in the history
    ''' <summary>
    ''' The day chosen in cboDay, parsed from the combo text with DateValue.
    ''' </summary>
    Private sdate As Date                                                       'the selected date
    ''' <summary>
    ''' Filled ByRef by GetURLCache; every loop below starts at index 1, so element 0 is never
    ''' listed.
    ''' </summary>
    Private URL() As Internet_Cache_Entry                                       'temporary files
    Private URLHistory() As Internet_Cache_Entry                                'history URLs
    Private Cookies() As Internet_Cache_Entry                                   'cookies
#End Region
#Region "Form Load"
    Private Sub frmHistoryViewer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' End stops the whole application immediately, so nothing after it in Load runs.
        If IsExpired Then
            MessageBox.Show("Trial escaped, please execute WinXP Manager to purchase software!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End         'Expired
        End If
        ' Loading is deferred to the timer so the form can show before the lists are filled.
        Timer1.Enabled = True
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling the timer first makes this tick body run only once.
        Timer1.Enabled = False
        initHistory()                                                           'load the settings of the history
        initTypedURLs()                                                         'load the settings of the typed URLs
        ' Lets the list views process pending messages before TipStatus counts their items.
        Application.DoEvents()
        TipStatus()                                                             'show the number of items loaded
    End Sub
    Private Sub frmHistoryViewer_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Columns are resized only on maximize; restoring the window leaves their widths
        ' unchanged.
        If WindowState = FormWindowState.Maximized Then                         'full resize columns
            Dim i As Integer
            For i = 0 To (livHistory.Columns.Count - 1)
                ' A width of -2 sizes each column to fit its header text, and the last column
                ' stretches to fill the remaining width.
                livHistory.Columns(i).Width = -2
            Next
        End If
    End Sub
#End Region
#Region "Delete"
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' Only checked entries on the visible tab are deleted; when nothing is checked on that
        ' tab, the click does nothing.
        If TabControl1.SelectedTab Is tpHistory And livHistory.CheckedItems.Count <> 0 Then
            If MessageBox.Show("Please do not open the Temporary Internet Files directory while deleting! Are you sure to delete the checked entries?", "Confirm delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                lblStatus.Text = "Deleting entries..."                          'we need to show status because it may take much time
                Application.DoEvents()
                'Enumerate the checked items and delete one by one
                For Each oLVI As ListViewItem In livHistory.CheckedItems
                    ' The first column holds the entry's SourceUrlName, which is the key passed
                    ' for deletion.
                    oHistoryClass.deleteselecteditem(oLVI.Text)                 'delete the entry from the cache
                    Application.DoEvents()
                    ' The row is removed only after its cache entry has been deleted, so the list
                    ' follows the cache.
                    oLVI.Remove()                                               'but also we need to remove it from listview
                Next
                lblStatus.Text = "The checked entries deleted."                 'notice
            End If
        ElseIf TabControl1.SelectedTab Is tpTypedURLs And livTypedURLs.CheckedItems.Count <> 0 Then
            If MessageBox.Show("Are you sure to delete the checked entries?", "Confirm delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                lblStatus.Text = "Deleting entries..."
                Application.DoEvents()
                For Each oLVI As ListViewItem In livTypedURLs.CheckedItems
                    ' The typed URL list's first column text identifies which value
                    ' TypedURLs.delTypedURLs removes.
                    TypedURLs.delTypedURLs(oLVI.Text)
                    Application.DoEvents()
                    oLVI.Remove()
                Next
                lblStatus.Text = "The checked entries deleted."
            End If
        End If
    End Sub
#End Region
#Region "Check and Uncheck"
    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        ' The button caption holds the toggle state. Switching tabs does not reset it, so it
        ' reflects the last click, not the checked state of the current tab.
        If btnSelectAll.Text = "Select All" Then
            btnSelectAll.Text = "Unselect All"
            If TabControl1.SelectedTab Is tpHistory Then
                'Enumerate all items in history tab and check
                If livHistory.Items.Count <> 0 Then
                    ' The form field oLVI serves as the loop variable here, because this For Each
                    ' declares no variable of its own.
                    For Each oLVI In livHistory.Items
                        oLVI.Checked = True
                    Next
                End If
            ElseIf TabControl1.SelectedTab Is tpTypedURLs Then
                If livTypedURLs.Items.Count <> 0 Then
                    For Each oLVI In livTypedURLs.Items
                        oLVI.Checked = True
                    Next
                End If
            End If
        Else                                                                    'uncheck all
            btnSelectAll.Text = "Select All"
            If TabControl1.SelectedTab Is tpHistory Then
                If livHistory.Items.Count <> 0 Then
                    For Each oLVI In livHistory.Items
                        oLVI.Checked = False
                    Next
                End If
            ElseIf TabControl1.SelectedTab Is tpTypedURLs Then
                If livTypedURLs.Items.Count <> 0 Then
                    For Each oLVI In livTypedURLs.Items
                        oLVI.Checked = False
                    Next
                End If
            End If
        End If
    End Sub
#End Region
#Region "Manage the Tab - lblStatus, ContextMenu1"
    ''' <summary>
    ''' Builds text such as "(the day - Visited URLs) Total: 12", or "(All the times - Cookie files)
    ''' Total: 3" when radAllTime is chosen.
    ''' </summary>
    Private Sub TipStatus()                                                     'notice how many items has been loaded in the current tab
        Dim strDate As String, strType As String
        If TabControl1.SelectedTab Is tpHistory Then
            If radDay.Checked Then
                strDate = cboDay.Text
            Else
                strDate = "All the times"
            End If
            If optHistoryURL.Checked Then
                strType = "Visited URLs"
            ElseIf optTemp.Checked Then
                strType = "Temporary files"
            Else
                strType = "Cookie files"
            End If
            lblStatus.Text = "(" & strDate & " - " & strType & ") Total: " & livHistory.Items.Count
        ElseIf TabControl1.SelectedTab Is tpTypedURLs Then
            lblStatus.Text = "Typed URLs Total: " & livTypedURLs.Items.Count
        End If
    End Sub
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        TipStatus()
    End Sub
#End Region
#Region "ContextMenu and View"
    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        If TabControl1.SelectedTab Is tpHistory Then
            Try
                If livHistory.SelectedItems.Count > 0 Then
                    If optHistoryURL.Checked Then
                        Dim strSub() As String
                        strSub = livHistory.SelectedItems(0).Text.Split("@"c)        'the address follows the "@"
                        ' Passing the address to explorer opens it with the system's default
                        ' handler.
                        Process.Start("explorer", strSub(1))                            'View the webpage
                    ElseIf optTemp.Checked Then
                        Process.Start("explorer", livHistory.SelectedItems(0).Text)     'View local file
                    ElseIf optCookie.Checked Then
                        ' The Tag holds the cookie's LocalFileName, which is set only when cookie
                        ' rows are loaded.
                        Process.Start("explorer", livHistory.SelectedItems(0).Tag)      'View local file that marked as Cookie
                    End If
                End If
            Catch ex As Exception               'Catch unexpected but the others will be all right
            End Try
        ElseIf TabControl1.SelectedTab Is tpTypedURLs Then
            Try
                ' The second column holds the address that TypedURLs.getTypedURLs placed there.
                If livTypedURLs.SelectedItems.Count > 0 Then Process.Start("explorer", livTypedURLs.SelectedItems(0).SubItems(1).Text)
            Catch ex As Exception
            End Try
        End If

    End Sub

    Private Sub MIView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MIView.Click
        ' The context-menu item reuses the View button's logic.
        btnView_Click(sender, e)
    End Sub
#End Region


#End Region
#Region "Codes about showing the history in frmHistoryViewer"

#Region "init"

    'initialise the form, sets up the day combo
    Public Sub initHistory()
        Dim n As Byte
        Try
            sdate = DateAdd(DateInterval.Day, -1, Today)
            ' n runs from 0 to 30, giving 31 entries from today back to 30 days ago, with today at
            ' index 0.
            For n = 0 To 30
                'get the time of the next date
                sdate = DateAdd(DateInterval.Day, -n, Today)
                ' CStr formats the date in the current culture; DateValue later parses that same
                ' text back.
                cboDay.Items.Add(CStr(sdate))
            Next
            ' Setting the index raises cboDay_SelectedIndexChanged, which loads today's entries
            ' for the type currently checked.
            cboDay.SelectedIndex = 0
            ' sdate is set directly here, after the selection change has already parsed the combo
            ' text.
            sdate = DateValue(cboDay.Text)
        Catch
        End Try
    End Sub
#End Region
#Region "User Actions"

    'display radio button event
    Private Sub optHistoryURL_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles optHistoryURL.CheckedChanged

        ' CheckedChanged fires both for the radio being cleared and for the one being set; this
        ' guard lets only the newly checked type reload.
        If optHistoryURL.Checked = True Then
            If radDay.Checked = True Then
                'gets all the cache entries
                Try
                    ' If the text does not parse, sdate keeps its previous value.
                    sdate = DateValue(cboDay.Text)
                Catch
                End Try
                Call getcachentry(sdate)
            Else
                ' Hands off to the all-times loader, which runs only while radAllTime is checked.
                Call radAllTime_CheckedChanged(eventSender, eventArgs)
            End If
            Call TipStatus()
        End If

    End Sub

    'as above
    Private Sub optTemp_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles optTemp.CheckedChanged

        If optTemp.Checked = True Then
            If radDay.Checked = True Then
                'gets all the cache entries
                sdate = DateValue(cboDay.Text)
                Call getcachentry(sdate)
            Else
                Call radAllTime_CheckedChanged(eventSender, eventArgs)
            End If
            Call TipStatus()
        End If

    End Sub

    'as above
    Private Sub optCookie_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles optCookie.CheckedChanged

        If optCookie.Checked = True Then
            If radDay.Checked = True Then
                'gets all the cache entries
                sdate = DateValue(cboDay.Text)
                Call getcachentry(sdate)
            Else
                Call radAllTime_CheckedChanged(eventSender, eventArgs)
                Call TipStatus()
            End If
        End If

    End Sub

    'different day selected
    Private Sub cboDay_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles cboDay.SelectedIndexChanged

            ' Also runs when initHistory sets the first index. The combo is disabled while all
            ' times is chosen, so the user cannot change the day then.
            sdate = DateValue(cboDay.Text)
            Call getcachentry(sdate)
    End Sub

    'display all times selected
    Private Sub radAllTime_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles radAllTime.CheckedChanged

        ' Like the type radios, only the radio being checked acts.
        If radAllTime.Checked = True Then

            Cursor = Cursors.WaitCursor

            ' The day filter does not apply to all times, so the combo is disabled.
            cboDay.Enabled = False

            livHistory.Items.Clear()

            Try

                ' The cache is read again on every call, so the list reflects its current
                ' contents.
                oHistoryClass.GetURLCache(URL, URLHistory, Cookies)

                If optHistoryURL.Checked = True Then

                    ' UBound is the highest index. If the array holds only element 0, the loop
                    ' runs zero times; if it is Nothing, UBound throws, the Catch swallows it and
                    ' the list stays empty.
                    Dim intTotal As Integer = UBound(URLHistory)
                    For N As Integer = 1 To intTotal

                        eachItem(0) = URLHistory(N).SourceUrlName
                        eachItem(1) = CStr(URLHistory(N).LastAccessTime)
                        eachItem(2) = CStr(URLHistory(N).ExpireTime)
                        eachItem(3) = CStr(URLHistory(N).HitRate)

                        oLVI = New ListViewItem(eachItem)

                        livHistory.Items.Add(oLVI)
                        ' Shows progress such as "Received Visited URLs 3/120".
                        lblStatus.Text = "Received Visited URLs " & CStr(N) & "/" & CStr(intTotal)
                        ' DoEvents on each row keeps the window responsive, but it also lets other
                        ' clicks run while this loop is still filling the list.
                        Application.DoEvents()
                    Next N

                ElseIf optTemp.Checked = True Then

                    Dim intTotal As Integer = UBound(URL)
                    For N As Integer = 1 To intTotal

                        eachItem(0) = URL(N).SourceUrlName
                        eachItem(1) = CStr(URL(N).LastAccessTime)
                        eachItem(2) = CStr(URL(N).ExpireTime)
                        eachItem(3) = CStr(URL(N).HitRate)

                        oLVI = New ListViewItem(eachItem)

                        livHistory.Items.Add(oLVI)
                        lblStatus.Text = "Received Temporary files " & CStr(N) & "/" & CStr(intTotal)
                        Application.DoEvents()
                    Next N

                ElseIf optCookie.Checked = True Then

                    Dim intTotal As Integer = UBound(Cookies)
                    For N As Integer = 1 To intTotal

                        eachItem(0) = Cookies(N).SourceUrlName
                        eachItem(1) = CStr(Cookies(N).LastAccessTime)
                        eachItem(2) = CStr(Cookies(N).ExpireTime)
                        eachItem(3) = CStr(Cookies(N).HitRate)

                        oLVI = New ListViewItem(eachItem)

                        ' btnView_Click opens this Tag value when cookies are shown.
                        oLVI.Tag = Cookies(N).LocalFileName                         'keep the local file of this cookie for viewing
                        livHistory.Items.Add(oLVI)
                        lblStatus.Text = "Received Cookies " & CStr(N) & "/" & CStr(intTotal)
                        Application.DoEvents()
                    Next N

                End If
            Catch ex As Exception

            End Try
            ' The final total replaces the progress text.
            Call TipStatus()
            Cursor = Cursors.Default

        End If

    End Sub

    'display only the day selected
    Private Sub radDay_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles radDay.CheckedChanged

        If radDay.Checked = True Then
            cboDay.Enabled = True
            ' All three handlers are called, but each checks its own radio, so only the selected
            ' type reloads with the day filter.
            Call optHistoryURL_CheckedChanged(eventSender, eventArgs)
            Call optTemp_CheckedChanged(eventSender, eventArgs)
            Call optCookie_CheckedChanged(eventSender, eventArgs)
        End If

    End Sub

#End Region
#Region "Functions"


    'the url history is read to get all the urls.  One date is read using the lastaccesstime, add these to the listview
    Private Sub getcachentry(ByRef datCurrent As Date)

        ' Shares the shape of radAllTime_CheckedChanged but keeps only the entries whose
        ' last-access day equals datCurrent.
        Cursor = Cursors.WaitCursor
        Application.DoEvents()
        livHistory.Items.Clear()

        Try
            oHistoryClass.GetURLCache(URL, URLHistory, Cookies)

            If optHistoryURL.Checked = True Then

                ' DateValue drops the time part, so an entry last accessed at 14:30 on a given day
                ' equals that day's midnight value from the combo.
                For N As Integer = 1 To CInt(UBound(URLHistory))
                    Try
                        ' On a parse failure xdate keeps the previous entry's date, and the
                        ' comparison below uses that earlier value.
                        xdate = DateValue(CStr(URLHistory(N).LastAccessTime))
                    Catch
                    End Try
                    If xdate = datCurrent Then

                        eachItem(0) = URLHistory(N).SourceUrlName
                        eachItem(1) = CStr(URLHistory(N).LastAccessTime)
                        eachItem(2) = CStr(URLHistory(N).ExpireTime)
                        eachItem(3) = CStr(URLHistory(N).HitRate)

                        oLVI = New ListViewItem(eachItem)
                        livHistory.Items.Add(oLVI)
                        ' No running count is shown, because the number of matching entries is not
                        ' known in advance.
                        lblStatus.Text = "Receiving Visited URLs..."
                        Application.DoEvents()
                    End If
                Next N
            ElseIf optTemp.Checked = True Then

                For N As Integer = 1 To CInt(UBound(URL))
                    Try
                        xdate = DateValue(CStr(URL(N).LastAccessTime))
                    Catch
                    End Try
                    If xdate = datCurrent Then

                        eachItem(0) = URL(N).SourceUrlName
                        eachItem(1) = CStr(URL(N).LastAccessTime)
                        eachItem(2) = CStr(URL(N).ExpireTime)
                        eachItem(3) = CStr(URL(N).HitRate)

                        oLVI = New ListViewItem(eachItem)
                        livHistory.Items.Add(oLVI)
                        lblStatus.Text = "Receiveing Temporary files..."
                        Application.DoEvents()
                    End If
                Next N
            ElseIf optCookie.Checked = True Then

                For N As Integer = 1 To CInt(UBound(Cookies))
                    Try
                        xdate = DateValue(CStr(Cookies(N).LastAccessTime))
                    Catch
                    End Try
                    If xdate = datCurrent Then

                        eachItem(0) = Cookies(N).SourceUrlName
                        eachItem(1) = CStr(Cookies(N).LastAccessTime)
                        eachItem(2) = CStr(Cookies(N).ExpireTime)
                        eachItem(3) = CStr(Cookies(N).HitRate)

                        oLVI = New ListViewItem(eachItem)

                        oLVI.Tag = Cookies(N).LocalFileName
                        livHistory.Items.Add(oLVI)
                        lblStatus.Text = "Received Cookies..."
                        Application.DoEvents()
                    End If
                Next N

            End If
        Catch ex As Exception

        End Try

        ' Replaces the progress text with the total number of matched rows.
        Call TipStatus()
        Cursor = Cursors.Default

    End Sub
#End Region
#End Region
#Region "Codes about Sort of History Lists"
    Private Sub livHistory_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles livHistory.ColumnClick
        ' Passes the list and the clicked column to sortListView.
        Call sortListView(livHistory, e)
    End Sub
#End Region
#Region "Codes about Typed URLs"
    Private Sub initTypedURLs()                                             'load typed URLs, encapsulated codes
        ' TypedURLs.getTypedURLs fills livTypedURLs directly.
        Call TypedURLs.getTypedURLs(livTypedURLs)
    End Sub
#End Region
#Region "Sort of the Typed URLs List"

    Private Sub livTypedURLs_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles livTypedURLs.ColumnClick
        Call sortListView(livTypedURLs, e)
    End Sub

#End Region
End Class
