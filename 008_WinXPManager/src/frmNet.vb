''' <summary>
''' 网络设置与应用:MyClsNet 中共享、网上邻居、远程连接及 TCP/IP 的各项设置,打开时读出,保存时写回。
''' </summary>
Public Class frmNet
    Inherits System.Windows.Forms.Form

    Public Shared ObjfrmMain As frmMain
    Dim ObjMyClsNet As New MyCls.MyClsNet
    '选项:MyClsNet 的属性名、显示文字
    Dim NetItems(,) As String = { _
        {"NoAutoShareWks", "禁止工作站默认共享(C$、D$ 等)"}, _
        {"NoAutoShareServer", "禁止服务器默认共享(ADMIN$ 等)"}, _
        {"RestrictAnonymous", "禁止匿名访问共享资源(IPC$)"}, _
        {"DisSharedFolder", "在""我的电脑""中删除""共享文档""文件夹"}, _
        {"NoRecentDocsNetHood", "不把最近打开的共享文档加入网上邻居"}, _
        {"HiddenServerName", "在网上邻居中隐藏本机"}, _
        {"NoEntireNetwork", "网上邻居中不显示""整个网络"""}, _
        {"NoNetCrawling", "不自动搜索网络文件夹和打印机"}, _
        {"ConnectSpeed", "加快访问局域网中其它计算机的速度"}, _
        {"fDenyTSConnections", "允许远程桌面连接到本机"}, _
        {"EnableRemoteConnect", "允许远程计算机的 DCOM 连接"}, _
        {"PreventRun", "禁止运行 Windows Messenger"}, _
        {"EnablePMTUBHDetect", "检测""黑洞""路由器"}, _
        {"DisableTaskOffload", "由网卡承担 TCP/IP 校验等工作"}}
    Dim chkItems(NetItems.GetUpperBound(0)) As CheckBox
    Friend WithEvents nudNameSrvQueryTimeout As New NumericUpDown
    Friend WithEvents btnSave As New Button
    Friend WithEvents btnHotmail As New Button

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        initFrm()
    End Sub

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Dim grbNet As New GroupBox
        grbNet.Text = "网络设置"
        grbNet.SetBounds(12, 10, 511, 360)
        For i As Integer = 0 To NetItems.GetUpperBound(0)
            chkItems(i) = New CheckBox
            chkItems(i).Text = NetItems(i, 1)
            chkItems(i).SetBounds(16 + (i Mod 2) * 245, 24 + (i \ 2) * 40, 240, 36)
            grbNet.Controls.Add(chkItems(i))
        Next
        Dim lblTimeout As New Label
        lblTimeout.Text = "名称服务器查询超时(毫秒):"
        lblTimeout.SetBounds(16, 318, 200, 20)
        nudNameSrvQueryTimeout.Maximum = 100000
        nudNameSrvQueryTimeout.SetBounds(220, 314, 100, 22)
        grbNet.Controls.Add(lblTimeout)
        grbNet.Controls.Add(nudNameSrvQueryTimeout)
        btnHotmail.Text = "创建Hotmail快捷方式"
        btnHotmail.SetBounds(12, 385, 160, 28)
        btnSave.Text = "保存"
        btnSave.SetBounds(443, 385, 80, 28)
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.ClientSize = New System.Drawing.Size(535, 428)
        Me.Controls.Add(grbNet)
        Me.Controls.Add(btnHotmail)
        Me.Controls.Add(btnSave)
        Me.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.Name = "frmNet"
        Me.Text = "网络设置与应用"
        Me.ResumeLayout(False)
    End Sub

    Private Sub initFrm()
        For i As Integer = 0 To NetItems.GetUpperBound(0)
            chkItems(i).Checked = CallByName(ObjMyClsNet, NetItems(i, 0), CallType.Get)
        Next
        Try
            nudNameSrvQueryTimeout.Value = ObjMyClsNet.NameSrvQueryTimeout
        Catch
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        For i As Integer = 0 To NetItems.GetUpperBound(0)
            CallByName(ObjMyClsNet, NetItems(i, 0), CallType.Let, chkItems(i).Checked)
        Next
        ObjMyClsNet.NameSrvQueryTimeout = CInt(nudNameSrvQueryTimeout.Value)
        ObjfrmMain.BIStatus.Text = "网络设置已保存."
        MessageBox.Show("设置已保存,重新启动计算机后设置才能生效!", "设置完成", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub btnHotmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHotmail.Click
        ObjMyClsNet.CreateHotmailShortcut()
    End Sub
End Class
