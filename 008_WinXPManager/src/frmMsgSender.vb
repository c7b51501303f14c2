Option Explicit On
Imports System.Net
Imports AxIpOcx
Public Class frmMsgSender

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
        ' This must follow InitializeComponent because it fills controls that only exist
        ' afterwards.
        initMessanger()
        '在 InitializeComponent() 调用之后添加任何初始化
    End Sub

    Dim ObjMyClsNet As New MyCls.MyClsNet
    Public Shared ObjfrmMain As frmMain
    Dim SendThread As System.Threading.Thread
    Dim arrItem(2) As String
    Dim ObjLVI As ListViewItem
    Dim intSendResult As Integer '发送信息的结果 = 0代表发送成功,否则 = 声音的错误号
    Dim arrFromIP(4) As String
    Dim arrToIP(4) As String
    Dim ObjMsgSend As MyCls.MsgSend
    Dim intChecking As Int16 '发送信息程序中已经传送的次数
    Dim currentID As Int16
    Dim TotalItemCount As Int16
    Dim cBlnStop As Boolean   '外部中止变量(中途停止操作)
    Dim cBlnStarted As Boolean
    Dim ThreadNum As Byte   '线程数
    Dim pBlnBusy As Boolean

    Private Sub btnAddReceiver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddReceiver.Click
        If cboNameOrIP.Text = "" Then Exit Sub
        arrItem(0) = cboNameOrIP.Text
        arrItem(1) = "Wait for Sending"
        If IsSameItem(arrItem(0)) = False Then
            '添加到ListView中
            ObjLVI = New ListViewItem(arrItem)
            ObjLVI.ImageIndex = 0
            livReceiver.Items.Add(ObjLVI)
        End If

        '在下拉列表中不存在, 添加它到下拉列表中
        If blnItemIsExist(cboNameOrIP, cboNameOrIP.Text) = False Then
            cboNameOrIP.Items.Add(cboNameOrIP.Text)
            Dim ArrTemp() As String
            Dim i As Byte
            ' The registry value is rewritten with every item in the list, not just the new one.
            For i = 0 To cboNameOrIP.Items.Count - 1
                ReDim Preserve ArrTemp(i)
                ArrTemp.SetValue(cboNameOrIP.Items(i), i)
            Next
            '保存
            MyClsOther.MyClsRegConfig.WriteRegConfig("SinMessUser", ArrTemp)
        End If
    End Sub

    '检测cboNameOrIP和cboWorkgroup的启用状态
    Private Sub rbIP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbWorkGroup.Click, rbIP.Click, rbAll.Click
        cboNameOrIP.Enabled = rbIP.Checked
        FromIP.Enabled = rbIP.Checked
        ToIP.Enabled = rbIP.Checked
        btnAddIPRange.Enabled = rbIP.Checked
        ' Leaving IP mode empties the receiver list and forces Times back to 1, because the other
        ' modes send once to a single target.
        If rbIP.Checked = False Then
            livReceiver.Items.Clear()
            nudTimes.Value = 1
            nudTimes.Enabled = False
        Else
            nudTimes.Enabled = True
        End If
        btnAddReceiver.Enabled = rbIP.Checked
        picFindLAN.Enabled = rbIP.Checked

        cboWorkgroup.Enabled = rbWorkGroup.Checked

    End Sub

    '清理所有Entry
    Private Sub btnRemoveRecent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveRecent.Click
        ' Both recent lists are removed from the registry and from the combo boxes.
        MyClsOther.MyClsRegConfig.DelValueName("SinMessUser")
        Application.DoEvents()
        cboNameOrIP.Text = ""
        cboNameOrIP.Items.Clear()

        MyClsOther.MyClsRegConfig.DelValueName("MuiMessUser")
        Application.DoEvents()
        cboWorkgroup.Text = ""
        cboWorkgroup.Items.Clear()

        MessageBox.Show("All recent computer and workgroup names cleaned.", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    '查找在LAN中存在的电脑
    Private Sub picFindLAN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picFindLAN.Click
        cboNameOrIP.Text = ObjMyClsNet.GetBrowseNetworkWorkstation
    End Sub


    Private Sub FromIP_zoneChange(ByVal sender As System.Object, ByVal e As AxIpOcx.__Ip_zoneChangeEvent) Handles FromIP.zoneChange
        ' Each zone is capped at 254. This also keeps the Byte counter in btnAddIPRange_Click from
        ' passing 255.
        If e.zoneValue > 254 Then
            Select Case e.zoneIndex
                Case 0
                    FromIP.setZoneValue(0, 254)
                Case 1
                    FromIP.setZoneValue(1, 254)
                Case 2
                    FromIP.setZoneValue(2, 254)
                Case 3
                    FromIP.setZoneValue(3, 254)
            End Select
        End If
    End Sub

    Private Sub ToIP_zoneChange(ByVal sender As System.Object, ByVal e As AxIpOcx.__Ip_zoneChangeEvent) Handles ToIP.zoneChange
        If e.zoneValue > 254 Then
            Select Case e.zoneIndex
                Case 0
                    ToIP.setZoneValue(0, 254)
                Case 1
                    ToIP.setZoneValue(1, 254)
                Case 2
                    ToIP.setZoneValue(2, 254)
                Case 3
                    ToIP.setZoneValue(3, 254)
            End Select
        End If
    End Sub


    Private Sub btnAddIPRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddIPRange.Click
        If Not IPIsRight() Then Exit Sub
        Dim i As Byte
        For i = FromIP.zone3Value To ToIP.zone3Value
            arrItem(0) = CStr(FromIP.zone0Value) & "." & CStr(FromIP.zone1Value) & "." & CStr(FromIP.zone2Value) & "." & CStr(i)
            arrItem(1) = "Wait for Sending"
            If IsSameItem(arrItem(0)) = False Then
                '添加到ListView中
                ObjLVI = New ListViewItem(arrItem)
                ObjLVI.ImageIndex = 0
                livReceiver.Items.Add(ObjLVI)
            End If
        Next
    End Sub

    Private Function IsSameItem(ByVal strItem As String) As Boolean
        Try
            ' The match is an exact, case-sensitive comparison on the first column. Any exception
            ' is reported as "not found".
            For Each ObjLVI In livReceiver.Items
                If ObjLVI.SubItems(0).Text = strItem Then
                    Return True
                End If
            Next
            Return False
        Catch
            Return False
        End Try

    End Function

    Private Function IPIsRight() As Boolean
        ' A range must share its first three octets, and its start must not exceed its end.
        If FromIP.zone0Value <> ToIP.zone0Value Or FromIP.zone1Value <> ToIP.zone1Value Or FromIP.zone2Value <> ToIP.zone2Value Then
            MessageBox.Show("Not support the IP bound of outside subnet, only the last IP section has a bound!", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If

        If FromIP.zone3Value > ToIP.zone3Value Then
            MessageBox.Show("IP bound error!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        Return True
    End Function

    '是否使用代理服务器
    Private Sub cboProxySev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProxySev.Click
        txtProxyServe.Enabled = cboProxySev.Checked
    End Sub
    '删除选中的Entry
    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        Try
            For Each ObjLVI In livReceiver.SelectedItems
                ObjLVI.Remove()
            Next
        Catch
        End Try
    End Sub

    '清空Entry 
    Private Sub btnEmpty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmpty.Click
        livReceiver.Items.Clear()
    End Sub

    '初始化窗体显示属性
    Private Sub initMessanger()
        Me.BackgroundImage = publicVarFun.BG
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Panel1.BackColor = Color.Transparent
        picMyXP1.Image = publicVarFun.MyXP
        InitSendSingle()
        InitSendDomain()
        txtSender.Text = System.Environment.UserDomainName

        ' Setting Checked here raises CheckedChanged during construction when the result is True.
        ' That applies the setting again and shows its message box.
        cbCloseMessanger.Checked = ObjMyClsNet.MessangerIsClose
    End Sub

    Private Sub InitSendSingle()
        Dim strIP As String, intI As Int16, ArrPhrase() As String
        ' The first address of this host seeds the first three octets of both boxes. The last
        ' octet defaults to a range of 1 to 254.
        strIP = Dns.GetHostByName(Dns.GetHostName).AddressList(0).ToString
        If strIP <> "" Then
            arrFromIP = strIP.Split(CChar("."))
            For intI = 0 To 2
                FromIP.setZoneValue(intI, CByte(arrFromIP(intI)))
                ToIP.setZoneValue(intI, CByte(arrFromIP(intI)))
            Next
            FromIP.setZoneValue(3, 1)
            ToIP.setZoneValue(3, 254)
        End If
        '注册表中的相关数据
        ArrPhrase = CType(MyClsOther.MyClsRegConfig.ReadRegConfig("SinMessUser"), String())
        If Not ArrPhrase Is Nothing Then
            For intI = 0 To ArrPhrase.Length - 1
                If ArrPhrase(intI) <> "" Then cboNameOrIP.Items.Add((CStr(ArrPhrase(intI))))
            Next
        End If
        AddHandler cboNameOrIP.KeyPress, AddressOf Me.ComboBoxKeyPress
    End Sub

    Private Sub InitSendDomain()
        '注册表中的相关数据
        Dim ArrPhrase() As String
        ArrPhrase = CType(MyClsOther.MyClsRegConfig.ReadRegConfig("MuiMessUser"), String())
        Dim i As Int16
        If Not ArrPhrase Is Nothing Then
            For i = 0 To ArrPhrase.Length - 1
                If ArrPhrase(i) <> "" Then cboWorkgroup.Items.Add((CStr(ArrPhrase(i))))
            Next
        End If
        AddHandler cboWorkgroup.KeyPress, AddressOf Me.ComboBoxKeyPress
    End Sub


    ''' <summary>
    ''' This provides type-ahead completion for both combo boxes. Enter drops the selection, and
    ''' Backspace removes the last character.
    ''' </summary>
    Public Sub ComboBoxKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim result As Integer, keyStr As String
        Select Case Asc(e.KeyChar)
            Case Keys.Enter
                sender.SelectionLength = 0
                Exit Sub
            Case Keys.Back
                If sender.Text.Length > 0 Then
                    sender.Text = sender.Text.Substring(0, Len(sender.Text) - 1)
                    sender.SelectionStart = sender.Text.Length
                End If
        End Select
        ' FindString matches by prefix. For example, typing "SE" with "SERVER1" listed shows
        ' "SERVER1" with "RVER1" selected, so further typing replaces the completed part.
        result = sender.FindString(sender.Text)
        If result > -1 Then
            '把Text属性设置未下拉列表中的选择的文字，否则选择文字后，内容会被清空
            keyStr = sender.Text
            sender.SelectedItem = sender.Items(result)
            '光标移动到文本编辑区域的最后
            sender.Select(keyStr.Length, sender.Text.Length - keyStr.Length)
        End If
    End Sub

    Private Function blnItemIsExist(ByVal ComboBoxName As ComboBox, ByVal ItemName As String) As Boolean
        '在下拉列表中是否已存在该组
        Dim i As Int16
        For i = 0 To ComboBoxName.Items.Count - 1
            If ItemName = ComboBoxName.Items.Item(i) Then Return True
        Next
        Return False
    End Function

    Public Sub writeListView(ByVal i As Int16, ByVal result As String)
        ' Updates are taken one at a time. A caller that finds pBlnBusy set pumps messages until
        ' the current update clears it.
        While pBlnBusy
            Application.DoEvents()
        End While
        pBlnBusy = True
        '显示发送错误信息！0 为成功
        livReceiver.Items(i).SubItems(1).Text = result
        ' Success is judged only by this phrase in the result text. Any other text, including an
        ' empty one, gets the failure icon 2.
        If InStr(result, "The message was successfully sent") <> 0 Then
            livReceiver.Items.Item(i).ImageIndex = 1
        Else
            livReceiver.Items.Item(i).ImageIndex = 2
        End If

        ' Each report counts one finished send. Once currentID reaches TotalItemCount, the
        ' controls are restored and the stop flag is cleared.
        intChecking -= CType(1, Short)
        currentID += CType(1, Short)
        ObjfrmMain.ProgressBarItem1.Value = currentID

        Application.DoEvents()

        If currentID >= TotalItemCount Then
            enableControls()
            Application.DoEvents()
        End If
        pBlnBusy = False
    End Sub

    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        If Not FillIsRight() Then Exit Sub
        ObjfrmMain.BIStatus.Text = "Sending Messages..."
        If rbIP.Checked = True Then
            ' With an empty list nothing is disabled, so the form stays idle.
            If livReceiver.Items.Count = 0 Then
                btnSend.Text = "Send Message"
                MessageBox.Show("No Receivers", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ObjfrmMain.BIStatus.Text = "No Receivers!"
                Exit Sub
            End If

            ' While a run is active the button reads "Stop". A second click only raises cBlnStop
            ' and does not start another run.
            If cBlnStarted = True Then
                '中途停止
                cBlnStop = True
            Else
                disableControls()
                RunSendMsg()
            End If
            Exit Sub
        End If

        If rbWorkGroup.Checked = True Then
            '发向工作组
            ObjMsgSend = New MyCls.MsgSend(txtProxyServe.Text, cboWorkgroup.Text & "*", txtSender.Text, txtMessage.Text)
            Dim result As String = CStr(ObjMsgSend.sendMsg())
            ' Only a workgroup not yet in the list is added. The whole list is then saved again
            ' under "MuiMessUser".
            If blnItemIsExist(cboWorkgroup, cboWorkgroup.Text) = False Then
                cboWorkgroup.Items.Add(cboWorkgroup.Text)
                Dim ArrTemp() As String
                Dim i As Int16
                For i = 0 To cboWorkgroup.Items.Count - 1
                    ReDim Preserve ArrTemp(i)
                    ArrTemp.SetValue(cboWorkgroup.Items(i), i)
                Next
                '保存
                MyClsOther.MyClsRegConfig.WriteRegConfig("MuiMessUser", ArrTemp)
            End If
            btnSend.Text = "Send Message"
            ObjfrmMain.BIStatus.Text = "Sending Message Completed!"
            MessageBox.Show(result, "Result", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If rbAll.Checked = True Then
            '向所有计算机传送信息
            ObjMsgSend = New MyCls.MsgSend(txtProxyServe.Text, "255.255.255.255", txtSender.Text, txtMessage.Text)
            Dim result As String = CStr(ObjMsgSend.sendMsg())
            btnSend.Text = "Send Message"
            ObjfrmMain.BIStatus.Text = "Sending Message Completed!"
            MessageBox.Show(result, "Result", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
    End Sub

    Private Sub disableControls()
        gbOptions.Enabled = False
        gbOther.Enabled = False
        gbMessage.Enabled = False
        btnDel.Enabled = False
        btnEmpty.Enabled = False
        btnPreview.Enabled = False
        cBlnStarted = True
        ' Total sends are receivers times repeats, for example 3 receivers with Times 2 gives 6.
        ' That total is both the progress bar maximum and the count at which writeListView
        ' re-enables the form.
        TotalItemCount = CType(livReceiver.Items.Count * nudTimes.Value, Int16)
        ThreadNum = CType(nudThreadNum.Value, Byte)
        currentID = 0
        intChecking = 0
        btnSend.Text = "Stop"
        ObjfrmMain.SideBar1.Enabled = False
        ObjfrmMain.ProgressBarItem1.Visible = True
        ObjfrmMain.ProgressBarItem1.Maximum = TotalItemCount
    End Sub

    Private Sub enableControls()
        gbOptions.Enabled = True
        gbOther.Enabled = True
        gbMessage.Enabled = True
        btnDel.Enabled = True
        btnEmpty.Enabled = True
        btnPreview.Enabled = True
        btnSend.Text = "Send Message"
        cBlnStarted = False
        cBlnStop = False
        ObjfrmMain.SideBar1.Enabled = True
        ObjfrmMain.ProgressBarItem1.Value = 0
        ObjfrmMain.ProgressBarItem1.Visible = False
        ObjfrmMain.BIStatus.Text = "Sending Message Completed."
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        If FillIsRight() = False Then Exit Sub
        ' Preview sends the message to the name in Environment.UserDomainName, the same value used
        ' as the default sender.
        ObjMsgSend = New MyCls.MsgSend(txtProxyServe.Text, System.Environment.UserDomainName, txtSender.Text, txtMessage.Text)
        ObjMsgSend.sendMsg()
    End Sub

    Private Function FillIsRight() As Boolean
        ' Both message and sender are required. The message length is already limited to 512 by
        ' the text box.
        If txtMessage.Text = "" Then
            MessageBox.Show("No Messages!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtMessage.Focus()
            Return False
        End If

        If txtSender.Text = "" Then
            MessageBox.Show("No Sender!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtSender.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub cbCloseMessanger_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCloseMessanger.CheckedChanged
        ' The service setting is changed as soon as the box is toggled, and the user is told it
        ' takes effect after a restart.
        If cbCloseMessanger.Checked = True Then
            ObjMyClsNet.CloseMessanger()
            MessageBox.Show("Messenger Service disabled! Restart to take effect.", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ObjMyClsNet.EnableMessanger()
            MessageBox.Show("Messenger Service enabled! Restart to take effect.", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    ' 每个接收者发送 nudTimes 次,最多 ThreadNum 个线程同时发送,结果经 writeListView 显示;cBlnStop 时不再开始新的发送
    Private Sub RunSendMsg()
        Dim Sends As New Queue(Of Int16)
        For t As Integer = 1 To CInt(nudTimes.Value)
            For i As Int16 = 0 To CType(livReceiver.Items.Count - 1, Int16)
                Sends.Enqueue(i)
            Next
        Next
        Dim strProxy As String = txtProxyServe.Text, strSender As String = txtSender.Text, strMessage As String = txtMessage.Text
        For n As Integer = 1 To ThreadNum
            Dim SendThread As New Threading.Thread(Sub()
                Do
                    Dim i As Int16
                    SyncLock Sends
                        If Sends.Count = 0 Then Exit Do
                        i = Sends.Dequeue()
                    End SyncLock
                    Dim strTo As String = CStr(Me.Invoke(New Func(Of String)(Function() livReceiver.Items(i).Text)))
                    Dim result As String = "Stopped"
                    If Not cBlnStop Then result = New MyCls.MsgSend(strProxy, strTo, strSender, strMessage).sendMsg()
                    Me.Invoke(New Action(Sub() writeListView(i, result)))
                Loop
            End Sub)
            SendThread.IsBackground = True
            SendThread.Start()
        Next
    End Sub
End Class
