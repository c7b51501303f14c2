Imports Microsoft.Win32

Public Class frmProductKey

    Private Sub frmProductKey_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim oMsProductKey As New GetProductKey.GetMicrosoftProductKeyAndID
        For I As Byte = 0 To 5
            Select Case I
                Case 0
                    oMsProductKey.GetProductParameter(GetProductKey.GetMicrosoftProductKeyAndID.ProductName.Windows)
                Case 1
                    oMsProductKey.GetProductParameter(GetProductKey.GetMicrosoftProductKeyAndID.ProductName.OfficeXP)
                Case 2
                    oMsProductKey.GetProductParameter(GetProductKey.GetMicrosoftProductKeyAndID.ProductName.Office2003)
                Case 3
                    oMsProductKey.GetProductParameter(GetProductKey.GetMicrosoftProductKeyAndID.ProductName.FrontPage2003)
                Case 4
                    oMsProductKey.GetProductParameter(GetProductKey.GetMicrosoftProductKeyAndID.ProductName.Office2007)
                Case 5
                    oMsProductKey.GetProductParameter(GetProductKey.GetMicrosoftProductKeyAndID.ProductName.SharePointDesigner2007)
            End Select
            Dim mProductName, mProductKey, mProductID As String
            mProductName = oMsProductKey.objProductParameter.ProductName
            mProductKey = oMsProductKey.objProductParameter.ProductKey
            mProductID = oMsProductKey.objProductParameter.ProductID
            ' A product appears only if name, key and ID are all non-empty, and ResetStructure
            ' runs only in that case.
            If mProductName <> "" AndAlso mProductKey <> "" AndAlso mProductID <> "" Then
                ' The image index I + 1 ties the loop order to ImageList slots 1 to 6, and child
                ' nodes use slot 0, so reordering the cases or the images mismatches the icons.
                tvProductKey.Nodes.AddRange(New TreeNode() {New TreeNode("产品名称：" & mProductName, I + 1, I + 1, New TreeNode() {New TreeNode("产品注册码：" & GetTrialKey(mProductKey, publicVarFun.IsRegistered), 0, 0), New TreeNode("产品ID：" & mProductID, 0, 0)})})
                oMsProductKey.ResetStructure()
            End If
        Next
        tvProductKey.ExpandAll()
    End Sub

    Private Function GetTrialKey(ByVal FullKey As String, ByVal Registered As Boolean) As String
        If Registered = True Then
            ' Throws if the key is shorter than 29 characters.
            Return FullKey.Substring(0, 29)
        Else
            ' Unregistered copies keep the first 24 characters, so the last 5 of a 29-character
            ' key are hidden.
            Return FullKey.Substring(0, 24) & "[试用版]"
        End If
    End Function

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        Try
            ' No selection throws here, which shows the "select an item" message. True keeps the
            ' text on the clipboard after the program exits.
            Clipboard.SetDataObject(tvProductKey.SelectedNode.Text, True)
            MessageBox.Show("已将数据复制到剪贴板！", "完成", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("请选中一个项目！", "错误", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnCopyAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyAll.Click
        Try
            Dim mText As String = LORVARA.SoftwareInfo.ProductName & "获取的微软产器序列号：" & Environment.NewLine & Environment.NewLine
            ' Walks only two levels, matching the tree built in Load.
            For Each Node As TreeNode In tvProductKey.Nodes
                mText &= Node.Text & Environment.NewLine
                For Each ChildNode As TreeNode In Node.Nodes
                    mText &= ChildNode.Text & Environment.NewLine
                Next
                mText &= Environment.NewLine
            Next
            Clipboard.SetDataObject(mText, True)
            MessageBox.Show("已将所有数据复制到剪贴板！", "完成", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnCollapseAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCollapseAll.Click
        Try
            ' The button text doubles as the toggle state, so it must match the designer text
            ' exactly.
            If btnCollapseAll.Text = "折叠所有节点" Then
                btnCollapseAll.Text = "扩展所有节点"
                tvProductKey.CollapseAll()
            Else
                btnCollapseAll.Text = "折叠所有节点"
                tvProductKey.ExpandAll()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tvProductKey_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvProductKey.AfterSelect
        btnCopy.Enabled = True
    End Sub
End Class
