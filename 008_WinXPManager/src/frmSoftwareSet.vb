' Settings form that changes the startup password, the tray option and the side bar color scheme
' of the main form, saving each choice through MyClsOther.MyClsRegConfig. The constructor fills
' the color list and the tray checkbox before it sets blnInitFinished, so the selection handler
' ignores changes made while loading. Color changes are applied straight to SideBar1 on the shared
' ObjfrmMain, so that reference must be set before the user picks or restores a scheme.
Imports LORVARA
Imports DevComponents.DotNetBar

Public Class frmSoftwareSet
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Read by the color handlers without a null check, so callers assign it before showing this
    ''' form.
    ''' </summary>
    Public Shared ObjfrmMain As frmMain
    Dim ObjDR As DialogResult
    ''' <summary>
    ''' Stays False until initFrm has filled the controls, which blocks
    ''' CBColorScheme_SelectedIndexChanged during loading.
    ''' </summary>
    Private blnInitFinished As Boolean

#Region "初始化"
    '初始化窗体
    Public Sub New()
        InitializeComponent()
        initFrm()
    End Sub

    '初始化的函数
    Private Sub initFrm()
        '初始化软件以适应系统环境
        initColorScheme()
        GetNoTray()
        blnInitFinished = True
    End Sub
#End Region

    Private Sub BtnNewPWOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNewPWOK.Click
        ' The old password is checked first; on failure only the old box is cleared and nothing is
        ' written.
        If Not (DeterminePassword.PwdIsRight(txtOldPwd.Text)) Then
            ToolTip1.ToolTipTitle = "没有记住旧密码？"
            ToolTip1.SetToolTip(Me.txtOldPwd, "任意文本")
            ToolTip1.Show("请重新键入旧密码。" & Chr(13) & Chr(10) & "大小写必须正确！", Me.txtOldPwd, 3000)
            Me.txtOldPwd.Text = ""
            GoTo end_sub
        End If

        ' A mismatch clears both new boxes and skips the write.
        If txtNewPwd.Text <> txtNewPwdAgain.Text Then
            ToolTip1.ToolTipTitle = "密码设置错误"
            ToolTip1.SetToolTip(Me.txtOldPwd, "任意文本")
            ToolTip1.Show("两次输入的密码不一致，" & Chr(13) & Chr(10) & "请重新键入密码。", Me.txtNewPwd, 3000)
            Me.txtNewPwd.Text = ""
            Me.txtNewPwdAgain.Text = ""
            GoTo end_sub
        End If

        ' Both boxes are equal at this point, so both empty means the user wants the stored
        ' password removed.
        If txtNewPwd.Text = "" And txtNewPwdAgain.Text = "" Then
            Try
                DeterminePassword.RemoveRegPwd()
                MessageBox.Show("启动密码已被删除！", "完成", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch
                MessageBox.Show("未能删除启动密码！", "错误", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            Try
                DeterminePassword.WriteRegPwd(Me.txtNewPwd.Text)
                MessageBox.Show("已成功设置启动密码！", "完成", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch
                MessageBox.Show("未能设置启动密码！", "错误", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If

        ' All three boxes are cleared only after a write or remove attempt; the early exits jump
        ' past this.
        Me.txtOldPwd.Text = ""
        Me.txtNewPwd.Text = ""
        Me.txtNewPwdAgain.Text = ""
end_sub:
    End Sub


    Private Sub GetNoTray()
        ' The checkbox is the inverse of the stored value: a stored "True" unchecks it, and any
        ' other value, including a missing one, checks it.
        If (MyClsOther.MyClsRegConfig.ReadRegConfig("NoTray") = "True") Then
            chkHideTray.Checked = False
        Else
            chkHideTray.Checked = True
        End If

    End Sub

    Private Sub chkHideTray_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkHideTray.Click
        ' Errors from the registry calls are swallowed, so the success message below shows even if
        ' nothing was saved.
        If chkHideTray.Checked = True Then
            Try
                MyClsOther.MyClsRegConfig.DelValueName("NoTray")
            Catch
            End Try
        Else
            Try
                MyClsOther.MyClsRegConfig.WriteRegConfig("NoTray", "True")
            Catch
            End Try
        End If
        MessageBox.Show("设置已生效！", "完成", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub txtOldPwd_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNewPwdAgain.TextChanged, txtNewPwd.TextChanged, txtOldPwd.TextChanged
        ' One handler serves all three password boxes, using sender to find the box that changed.
        publicVarFun.TextboxXPPWD(CType(sender, TextBox))
    End Sub

    ''颜色模板
    Private Sub initColorScheme()
        Dim eColorList As String()
        Dim ev As String

        ' Each enum name is listed, and the one equal to the saved color becomes the current text.
        eColorList = [System].Enum.GetNames(GetType(eSideBarColorScheme))
        '加载主题到框中
        For Each ev In eColorList
            CBColorScheme.Items.Add(ev)
            If ev = publicVarFun.MySideBarColor Then
                CBColorScheme.Text = ev
            End If
        Next
    End Sub

    Private Sub CBColorScheme_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBColorScheme.SelectedIndexChanged
        If blnInitFinished <> True OrElse CBColorScheme.SelectedIndex < 0 Then Return

        Dim strColorName As String = CBColorScheme.SelectedItem.ToString
        Dim slToChange As eSideBarColorScheme

        ' The parse is case-sensitive, which works because every list item came from the enum's
        ' own names.
        slToChange = [System].Enum.Parse(GetType(eSideBarColorScheme), strColorName, False)
        ObjfrmMain.SideBar1.PredefinedColorScheme = slToChange

        MyClsOther.MyClsRegConfig.WriteRegConfig("ColorScheme", CBColorScheme.Text)
    End Sub

    Private Sub btnRestoreColorScheme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestoreColorScheme.Click
        Dim slToChange As eSideBarColorScheme

        ' Removing the saved value returns later loads to the default, while the lines below reset
        ' the open side bar at once.
        MyClsOther.MyClsRegConfig.DelValueName("ColorScheme")

        CBColorScheme.Text = "SystemColors"
        slToChange = [System].Enum.Parse(GetType(eSideBarColorScheme), "SystemColors", False)
        ObjfrmMain.SideBar1.PredefinedColorScheme = slToChange

    End Sub
End Class
