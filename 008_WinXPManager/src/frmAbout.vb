''' <summary>
''' 关于:产品名称、版本、说明、版权、网址及注册情况。
''' </summary>
Public Class frmAbout
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnOK As New Button

    Public Sub New()
        MyBase.New()
        Dim lblAbout As New Label
        Dim strReg As String = "未注册"
        If IsRegistered Then strReg = "已注册到" & MyClsDetermineRegister.GetRegName
        lblAbout.Text = LORVARA.SoftwareInfo.ProductName & " " & LORVARA.SoftwareInfo.ProductVersion & vbCrLf & vbCrLf & _
            LORVARA.SoftwareInfo.MyDescription & vbCrLf & vbCrLf & LORVARA.SoftwareInfo.MyCopyright & vbCrLf & _
            LORVARA.SoftwareInfo.CompanyURL & vbCrLf & LORVARA.SoftwareInfo.ContactMail & vbCrLf & vbCrLf & strReg
        lblAbout.SetBounds(12, 12, 336, 180)
        btnOK.Text = "确定"
        btnOK.DialogResult = DialogResult.OK
        btnOK.SetBounds(268, 200, 80, 26)
        Me.Controls.Add(lblAbout)
        Me.Controls.Add(btnOK)
        Me.AcceptButton = btnOK
        Me.ClientSize = New System.Drawing.Size(360, 238)
        Me.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Text = "关于 " & LORVARA.SoftwareInfo.ProductName
    End Sub
End Class
