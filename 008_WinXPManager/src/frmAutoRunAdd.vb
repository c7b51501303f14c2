''' <summary>
''' 添加一个随 Windows 启动的程序(HKCU Run),再重列 frmAutoRun 的列表。
''' </summary>
Public Class frmAutoRunAdd
    Inherits System.Windows.Forms.Form

    Public Shared ObjfrmAutoRun As frmAutoRun
    Friend WithEvents txtName As New TextBox
    Friend WithEvents txtPath As New TextBox
    Friend WithEvents BtnOK As New Button

    Public Sub New()
        MyBase.New()
        Dim lblName As New Label
        Dim lblPath As New Label
        lblName.Text = "Name"
        lblName.SetBounds(12, 15, 60, 20)
        txtName.SetBounds(80, 12, 260, 22)
        lblPath.Text = "Path"
        lblPath.SetBounds(12, 45, 60, 20)
        txtPath.SetBounds(80, 42, 260, 22)
        BtnOK.Text = "OK"
        BtnOK.SetBounds(265, 75, 75, 25)
        Me.Controls.AddRange(New Control() {lblName, txtName, lblPath, txtPath, BtnOK})
        Me.ClientSize = New System.Drawing.Size(352, 110)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Text = "Add"
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        If txtName.Text = "" Or txtPath.Text = "" Then Exit Sub
        Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run").SetValue(txtName.Text, txtPath.Text)
        ObjfrmAutoRun.livAutoRun.Items.Clear()
        ObjfrmAutoRun.InitAutoRun()
        Me.Close()
    End Sub
End Class
