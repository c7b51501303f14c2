''' <summary>
''' Lets the user compare the installed input methods with an ordered list of the ones in use, edit
''' that list, and choose the input-method style and indicator setting. The constructor builds the
''' controls and then calls initfrm, which fills both lists and then the style controls from the
''' single ObjMyClsIME helper. The add, delete and move buttons change only livUsedIME on screen.
''' Nothing is written back until BtnSave passes the whole list to SaveUsedIME, and the style and
''' indicator settings each have their own save button.
''' </summary>
Public Class frmIME
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' This one helper instance is used both to load the settings at startup and to save them
	''' later.
	''' </summary>
	Dim ObjMyClsIME As New MyCls.MyClsIME

	Public Sub New()
		MyBase.New()

		'该调用是 Windows 窗体设计器所必需的。
		InitializeComponent()
		initfrm()
	End Sub

#Region "            初始化窗体"
	Private Sub initfrm()
        Panel1.BackColor = System.Drawing.SystemColors.Window
		Panel2.BackColor = System.Drawing.SystemColors.Window
		InitIMEOrder()
		System.Windows.Forms.Application.DoEvents()
		InitIMEStyle()
	End Sub
#End Region

#Region "            设置输入法顺序相关"

	Private Sub InitIMEOrder()
		ObjMyClsIME.GetSysIME(LivSysIME)
		System.Windows.Forms.Application.DoEvents()
		ObjMyClsIME.GetUsedIME(livUsedIME)
	End Sub

	Private Sub BtnAddIME_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddIME.Click
        Try
            '向listview中添加一项
            Dim IMEString(3) As String  '定义listview子项数组容量
            ' If nothing is selected, SelectedItems(0) throws and the empty Catch turns the click
            ' into a no-op.
            IMEString(0) = LivSysIME.SelectedItems(0).Text '将所选的系统已安装的输入法信息保存
            IMEString(1) = LivSysIME.SelectedItems(0).SubItems(1).Text
            ' The third column holds a 1-based position, so with two items already listed the new
            ' row gets 3.
            IMEString(2) = livUsedIME.Items.Count + 1
            Dim LvItes As New System.Windows.Forms.ListViewItem(IMEString) '以转换成数组的输入法信息做为新listview项
            livUsedIME.Items.Add(LvItes)
        Catch
        End Try
    End Sub

	Private Sub BtnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDel.Click
		Try
			LORVARA.ListViewMoveToNext.DeleteMoveToNext(livUsedIME)
        Catch
		End Try
	End Sub

	Private Sub BtnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUp.Click
		' Once an item moves up it cannot be last, so moving it down becomes possible again.
		BtnDown.Enabled = True
		ListViewItemDownUp(livUsedIME, "Up")
		System.Windows.Forms.Application.DoEvents()
	End Sub

	Private Sub ListViewItemDownUp(ByVal ListViewName As System.Windows.Forms.ListView, ByVal DownOrUp As String)
		Try
            ' SelectedItems(0) throws when there is no selection, and the Catch below then leaves
            ' the list unchanged.
            Dim i As Short = ListViewName.SelectedItems(0).Index
            ' Moving the last item down or the first item up would go out of range, so those cases
            ' return before anything is removed.
            If (DownOrUp = "Down" AndAlso i >= ListViewName.Items.Count - 1) OrElse (DownOrUp = "Up" AndAlso i <= 0) Then
                Exit Sub
            End If
            ' The copy is inserted after the original is removed. After the removal, inserting at
            ' i+1 or i-1 moves the item by exactly one slot.
            Dim LvItem As System.Windows.Forms.ListViewItem = ListViewName.SelectedItems(0).Clone
            System.Windows.Forms.Application.DoEvents()
            ListViewName.SelectedItems(0).Remove()
            If DownOrUp = "Down" Then
                ListViewName.Items.Insert(i + 1, LvItem)
                System.Windows.Forms.Application.DoEvents()
                ListViewName.Focus()
                ListViewName.Items(i + 1).Selected = True
                ' After the insert the count is back to its old value, so i = Count-2 means the
                ' item now sits last. For example, with 4 items, i=2 moves to index 3.
                If i = (ListViewName.Items.Count - 2) Then
                    BtnDown.Enabled = False   '不能下移
                End If
            ElseIf DownOrUp = "Up" Then
                ListViewName.Items.Insert(i - 1, LvItem)
                System.Windows.Forms.Application.DoEvents()
                ListViewName.Focus()
                ListViewName.Items(i - 1).Selected = True
                ' The item started at index 1 and has moved to index 0, the top of the list.
                If i = 1 Then
                    BtnUp.Enabled = False   '不能上移
                End If
            End If
        Catch
        End Try
    End Sub

	Private Sub livUsedIME_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles livUsedIME.Click
		Try
            '实现当前所选listview项为第一项时,上移按钮失效
            If livUsedIME.SelectedItems(0).Index = 0 Then
                BtnUp.Enabled = False   '失效
            Else
                BtnUp.Enabled = True
            End If
            '实现当前所选listview项为最后一项时,下移按钮失效
            If livUsedIME.SelectedItems(0).Index = livUsedIME.Items.Count - 1 Then
                BtnDown.Enabled = False   '失效
            Else
                BtnDown.Enabled = True
            End If
            MyClsOther.MyClsListViewSet.EnableBTN(livUsedIME, BtnDel)
        Catch
        End Try
    End Sub

	Private Sub BtnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDown.Click
        ' Once an item moves down it cannot be first, so Up is re-enabled.
        BtnUp.Enabled = True
        ListViewItemDownUp(livUsedIME, "Down")
        System.Windows.Forms.Application.DoEvents()
    End Sub

	Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
		' The current on-screen order of livUsedIME is what gets saved.
		ObjMyClsIME.SaveUsedIME(livUsedIME)
		System.Windows.Forms.Application.DoEvents()
		System.Windows.Forms.MessageBox.Show("设置已保存,重新启动计算机后设置才能生效!", "设置完成", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
    End Sub

	Private Sub LivSysIME_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LivSysIME.SelectedIndexChanged
		MyClsOther.MyClsListViewSet.EnableBTN(LivSysIME, BtnAddIME)
	End Sub

#End Region

#Region "            设置输入法风格"
	Private Sub InitIMEStyle()
		' Only the exact string "WinXPIMEStyle" selects the XP option, and any other returned
		' value checks the old style.
		If ObjMyClsIME.GetCurrentIMEStyle = "WinXPIMEStyle" Then
			radWinXPIMEStyle.Checked = True
		Else
			radOldIMEStyle.Checked = True
		End If
		chkIMETip.Checked = ObjMyClsIME.IMETip
	End Sub

	Private Sub BtnSaveIMEStyle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveIMEStyle.Click
		If radWinXPIMEStyle.Checked = True Then
			ObjMyClsIME.SetWinXPIMEStyle()
		ElseIf radOldIMEStyle.Checked = True Then
			ObjMyClsIME.SetOldIMEStyle()
		End If
		System.Windows.Forms.MessageBox.Show("设置已保存,重新启动计算机后设置才能生效!", "设置完成", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
    End Sub

	Private Sub BtnSaveIMETip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveIMETip.Click
		' The checkbox value is written straight to the IMETip property, which was also read at
		' startup.
		ObjMyClsIME.IMETip = chkIMETip.Checked
		System.Windows.Forms.MessageBox.Show("输入法指示器设置已保存,重新启动计算机后设置才能生效!", "设置完成", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
    End Sub

#End Region

End Class
