''' <summary>
''' Lets the user pick a local account and build a list of allowed logon periods, then applies that
''' list with net.exe user /time and keeps the raw lines in the registry through MyClsRegConfig.
''' GetAllAccounts fills the account list when the form is built. The two add buttons append lines
''' to txtAddedTime, which is the shared state that BtnApply_Click and writeRegAccount read. Apply
''' stores the lines under "Account" plus the account name, then uses returnEng to turn them into
''' net.exe day abbreviations. btnCloseTime_Click deletes that stored value and resets the account
''' to all hours, and btnLookAccount_Click reads it back for display.
''' </summary>
Public Class frmLogonTime
    ''' <summary>
    ''' BtnApply_Click's For Each loop uses this field as its loop variable.
    ''' </summary>
    Dim eachLine As String
    '限制登录时间
    Dim tempNum As Byte

    Public Sub New()
        InitializeComponent()
        initForm()
    End Sub

    Private Sub initForm()
        picMyXP1.Image = MyXP
        ' Binds whatever GetAllAccounts returns; when it returns Nothing, the list has no items.
        cboAccounts.DataSource = GetAllAccounts()
    End Sub

    Private Sub btnAddSame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddSame.Click
        ' Builds a range line such as 星期一-星期五 08:00-17:00. Each day name is three characters, so
        ' the dash falls at index 3, and BtnApply_Click uses that to tell a range line from a
        ' single-day line.
        txtAddedTime.Text = txtAddedTime.Text & cboSameDayBegin.Text & "-" & cboSameDayEnd.Text & " " & cboSameTimeBegin.Text & "-" & cboSameTimeEnd.Text & Environment.NewLine
        ' Only one range line is allowed until btnCleanList_Click or btnCloseTime_Click enables
        ' this button again.
        btnAddSame.Enabled = False
    End Sub

    Private Sub btnAddDiffTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddDiffTime.Click
        ' Builds a single-day line such as 星期六 09:00-12:00, which has a space at index 3 instead
        ' of a dash.
        txtAddedTime.Text = txtAddedTime.Text & cboDiffDay.Text & " " & cboDiffTimeBegin.Text & "-" & cboDiffTimeEnd.Text & Environment.NewLine
    End Sub

    Private Sub BtnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnApply.Click
        If cboAccounts.Text = "" Then
            MessageBox.Show("请指定一个帐户名！", "错误", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cboAccounts.Focus()
            Exit Sub
        ElseIf cboAccounts.Text.ToLower = "administrator" Then
            MessageBox.Show("对Administrator帐户不生效！", "错误", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cboAccounts.Focus()
            Exit Sub
        End If
        Dim myResult As DialogResult
        ' This comparison with the logged-on user is case-sensitive, and confirmation is asked
        ' only when the names match.
        If cboAccounts.Text = Environment.UserName Then
            myResult = MessageBox.Show("要限定您当前登录的账户 " & cboAccounts.Text & " 吗？", "提示", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            If myResult = DialogResult.No Then
                Exit Sub
            End If
        End If
        If txtAddedTime.Text = "" Then
            MessageBox.Show("您还没有指定登录时间！", "错误", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        '将限制的信息写入注册表
        writeRegAccount("Account" & cboAccounts.Text)
        ' The registry now holds the raw Chinese lines, which btnLookAccount_Click shows back;
        ' only the string built here goes to net.exe, with entries joined by semicolons.
        Dim LimitLogonTime As String = ""
        For Each eachLine In txtAddedTime.Lines
            Try
                ' Trace: 星期一-星期五 08:00-17:00 gives M-F,08:00-17:00, taking 11 characters from
                ' index 8. 星期六 09:00-12:00 takes them from index 4 and gives Sa,09:00-12:00. The
                ' empty line left after the final NewLine throws on Chars(3), and the empty Catch
                ' skips it, as it does any line too short for Substring.
                If eachLine.Chars(3) = "-" Then
                    If LimitLogonTime <> "" Then
                        LimitLogonTime = LimitLogonTime & ";" & returnEng(eachLine.Substring(0, 3)) & "-" & returnEng(eachLine.Substring(4, 3)) & _
                        "," & eachLine.Substring(8, 11)
                    Else
                        LimitLogonTime = returnEng(eachLine.Substring(0, 3)) & "-" & returnEng(eachLine.Substring(4, 3)) & _
                        "," & eachLine.Substring(8, 11)
                    End If
                Else
                    If LimitLogonTime <> "" Then
                        LimitLogonTime = LimitLogonTime & ";" & returnEng(eachLine.Substring(0, 3)) & _
                        "," & eachLine.Substring(4, 11)
                    Else
                        LimitLogonTime = returnEng(eachLine.Substring(0, 3)) & _
                        "," & eachLine.Substring(4, 11)
                    End If
                End If
            Catch
            End Try
        Next
        ' Shell does not wait by default, so the completion message appears whatever net.exe
        ' returns. If every line was skipped, the /time: argument is empty.
        Shell("net.exe user """ & cboAccounts.Text & """ /time:" & LimitLogonTime, AppWinStyle.Hide)
        MessageBox.Show("已设置了登录时间限制！", "完成", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub btnCleanList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCleanList.Click
        txtAddedTime.Text = ""
        btnAddSame.Enabled = True
    End Sub


    ''' <summary>
    ''' Maps a Chinese weekday to the abbreviation that net user /time accepts; any other text
    ''' yields an empty string.
    ''' </summary>
    Private Function returnEng(ByVal Day As String) As String
        Select Case Day
            Case "星期一"
                Return "M"
            Case "星期二"
                Return "T"
            Case "星期三"
                Return "W"
            Case "星期四"
                Return "Th"
            Case "星期五"
                Return "F"
            Case "星期六"
                Return "Sa"
            Case "星期日"
                Return "Su"
        End Select
        Return ""
    End Function

    ''' <summary>
    ''' Monday maps to 1 through Sunday to 7; any other text falls off the end and returns the Byte
    ''' default of 0.
    ''' </summary>
    Private Function returnNum(ByVal Day As String) As Byte
        Select Case Day
            Case "星期一"
                Return 1
            Case "星期二"
                Return 2
            Case "星期三"
                Return 3
            Case "星期四"
                Return 4
            Case "星期五"
                Return 5
            Case "星期六"
                Return 6
            Case "星期日"
                Return 7
            Case Else
        End Select
    End Function

    ''' <summary>
    ''' 获取系统中所有用户名称列表
    ''' </summary>
    ''' <returns>用户名列表</returns>
    Private Function GetAllAccounts() As String()
        Try
            Dim myAccounts As String() = Nothing
            Dim AccountCount As Byte
            Dim RegDocFolder As Microsoft.Win32.RegistryKey
            ' Each value name under this key is taken as an account name, and its value as a path
            ' whose parent folder must exist. If the key is missing, OpenSubKey returns Nothing,
            ' GetValueNames then throws, and the Catch returns Nothing.
            RegDocFolder = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\DocFolderPaths")
            Dim DocFolderValues() As String
            DocFolderValues = RegDocFolder.GetValueNames()
            For Each EachChildKey As String In DocFolderValues
                If IO.Directory.Exists(IO.Path.GetDirectoryName(RegDocFolder.GetValue(EachChildKey))) Then
                    ' Administrator is left out case-insensitively, matching the refusal in
                    ' BtnApply_Click.
                    If EachChildKey.ToLower = "administrator" Then
                    Else
                        ReDim Preserve myAccounts(AccountCount)
                        myAccounts(AccountCount) = EachChildKey
                        ' AccountCount is a Byte, so a 256th match overflows and the whole method returns
                        ' Nothing.
                        AccountCount += 1
                    End If
                End If
            Next
            ' Still Nothing when no value qualifies.
            Return myAccounts
        Catch
            Return Nothing
        End Try
    End Function

    Private Sub btnCloseTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseTime.Click
        If cboAccounts.Text = "" Then
            MessageBox.Show("请指定一个帐户名！", "错误", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cboAccounts.Focus()
            Exit Sub
        End If
        txtAddedTime.Text = ""
        btnAddSame.Enabled = True
        '删除注册表中的名称
        MyClsRegConfig.DelValueName("Account" & cboAccounts.Text)
        ' /time:all restores unrestricted logon after the stored list has been removed and the
        ' form list cleared.
        Shell("net.exe user """ & cboAccounts.Text & """ /time:all", AppWinStyle.Hide)
        MessageBox.Show("已取消了该用户的登录时间限制！", "完成", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    ''' <summary>
    ''' 将列表中的限制信息写入注册表
    ''' </summary>
    ''' <param name="AccountName">限制用户名</param>
    Private Sub writeRegAccount(ByVal AccountName As String)
        Dim myaryStr() As String = Nothing
        Dim aryStrIndex As Byte = 0
        For Each lines As String In txtAddedTime.Lines
            ' Blank lines, including the one after the final newline, are dropped, so only entries
            ' are stored.
            If lines <> "" Then
                ReDim Preserve myaryStr(aryStrIndex)
                myaryStr.SetValue(lines, aryStrIndex)
                aryStrIndex += 1
            End If
        Next
        MyClsRegConfig.WriteRegConfig(AccountName, myaryStr)
    End Sub
    ''' <summary>
    ''' 查看已设置的用户登录时间
    ''' </summary>
    Private Sub btnLookAccount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLookAccount.Click
        If cboAccounts.Text = "" Then
            MessageBox.Show("请指定一个帐户名！", "错误", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cboAccounts.Focus()
            Exit Sub
        End If
        ' Any exception from reading or iterating the stored value is reported as no settings for
        ' the account.
        Try
            '从注册表中读出已设置的用户时间到一个字符串数组中，每一行一个元素
            Dim mystring As String = ""
            For Each myString2 As String In MyClsRegConfig.ReadRegConfig("Account" & cboAccounts.Text)
                ' Shows each stored line on its own line, in the same form it was entered.
                mystring += myString2 & Environment.NewLine
            Next
            MessageBox.Show("已设置的该用户登录时间为：" & Environment.NewLine & Environment.NewLine & mystring, "信息", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch
            MessageBox.Show("无该用户的设置信息！", "完成", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
End Class
