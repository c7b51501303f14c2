' Lists the local and removable drives with their total and free space, searches the checked
' drives on a worker thread and lets the user delete, recycle or move what was found. StartScan
' reads its filters from the frmClearFileSet dialog and hands the drives to one shared
' MyClsScanDirAndFile instance, which fills livScanFile. The start/stop button starts that thread,
' or stops it once the scanner's blnAdding flag clears. After a delete, a pie chart takes the
' place of the result list and is redrawn with the freed size. All status text goes to the shared
' ObjfrmMain's BIStatus.
Imports ScanDirAndFile
Imports WinXP_Manager.MyClsOther
Imports WinXP_Manager.publicVarFun

Public Class frmClearFile

    ''' <summary>
    ''' One scanner instance is reused for every search, so the settings StartScan writes into it
    ''' carry over from run to run until they are written again.
    ''' </summary>
    Dim ObjMyClsScanDirAndFile As New MyClsScanDirAndFile
    ''' <summary>
    ''' The settings dialog lives as long as this form. StartScan and BtnDel_Click read its current
    ''' choices each time they run, and BtnChangeSet_Click shows it modally.
    ''' </summary>
    Dim ObjfrmSetClearFile As New frmClearFileSet
    ''' <summary>
    ''' The form writes to ObjfrmMain.BIStatus when scanning and deleting, so this shared field
    ''' must be set before either runs.
    ''' </summary>
    Public Shared ObjfrmMain As frmMain
    ''' <summary>
    ''' A new thread running StartScan is created on each start. StartScan aborts it at its own end,
    ''' and the stop branch of BtnStartStop_Click aborts it as well.
    ''' </summary>
    Dim ScanThread As System.Threading.Thread
    Dim ObjLVI As ListViewItem

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        initfrm()
    End Sub

    ''' <summary>
    ''' The pie chart panel is given the result list's exact bounds, so the two can trade places
    ''' just by toggling Visible. The chart is first drawn with zero saved.
    ''' </summary>
    Private Sub initfrm()
        Me.BackgroundImage = BG
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Panel1.BackColor = Color.Transparent

        panPieChart.Bounds = livScanFile.Bounds
        livScanFile.Visible = False
        panPieChart.Visible = True

        getDrive()
        drawHDPieChart(0, lblUsed, lblOldFree, lblSaved, PieChartControl1)
    End Sub

    ''' <summary>
    ''' Adds one row to LivDrv for each local or removable drive, holding its path, type text, total
    ''' space and free space, plus the drive's small icon.
    ''' </summary>
    Private Sub getDrive()
        Dim strDrvName As String
        Dim drv As String
        Dim strArrDrv(3) As String
        Dim li As ListViewItem
        Dim AllDrv() As String = System.Environment.GetLogicalDrives

        For Each drv In AllDrv
            ' Drive A is skipped before its type is queried, and the ToLower call lets "A:\" match
            ' as well.
            If drv.ToLower = "a:\" Then Continue For
            strDrvName = GetADriveType(drv)
            If strDrvName = "Local Disk" Or strDrvName = "Removeable Disk" Then
                ' A fresh array for each drive means that when a size call throws, the remaining
                ' cells stay Nothing rather than holding the previous drive's figures.
                strArrDrv = New String(3) {}
                Try
                    strArrDrv(0) = drv
                    strArrDrv(1) = strDrvName
                    strArrDrv(2) = GetDiskTotalSpacGB(drv)
                    strArrDrv(3) = GetDiskFreeSpacGB(drv)
                Catch
                    ' Fix Win2000 Bug
                End Try
                li = New ListViewItem(strArrDrv)
                ILDrv.Images.Add(MyClsIcon.GetDefaultIcon(strArrDrv(0), MyClsIcon.IconSize.SmallIcon, ""))
                ' The icon just added is the last one in ILDrv, so its index is Count - 1.
                li.ImageIndex = ILDrv.Images.Count - 1
                LivDrv.Items.Add(li)
                ' Lets the form process messages while the drive list fills during construction.
                Application.DoEvents()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs on ScanThread, so the clear is passed to RunOnOwner with the list as owner.
    ''' </summary>
    Private Sub StartScan()
        RunOnOwner(livScanFile, AddressOf livScanFile.Items.Clear)
        Dim strFilter As String
        Dim ScanInvalidShortcut, Scan0Byte, ScanEmptyFolder, ScanTempDir, ScanInvalidFolder As Boolean
        ' The scan runs on a thread of its own, so the settings and the checked drives are read on
        ' the form's thread first.
        Dim aryOtherItems As New ArrayList, aryFileTypes() As String, aryDrives As New ArrayList
        Dim blnScanSysFiles, blnScanReadOnlyFiles As Boolean
        RunOnOwner(Me, Sub()
                           aryOtherItems.AddRange(ObjfrmSetClearFile.GetAllOtherCheckedItems)
                           aryFileTypes = ObjfrmSetClearFile.GetAllFileTypeCheckedItems
                           blnScanSysFiles = ObjfrmSetClearFile.GetAllowScanSysFiles
                           blnScanReadOnlyFiles = ObjfrmSetClearFile.GetAllowScanOnlyReadFile
                           aryDrives.AddRange(Me.LivDrv.CheckedItems)
                       End Sub)
        ' These strings must match the settings form's item texts exactly.
        For Each strFilter In aryOtherItems
            Select Case strFilter
                Case "Search invalid Shortcut"
                    ScanInvalidShortcut = True
                Case "Search 0-length file"
                    Scan0Byte = True
                Case "Search temporary directory"
                    ScanTempDir = True
                Case "Search invalid folder"
                    ScanInvalidFolder = True
                Case "Search empty folder"
                    ScanEmptyFolder = True
            End Select
        Next

        With ObjMyClsScanDirAndFile
            .SetListViewName = Me.livScanFile
            .SetAllowScanSysFile = blnScanSysFiles
            .SetAllowScanOnlyReadFile = blnScanReadOnlyFiles
            ' When the settings return no array, reading Length throws, and the count falls back
            ' to 0.
            Dim ScanFileTypeCount As Byte
            Try
                ScanFileTypeCount = aryFileTypes.Length
            Catch
                ScanFileTypeCount = 0
            End Try
            Dim ScanSel As ListViewItem
            For Each ScanSel In aryDrives
                ' A drive gets the file search only when file types are chosen or the shortcut or
                ' zero-byte search is on; otherwise only the folder searches below can run for it.
                If ScanFileTypeCount <> 0 Or ScanInvalidShortcut Or Scan0Byte Then .StartScanFile(ScanSel.SubItems(0).Text, aryFileTypes, ScanInvalidShortcut, Scan0Byte)
                ' The temp folder is searched once per run, during the first checked drive's pass,
                ' and the flag is then cleared so later drives skip it. With no file types chosen,
                ' Nothing is passed as the type list.
                If ScanTempDir Then
                    If ScanFileTypeCount <> 0 Then
                        .StartScanFile(System.IO.Path.GetTempPath, aryFileTypes)
                    Else
                        .StartScanFile(System.IO.Path.GetTempPath, Nothing)
                    End If
                    ScanTempDir = False
                End If
                ' The invalid-folder and empty-folder searches run for every checked drive.
                If ScanInvalidFolder Then .StartScanUselessDir(ScanSel.SubItems(0).Text)
                If ScanEmptyFolder Then .StartScanNullDir(ScanSel.SubItems(0).Text)
            Next
        End With

        ' The controls are reset through RunOnOwner because this code still runs on the worker
        ' thread.
        RunOnOwner(Me, Sub()
                           BtnStartStop.Text = "Start Search"
                           BtnChangeSet.Enabled = True
                           ObjfrmMain.BIStatus.Text = "Searching completed! " & CalResultShow()
                           Me.LivDrv.Enabled = True
                           picSearchFile.Visible = False
                           MyClsListViewSet.EnDisButton(livScanFile, BtnSelectAll, BtnUnSelectAll, BtnDel)
                       End Sub)

        ScanThread.Abort()
    End Sub

    ''' <summary>
    ''' The button text doubles as the state: "Start Search" means no scan is running. Both branches
    ''' show the result list in place of the chart.
    ''' </summary>
    Private Sub BtnStartStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStartStop.Click
        livScanFile.Visible = True
        panPieChart.Visible = False

        If BtnStartStop.Text = "Start Search" Then
            BtnStartStop.Text = "Stop Search"
            LivDrv.Enabled = False
            BtnChangeSet.Enabled = False
            picSearchFile.Visible = True
            'Search files
            ScanThread = New System.Threading.Thread(AddressOf StartScan)
            ScanThread.Start()
        Else
            ' Stopping aborts at once unless the scanner reports blnAdding. In that case messages
            ' are pumped until the flag drops, and only then is the thread aborted.
            If Not ObjMyClsScanDirAndFile.blnAdding Then
                ScanThread.Abort()
            Else
                While ObjMyClsScanDirAndFile.blnAdding
                    Application.DoEvents()
                End While
                ScanThread.Abort()
            End If
            BtnStartStop.Text = "Start Search"
            LivDrv.Enabled = True
            BtnChangeSet.Enabled = True
            picSearchFile.Visible = False
            MyClsListViewSet.EnDisButton(livScanFile, BtnSelectAll, BtnUnSelectAll, BtnDel)

            ObjfrmMain.BIStatus.Text = "Searching has been stoped! " & CalResultShow()
        End If
    End Sub

    ''' <summary>
    ''' Adds up column 1 of every result row and reports the row count along with the total divided
    ''' by 1024 and rounded to two decimals as MB. Rows whose size text doesn't convert add nothing
    ''' to the total but still count as rows.
    ''' </summary>
    Protected Function CalResultShow() As String
        Dim total As Long
        Dim nums As Integer
        Dim size As Double
        For i As Integer = 0 To livScanFile.Items.Count - 1
            Try
                total += CInt(livScanFile.Items(i).SubItems(1).Text)
            Catch
                ' If there is no size in item.
            End Try
        Next
        nums = livScanFile.Items.Count
        ' For example, a total of 1500 gives 1500 / 1024 * 100 = 146.48, which CInt turns into
        ' 146, and 146 / 100 = 1.46 MB.
        size = CInt(total / 1024 * 100) / 100
        Return "Found files and directories " & nums & "; total up: " & size & "MB;"
    End Function

    ''' <summary>
    ''' The action string from the settings picks the branch: "Delete" removes directly, "Recycle"
    ''' sends to the Recycle Bin, and any other text is used as the move target. If the user answers
    ''' No, nothing is touched, but the chart reset at the end still runs.
    ''' </summary>
    Private Sub BtnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDel.Click
        Cursor = Cursors.WaitCursor
        ObjfrmMain.BIStatus.Text = "Deleting files..."

        Dim count, RetValue As Short
        Dim deletesize As Double
        Dim chkList As ListView.CheckedListViewItemCollection = livScanFile.CheckedItems
        count = 0
        Dim action As String = ObjfrmSetClearFile.GetDelTypeAndDir
        If action = "Delete" Then
            Dim varMsgBox As DialogResult = MessageBox.Show("Strongly recommend to close all other applications before deleting! Delete the files?", _
                                                            "Confirm files delete", _
                                                            MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            If varMsgBox = DialogResult.Yes Then
                Dim item As ListViewItem
                For Each item In chkList
                    Cursor = Cursors.WaitCursor
                    Try
                        RetValue = FileOperate.ShellDirectDelete(item.Text)

                        ' Only a zero return counts as a deletion and adds the row's size. The row
                        ' leaves the list whether or not the return was zero, but if the call
                        ' throws, the row stays.
                        If RetValue = 0 Then
                            count += 1
                            deletesize += CDbl(item.SubItems(1).Text)
                        End If
                        item.Remove()
                    Catch
                        ' Fix file use by other application can't delete bug '2003-12-4
                    End Try
                    Application.DoEvents()
                    ' The status shows the running count after each row.
                    ObjfrmMain.BIStatus.Text = "Deleting files... , " & count & " files deleted."
                Next
            End If
        ElseIf action = "Recycle" Then
            Dim varMsgBox As DialogResult = MessageBox.Show("Strongly recommend to close all other applications before deleting! Delete files to Recycle Bin?", _
                                                            "Confirm files delete", _
                                                            MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            If varMsgBox = DialogResult.Yes Then
                Dim item As ListViewItem
                For Each item In chkList
                    Cursor = Cursors.WaitCursor
                    Try
                        RetValue = FileOperate.ShellDelToRecycled(item.Text)
                        If RetValue = 0 Then
                            count += 1
                            deletesize += CDbl(item.SubItems(1).Text)
                        End If
                        item.Remove()
                    Catch
                        ' Fix file use by other application can't delete bug '2003-12-4
                    End Try
                    Application.DoEvents()
                    ObjfrmMain.BIStatus.Text = "Deleting files... , " & count & " files deleted."
                Next
            End If
        Else
            Dim varMsgBox As DialogResult = MessageBox.Show("Strongly recommend to close all other applications before deleting! Move files to " & action & " ?", _
                                                            "Confirm files Move", _
                                                            MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            If varMsgBox = DialogResult.Yes Then
                Dim item As ListViewItem
                For Each item In chkList
                    Cursor = Cursors.WaitCursor
                    Try
                        ' A zero return from ShellMove counts as success and adds to the size, the
                        ' same as in the delete branches.
                        If FileOperate.ShellMove(item.Text, action) = 0 Then
                            count += 1
                            deletesize += CDbl(item.SubItems(1).Text)
                        End If
                        item.Remove()
                    Catch
                        ' Fix file use by other application can't delete bug '2003-12-4
                        Application.DoEvents()
                    End Try
                    Application.DoEvents()
                    ObjfrmMain.BIStatus.Text = "Deleting files... , " & count & " files deleted."
                Next
            End If
        End If

        ' Whichever branch ran, the chart is redrawn with the deleted size divided by 1024, the
        ' list is hidden and the selection and delete buttons are disabled. For example, a
        ' deletesize of 2048 draws 2.
        ObjfrmMain.BIStatus.Text = "Completed, " & count & " files deleted."
        count = 0
        drawHDPieChart(deletesize / 1024, lblUsed, lblOldFree, lblSaved, PieChartControl1)

        livScanFile.Visible = False
        panPieChart.Visible = True

        BtnSelectAll.Enabled = False
        BtnUnSelectAll.Enabled = False
        BtnDel.Enabled = False
        Cursor = Cursors.Default
    End Sub

    Private Sub livScanFile_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles livScanFile.ColumnClick
        ' Sorts the results by the clicked column through sortListView.
        sortListView(livScanFile, e)
    End Sub

    Private Sub BtnChangeSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnChangeSet.Click
        ' Shown modally; the new choices take effect at the next search or delete.
        ObjfrmSetClearFile.ShowDialog()
    End Sub

    Private Sub BtnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSelectAll.Click
        ' Checking every row is refused unless IsRegistered is set, while clearing every row has
        ' no such check.
        If Not IsRegistered Then
            MessageBox.Show("Registered Users Only! Please check the entries manually.", "UnRegistered", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        MyClsListViewSet.UnOrChkAll(livScanFile, True)
        ' EnDisButton updates the select and delete buttons after the checks change.
        MyClsListViewSet.EnDisButton(livScanFile, BtnSelectAll, BtnUnSelectAll, BtnDel)
    End Sub

    Private Sub BtnUnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUnSelectAll.Click
        MyClsListViewSet.UnOrChkAll(livScanFile, False)
        MyClsListViewSet.EnDisButton(livScanFile, BtnSelectAll, BtnUnSelectAll, BtnDel)
    End Sub

    ''' <summary>
    ''' Start is enabled only while at least one drive is checked, and this is re-evaluated on each
    ''' mouse release over the drive list.
    ''' </summary>
    Private Sub LivDrv_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LivDrv.MouseUp
        If LivDrv.CheckedItems.Count = 0 Then
            BtnStartStop.Enabled = False
        Else
            BtnStartStop.Enabled = True
        End If
    End Sub

    Private Sub livScanFile_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles livScanFile.MouseUp
        ' Refreshes the select and delete buttons after the user checks or unchecks rows by mouse.
        MyClsListViewSet.EnDisButton(livScanFile, BtnSelectAll, BtnUnSelectAll, BtnDel)
    End Sub

End Class
