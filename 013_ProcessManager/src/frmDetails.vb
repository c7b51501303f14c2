' Shows details for one process picked from the main form's process list. When the form loads, a
' one-shot timer copies every row of objFrmMain.livProcess into cboName and selects the same index
' that is selected in the main list. Choosing a combo entry finds the main-list row at that
' position, sets the icon from its path column, looks up the Process by the ID in column 4, and
' then refreshes whichever tab is showing. Each tab handler clears its ListView, fills it with
' name/value rows through AddLivItem and autosizes the columns with ColMax. Rows are matched
' purely by position, so combo indexes must stay aligned with main-list item indexes.
Imports System.Drawing.Text
Imports System.Windows.Forms.ListViewItem


Public Class frmDetails
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Must be assigned before this form loads; the timer tick and the combo handler read
    ''' livProcess and ILSystem through it.
    ''' </summary>
    Public Shared objFrmMain As frmMain
    ''' <summary>
    ''' Set by cboName_SelectedIndexChanged and reset to Nothing when the lookup fails; the tab
    ''' getters then fail inside their Try blocks and leave their lists empty.
    ''' </summary>
    Private SelProcess As System.Diagnostics.Process
    ''' <summary>
    ''' Holds the path column text after GetFilePath, or an empty string for rows without a path;
    ''' GetExponent reads version data from it.
    ''' </summary>
    Private ProcessPath As String

#Region "   LoadForm"
    Private Sub frmDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The combo box is filled on the first tick rather than in Load itself.
        Timer1.Enabled = True
    End Sub
#End Region

#Region "   定时器"
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Disabled first so the list is built only once.
        Timer1.Enabled = False

        '得到进程名列表
        Dim intLop As Integer
        For intLop = 0 To objFrmMain.livProcess.Items.Count - 1
            ' Column 5 marks system processes with "Yes"; the suffix changes only the shown text,
            ' so each combo index still equals its main-list row index.
            If objFrmMain.livProcess.Items.Item(intLop).SubItems(5).Text = "Yes" Then
                cboName.Items.Add(objFrmMain.livProcess.Items.Item(intLop).Text & " (System Process)")
            Else
                cboName.Items.Add(objFrmMain.livProcess.Items.Item(intLop).Text)
            End If

        Next

        ' Lets pending window messages run before the selection below starts the process lookup.
        Application.DoEvents()

        Try
            ' Setting SelectedIndex raises cboName_SelectedIndexChanged, which loads the process.
            ' If nothing is selected in the main list, Item(0) throws, a message is shown and the
            ' combo stays unselected.
            cboName.SelectedIndex = objFrmMain.livProcess.SelectedItems.Item(0).Index

        Catch Exp As Exception
            MessageBox.Show(Exp.Message, "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

    End Sub
#End Region

#Region "   取进程信息"
    ''' <summary>
    ''' Each property is read in its own Try, so a property that throws (for example, when access is
    ''' denied or the process has exited) drops only its own row. The remaining rows keep their
    ''' order.
    ''' </summary>
    Private Sub GetProcessInfo()
        'SlectedProcess
        Dim strArray As String() = New String(1) {}
        livProcessInfo.Items.Clear()

        Try
            strArray(0) = "MainWindowTitle"
            strArray(1) = SelProcess.MainWindowTitle
            AddLivItem(strArray, livProcessInfo)
        Catch
        End Try

        Try
            strArray(0) = "MainModule"
            strArray(1) = SelProcess.MainModule.ToString
            AddLivItem(strArray, livProcessInfo)
        Catch
        End Try

        Try
            strArray(0) = "ModuleCount"
            ' The count is converted implicitly to a string when it is stored in the string array.
            strArray(1) = SelProcess.Modules.Count
            AddLivItem(strArray, livProcessInfo)
        Catch
        End Try

        Try
            strArray(0) = "ThreadCount"
            strArray(1) = SelProcess.Threads.Count
            AddLivItem(strArray, livProcessInfo)
        Catch
        End Try

        Try
            strArray(0) = "Handle"
            strArray(1) = SelProcess.Handle.ToString
            AddLivItem(strArray, livProcessInfo)
        Catch
        End Try

        Try
            strArray(0) = "MainWindowHandle"
            strArray(1) = SelProcess.MainWindowHandle.ToString
            AddLivItem(strArray, livProcessInfo)
        Catch
        End Try

        Try
            strArray(0) = "NonpagedSystemMemorySize"
            ' Bytes are divided by 1024 and rounded up, so 5000 bytes gives 4.88 and is shown as 5
            ' KB.
            strArray(1) = Math.Ceiling((SelProcess.NonpagedSystemMemorySize / 1024)) & " KB"
            AddLivItem(strArray, livProcessInfo)
        Catch
        End Try

        Try
            strArray(0) = "PagedMemorySize"
            strArray(1) = Math.Ceiling((SelProcess.PagedMemorySize / 1024)) & " KB"
            AddLivItem(strArray, livProcessInfo)
        Catch
        End Try

        Try
            strArray(0) = "PagedSystemMemorySize"
            strArray(1) = Math.Ceiling((SelProcess.PagedSystemMemorySize / 1024)) & " KB"
            AddLivItem(strArray, livProcessInfo)
        Catch
        End Try

        Try
            strArray(0) = "PeakPagedMemorySize"
            strArray(1) = Math.Ceiling((SelProcess.PeakPagedMemorySize / 1024)) & " KB"
            AddLivItem(strArray, livProcessInfo)
        Catch
        End Try

        Try
            strArray(0) = "PeakVirtualMemorySize"
            strArray(1) = Math.Ceiling((SelProcess.PeakVirtualMemorySize / 1024)) & " KB"
            AddLivItem(strArray, livProcessInfo)
        Catch
        End Try

        Try
            strArray(0) = "PrivateMemorySize"
            strArray(1) = Math.Ceiling((SelProcess.PrivateMemorySize / 1024)) & " KB"
            AddLivItem(strArray, livProcessInfo)
        Catch
        End Try

        Try
            strArray(0) = "VirtualMemorySize"
            strArray(1) = Math.Ceiling((SelProcess.VirtualMemorySize / 1024)) & " KB"
            AddLivItem(strArray, livProcessInfo)
        Catch
        End Try

        Try
            strArray(0) = "TotalProcessorTime"
            ' Int truncates fractional seconds, so 12.9 seconds is shown as 12 Seconds.
            strArray(1) = (Int(SelProcess.TotalProcessorTime.TotalSeconds) & " Seconds")
            AddLivItem(strArray, livProcessInfo)
        Catch
        End Try

        Try
            strArray(0) = "UserProcessorTime"
            strArray(1) = (Int(SelProcess.UserProcessorTime.TotalSeconds) & " Seconds")
            AddLivItem(strArray, livProcessInfo)
        Catch
        End Try

    End Sub
#End Region

#Region "   取进程模块信息-列表"
    ''' <summary>
    ''' Adds one row per module, with the module name and the full file path. Modules.Count is read
    ''' outside the Try, so a failure there goes to the tab handler's Catch and the list stays
    ''' empty.
    ''' </summary>
    Private Sub GetModules()

        Dim strArray As String() = New String(1) {}
        livModule.Items.Clear()
        Dim intTotalModuleSize As Integer
        Dim intLop As Integer

        For intLop = 0 To SelProcess.Modules.Count - 1
            Try


                strArray(0) = SelProcess.Modules.Item(intLop).ModuleName
                strArray(1) = SelProcess.Modules.Item(intLop).FileName
                intTotalModuleSize += SelProcess.Modules.Item(intLop).ModuleMemorySize

                AddLivItem(strArray, livModule)
            Catch

            End Try

        Next

    End Sub
#End Region

#Region "   取进程描述信息-列表"
    ''' <summary>
    ''' Reads the file version resource of ProcessPath. GetVersionInfo runs outside any Try, so if
    ''' it throws, the tab handler catches the exception and the already cleared list stays empty.
    ''' </summary>
    Private Sub GetExponent()

        Dim strArray As String() = New String(1) {}
        Dim versionInfo As System.Diagnostics.FileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(ProcessPath)
        livExponent.Items.Clear()

        Try
            ' The value is set before the label, but each Try still guards the whole row.
            strArray(1) = versionInfo.FileName
            strArray(0) = "FilePath"
            AddLivItem(strArray, livExponent)
        Catch
        End Try

        Try
            strArray(1) = versionInfo.CompanyName
            strArray(0) = "CompanyName"
            AddLivItem(strArray, livExponent)
        Catch
        End Try

        Try
            strArray(1) = versionInfo.FileDescription
            strArray(0) = "FileDescription"
            AddLivItem(strArray, livExponent)
        Catch
        End Try

        Try
            strArray(1) = versionInfo.FileVersion
            strArray(0) = "FileVersion"
            AddLivItem(strArray, livExponent)
        Catch
        End Try

        Try
            strArray(1) = versionInfo.InternalName
            strArray(0) = "InternalName"
            AddLivItem(strArray, livExponent)
        Catch
        End Try

        Try
            strArray(1) = versionInfo.LegalCopyright
            strArray(0) = "LegalCopyright"
            AddLivItem(strArray, livExponent)
        Catch
        End Try

        Try
            strArray(1) = versionInfo.OriginalFilename
            strArray(0) = "OriginalFilename"
            AddLivItem(strArray, livExponent)
        Catch
        End Try

        Try
            strArray(1) = versionInfo.ProductName
            strArray(0) = "ProductName"
            AddLivItem(strArray, livExponent)
        Catch
        End Try

        Try
            strArray(1) = versionInfo.ProductVersion
            strArray(0) = "ProductVersion"
            AddLivItem(strArray, livExponent)
        Catch
        End Try

        Try
            strArray(1) = versionInfo.Language
            strArray(0) = "Language"
            AddLivItem(strArray, livExponent)
        Catch
        End Try

        Try
            strArray(1) = versionInfo.Comments
            strArray(0) = "Comments"
            AddLivItem(strArray, livExponent)
        Catch
        End Try

    End Sub


    ''' <summary>
    ''' Adds one row per thread, with its ID and start time. If a thread's StartTime throws, only
    ''' that thread's row is skipped.
    ''' </summary>
    Private Sub GetThreads()

        Dim strArray As String() = New String(1) {}
        livThreads.Items.Clear()
        Dim intLop As Integer

        For intLop = 0 To (SelProcess.Threads.Count - 1)
            Try
                strArray(0) = CStr(SelProcess.Threads.Item(intLop).Id)
                strArray(1) = CStr(SelProcess.Threads.Item(intLop).StartTime)
                AddLivItem(strArray, livThreads)

            Catch
            End Try
        Next

    End Sub
#End Region

#Region "   选择进程时,根据不同的Tab取相对的信息"
    ''' <summary>
    ''' Dispatches on the tab page's Name, so these strings must match the page names. This handler
    ''' is also called directly from the combo handler, so changing the process refreshes the
    ''' visible tab. Exceptions, such as a Nothing SelProcess, are swallowed here.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

        Try
            Select Case TabControl1.SelectedTab.Name

                Case "tpProcessInfo"
                    livProcessInfo.Items.Clear()
                    GetProcessInfo()
                    ColMax(livProcessInfo)
                Case "tpModules"
                    livModule.Items.Clear()
                    GetModules()
                    ColMax(livModule)
                Case "tpThreads"
                    livThreads.Items.Clear()
                    GetThreads()
                    ColMax(livThreads)
                Case "tpExponent"
                    livExponent.Items.Clear()
                    GetExponent()
                    ColMax(livExponent)
            End Select
        Catch Exp As Exception

        End Try

    End Sub
#End Region

#Region "   取进程信息-图标、缩略图、路径,出错处理"
    Private Sub cboName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboName.SelectedIndexChanged

        Try
            ' The row is taken by combo index, which relies on the alignment that was set up in
            ' Timer1_Tick.
            Dim itemProcess As ListViewItem = objFrmMain.livProcess.Items.Item(cboName.SelectedIndex)

            '得到进程图标
            ProcessPath = itemProcess.SubItems(1).Text
            ' An empty path column falls back to image 0 of ILSystem, which is used as the
            ' system-process icon.
            If (ProcessPath <> "") Then
                ProcessPath = GetFilePath(ProcessPath)
                Call SetPicImage(picProcess, ProcessPath)
            Else
                '没有路径的情况下显示SYSTEM进程的图标
                picProcess.Image = objFrmMain.ILSystem.Images.Item(0)

            End If


            Application.DoEvents()

            ' Column 4 holds the process ID. CInt throws on non-numeric text, and GetProcessById
            ' throws if the process is gone; both lead to the message below.
            SelProcess = System.Diagnostics.Process.GetProcessById(CInt(itemProcess.SubItems(4).Text))

        Catch Exp As Exception

            MessageBox.Show(Exp.Message, "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
            SelProcess = Nothing

        Finally

            ' Runs whether or not the lookup succeeded, so the visible tab is redrawn for the new
            ' process. After a failure, the tab's list is left empty.
            TabControl1_SelectedIndexChanged(sender, e)

        End Try

    End Sub
#End Region

#Region "   自动调整列宽"
    ''' <summary>
    ''' A width of -2 autosizes each column to fit its header and content. The loop variable is a
    ''' Byte, so column indexes are limited to 0 through 255.
    ''' </summary>
    Private Sub ColMax(ByVal ListViewName As ListView)

        Dim intLop As Byte
        For intLop = 0 To ListViewName.Columns.Count - 1
            ListViewName.Columns(intLop).Width = -2

        Next

    End Sub
#End Region

#Region " 添加进程信息到ListView"
    ''' <summary>
    ''' The first array element becomes the item text and the rest become subitems, so every list
    ''' gets two columns: name and value.
    ''' </summary>
    Private Sub AddLivItem(ByVal arrStr As String(), ByVal listViewName As ListView)

        'Adding to the list.
        listViewName.Items.Add(New ListViewItem(arrStr))

    End Sub
#End Region

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Closes only this details form; the main form's list is left unchanged.
        Me.Close()
    End Sub

End Class
