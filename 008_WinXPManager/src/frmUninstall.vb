Public Class frmUninstall
    Inherits System.Windows.Forms.Form
    Private ObjMyClsUninstall As New MyCls.MyClsUninstall
    Private strWinPath As String = MyCls.MyClsSysInfo.GetWinPath
    Private oMyClsCleanMSI As New MyCls.MyClsCleanMSI

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        InitUninstall()
    End Sub

    ''' <summary>
    ''' Both lists are filled while the form is constructed, so the registry and installer scans run
    ''' before it is shown.
    ''' </summary>
    Private Sub InitUninstall()
        TabControl1.TabPages(0).BackgroundImage = publicVarFun.BG
        TabControl1.TabPages(1).BackgroundImage = publicVarFun.BG

        ' Needed so the transparent panels let the tab pages' background image show through.
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Panel1.BackColor = Color.Transparent
        Panel2.BackColor = Color.Transparent
        picMyXP1.Image = publicVarFun.MyXP

        ObjMyClsUninstall.GetRegUninstall(livUninstall, ilUninstall)
        oMyClsCleanMSI.getProducts(livWICleanUp, ilCleanMSI)
    End Sub

    Private Sub BtnDelProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelProgram.Click
        Try
            ' Blocks until the uninstaller exits. Column 1 is the zero-width column holding the
            ' uninstall command. With nothing selected, SelectedItems(0) throws and the Catch
            ' shows the error.
            Shell(livUninstall.SelectedItems(0).SubItems(1).Text, AppWinStyle.NormalFocus, True)
            livUninstall.Items.Clear()
            System.Windows.Forms.Application.DoEvents()

            Dim ObjMyClsUninstall As New MyCls.MyClsUninstall
            ObjMyClsUninstall.GetRegUninstall(livUninstall, ilUninstall)
        Catch
            MessageBox.Show("This program could not be uninstalled, you can log off it!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Me.BtnDelProgram.Enabled = False
    End Sub

    Private Sub BtnDelKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelKey.Click
        ' Column 2 is the hidden column holding the uninstall subkey name. The row is removed only
        ' after the delete call returns.
        ObjMyClsUninstall.DelSubKey(livUninstall.FocusedItem.SubItems(2).Text)
        System.Windows.Forms.Application.DoEvents()
        livUninstall.FocusedItem.Remove()

        Me.BtnDelKey.Enabled = False
    End Sub

    Private Sub livUninstall_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles livUninstall.SelectedIndexChanged
        MyClsOther.MyClsListViewSet.EnableBTN(livUninstall, BtnDelProgram)
        MyClsOther.MyClsListViewSet.EnableBTN(livUninstall, BtnDelKey)
    End Sub

    Private Sub btnShowAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowAll.Click
        Try
            Dim arropt() As String
            Dim strSection As String
            Dim stritem As String
            Dim stritem_Info As String
            Dim stritem_Info_h As String
            ' The read is split on Chr(0), so it is treated as a null-separated list of section
            ' names in sysoc.inf.
            arropt = publicVarFun.ObjMyClsAccessINI.INIRead(strWinPath + "\inf\sysoc.inf").Split(Chr(0))

            For Each strSection In arropt
                Dim arropt_Items() As String
                arropt_Items = publicVarFun.ObjMyClsAccessINI.INIRead(strWinPath + "\inf\sysoc.inf", strSection).Split(Chr(0))
                For Each stritem In arropt_Items
                    stritem_Info = publicVarFun.ObjMyClsAccessINI.INIRead(strWinPath + "\inf\sysoc.inf", strSection, stritem)
                    ' Taking "hide" out of an entry's value is what makes the component appear in
                    ' the Windows Components list. The rest of the value is written back as it
                    ' was.
                    If InStr(stritem_Info, "hide") <> 0 Then
                        stritem_Info_h = stritem_Info.Replace("hide", "")
                        publicVarFun.ObjMyClsAccessINI.INIWrite(strWinPath + "\inf\sysoc.inf", strSection, stritem, stritem_Info_h)
                    End If
                    If InStr(stritem_Info, "HIDE") <> 0 Then
                        stritem_Info_h = stritem_Info.Replace("HIDE", "")
                        publicVarFun.ObjMyClsAccessINI.INIWrite(strWinPath + "\inf\sysoc.inf", strSection, stritem, stritem_Info_h)
                    End If
                Next stritem
            Next strSection

            If MessageBox.Show("Settings completed, do you want to view all the components?", "Question", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' The trailing 2 in the appwiz.cpl arguments opens the Add/Remove Windows
                ' Components page.
                System.Diagnostics.Process.Start("rundll32.exe", "shell32.dll,Control_RunDLL appwiz.cpl,,2")
            End If
        Catch
            MessageBox.Show("The components settings could not be applied!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub UnMessenger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnMessenger.Click
        Try
            ' Starts the BLC.Remove section of msmsgs.inf through setupapi and does not wait for
            ' it to finish.
            System.Diagnostics.Process.Start("rundll32.exe", "setupapi,InstallHinfSection BLC.Remove 128 " + strWinPath + "\INF\msmsgs.inf")
        Catch
        End Try

        MessageBox.Show("Microsoft Messenger has uninstalled!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        livWICleanUp.Items.Clear()
        oMyClsCleanMSI.getProducts(livWICleanUp, ilCleanMSI)
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Dim oItem As ListViewItem
        For Each oItem In livWICleanUp.CheckedItems
            ' The product name and User columns identify which installer record to delete.
            oMyClsCleanMSI.delProducts(livWICleanUp, oItem.SubItems(0).Text, oItem.SubItems(2).Text)
            oItem.Remove()
        Next
    End Sub

    Private Sub livWICleanUp_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles livWICleanUp.MouseUp
        MyClsOther.MyClsListViewSet.EnDisSingleButton(livWICleanUp, btnRemove)
    End Sub

End Class
