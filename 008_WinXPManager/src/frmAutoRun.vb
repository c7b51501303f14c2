' Lists autorun entries from the registry and the startup folders in a list view, and lets the
' user delete them or open a dialog to add one. At construction InitAutoRun hands the list view
' and image list to a MyClsAutoRun object, which reads the registry, the current user's startup
' and all users' startup. Delete and Save read each row's second column to pick the removal call,
' passing other columns as its arguments. Save removes every unchecked row, then clears the list
' and runs InitAutoRun again to rebuild it.
Partial Public Class frmAutoRun
    Dim ObjMyClsAutoRun As New MyCls.MyClsAutoRun
    Dim ObjfrmAutoRunAdd As New frmAutoRunAdd

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        InitAutoRun()

        ' BtnSave_Click has no Handles clause, so this AddHandler is what connects the Save button
        ' to it.
        AddHandler BtnSave.Click, AddressOf BtnSave_Click
    End Sub

    Public Sub InitAutoRun()
        BackgroundImage = BG
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Panel1.BackColor = Color.Transparent

        ''textXP stuff
        picMyXP1.Image = MyXP

        ' Stores this form in frmAutoRunAdd's ObjfrmAutoRun member so the add dialog can refer
        ' back to this list form.
        frmAutoRunAdd.ObjfrmAutoRun = Me

        With ObjMyClsAutoRun
            .SetListViewName = livAutoRun
            .SetImageListName = ILAutoRun
            .GetRegAutoRun()

            .GetCurUserStartup()

            .GetAllUserStartup()
        End With
    End Sub

    Private Sub BtnDelItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelItem.Click
        Dim MyMsg As DialogResult = MessageBox.Show("Are you sure you want to delete the entry?", "Confirm deletion", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
        If MyMsg = DialogResult.No Then
            Exit Sub
        Else
            ' Column 1 holds the location kind: "Windows Registry" rows pass columns 2 and 4 plus
            ' the item text, "Registry Load" rows pass columns 2 and 3, and any other row passes
            ' only column 2.
            If livAutoRun.SelectedItems(0).SubItems(1).Text = "Windows Registry" Then
                ObjMyClsAutoRun.DelRunValue(livAutoRun.SelectedItems(0).SubItems(2).Text, livAutoRun.SelectedItems(0).SubItems(4).Text, livAutoRun.SelectedItems(0).Text)
            ElseIf livAutoRun.SelectedItems(0).SubItems(1).Text = "Registry Load" Then
                ObjMyClsAutoRun.delLoadItem(livAutoRun.SelectedItems(0).SubItems(2).Text, livAutoRun.SelectedItems(0).SubItems(3).Text)
            Else
                ObjMyClsAutoRun.DelStartupItem(livAutoRun.SelectedItems(0).SubItems(2).Text)
            End If

            ' Lets pending window messages be processed before the row is taken out of the list.
            Application.DoEvents()
            livAutoRun.SelectedItems(0).Remove()
            BtnDelItem.Enabled = False
        End If
    End Sub

    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        ObjfrmAutoRunAdd.ShowDialog()
    End Sub

    Private Sub livAutoRun_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles livAutoRun.MouseUp
        MyClsOther.MyClsListViewSet.EnableBTN(livAutoRun, BtnDelItem)
    End Sub

    Private Sub livAutoRun_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles livAutoRun.ColumnClick
        MyClsOther.sortListView(livAutoRun, e)
    End Sub

    ' Save: 去掉未勾选的项,与删除同样按启动位置处理
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        For Each Item As ListViewItem In livAutoRun.Items
            ' Checked rows are kept, so only unchecked ones reach a removal call.
            If Item.Checked Then Continue For
            If Item.SubItems(1).Text = "Windows Registry" Then
                ObjMyClsAutoRun.DelRunValue(Item.SubItems(2).Text, Item.SubItems(4).Text, Item.Text)
            ElseIf Item.SubItems(1).Text = "Registry Load" Then
                ObjMyClsAutoRun.delLoadItem(Item.SubItems(2).Text, Item.SubItems(3).Text)
            Else
                ObjMyClsAutoRun.DelStartupItem(Item.SubItems(2).Text)
            End If
        Next
        ' Clearing first means the list afterwards shows only what InitAutoRun reloads after the
        ' removals.
        livAutoRun.Items.Clear()
        InitAutoRun()
    End Sub
End Class
