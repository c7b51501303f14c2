''' <summary>
''' Backs up the whole registry to a .reg file and restores one, both by running regedit from a file
''' dialog while reporting progress in the LIStatus item of statusBar1. The folder last used for a
''' backup is kept in the current user's registry through BackupRegistryDirectory, which also sets
''' the starting folder of both dialogs. BackupReg sets blnRegBackuped once a backup passes its size
''' check, and RestoreReg returns whether regedit reported success.
''' </summary>
Module Module1

    '保存是否已经备份注册表
    Public blnRegBackuped As Boolean = False
    ''' <summary>
    ''' 备份注册表
    ''' </summary>
    ''' <param name="sfdBackupReg">SaveFileDialog控件</param>
    ''' <param name="StatusBar">DevComponents.DotNetBar.Bars控件</param>
    Public Sub BackupReg(ByVal sfdBackupReg As SaveFileDialog, ByVal StatusBar As DevComponents.DotNetBar.Bars, ByVal isMainForms As Boolean)
        With sfdBackupReg
            ' The default name carries the current date as yyyyMMdd, and AddExtension appends .reg
            ' to it.
            .FileName = "BackupRegistry(" & Format(Now, "yyyyMMdd") & ")"
            .AddExtension = True
            .DefaultExt = "reg"
            .Filter = "注册表文件（*.reg）|*.reg"
            .InitialDirectory = BackupRegistryDirectory
            .OverwritePrompt = True
            .Title = "备份注册表"
            If .ShowDialog() = DialogResult.OK Then
                Dim fileRegOutput As String = .FileName
                ' Remembers the chosen folder so that the next backup or restore dialog opens
                ' there.
                BackupRegistryDirectory = System.IO.Path.GetDirectoryName(fileRegOutput)
                .Dispose()
                StatusBar("statusBar1").Items("LIStatus").Text = "正在备份注册表，请稍等..."
                ' Lets the form repaint so the status text shows before the blocking export
                ' starts.
                Application.DoEvents()
                Try
                    ' regedit /e with no key named exports the entire registry, and because Wait
                    ' is True this call blocks until regedit exits; the quotes keep paths with
                    ' spaces intact.
                    Shell("regedit /e " & Chr(34) & fileRegOutput & Chr(34), AppWinStyle.NormalFocus, True)
                    System.Threading.Thread.Sleep(5000)
                    Dim ofileRegOutput As New System.IO.FileInfo(fileRegOutput)
                    ' A backup counts as successful only if the file exists and is larger than 30
                    ' MB after dividing Length twice by 1024, so a 31,457,281-byte file passes and
                    ' a 20 MB file is reported as a failure.
                    If ofileRegOutput.Exists AndAlso ofileRegOutput.Length / 1024 / 1024 > 30 Then
                        blnRegBackuped = True
                        StatusBar("statusBar1").Items("LIStatus").Text = "注册表已成功备份！"
                        If isMainForms Then
                            Dim dr As DialogResult = MessageBox.Show("注册表备份完成，您想查看它吗？", "完成", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                            If dr = Windows.Forms.DialogResult.Yes Then
                                Process.Start("explorer", "/e, /select, " & fileRegOutput)
                            End If
                        Else
                            MessageBox.Show("注册表已成功备份！", "完成", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Else
                        MessageBox.Show("备份注册表失败！", "完成", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If
        End With
    End Sub
    ''' <summary>
    ''' 还原注册表
    ''' </summary>
    Public Function RestoreReg(ByVal ofdResRegistry As OpenFileDialog, ByVal StatusBar As DevComponents.DotNetBar.Bars) As Boolean
        With ofdResRegistry
            .Filter = "注册表文件（*.reg）|*.reg"
            .Title = "还原注册表"
            .InitialDirectory = BackupRegistryDirectory
            ' If the dialog is cancelled, the function falls through and returns the default
            ' False.
            If .ShowDialog() = DialogResult.OK Then
                Dim fileRegInput As String = .FileName
                .Dispose()
                StatusBar("statusBar1").Items("LIStatus").Text = "正在还原注册表，请稍等..."
                Application.DoEvents()
                Try
                    ' regedit /s imports the file without a confirmation prompt, and a nonzero
                    ' exit code is turned into an exception so that both kinds of failure take the
                    ' Catch path.
                    Using p As Process = Process.Start("regedit.exe", "/s " & Chr(34) & fileRegInput & Chr(34))
                        p.WaitForExit()
                        If p.ExitCode <> 0 Then Throw New Exception()
                    End Using
                    MessageBox.Show("已成功还原注册表！", "完成", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    StatusBar("statusBar1").Items("LIStatus").Text = "已成功还原注册表！"
                    ' True is returned only when regedit exits with code 0.
                    Return True
                Catch
                    MessageBox.Show("未能还原注册表！", "失败", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    StatusBar("statusBar1").Items("LIStatus").Text = "未能还原注册表！"
                    Return False
                End Try
            End If
        End With
    End Function
    Private Property BackupRegistryDirectory() As String
        Get
            Try
                ' The value is read from HKCU\Software\CompanyName\ProductName; when that key is
                ' missing OpenSubKey yields Nothing, the resulting exception is swallowed, and an
                ' empty string is returned.
                Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\" & LORVARA.SoftwareInfo.CompanyName & "\" & LORVARA.SoftwareInfo.ProductName)
                    Return CType(key.GetValue("BackupRegistryDirectory", ""), String)
                End Using
            Catch ex As Exception

            End Try
            Return ""
        End Get
        Set(ByVal value As String)
            Try
                ' CreateSubKey opens or creates the key with write access, and any failure to save
                ' is ignored, so the folder is then just not remembered.
                Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\" & LORVARA.SoftwareInfo.CompanyName & "\" & LORVARA.SoftwareInfo.ProductName)
                    key.SetValue("BackupRegistryDirectory", value)
                End Using
            Catch ex As Exception

            End Try
        End Set
    End Property

End Module
