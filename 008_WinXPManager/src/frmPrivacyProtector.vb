' A Windows Forms window that lets the user pick privacy-cleaning tasks from a two-level tree and
' run them, and that toggles three system security settings with checkboxes. On construction the
' tree's check marks are loaded from MyClsPrivacyProtector's default indexer and the checkboxes
' from MyClsSysSecurity properties. AfterCheck keeps parent and child checks in step, but only for
' mouse or keyboard changes, so changes made in code never cascade. The Start button counts the
' checked leaves, asks for confirmation, shows a ProgressDialog, and dispatches each checked leaf
' by its exact text to a cleaning method, reporting progress in the main form's status text. The
' shared ObjfrmMain must be assigned before Start is clicked, because the run writes to its
' BIStatus.
Option Strict Off
Option Explicit On 
Imports ProgressDialog

Imports System.Runtime.InteropServices

Public Class frmPrivacyProtector
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared across all instances and dereferenced without a check during a cleaning run, so it
    ''' has to hold a live main form by then.
    ''' </summary>
    Public Shared ObjfrmMain As frmMain
    ''' <summary>
    ''' initFrm reads the three security settings from this object, and the checkbox Click handlers
    ''' write them back through it.
    ''' </summary>
    Dim ObjMyClsSysSecurity As New MyCls.MyClsSysSecurity
    '---------------------------------------------------------------------------------------------------------
    Dim eachTreeNode As TreeNode
    ''' <summary>
    ''' These fields are shared loop variables across several methods. The cleaning loop, which
    ''' lets other handlers run while it works, has its own.
    ''' </summary>
    Dim eachSubNode As TreeNode
    ''' <summary>
    ''' A new dialog is created for each run and disposed either on cancel or when the run finishes.
    ''' </summary>
    Dim objPD As ProgressDialog
    ''' <summary>
    ''' One instance serves two roles: its default indexer, keyed by node text, gives each node's
    ''' stored check state, and it also carries out every cleaning call in BtnStart.
    ''' </summary>
    Dim objMyClsPrivacyProtector As New MyClsPrivacyProtector

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        initFrm()
    End Sub

    '---------------------------------------------------------------------------------------------------------
    Private Sub initFrm()
        Me.BackgroundImage = publicVarFun.BG
        ' Double buffering reduces flicker when the form repaints over its background image.
        SetStyle(ControlStyles.DoubleBuffer, True)
        Panel1.BackColor = Color.Transparent

        picMyXP1.Image = publicVarFun.MyXP
        picLine1.Image = publicVarFun.Line

        ' Setting Checked in code raises AfterCheck with Action Unknown, which the handler
        ' ignores, so the stored states load without cascading to parents or children.
        For Each eachTreeNode In tvPrivacyProtector.Nodes
            ' Parent and child each get their own stored value. A parent can therefore appear
            ' checked with no checked children, or unchecked with checked ones.
            eachTreeNode.Checked = objMyClsPrivacyProtector(eachTreeNode.Text)

            For Each eachSubNode In eachTreeNode.Nodes
                eachSubNode.Checked = objMyClsPrivacyProtector(eachSubNode.Text)
            Next
        Next

        chkNoRecentDocsHistory.Checked = ObjMyClsSysSecurity.NoRecentDocsHistory
        chkClearRecentDocs.Checked = ObjMyClsSysSecurity.ClearRecentDocsOnExit
        chkNoInstrumentation.Checked = ObjMyClsSysSecurity.NoInstrumentation

    End Sub
    '---------------------------------------------------------------------------------------------------------
    Private Sub setParentNode(ByVal subNodeName As TreeNode)
        ' The parent's state follows its siblings: unchecking the last checked child unchecks the
        ' parent, and checking any child checks it.
        If Not getCheckedSubNode(subNodeName) Then
            subNodeName.Parent.Checked = False
        Else
            SubNodeName.Parent.Checked = True
        End If
    End Sub
    '---------------------------------------------------------------------------------------------------------
    Private Sub setSubNode(ByVal parentNodeName As TreeNode)
        ' Every child is given the parent's state. Because these changes are made in code, they do
        ' not trigger setParentNode again.
        If parentNodeName.Checked Then
            For Each eachTreeNode In parentNodeName.Nodes
                eachTreeNode.Checked = True
            Next
        Else
            For Each eachTreeNode In parentNodeName.Nodes
                eachTreeNode.Checked = False
            Next
        End If
    End Sub
    '---------------------------------------------------------------------------------------------------------
    Private Function getCheckedSubNode(ByVal subNodeName As TreeNode) As Boolean
        ' Stops at the first checked sibling. The node passed in must have a parent.
        For Each eachTreeNode In subNodeName.Parent.Nodes
            If eachTreeNode.Checked Then
                Return True
            End If
        Next

        Return False
    End Function
    '---------------------------------------------------------------------------------------------------------

    Private Sub BtnStart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        ' These counters are Bytes, so more than 255 checked leaves would overflow them.
        Dim DoneNum As Byte
        Dim Num As Byte
        Dim ObjMyClsPP As MyClsPrivacyProtector
        Dim eachTreeNode As TreeNode
        Dim eachSubNode As TreeNode

        ' A checked leaf only counts when its parent is also checked, and the execution loop below
        ' applies the same rule, so Num and DoneNum stay in step.
        For Each eachTreeNode In tvPrivacyProtector.Nodes
            If eachTreeNode.Checked Then
                For Each eachSubNode In eachTreeNode.Nodes
                    If eachSubNode.Checked Then
                        DoneNum += 1
                    End If
                Next
            End If
        Next

        ' With nothing eligible checked, the method reports an error and returns before any dialog
        ' is shown.
        If DoneNum = 0 Then
            MessageBox.Show("Please check a entry at least!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If MessageBox.Show("Are you sure to remove checked entries?", "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            Exit Sub
        End If

        objPD = New ProgressDialog
        With objPD
            .ProgressAnimation = ProgressDialog.StandardProgressAnimations.PermanentDelete
            .Show(Me.Handle.ToInt32, "Clean Privacy", "WinXP Manager is cleannig privacy files...")
            System.Threading.Thread.Sleep(1000)
        End With


        For Each eachTreeNode In tvPrivacyProtector.Nodes
            If eachTreeNode.Checked Then
                For Each eachSubNode In eachTreeNode.Nodes
                    If eachSubNode.Checked Then

                        ' DoEvents lets the main form repaint its status text before the task
                        ' runs.
                        ObjfrmMain.BIStatus.Text = "Finishing to " & eachSubNode.Text
                        Application.DoEvents()

                        ' A True result is treated as cancellation. Num counts the tasks already
                        ' finished and DoneNum is the total, so the third of five tasks passes 2
                        ' and 5. On cancel, the remaining tasks are skipped and SaveAsk is not
                        ' called.
                        If objPD.UpdateProgress(CDec(Num), CDec(DoneNum), "Doing to " & eachSubNode.Text) Then
                            objPD.Dispose()
                            ObjfrmMain.BIStatus.Text = "Cleanning privacy canceled!"
                            Application.DoEvents()
                            Exit Sub
                        End If
                        ' This is only another reference to the form's single instance. Setting it
                        ' to Nothing afterwards clears the alias, not the field.
                        ObjMyClsPP = objMyClsPrivacyProtector
                        ' Dispatch depends on an exact match with the node text. A checked node
                        ' whose text matches no case does nothing, yet it is still counted in Num,
                        ' so renaming a node in the designer silently disables its task.
                        Select Case eachSubNode.Text
                            '------------------------------------------------------------------------------------------------------------------------
                            Case "Delete Common Dialogs Open Save Recent History"
                                ObjMyClsPP.OpenSaveMRU()
                            Case "Delete Common Dialogs History"
                                ObjMyClsPP.delCommonDialogs()
                            Case "Delete last key in Registry"
                                ObjMyClsPP.RemoveLastKey()
                            Case "Delete Customize Notifications History"
                                ObjMyClsPP.DelTrayNotify()
                            Case "Delete Windows Explorer Registry Streams"
                                ObjMyClsPP.delExplorerRegistryStreams()
                            Case "Empty Clipboard"
                                ObjMyClsPP.ClearClipboard()
                            Case "Empty Recycle Bin"
                                ObjMyClsPP.CleanRecyle()
                                '------------------------------------------------------------------------------------------------------------------------
                            Case "Clear the Recent Documents History"
                                ObjMyClsPP.RecentDoc()
                            Case "Clear the Start Menu Run History"
                                ObjMyClsPP.RunMRU()
                            Case "Clear the Find File History"
                                ObjMyClsPP.Search()
                            Case "Clear the program list in StartMenu you use most open"
                                ObjMyClsPP.delSMOftenUseLNK()
                            Case "Clear Help and Support History"
                                ObjMyClsPP.delHelpSupport
                                '------------------------------------------------------------------------------------------------------------------------
                            Case "Delete Typed Urls History"
                                ObjMyClsPP.TypeURLs()
                            Case "Delete the Cookies to ensure most privacy"
                                ObjMyClsPP.DelCookies()
                            Case "Delete History Record of visit to a web sites by Internet Explorer"
                                ObjMyClsPP.IEHistroy()
                            Case "Delete the Temporary Cache files stored by Internet Explorer"
                                ObjMyClsPP.IECache()
                            Case "Delete visited URLs History in Favorites"
                                ObjMyClsPP.delFavHistory
                            Case "Delete Map Network Drives Dialog Open Recent History"
                                ObjMyClsPP.MapNetworkDrive()
                                '------------------------------------------------------------------------------------------------------------------------
                            Case "Delete Windows Media Player URLS"
                                ObjMyClsPP.MediaPlayer
                            Case "Delete WinRAR History"
                                ObjMyClsPP.WinRAR
                            Case "Delete Paint History"
                                ObjMyClsPP.Paint
                            Case "Delete Google Find History"
                                ObjMyClsPP.ClearGoogle()
                            Case "Delete Microsoft Office Recent History"
                                ObjMyClsPP.ClearOffice

                        End Select
                        ObjMyClsPP = Nothing

                        ' Incremented only for checked leaves under checked parents, matching how
                        ' DoneNum was counted.
                        Num += 1
                    End If

                    ' This runs after every child, checked or not. It keeps the UI responsive, and
                    ' it also allows other handlers to run between tasks.
                    Application.DoEvents()

                Next
            End If
        Next

        ' This is reached only when every task has run without a cancel.
        objPD.Dispose()
        Application.DoEvents()

        ObjfrmMain.BIStatus.Text = "Cleanning privacy completed!"
        ' SaveAsk runs only after a completed run, never after a cancelled one.
        SaveAsk()
    End Sub

    Private Sub btnAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAll.Click
        ' These checks are set in code, so AfterCheck does not cascade, and every level is set
        ' explicitly instead.
        For Each eachTreeNode In tvPrivacyProtector.Nodes
            eachTreeNode.Checked = True

            For Each eachSubNode In eachTreeNode.Nodes
                eachSubNode.Checked = True
            Next
        Next
    End Sub

    Private Sub btnUnSelAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUnSelAll.Click
        For Each eachTreeNode In tvPrivacyProtector.Nodes
            eachTreeNode.Checked = False

            For Each eachSubNode In eachTreeNode.Nodes
                eachSubNode.Checked = False
            Next
        Next
    End Sub

#Region " Hide Windows Components"

    Private Sub chkNoRecentDocsHistory_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkNoRecentDocsHistory.Click
        ' Click is used rather than CheckedChanged, so the assignments in initFrm do not write the
        ' settings back. By the time Click is raised, Checked already holds the user's new value.
        ObjMyClsSysSecurity.NoRecentDocsHistory = chkNoRecentDocsHistory.Checked
        SaveAsk()
    End Sub

    Private Sub chkClearRecentDocs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkClearRecentDocs.Click
        ObjMyClsSysSecurity.ClearRecentDocsOnExit = chkClearRecentDocs.Checked
        SaveAsk()
    End Sub

    Private Sub chkNoInstrumentation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkNoInstrumentation.Click
        ObjMyClsSysSecurity.NoInstrumentation = chkNoInstrumentation.Checked
        SaveAsk()
    End Sub


    Private Sub llHistory_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llHistory.LinkClicked
        Try
            ' The program is launched by a relative name, and any failure to start it is silently
            ' ignored.
            System.Diagnostics.Process.Start("HistoryViewer.exe")
        Catch
        End Try
    End Sub
#End Region

    Private Sub tvPrivacyProtector_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvPrivacyProtector.AfterCheck
        Dim ds As System.Windows.Forms.TreeViewEventArgs = CType(e, TreeViewEventArgs)
        ' Only user-driven changes cascade. Changes made in code arrive with Action Unknown, which
        ' is what stops setSubNode and setParentNode from triggering each other in a loop.
        Select Case ds.Action
            Case TreeViewAction.ByKeyboard, TreeViewAction.ByMouse
                With ds.Node
                    ' A node that has children is treated as a parent and pushes its state down to
                    ' them. A leaf instead pulls its parent's state from its siblings.
                    If .Nodes.Count > 0 Then
                        setSubNode(ds.Node)
                    Else
                        setParentNode(ds.Node)
                    End If
                End With
        End Select
    End Sub

End Class
