''' <summary>
''' 欢迎页:主窗体启动后的第一个子窗体。
''' </summary>
Public Class frmWelcome
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        Dim lblWelcome As New Label
        lblWelcome.Text = "欢迎使用" & LORVARA.SoftwareInfo.ProductName & " " & LORVARA.SoftwareInfo.ProductVersion & "！" & vbCrLf & vbCrLf & LORVARA.SoftwareInfo.MyDescription & vbCrLf & vbCrLf & "请单击左侧的项目开始。"
        lblWelcome.TextAlign = ContentAlignment.MiddleCenter
        lblWelcome.Dock = DockStyle.Fill
        Me.Controls.Add(lblWelcome)
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.ClientSize = New System.Drawing.Size(535, 428)
        Me.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.Name = "frmWelcome"
    End Sub
End Class
