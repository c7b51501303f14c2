' Shared helpers for the forms: a disk-usage pie chart, ListView check, delete and button-state
' helpers, CJK character tests, a recursive directory copy or move, per-user registry settings,
' unit conversion, and network and folder-picker utilities. The directory class works as a
' pipeline: the public Copy or Move call sets the action text, then ProFiles optionally shows a
' progress dialog and counts files before copying the root files and recursing into subfolders.
' The cancelled and failed flags set during that walk decide whether a move deletes the source
' afterwards. The registry class keeps one key open for the whole run, shared by its three
' methods.
Imports System.IO 'IO操作要使用到
Imports System.Drawing.PieChart
Imports System.Windows.Forms.ListView
Imports System.Text.RegularExpressions
Imports Microsoft.Win32

Module MyClsOther
    '更改驱动器图标(frmSysIcon):选择图标对话框、取出及释放图标
    Public Declare Function DestroyIcon Lib "user32.dll" (ByVal hIcon As Integer) As Integer
    ''' <summary>
    ''' Shell function imported by ordinal; it fills lpstrFile with the chosen file and
    ''' lpdwIconIndex with the icon index, and nMaxFile gives the StringBuilder's capacity.
    ''' </summary>
    Public Declare Unicode Function PickIconDlg Lib "shell32.dll" Alias "#62" (ByVal hwndOwner As IntPtr, ByVal lpstrFile As System.Text.StringBuilder, ByVal nMaxFile As Integer, ByRef lpdwIconIndex As Integer) As Integer
    Public Declare Function ExtractIcon Lib "shell32.dll" Alias "ExtractIconA" (ByVal hInst As IntPtr, ByVal lpszExeFileName As String, ByVal nIconIndex As Integer) As IntPtr
    ''' <summary>
    ''' Sums all ready fixed drives in MB and splits the total into used, free and saved shares,
    ''' where the saved MB are taken out of the used part. Example: 100000 MB total, 40000 MB free
    ''' and savedMB 1024 give used (100000-40000-1024)/100000*100 = 58.976%, free 40%, saved 1.024%,
    ''' so the three slices add up to 100.
    ''' </summary>
    Public Sub drawHDPieChart(ByVal savedMB As Double, ByVal lblUsed As Label, ByVal lblOldFree As Label, ByVal lblSaved As Label, _
                              ByVal PieChartControlName As System.Drawing.PieChart.PieChartControl)
        ' 获取本机驱动器对象数组
        Dim Drives() As DriveInfo = DriveInfo.GetDrives()
        Dim hdTotal As Long ' 总容量
        Dim hdFree As Long ' 剩余空间
        Dim hdFreePercent As Single ' 剩余空间占的百分比
        Dim hdSavedPercent As Single
        Dim hdUsedPercent As Single
        '计算盘符容量
        For Each Drive As DriveInfo In Drives
            ' A drive that is not ready, such as an empty optical drive, throws when its sizes are
            ' read, so it is skipped.
            If Drive.IsReady = True Then '判断如果盘符可用,防止出错
                If Drive.DriveType = DriveType.Fixed Then '判断如果盘符为本地硬盘
                    Try
                        ' ByteToMB returns formatted text, which is converted to a number when
                        ' added to the Long totals.
                        hdTotal += ByteToMB(Drive.TotalSize)
                        hdFree += ByteToMB(Drive.TotalFreeSpace)
                    Catch
                    End Try
                End If
            End If
            ' Keeps the window responsive while each drive is queried.
            Application.DoEvents()
        Next
        ' Format rounds to four decimals and returns text, which is converted back to Single on
        ' assignment.
        hdFreePercent = Format((hdFree / hdTotal * 100), "##0.0000")
        hdSavedPercent = Format((savedMB / hdTotal * 100), "##0.0000")
        hdUsedPercent = Format((((hdTotal - hdFree) - savedMB) / hdTotal * 100), "##0.0000")

        Try
            ' Used and free space are shown in GB by dividing MB by 1024, while saved space stays
            ' in MB.
            lblUsed.Text = Format(((hdTotal - hdFree) - savedMB) / 1024, "###,###,##0.00") & "GB; " & hdUsedPercent & "%"
            lblOldFree.Text = Format(hdFree / 1024, "###,###,##0.00") & "GB; " & hdFreePercent & "%"
            lblSaved.Text = Format(savedMB, "###,###,##0.00") & "MB; " & hdSavedPercent & "%"
        Catch
        End Try

        With PieChartControlName
            Try
                ' Values, Colors and displacements are matched by position: red is used, blue is
                ' free, green is saved, and only the first two slices are pulled out of the pie.
                .Values = New Decimal() {hdUsedPercent, hdFreePercent, hdSavedPercent}
                .Colors = New Color() {Color.Red, Color.Blue, Color.Green}
                .SliceRelativeDisplacements = New Single() {0.05F, 0.05F, 0.0F}
                .LeftMargin = 10
                .RightMargin = 10
                .TopMargin = 10
                .BottomMargin = 10
                .SliceRelativeHeight = 0.2F
                .InitialAngle = 90
                .EdgeColorType = EdgeColorType.UseSliceColor
            Catch
            End Try
        End With
    End Sub

    Public Function ByteToMB(ByVal lngByte As Long) As String
        ' Divides by 1024 twice and keeps two decimals with group separators, so 1572864 bytes
        ' give "1.50".
        ByteToMB = Format(lngByte / 1024 / 1024, "###,###,##0.00").ToString()
    End Function

    ''' <summary>
    ''' Each helper takes the ListView to work on. The delete helpers also take the index of the
    ''' subitem column that holds a file's full path.
    ''' </summary>
    Public Class MyClsListViewSet
        ''' <summary>
        ''' Remove runs after Delete in the same Try, so an item whose file could not be deleted
        ''' stays in the list.
        ''' </summary>
        Public Shared Sub DelLVCheckedFile(ByVal ListViewName As ListView, ByVal IndexSubItem As Short) '删除ListView里面的选中项
            For Each item As ListViewItem In ListViewName.CheckedItems
                Try
                    File.Delete(item.SubItems(IndexSubItem).Text)
                    Application.DoEvents()
                    item.Remove()
                Catch
                End Try
            Next
            ListViewName.Refresh()
        End Sub

        ''' <summary>
        ''' An empty selection makes SelectedItems(0) throw, which is caught, so nothing happens.
        ''' Otherwise the file is deleted and the LORVARA helper removes the row and moves the
        ''' selection.
        ''' </summary>
        Public Shared Sub DelLVSingleSelectedFile(ByVal ListViewName As ListView, ByVal IndexSubItem As Short) '删除ListView里面的当前过滤项
            Try
                File.Delete(ListViewName.SelectedItems(0).SubItems(IndexSubItem).Text)
                Application.DoEvents()
                LORVARA.ListViewMoveToNext.DeleteMoveToNext(ListViewName)
            Catch
            End Try
        End Sub

        Public Shared Sub CheckedState(ByVal ListViewName As ListView) '选择当前过滤项
            Try
                ' The new check state is taken from the focused item and applied to the first
                ' selected item.
                ListViewName.SelectedItems(0).Checked = Not ListViewName.FocusedItem.Checked
            Catch
            End Try
        End Sub

        ''' <summary>
        ''' Follows the selection; EnDisSingleButton below follows the checked items instead.
        ''' </summary>
        Public Shared Sub EnableBTN(ByVal ListViewName As ListView, ByVal ButtonName As Button)
            If ListViewName.SelectedItems.Count <> 0 Then
                ButtonName.Enabled = True
            Else
                ButtonName.Enabled = False
            End If
        End Sub

        Public Shared Sub EnDisSingleButton(ByVal ListViewName As ListView, ByVal ButtonName As Button)
            If ListViewName.CheckedItems.Count <> 0 Then
                ButtonName.Enabled = True
            Else
                ButtonName.Enabled = False
            End If
        End Sub

        Public Shared Sub UnOrChkAll(ByVal ListViewName As ListView, ByVal Check As Boolean) '全选或者反选
            If Check = True Then
                For Each lvi As ListViewItem In ListViewName.Items
                    lvi.Checked = True
                Next lvi
            Else
                For Each lvi As ListViewItem In ListViewName.Items
                    lvi.Checked = False
                Next lvi
            End If
        End Sub

        ''' <summary>
        ''' An empty list disables all three buttons. When nothing is checked, only Select All is
        ''' enabled. When every item is checked, Select All is disabled and the other two are
        ''' enabled. A partial check enables all three.
        ''' </summary>
        Public Shared Sub EnDisButton(ByVal ListViewName As ListView, ByVal SelectAllBTN As Button, ByVal UnAllBTN As Button, _
                                     ByVal ProBTN As Button)
            Dim ViewerItemsCount As Int16 = ListViewName.Items.Count
            Dim CheckedItemsCount As Int16 = ListViewName.CheckedItems.Count
            If ViewerItemsCount <> 0 Then
                If CheckedItemsCount = 0 Then
                    SelectAllBTN.Enabled = True
                    UnAllBTN.Enabled = False
                    ProBTN.Enabled = False
                ElseIf CheckedItemsCount = ViewerItemsCount Then
                    SelectAllBTN.Enabled = False
                    UnAllBTN.Enabled = True
                    ProBTN.Enabled = True
                Else
                    SelectAllBTN.Enabled = True
                    UnAllBTN.Enabled = True
                    ProBTN.Enabled = True
                End If
            Else
                SelectAllBTN.Enabled = False
                UnAllBTN.Enabled = False
                ProBTN.Enabled = False
            End If
        End Sub
    End Class

    Public Class CheckChinese

        Public Shared Function IsChineseLetter(ByVal letter As Char) As Boolean
            '是汉字
            If Regex.IsMatch(letter.ToString(), "^[\p{IsCJKUnifiedIdeographs}\p{IsCJKUnifiedIdeographsExtensionA}\p{IsEnclosedCJKLettersandMonths}]$") Then
                IsChineseLetter = True
            Else
                IsChineseLetter = False
            End If
        End Function

        Public Shared Function IsChinesePunctuator(ByVal letter As Char) As Boolean
            '是全角标点
            If Regex.IsMatch(letter.ToString(), "^\p{IsCJKSymbolsandPunctuation}$") Then
                IsChinesePunctuator = True
            Else
                IsChinesePunctuator = False
            End If
        End Function

        ''' <summary>
        ''' True when the character is either a CJK ideograph or CJK punctuation.
        ''' </summary>
        Public Shared Function IsChinese(ByVal letter As Char) As Boolean
            '是汉字或者全角标点
            If IsChineseLetter(letter) = False AndAlso IsChinesePunctuator(letter) = False Then
                IsChinese = False
            Else
                IsChinese = True
            End If
        End Function
    End Class

    ''' <summary>
    ''' Copies a directory tree into newPath, optionally with a progress dialog, and can delete the
    ''' source afterwards to make a move.
    ''' </summary>
    Public Class MyClsCopyMoveEntireDir
        ''' <summary>
        ''' Holds the action text shown in the dialog. ProFiles compares it to choose
        ''' the animation.
        ''' </summary>
        Dim strCopyOrMove As String
        Dim strSourcePath As String
        Dim strNewPath As String
        Dim blnShowProgressDialog As Boolean
        ''' <summary>
        ''' Total number of files in the tree, used as the progress maximum. It is only filled when
        ''' the dialog is shown.
        ''' </summary>
        Dim fileCounts As Long
        Dim objPD As LORVARA.ProgressDialog
        ''' <summary>
        ''' Number of files handled so far; it only advances when the dialog is shown.
        ''' </summary>
        Dim iProgress As Integer
        ''' <summary>
        ''' Set when the user cancels in the dialog. It stops further folders and prevents the
        ''' source from being deleted.
        ''' </summary>
        Dim blnCancelled As Boolean
        ''' <summary>
        ''' Set by any copy or directory error. The walk continues, but the source is not deleted.
        ''' </summary>
        Dim blnFailed As Boolean

        Public Sub New(ByVal sourcePath As String, ByVal newPath As String, ByVal ShowProgressDialog As Boolean)
            strSourcePath = sourcePath
            strNewPath = newPath
            blnShowProgressDialog = ShowProgressDialog
        End Sub

        ''' <summary>
        ''' Counts the root folder's files, then every file below it.
        ''' </summary>
        Private Sub CalFileCounts()
            CalCurrentDirFileCounts(strSourcePath)
            CalChildDirFileCounts(strSourcePath)
        End Sub

        Private Sub CalCurrentDirFileCounts(ByVal strCurrentDirName As String)
            fileCounts += IO.Directory.GetFiles(strCurrentDirName).Length
        End Sub

        Private Sub CalChildDirFileCounts(ByVal strCurrentDir As String)
            Dim childDir = IO.Directory.GetDirectories(strCurrentDir)
            For Each dir As String In childDir
                ' A subfolder that cannot be listed throws here and is left out of the count.
                Try
                    CalCurrentDirFileCounts(dir)
                    CalChildDirFileCounts(dir)
                Catch ex As Exception
                End Try
            Next
        End Sub

        Public Sub CopyAllFile()
            strCopyOrMove = "复制文件"
            ProFiles()
            Try
                ' objPD stays Nothing when no dialog was shown, so Dispose throws and the
                ' exception is ignored.
                objPD.Dispose()
            Catch ex As Exception
            End Try
        End Sub

        Public Sub MoveAllFile()
            strCopyOrMove = "移动文件"
            ProFiles()
            Try
                ' Deletes the whole source tree recursively once ProFiles returns with every
                ' file copied. A delete failure is ignored.
                If Not blnCancelled AndAlso Not blnFailed Then IO.Directory.Delete(strSourcePath, True)
            Catch
            End Try
            Try
                objPD.Dispose()
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' Runs in a fixed order: show the dialog, pause, count the files so progress has a
        ''' maximum, create the destination, copy the root files, then recurse. Any exception that
        ''' escapes marks the job failed.
        ''' </summary>
        Private Sub ProFiles()
            Try
                If blnShowProgressDialog = True Then
                    objPD = New LORVARA.ProgressDialog
                    If strCopyOrMove = "移动文件" Then
                        objPD.ProgressAnimation = LORVARA.ProgressDialog.StandardProgressAnimations.PROGRESS_FILE_CUT
                    Else
                        objPD.ProgressAnimation = LORVARA.ProgressDialog.StandardProgressAnimations.PROGRESS_FILE_COPY
                    End If
                    objPD.Show(0, "正在" & strCopyOrMove & "...", "")
                    Threading.Thread.Sleep(1000)
                    CalFileCounts()
                End If

                If IO.Directory.Exists(strNewPath) = False Then
                    IO.Directory.CreateDirectory(strNewPath)
                End If
                Application.DoEvents()
                CopyCurrentDirFile(strSourcePath, strNewPath)
                CopyChildDir(strSourcePath)
            Catch ex As Exception
                blnFailed = True
            End Try
        End Sub

        Private Sub CopyCurrentDirFile(ByVal strCurrentDirName As String, ByVal strNewPath As String)
            Dim strNewFileName As String
            ' Files are listed per folder, so a folder with no files copies nothing and leaves
            ' progress unchanged.
            For Each f As String In IO.Directory.GetFiles(strCurrentDirName)
                If blnShowProgressDialog = True Then
                    ' When UpdateProgress returns True, the dialog is disposed and the rest of
                    ' the files and folders are skipped.
                    If objPD.UpdateProgress(iProgress, fileCounts, f) = True Then
                        blnCancelled = True
                        objPD.Dispose()
                        Exit Sub
                    End If
                End If
                Try
                    strNewFileName = IO.Path.GetFileName(f)
                    ' The True argument overwrites an existing file at the destination. A failed
                    ' copy only sets blnFailed, and the next file is still tried.
                    IO.File.Copy(f, strNewPath & "\" & strNewFileName, True)
                Catch
                    blnFailed = True
                End Try
                If blnShowProgressDialog = True Then
                    iProgress += 1
                End If

                Application.DoEvents()
            Next
        End Sub

        Private Sub CopyChildDir(ByVal strCurrentDir As String)
            Dim strNewDir As String
            Dim childDir = IO.Directory.GetDirectories(strCurrentDir)
            For Each dir As String In childDir
                If blnCancelled Then Exit Sub
                ' Rebuilds the relative path by removing the source prefix and its separator. With
                ' source C:\A (length 4), "C:\A\B\C".Remove(0, 5) gives "B\C", so the target is
                ' newPath\B\C. This assumes sourcePath has no trailing backslash.
                strNewDir = strNewPath & "\" & dir.Remove(0, strSourcePath.Length + 1)
                IO.Directory.CreateDirectory(strNewDir)
                Try
                    CopyCurrentDirFile(dir, strNewDir)
                    CopyChildDir(dir)
                Catch
                    blnFailed = True
                End Try
                Application.DoEvents()
            Next
        End Sub
    End Class

    Public Class MyClsRegConfig
        ''' <summary>
        ''' Opened writable when the class is first used, under
        ''' HKCU\Software\&lt;company&gt;\&lt;product&gt;. It is Nothing if that key does not exist
        ''' yet.
        ''' </summary>
        Private Shared ObjRK As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\" & LORVARA.SoftwareInfo.CompanyName & "\" & LORVARA.SoftwareInfo.ProductName, True)

        Shared Sub WriteRegConfig(ByVal ValueName As String, ByVal Value As Object)
            If ObjRK Is Nothing Then
                ' Creates the key on the first write, so later reads find it.
                ObjRK = Registry.CurrentUser.CreateSubKey("Software\" & LORVARA.SoftwareInfo.CompanyName & "\" & LORVARA.SoftwareInfo.ProductName)
            End If
            Try
                ObjRK.SetValue(ValueName, Value)
            Catch
            End Try
        End Sub

        ''' <summary>
        ''' Returns Nothing when the key or value is missing; a call on a Nothing key throws, and
        ''' the exception is caught.
        ''' </summary>
        Shared Function ReadRegConfig(ByVal ValueName As String)
            Try
                Return ObjRK.GetValue(ValueName)
            Catch
            End Try
            Return Nothing
        End Function

        Shared Sub DelValueName(ByVal ValueName As String)
            If ObjRK Is Nothing Then Return
            ' With False, deleting an absent value raises no error.
            ObjRK.DeleteValue(ValueName, False)
        End Sub
    End Class

    ''' <summary>
    ''' 容量单位换算
    ''' </summary>
    Public Class MyClsConvertMathUnit
        Public Shared Function KBToMB(ByVal KB As Long) As Integer
            ' Integer division truncates: 1572864 KB give 1536 MB, and KBToGB gives 1.
            Return CInt(KB \ 1024)
        End Function
        Public Shared Function KBToGB(ByVal KB As Long) As Integer
            Return CInt(KB \ 1024 \ 1024)
        End Function
        Public Shared Function ByteToGB(ByVal Bytes As Long) As Integer
            Return CInt(Bytes \ 1024 \ 1024 \ 1024)
        End Function
    End Class

    ''' <summary>
    ''' 本机连接 Internet 的方式
    ''' </summary>
    Public Class MyClsCheckInternetConnection
        ''' <summary>
        ''' Reports a modem if any active interface is PPP. Otherwise it reports a LAN whenever any
        ''' network is available.
        ''' </summary>
        Public Function ConnectionTypeMsg() As String
            If Not System.Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable Then
                Return "You are currently not connected to the internet."
            End If
            For Each ni As System.Net.NetworkInformation.NetworkInterface In System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces
                If ni.OperationalStatus = System.Net.NetworkInformation.OperationalStatus.Up AndAlso ni.NetworkInterfaceType = System.Net.NetworkInformation.NetworkInterfaceType.Ppp Then
                    Return "You are connected to the internet via a modem."
                End If
            Next
            Return "You are connected to the internet via a LAN."
        End Function
    End Class

    ''' <summary>
    ''' 测试网址能否访问:可访问返回 "OK",不是 http 网址返回 "NoHttp",否则返回错误信息
    ''' </summary>
    Public Class MyClsTestNet
        ''' <summary>
        ''' Timeout in milliseconds; it is shared and applies to every later call.
        ''' </summary>
        Public Shared intTimeOut As Integer = 10000
        Public Shared Function IsWebAccessible(ByVal URL As String) As String
            ' The prefix test is case-insensitive and also accepts https.
            If Not URL.ToLower.StartsWith("http") Then Return "NoHttp"
            Try
                Dim req As System.Net.HttpWebRequest = CType(System.Net.WebRequest.Create(URL), System.Net.HttpWebRequest)
                req.Timeout = intTimeOut
                ' The response is closed at once. Error statuses such as 404 make GetResponse
                ' throw, so the exception message is returned instead of "OK".
                req.GetResponse.Close()
                Return "OK"
            Catch ex As Exception
                Return ex.Message
            End Try
        End Function
    End Class

    ''' <summary>
    ''' 选择文件夹,返回以 "\" 结尾的路径;取消时返回 ""
    ''' </summary>
    Public Class MyClsDirBrowserClass
        Public Shared Function ShowDialog() As String
            ' Using disposes the dialog on every path, including the early returns.
            Using fbd As New FolderBrowserDialog
                If fbd.ShowDialog = DialogResult.OK Then
                    If fbd.SelectedPath.EndsWith("\") Then Return fbd.SelectedPath
                    Return fbd.SelectedPath & "\"
                End If
            End Using
            Return ""
        End Function
    End Class
    '按所点的列排序(LORVARA 中的排序)
    Public Sub sortListView(ByVal ListViewName As ListView, ByVal e As ColumnClickEventArgs)
        ' Delegates to the LORVARA sorter, which reads the clicked column from e.
        LORVARA.clsListViewItemSorter.sortListView(ListViewName, e)
    End Sub
End Module
