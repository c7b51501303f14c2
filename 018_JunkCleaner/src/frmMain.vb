' Main window of a junk-file cleaner. On load it lists the local fixed drives, adds up their total
' and free space, and draws a pie chart of used and free space. A worker thread then scans the
' checked drives for the junk categories chosen in frmOptions and fills livScanFile. The user can
' then delete, recycle or move the checked results; the size freed is fed back into the pie chart.
' Toolbar buttons are enabled by proScanState and proListView, so both must be called again
' whenever the scan state or the check counts change.
Option Strict Off
Option Explicit On 
Imports ScanDirAndFile.RegClassForBackup
Imports ScanDirAndFile
Imports ReadWriteReg.clsReadWriteReg
Imports MyClsIcon.CMyClsIcon
Imports UserOperate.clsDoOperate
Imports MyFileOperate.FileOperate
Imports System.Drawing.PieChart
Imports System.Threading

Public Class frmMain
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Progress dialog, recreated on each DelJunkFile call and disposed when that run ends or is
    ''' cancelled.
    ''' </summary>
    Dim objPD As ProgressDialog
    Public blnRegBackuped As Boolean
    ''' <summary>
    ''' Worker thread running StartScan; it is aborted by the Stop Scan button and by
    ''' frmMain_Closed.
    ''' </summary>
    Private ScanThread As Threading.Thread
    ''' <summary>
    ''' Scanner created on the worker thread and read on the UI thread through blnAdding when
    ''' stopping, so it is Nothing until the first scan starts.
    ''' </summary>
    Private ObjMyClsScanDirAndFile As MyClsScanDirAndFile
    ''' <summary>
    ''' Created once with the form, so choices made in the options dialog persist between openings
    ''' and are read again at each scan and delete.
    ''' </summary>
    Private ObjfrmOptions As New frmOptions

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Entry point; the STA attribute is needed for Windows Forms and shell dialogs on the main
    ''' thread.
    ''' </summary>
    <STAThread()> Shared Sub Main()
        Application.Run(New frmMain)
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#End Region
    ''' <summary>
    ''' Form-level counter shared by StartScan, which stores the number of checked file types in it,
    ''' and by the loop in CalResultShow.
    ''' </summary>
    Dim i As Integer

    '**************** Drive HD space Section beginning ****************
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If IsExpired Then
            MessageBox.Show("Trial escaped, please execute WinXP Manager to purchase software!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Close()
        End If
        '********** To set a graphic devices interface for the full form **********
        g = Me.CreateGraphics()
        '********** Set Status Bar Width *****************
        StatusBarWidth = StatusBar1.Width
        '*********** To Get Driver ***********
        Call getDrives()
        '---------------**************************Draw Pie Chart
        drawHDPieChart(0, lblUsed, lblFree, lblSaved, PieChartControl1)

    End Sub

    ''' <summary>
    ''' Running totals across every listed drive; drawHDPieChart divides by totalSpaceGB, so it must
    ''' be filled by getDrives first.
    ''' </summary>
    Dim totalSpaceGB, freeSpaceGB As Single

    ''' <summary>
    ''' Adds one row per local disk to livDrive with columns drive, type, total, free and free
    ''' percentage. It also accumulates the form-wide space totals used by the pie chart.
    ''' </summary>
    Private Sub getDrives()
        ' To Get Driver
        Dim strDriveType, strDrive As String, lstLineSplit(4) As String
        Dim drive As ListViewItem

        For Each strDrive In System.Environment.GetLogicalDrives
            ' The first floppy drive is skipped outright, and any drive whose type is not "Local
            ' Disk" is skipped below, by jumping to the label just before Next.
            If strDrive.ToLower = "a:\" Then GoTo InvalidDrive
            strDriveType = GetADriveType(strDrive) '获取盘符分区类型
            If Not (strDriveType = "Local Disk") Then GoTo InvalidDrive

            Try
                lstLineSplit(0) = strDrive
                lstLineSplit(1) = "Local Disk"

                '----------------处理 硬盘柱状图数据片-------------------
                totalSpaceGB += CType(GetDiskTotalSpacGB(strDrive), Double)
                ' The totals are summed over all drives, so the chart shows combined space rather
                ' than one disk.
                freeSpaceGB += CType(GetDiskFreeSpacGB(strDrive), Double)
                lstLineSplit(2) = GetDiskTotalSpacGB(strDrive) & " GB"
                lstLineSplit(3) = GetDiskFreeSpacGB(strDrive) & " GB"
                ' Free share of this drive, e.g. 20 GB free of 80 GB gives 0.25, shown as "25.0%".
                lstLineSplit(4) = Format(CType(GetDiskFreeSpacGB(strDrive), Double) / CType(GetDiskTotalSpacGB(strDrive), Double), "0.0%")

            Catch
            End Try

            ' The row is built from the five strings gathered above: drive root, type, total, free
            ' and percent.
            drive = New ListViewItem(lstLineSplit)
            ' Each drive gets its own icon appended to the image list, so the row's ImageIndex is
            ' the index of the last image added.
            ilDrive.Images.Add(MyClsIcon.GetDefaultIcon(lstLineSplit(0), MyClsIcon.IconSize.SmallIcon, "")) 'Populate ImageLists and assign icon indexes to images
            drive.ImageIndex = ilDrive.Images.Count - 1
            livDrive.Items.Add(drive)
            ' Pumps messages so each drive row appears as it is found.
            Application.DoEvents()

InvalidDrive:
        Next
    End Sub

    '----------------- To draw a scale map -------------
    '----------------- parameter savedMB is double. -------------
    Public Sub drawHDPieChart(ByVal savedMB As Double, _
        ByVal lblUsed As Label, ByVal lblOldFree As Label, ByVal lblSaved As Label, _
        ByVal PieChartControlName As PieChartControl)

        ' All three shares are fractions of the combined total. E.g. 100 GB total, 40 GB free and
        ' savedMB 2048 give used 0.6, free-after-saving (40960-2048)/102400 = 0.38 and saved 2/100
        ' = 0.02. Together they add to 1.
        Dim usedPercent As Single = (totalSpaceGB - freeSpaceGB) / totalSpaceGB
        ' savedMB is in megabytes, so the gigabyte totals are multiplied by 1024 before the saved
        ' amount is subtracted.
        Dim free_savedPercent As Single = (freeSpaceGB * 1024 - savedMB) / (totalSpaceGB * 1024)
        Dim savedPercent As Single = (savedMB / 1024) / totalSpaceGB

        '----------Try {} for found freespace=0--------
        Try
            ' Used space in GB with its percentage; the free label subtracts the saved megabytes
            ' converted to GB.
            lblUsed.Text = "Used " & Format(totalSpaceGB - freeSpaceGB, "###,###,##0.0") & "GB ;  " & Format(usedPercent, "0.00%")
            lblOldFree.Text = "Free " & Format(freeSpaceGB - savedMB / 1024, "###,###,##0.0") & "GB ;  " & Format(free_savedPercent, "0.00%")
            lblSaved.Text = "Saved " & Format(savedMB, "###,###,##0.00") & "MB ;  " & Format(savedPercent, "0.0000%")
        Catch
        End Try

        With PieChartControlName
            Try
                ' Slice order matches the colors set next: used red, remaining free blue, saved
                ' green. A conversion failure here is absorbed by the empty Catch.
                .Values = New Decimal() {usedPercent, free_savedPercent, savedPercent}
                .Colors = New Color() {Color.Red, Color.Blue, Color.Green}
                ' The used and free slices are pulled out slightly while the saved slice stays in
                ' place.
                .SliceRelativeDisplacements = New Single() {0.05F, 0.05F, 0.0F}
                .LeftMargin = 10
                .RightMargin = 10
                .TopMargin = 10
                .BottomMargin = 10
                .SliceRelativeHeight = 0.2F
                .InitialAngle = 90
                .EdgeColorType = EdgeColorType.UseBrightnessFromColor
            Catch
            End Try
        End With
    End Sub

    '**************** Drive HD Scale Section End *********************

    '**************** ToolBar Section beginning **********
    Private Sub ToolBar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        Dim tempItem As ListViewItem, item As ListViewItem
        ' Dispatch is on the button caption, so these strings must match the toolbar button texts
        ' exactly.
        Select Case e.Button.Text
            '--------------------Scan--------------
            Case "Start Scan"
                ' At least one drive must be checked in livDrive, since StartScan only walks the
                ' checked drives (plus the temp folder).
                If livDrive.CheckedItems.Count = 0 Then
                    MessageBox.Show("Please choose a drive to scan at least!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                ' The result list is cleared and the controls locked before the thread starts, so
                ' the scan begins with an empty list.
                Call proScanState(True, False, False)
                ' The scan runs on its own thread so the form keeps responding; StartScan restores
                ' the buttons itself when it finishes.
                ScanThread = New Threading.Thread(AddressOf StartScan)
                ScanThread.Start()
                Exit Sub
            Case "Stop Scan"
                Me.StatusBar1.Text = "Stopping scan thread..."
                Application.DoEvents()
                ' If no scanner exists yet, or it is not in its adding phase, the thread is
                ' aborted at once. The loop pumps messages until the thread reports Stopped.
                If ObjMyClsScanDirAndFile Is Nothing OrElse ObjMyClsScanDirAndFile.blnAdding = False Then
                    ScanThread.Abort()
                    Do Until (ScanThread.ThreadState And Threading.ThreadState.Stopped) <> 0
                        Application.DoEvents()
                    Loop
                Else
                    ' While the scanner reports blnAdding, the abort is held back until that flag
                    ' clears, then the thread is aborted and awaited the same way.
                    Do While ObjMyClsScanDirAndFile.blnAdding = True
                        Application.DoEvents()
                    Loop
                    ScanThread.Abort()
                    Do Until (ScanThread.ThreadState And Threading.ThreadState.Stopped) <> 0
                        Application.DoEvents()
                    Loop
                End If

                ' Puts the buttons back and shows the stopped message with the count and size
                ' found so far.
                Call proScanState(False, True, False)
                Exit Sub
            Case "Select All"
                ' Setting Checked raises ItemCheck for each row; the final proListView call then
                ' uses the settled counts.
                For Each item In livScanFile.Items
                    item.Checked = True
                Next
                Call proListView(livScanFile.Items.Count, livScanFile.CheckedItems.Count)
            Case "UnSelect All"
                For Each tempItem In livScanFile.Items
                    tempItem.Checked = False
                Next
                Call proListView(livScanFile.Items.Count, livScanFile.CheckedItems.Count)
            Case "Delete"
                ' DelJunkFile can return early on a declined prompt or a cancel, yet the status
                ' text below is still set.
                Call DelJunkFile()
                Me.StatusBar1.Text = "The selected entries deleted!"
                Call proListView(livScanFile.Items.Count, livScanFile.CheckedItems.Count)
            Case "Options"
                ObjfrmOptions.ShowDialog()
            Case "Exit"
                Close()
        End Select
    End Sub

    ''' <summary>
    ''' Body of the scan thread: it turns the option texts into flags and then runs the scanner over
    ''' the temp folder and each checked drive. It finishes by switching the form to the completed
    ''' state.
    ''' </summary>
    Private Sub StartScan()
        '*************************************************************************************
        ObjMyClsScanDirAndFile = New MyClsScanDirAndFile(livScanFile, StatusBar1, ilListView)
        Dim strOtherItem As String, blnFileShortcut, blnZeroSizeFile, blnEmptyDir, blnTempFolder, blnInvalidFolder As Boolean
        ' The scan runs on a thread of its own, so the options and the checked drives are read on
        ' the form's thread first.
        Dim aryOtherItems As New ArrayList, aryTypes(), arySkipFolders() As String, aryDrives As New ArrayList
        RunOnOwner(Me, Sub()
                           aryOtherItems.AddRange(ObjfrmOptions.GetAllOtherCheckedItems())
                           aryTypes = ObjfrmOptions.GetTypeCheckedItems()
                           arySkipFolders = ObjfrmOptions.GetSkipFolderItems()
                           aryDrives.AddRange(livDrive.CheckedItems)
                       End Sub)
        ' Option captions are matched as literal strings, so they must equal the texts returned by
        ' frmOptions; unmatched texts are ignored.
        For Each strOtherItem In aryOtherItems
            Select Case strOtherItem
                Case "Find shortcuts that do not point to valid target"
                    blnFileShortcut = True
                Case "Find Zero length(empty) files"
                    blnZeroSizeFile = True
                Case "Find files in temporary folder"
                    blnTempFolder = True
                Case "Find invalid folder"
                    blnInvalidFolder = True
                Case "Find empty folder"
                    blnEmptyDir = True
            End Select
        Next
        With ObjMyClsScanDirAndFile
            'count types number
            Try
                ' If no file types are checked and aryTypes is Nothing, the length lookup throws
                ' and i becomes 0, meaning no type-based search.
                i = aryTypes.Length
            Catch
                i = 0
            End Try
            'If user choose to dispose temp files, searching Dir will scan temp folder first for most value.
            If blnTempFolder = True Then
                ' The temp folder is scanned with no type filter.
                .StartScanFile(System.IO.Path.GetTempPath, Nothing)
            End If
            Dim drive As ListViewItem
            For Each drive In aryDrives
                ' Each drive's first column holds its root such as "C:\". The file scan runs when
                ' any file type is checked or when the shortcut or zero-size option is on; the
                ' folder scans run per their own flags.
                If Not (i = 0) Or blnFileShortcut = True Or blnZeroSizeFile = True Then .StartScanFile(drive.SubItems(0).Text, aryTypes, arySkipFolders, blnFileShortcut, blnZeroSizeFile)
                If blnInvalidFolder = True Then .StartScanUselessDir(drive.SubItems(0).Text, arySkipFolders)
                If blnEmptyDir = True Then .StartScanNullDir(drive.SubItems(0).Text, arySkipFolders)
            Next
        End With
        ' After every drive is done, the completed state is applied through RunOnOwner like the
        ' option reads above, so the buttons and status bar are updated after all scanning ends.
        RunOnOwner(Me, Sub() proScanState(False, False, True))
    End Sub

    ''' <summary>
    ''' Handles the checked results in one of three ways, chosen by the options form: permanent
    ''' delete, Recycle Bin, or move to a folder. Each branch asks for confirmation, shows a
    ''' progress dialog and counts only items whose shell call returns 0. It then redraws the pie
    ''' chart with the size freed.
    ''' </summary>
    Private Sub DelJunkFile()
        'User has chosen an item from ListView
        Dim lvItem As ListViewItem
        Dim usersItems As ListView.CheckedListViewItemCollection = livScanFile.CheckedItems
        Dim intTotal As Integer = usersItems.Count
        Dim delCounts As Integer
        Dim destination As String
        Dim dr As DialogResult
        Dim FileSize As Double
        Dim PresentProgress As Integer
        objPD = New ProgressDialog
        ' The options form returns "Delete", "Recycle" or, for any other value, a destination
        ' folder path used by the move branch.
        destination = ObjfrmOptions.GetDelTypeAndDir()
        If destination = "Delete" Then
            dr = MessageBox.Show("Strongly recommend to close all other applications before removing! Delete the files?", "Confirm files delete", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            If dr = DialogResult.Yes Then
                Me.StatusBar1.Text = "Removing, please wait..."
                Application.DoEvents()
                objPD.ProgressAnimation = ProgressDialog.StandardProgressAnimations.PermanentDelete
                objPD.Show(Me.Handle.ToInt32, "Removing Files", "WinXP Manager is removing files...")
                System.Threading.Thread.Sleep(1000)
                For Each lvItem In usersItems
                    '----------- To show progress ---------
                    If objPD.UpdateProgress(PresentProgress, intTotal, "Removing " & lvItem.Text) Then
                        objPD.Dispose()
                        Exit Sub
                    End If
                    Try
                        ' Only a 0 result from the shell call counts as deleted and adds the row's
                        ' size column (kilobytes, as CalResultShow reports) to FileSize. A size
                        ' that does not parse is skipped by the empty Catch.
                        If FileOperate.ShellDirectDelete(lvItem.Text) = 0 Then
                            delCounts += 1
                            FileSize += CType(lvItem.SubItems(1).Text, Double)
                        End If
                    Catch
                    End Try
                    ' The row is taken out of the list whether or not the delete succeeded.
                    lvItem.Remove()
                    Me.StatusBar1.Text = delCounts & " files deleted."
                    PresentProgress = PresentProgress + 1
                    Application.DoEvents()
                Next
            Else
                Exit Sub
            End If
        Else
            If destination = "Recycle" Then
                dr = MessageBox.Show("Strongly recommend to close all other applications before removing! Delete files to Recycle Bin?", "Confirm files delete", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                If dr = DialogResult.Yes Then
                    Me.StatusBar1.Text = "Removing files to RecycleBin, please wait..."
                    Application.DoEvents()
                    objPD.ProgressAnimation = ProgressDialog.StandardProgressAnimations.ToRecycleBinDelete
                    objPD.Show(Me.Handle.ToInt32, "Removing Files", "WinXP Manager is removing files to RecycleBin...", usersItems.Count)
                    System.Threading.Thread.Sleep(1000)
                    For Each lvItem In usersItems
                        '----------- To show progress ---------
                        If objPD.UpdateProgress(PresentProgress, intTotal, "Removing " & lvItem.Text) Then
                            objPD.Dispose()
                            Exit Sub
                        End If
                        Try
                            ' Same counting rule as the delete branch, using the Recycle Bin call.
                            If FileOperate.ShellDelToRecycled(lvItem.Text) = 0 Then
                                delCounts += 1
                                FileSize += CType(lvItem.SubItems(1).Text, Double)
                            End If
                        Catch
                        End Try
                        lvItem.Remove()
                        Me.StatusBar1.Text = delCounts & " files deleted."
                        PresentProgress = PresentProgress + 1
                        Application.DoEvents()
                    Next
                Else
                    Exit Sub
                End If
            Else
                dr = MessageBox.Show("Strongly recommend to close all other applications before removing! Move files to " & destination & " ?", "Confirm files Move", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                If dr = DialogResult.Yes Then
                    Me.StatusBar1.Text = "Removing files to specified directory, please wait..."
                    Application.DoEvents()
                    objPD.ProgressAnimation = ProgressDialog.StandardProgressAnimations.FileMove
                    objPD.Show(Me.Handle.ToInt32, "Removing Files", "WinXP Manager is removing files to specified directory...")
                    System.Threading.Thread.Sleep(1000)
                    For Each lvItem In usersItems
                        '----------- To show progress ---------
                        If objPD.UpdateProgress(PresentProgress, intTotal, "Moving " & lvItem.Text) Then
                            objPD.Dispose()
                            Exit Sub
                        End If
                        Try
                            ' Moved files count toward the freed size too, since they leave the
                            ' scanned location.
                            If FileOperate.ShellMove(lvItem.Text, destination) = 0 Then
                                delCounts += 1
                                FileSize += CType(lvItem.SubItems(1).Text, Double)
                            End If
                        Catch
                        End Try
                        lvItem.Remove()
                        Application.DoEvents()
                        Me.StatusBar1.Text = delCounts & " files deleted."
                        PresentProgress = PresentProgress + 1
                    Next
                Else
                    Exit Sub
                End If
            End If
        End If

        ' Reached only when a branch ran to completion; the early exits above skip this cleanup.
        objPD.Dispose()
        ' The icons for the result rows are dropped here; rows that were not removed keep their
        ' ImageIndex.
        ilListView.Images.Clear()
        Application.DoEvents()
        Me.StatusBar1.Text = delCounts & " files deleted!"
        ' FileSize is in KB and the chart takes MB, e.g. three 512 KB files give 1536/1024 = 1.5
        ' MB.
        drawHDPieChart(FileSize / 1024, lblUsed, lblFree, lblSaved, PieChartControl1)
    End Sub

    '*******************************
    Private Sub livScanFile_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles livScanFile.ColumnClick
        ' sortListView receives the clicked column, so sorting is by the column the user picked.
        Call sortListView(Me.livScanFile, e)
    End Sub
    Private Sub livScanFile_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles livScanFile.ItemCheck
        ' ItemCheck fires before the check state changes, so CheckedItems.Count is still the old
        ' value. It is adjusted by one in the direction of the change, e.g. unchecking one of 5
        ' checked rows passes 4.
        If e.CurrentValue = CheckState.Checked Then
            Call proListView(livScanFile.Items.Count, livScanFile.CheckedItems.Count - 1)
        Else
            Call proListView(livScanFile.Items.Count, livScanFile.CheckedItems.Count + 1)
        End If
    End Sub
    ''' <summary>
    ''' Applies the first of the three flags that is True: start locks the drive list and options
    ''' and clears the results, while stop and completed unlock them and report totals. In each case
    ''' the selection buttons are then recomputed.
    ''' </summary>
    Private Sub proScanState(ByVal blnStart As Boolean, ByVal blnStop As Boolean, ByVal blnCompleted As Boolean)
        If blnStart = True Then
            livScanFile.Items.Clear()
            ilListView.Images.Clear()
            livDrive.Enabled = False
            TBBScan.Enabled = False
            TBBStop.Enabled = True
            TBBOptions.Enabled = False
            blnStart = False
        ElseIf blnStop = True Then
            livDrive.Enabled = True
            TBBScan.Enabled = True
            TBBStop.Enabled = False
            TBBOptions.Enabled = True
            Me.StatusBar1.Text = "Scan stopped! " & CalResultShow()
            Application.DoEvents()
            blnStart = True
        ElseIf blnCompleted = True Then
            livDrive.Enabled = True
            TBBScan.Enabled = True
            TBBStop.Enabled = False
            TBBOptions.Enabled = True
            Me.StatusBar1.Text = "Scan completed! " & CalResultShow()
            Application.DoEvents()
            blnCompleted = False
        End If
        Call proListView(livScanFile.Items.Count, livScanFile.CheckedItems.Count)
    End Sub
    ''' <summary>
    ''' Enables Select All, UnSelect All and Delete from the item and check counts. An empty list
    ''' disables all three; none checked allows only Select All; all checked disables Select All.
    ''' </summary>
    Private Sub proListView(ByVal itemCounts As Integer, ByVal checkedItemCounts As Integer)
        If itemCounts <> 0 Then
            If checkedItemCounts = 0 Then
                TBBSelectAll.Enabled = True
                TBBUnSelectAll.Enabled = False
                TBBDelete.Enabled = False
            ElseIf itemCounts = checkedItemCounts Then
                TBBSelectAll.Enabled = False
                TBBUnSelectAll.Enabled = True
                TBBDelete.Enabled = True
            ElseIf 0 < checkedItemCounts < itemCounts Then
                ' Remaining case of a partial selection, where every button applies.
                TBBSelectAll.Enabled = True
                TBBUnSelectAll.Enabled = True
                TBBDelete.Enabled = True
            End If
        Else
            TBBSelectAll.Enabled = False
            TBBUnSelectAll.Enabled = False
            TBBDelete.Enabled = False
        End If
    End Sub
    ' Calculate file size and return a short expression
    Protected Function CalResultShow() As String
        Dim strAllSize As Double, strShowSize As String
        For i = 0 To livScanFile.Items.Count - 1
            Try
                strAllSize += CType(livScanFile.Items(i).SubItems(1).Text, Double)
            Catch
            End Try
        Next

        strShowSize = Format(strAllSize, "###,###,##0.00")
        ' The count is all listed rows, checked or not.
        CalResultShow = livScanFile.Items.Count & " junk files found, you will save " & strShowSize & "KB disk space!"
    End Function

    Private Sub frmMain_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        ' Keeps StatusBarWidth in step with the status bar after every resize.
        StatusBarWidth = StatusBar1.Width
    End Sub

    ''' <summary>
    ''' A scan still running when the window closes is aborted, and messages are pumped until the
    ''' thread reports Stopped.
    ''' </summary>
    Private Sub frmMain_Closed(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Closed
        If Not ScanThread Is Nothing Then
            ' Stopped is a bit flag in ThreadState, so it is tested with And rather than equality.
            If (ScanThread.ThreadState And Threading.ThreadState.Stopped) = 0 Then
                Me.StatusBar1.Text = "Stopping scan thread..."
                Application.DoEvents()
                ScanThread.Abort()
                Do Until (ScanThread.ThreadState And Threading.ThreadState.Stopped) <> 0
                    Application.DoEvents()
                Loop
            End If
        End If
    End Sub

    Private Sub frmMain_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        If Me.WindowState = FormWindowState.Maximized Then
            For i As Byte = 0 To livScanFile.Columns.Count - 1
                ' In Windows Forms a width of -2 auto-sizes a column to its header text, and the
                ' last column fills the remaining width. It is applied only when the window is
                ' maximized.
                livScanFile.Columns(i).Width = -2
            Next
        End If
    End Sub

End Class
