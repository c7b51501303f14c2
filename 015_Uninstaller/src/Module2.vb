''' <summary>
''' Exports the whole registry to a user-chosen .reg file and imports one back, running regedit as a
''' child process and writing progress to the "LIStatus" item of the "statusBar1" bar. BackupReg
''' sets the shared flag blnRegBackuped only when the exported file exists and is larger than 30 MB.
''' RestoreReg reports success only when the import process exits with code zero. Both methods
''' dispose the dialog they are given right after reading its file name.
''' </summary>
Module Module2
    ''' <summary>
    ''' Set to True by a successful backup and never reset in this module, so it stays False after a
    ''' cancel or a failed check.
    ''' </summary>
    Public blnRegBackuped As Boolean = False
    Public Sub BackupReg(ByVal sfdBackupReg As SaveFileDialog, ByVal StatusBar As DevComponents.DotNetBar.Bars, ByVal isMainForms As Boolean)
        Dim SaveFilePath As String
        Dim info As System.IO.FileInfo
        With sfdBackupReg
            ' The yyyyMMdd stamp gives eight digits with the year first, so backups sort by day,
            ' and AddExtension appends .reg.
            .FileName = "BackupRegistry(" & Format(Now, "yyyyMMdd") & ")"
            .AddExtension = True
            .DefaultExt = "reg"
            .Filter = "REG file(*.reg)|*.reg"
            .InitialDirectory = "c:\"
            .OverwritePrompt = True
            .Title = "Backup Registry"
            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                SaveFilePath = .FileName
                .Dispose()
                StatusBar("statusBar1").Items("LIStatus").Text = "Backing up registry, please wait..."
                ' Lets the status text repaint before the export blocks the UI thread.
                System.Windows.Forms.Application.DoEvents()
                Try
                    ' Wait=True blocks until regedit returns, and /e with no key path exports the
                    ' entire registry.
                    Shell("regedit /e """ & SaveFilePath & """", AppWinStyle.NormalFocus, True)
                    System.Threading.Thread.Sleep(5000)
                    info = New System.IO.FileInfo(SaveFilePath)

                    ' Bytes divided twice by 1024 gives megabytes as a Double. For example,
                    ' 31,457,280 bytes is exactly 30 and fails, while one byte more passes.
                    If info.Exists = True AndAlso info.Length / 1024 / 1024 > 30 Then
                        blnRegBackuped = True
                        StatusBar("statusBar1").Items("LIStatus").Text = "Registry has been successfully backed up!"
                        If isMainForms Then
                            If MessageBox.Show("Registry has been succesfully backed up. Do you wish to go to the location of the backup now?", "Finished", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = System.Windows.Forms.DialogResult.Yes Then
                                ' Opens Explorer with the backup file selected.
                                Process.Start("explorer", "/e, /select, " & SaveFilePath)
                            End If
                        Else
                            MessageBox.Show("Registry has been successfully backed up!", "Finished", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Else
                        MessageBox.Show("Fail in backing up Registry!", "Fail", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Catch ex As Exception
                    ' The raw exception text is shown, and blnRegBackuped keeps its earlier value.
                    MessageBox.Show(ex.Message)
                End Try
            End If
        End With
    End Sub
    ''' <summary>
    ''' A cancelled dialog skips every assignment, so the function returns the Boolean default,
    ''' False.
    ''' </summary>
    Function RestoreReg(ByVal ofdResRegistry As OpenFileDialog, ByVal StatusBar As DevComponents.DotNetBar.Bars) As Boolean
        Dim strAccept As String
        With ofdResRegistry
            .Filter = "REG file(*.reg)|*.reg"
            .Title = "Restore registry"
            .InitialDirectory = "c:\"
            If .ShowDialog = DialogResult.OK Then
                strAccept = .FileName
                .Dispose()
                StatusBar("statusBar1").Items("LIStatus").Text = "Restoring registry, please wait..."
                Application.DoEvents()
                Try
                    ' /s imports without a confirmation prompt. A non-zero exit code from
                    ' regedit is treated as a failure and reaches Catch.
                    Using p As Process = Process.Start("regedit.exe", "/s """ & strAccept & """")
                        p.WaitForExit()
                        If p.ExitCode <> 0 Then Throw New Exception("regedit import failed")
                    End Using
                    MessageBox.Show("Registry has been successfully restored!", "Finished", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    StatusBar("statusBar1").Items("LIStatus").Text = "Registry has been successfully restored!"
                    RestoreReg = True
                Catch
                    MessageBox.Show("Registry cannot be restored!", "Failing", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    StatusBar("statusBar1").Items("LIStatus").Text = "Registry cannot be restored!"
                    RestoreReg = False
                End Try
            End If
        End With
    End Function

End Module
