' Finds internet shortcut files (*.url) and lists them, tests each listed URL on a worker thread,
' and lets the user delete the files that failed or write the resolved addresses of passing ones
' into the hosts file. The form fills the list from a one-shot timer after it is shown. The check
' button starts or aborts the worker, which moves every read or change of the list through
' RunOnOwner and drives the main form's progress bar and status text. Row columns are used as 1 =
' URL, 2 = resolved address, 3 = status text and 4 = file path, and the delete and hosts-file
' buttons act on what the check left in columns 2 and 3.
Imports System.Threading
Imports System.IO
Imports System.Math
Imports System.Threading.Thread
Imports System.Net

Public Class frmCheckFav
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Main form whose progress bar and status text this form updates; it must be assigned before
    ''' this form loads, because the timer tick already writes to it.
    ''' </summary>
    Public Shared ObjfrmMain As frmMain
    Dim CheckFavThread As Thread
    ''' <summary>
    ''' Same path is used by the hosts rewrite and by the manual edit button.
    ''' </summary>
    Dim HostFilePath As String = Environment.SystemDirectory & "\drivers\etc\Hosts"
    Dim ObjSW As StreamWriter
    ''' <summary>
    ''' Holds the result of the most recent DNS lookup made by HostNameToIP.
    ''' </summary>
    Dim hostInfo As IPHostEntry
#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region


    Private Sub frmCheckFav_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackgroundImage = BG
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Panel1.BackColor = Color.Transparent
        picMyXP1.Image = MyXP

        ' Showing the form and pumping messages before enabling the timer lets the window paint
        ' before the list is filled.
        Me.Show()
        Application.DoEvents()
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling the timer first makes this tick run only once.
        Timer1.Enabled = False

        Dim ObjMyClsCheckFavorites As New MyCls.MyClsCheckFavorites
        ObjMyClsCheckFavorites.GetURLFile(Me.livCheckFav, ILFavIE, "*.url")

        ObjfrmMain.BIStatus.Text = "Total " & livCheckFav.Items.Count & " favorite entries."
    End Sub

    Private Sub btnCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheck.Click
        ' The button caption doubles as the running state: "Start Check" means no check is in
        ' progress.
        If btnCheck.Text = "Start Check" Then
            Dim ObjMyClsCheckInternetConnection As New MyClsOther.MyClsCheckInternetConnection

            'Query the connection type used by the local machine
            Dim strConnectionType As String
            strConnectionType = ObjMyClsCheckInternetConnection.ConnectionTypeMsg()

            'Display the connection type to the user
            MessageBox.Show(strConnectionType, "Connection Type", _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' Only this exact not-connected message stops the check; any other connection message
            ' lets it start.
            If strConnectionType <> "You are currently not connected to the internet." Then
                btnCheck.Text = "Stop Check"
                btnIPtoDisk.Enabled = True

                ' Maximum is the full row count, but rows already marked OK are skipped and never
                ' advance the bar; with 10 rows, 3 of them OK, the bar ends at 7 of 10.
                ObjfrmMain.ProgressBarItem1.Maximum = livCheckFav.Items.Count
                ObjfrmMain.ProgressBarItem1.Visible = True
                ObjfrmMain.BIStatus.Text = "Checking the URls in Favorites...."
                Application.DoEvents()

                CheckFavThread = New Thread(AddressOf StartCheck)
                CheckFavThread.Start()
            Else
                Exit Sub
            End If
        Else
            ' Waiting by pumping messages rather than blocking keeps the window thread free for
            ' work the worker hands to it.
            CheckFavThread.Abort()
            Do While CheckFavThread.ThreadState <> System.Threading.ThreadState.Stopped
                Application.DoEvents()
            Loop

            btnCheck.Text = "Start Check"
            ObjfrmMain.ProgressBarItem1.Value() = 0
            ObjfrmMain.ProgressBarItem1.Visible = False
            ObjfrmMain.BIStatus.Text = "Checking Aborted."
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Worker body: each pending row goes through a mark-as-testing update, the web test here, and
    ''' a result update.
    ''' </summary>
    Private Sub StartCheck()
        Dim ILFavIELocal As New ImageList
        Dim objfile As ListViewItem
        Dim TestInfo As String
        Dim aryItems As New ArrayList

        ' The check runs on a thread of its own: what it reads from or changes in the windows is
        ' handed to their thread, and only the web test runs here.
        RunOnOwner(Me, Sub()
                           If chkTimeOut.Checked = True Then
                               ' The timeout comes from the numeric box's text and is stored only
                               ' when the box is ticked; otherwise MyClsTestNet keeps whatever
                               ' value it had.
                               MyClsTestNet.intTimeOut = nudTimeOut.Text
                           End If
                           ' Copying the items into a local list lets the loop below run without
                           ' reading the ListView's collection from this thread; the rows
                           ' themselves are the same objects.
                           aryItems.AddRange(livCheckFav.Items)
                       End Sub)

        For Each objfile In aryItems
            ' Rows already marked OK are skipped, so a second run retests only rows that did not
            ' pass.
            If objfile.SubItems.Item(3).Text <> "OK" Then
                RunOnOwner(Me, Sub()
                                   livCheckFav.Focus()
                                   objfile.Selected = True

                                   objfile.ImageIndex = -1
                                   objfile.Checked = False
                                   objfile.SubItems.Item(3).Text = "Connection..."
                                   objfile.EnsureVisible()
                               End Sub)
                Application.DoEvents()

                TestInfo = MyClsTestNet.IsWebAccessible(objfile.SubItems.Item(1).Text)
                RunOnOwner(Me, Sub()
                                   ' "OK" also resolves the host into column 2, and a failed
                                   ' lookup just leaves that column as it was. "NoHttp" leaves the
                                   ' row unchecked with no icon. Any other text is shown as the
                                   ' failure, and the row is checked so the delete button picks it
                                   ' up.
                                   If TestInfo = "OK" Then
                                       Try
                                           objfile.SubItems.Item(2).Text = _
                                           HostNameToIP(URLToHostName(objfile.SubItems.Item(1).Text))
                                       Catch
                                       End Try
                                       objfile.SubItems.Item(3).Text = "OK"
                                       objfile.ImageIndex = 1
                                   ElseIf TestInfo = "NoHttp" Then
                                       objfile.SubItems.Item(3).Text = "The Url is not http type"
                                       objfile.Checked = False
                                   Else
                                       objfile.SubItems.Item(3).Text = TestInfo
                                       objfile.Checked = True
                                       objfile.ImageIndex = 2
                                       BtnDelete.Enabled = True
                                   End If

                                   ObjfrmMain.ProgressBarItem1.Value() += 1
                                   objfile.Selected = False
                               End Sub)
                Application.DoEvents()
            End If
        Next

        ' Once every row is done, the controls are reset so the next click starts a new check.
        RunOnOwner(Me, Sub()
                           btnCheck.Text = "Start Check"
                           ObjfrmMain.ProgressBarItem1.Value() = 0
                           ObjfrmMain.ProgressBarItem1.Visible = False
                           ObjfrmMain.BIStatus.Text = "The URls in Favorites have been checked."
                       End Sub)
        Application.DoEvents()
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        Dim dlgResult As DialogResult
        dlgResult = MessageBox.Show("Do you want delete the URLs to Recycle Bin?", "Confirm File Delete", _
                                    MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

        ' Yes sends checked files to the Recycle Bin, No deletes them directly, and Cancel returns
        ' with nothing changed.
        If dlgResult = DialogResult.Yes Then
            Cursor = Cursors.WaitCursor

            Dim objfile As ListViewItem
            Dim FullPathOfOneRec As String
            For Each objfile In livCheckFav.CheckedItems
                Try
                    With objfile.SubItems(4)
                        FullPathOfOneRec = .Text

                        Dim shortValue As Short = FileOperate.ShellDelToRecycled(FullPathOfOneRec)

                        .Text = FullPathOfOneRec
                        ' A return of 0 counts as success and drops the row. Any other value keeps
                        ' the row checked so it can be tried again. An exception on one row is
                        ' swallowed, so the rest are still processed.
                        If shortValue = 0 Then
                            objfile.Remove()
                        End If
                    End With
                Catch
                End Try
                Application.DoEvents()
            Next

            Cursor = Cursors.Default
        ElseIf dlgResult = DialogResult.No Then
            Cursor = Cursors.WaitCursor

            Dim objfile As ListViewItem
            Dim FullPathOfOneRec As String
            For Each objfile In livCheckFav.CheckedItems
                Try
                    With objfile.SubItems(4)
                        FullPathOfOneRec = .Text

                        Dim shortValue As Short = FileOperate.ShellDirectDelete(FullPathOfOneRec)

                        .Text = FullPathOfOneRec
                        If shortValue = 0 Then
                            objfile.Remove()
                        End If
                    End With
                Catch
                End Try
                Application.DoEvents()
            Next

            Cursor = Cursors.Default
        Else
            Exit Sub
        End If

        ' After either delete path the button stays off until a mouse release leaves rows checked
        ' or a new check finds a failure.
        BtnDelete.Enabled = False
    End Sub

    Private Sub btnIPtoDisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIPtoDisk.Click
        Try
            ' Opening with append set to False empties the hosts file. The reopen below appends to
            ' it, so the file ends up holding only the header and the rows written here. A hosts
            ' file that cannot be written is reported and left as it is.
            ObjSW = New StreamWriter(HostFilePath, False)
            ObjSW.Write("")
            ObjSW.Flush()
            ObjSW.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        ObjSW = New StreamWriter(HostFilePath, True)
        ' Three header lines precede the entries.
        ObjSW.WriteLine("# <WinXP Manager> has Re-Wrote this hosts file")
        ObjSW.WriteLine("# ******************************************")
        ObjSW.WriteLine("# Hosts" & "  " & ChrW(&H3000) & ChrW(&H3000) & "  IP")

        Dim objfile As ListViewItem
        For Each objfile In livCheckFav.Items
            If objfile.SubItems.Item(3).Text = "OK" Then
                If objfile.SubItems.Item(2).Text <> "" Then
                    ObjSW.WriteLine(URLToHostName(objfile.SubItems.Item(1).Text) & "    " & objfile.SubItems.Item(2).Text)
                End If
            End If
        Next
        ObjSW.Flush()
        ObjSW.Close()

        MessageBox.Show("Host names and IP have wrote in Hosts file", "Finish", _
                        MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Function HostNameToIP(ByVal hostName As String) As String
        ' The first address of the entry is returned; the StartCheck caller wraps this in a Try,
        ' so a failed lookup leaves the address column unchanged.
        hostInfo = System.Net.Dns.GetHostByName(hostName)
        Return hostInfo.AddressList(0).ToString()
    End Function

    Private Function URLToHostName(ByVal URl As String) As String
        Return New Uri(URl).Host
    End Function

    Private Sub btnManual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnManual.Click
        ' Opens the hosts file in the system text editor for hand editing.
        Process.Start(Environment.SystemDirectory & "\notepad.exe", HostFilePath)
    End Sub

    ''' <summary>
    ''' Closing the form stops a running check the same way the stop button does, so the worker does
    ''' not keep updating controls of a closed form.
    ''' </summary>
    Private Sub frmCheckFav_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        If CheckFavThread Is Nothing = False Then
            If CheckFavThread.ThreadState <> System.Threading.ThreadState.Stopped Then
                CheckFavThread.Abort()

                Do While CheckFavThread.ThreadState <> System.Threading.ThreadState.Stopped
                    Application.DoEvents()
                Loop
            End If
        End If
    End Sub

    Private Sub livCheckFav_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles livCheckFav.MouseUp
        ' Re-evaluated on every mouse release because checking a box by mouse changes the checked
        ' set.
        If livCheckFav.CheckedItems.Count = 0 Then
            BtnDelete.Enabled = False
        Else
            BtnDelete.Enabled = True
        End If
    End Sub

    Private Sub chkTimeOut_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTimeOut.CheckedChanged
        ' The box is editable only when ticked, matching StartCheck, which reads it only then.
        nudTimeOut.Enabled = chkTimeOut.Checked
    End Sub

    Private Sub livCheckFav_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles livCheckFav.ColumnClick
        ' Sorts the list by the clicked column.
        sortListView(Me.livCheckFav, e)
    End Sub
End Class
