' Lists type-library registry entries in a ListView and deletes the ones the user checks. Analyze
' clears the list, then has MyClsClearTypeLib fill it through getTypeLib and then getCLSID. Delete
' passes each checked row's fifth column to DelRegItem and removes the row. The shared ObjfrmMain
' must be set before an analysis finishes, because the status text is written to it.
Option Strict Off
Option Explicit On
Public Class frmClearTypeLib
    Inherits System.Windows.Forms.Form
    Dim ObjMyClsClearTypeLib As New MyCls.MyClsClearTypeLib
    Public Shared ObjfrmMain As frmMain
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Call initFrm()
    End Sub
    ''' <summary>
    ''' Runs from the constructor after InitializeComponent, so the panel and picture box already
    ''' exist when the shared background and image are applied.
    ''' </summary>
    Private Sub initFrm()
        Me.BackgroundImage = publicVarFun.BG
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Me.Panel1.BackColor = Color.Transparent
        Me.picMyXP1.Image = publicVarFun.MyXP
    End Sub
    Private Sub btnAnalyze_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalyze.Click
        Me.Cursor = Cursors.WaitCursor
        ' Both buttons are disabled while the list is rebuilt, but only Analyze is re-enabled
        ' directly; Delete's state is left to EnDisSingleButton.
        Me.btnAnalyze.Enabled = False
        Me.btnDel.Enabled = False
        If Me.livTypeLib.Items.Count <> 0 Then
            Me.livTypeLib.Items.Clear()
        End If
        ObjMyClsClearTypeLib.getTypeLib(Me.livTypeLib)
        ObjMyClsClearTypeLib.getCLSID(Me.livTypeLib)
        MyClsOther.MyClsListViewSet.EnDisSingleButton(Me.livTypeLib, Me.btnDel)
        Me.btnAnalyze.Enabled = True
        Me.Cursor = Cursors.Default
        ObjfrmMain.BIStatus.Text = "Analyzing OLE completed!"
        MessageBox.Show("Analyzing OLE completed!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        Dim strTypeLibCheck As System.Windows.Forms.ListView.CheckedListViewItemCollection = Me.livTypeLib.CheckedItems
        Dim livitem As System.Windows.Forms.ListViewItem

        For Each livitem In strTypeLibCheck
            ' Rows whose third column reads "OK" need confirmation. Answering No exits the whole
            ' loop, so later checked rows, the Analyze re-enable and the finish message are all
            ' skipped.
            If livitem.SubItems(2).Text = "OK" Then
                Dim ynDelTypeLib As DialogResult = MessageBox.Show("The Type-Library " & livitem.Text & " is useful,we recmmend strongly not to delete it.Are you sure to delete it?", _
           "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                If ynDelTypeLib = DialogResult.No Then
                    Exit Sub
                End If
            End If
            ' The row leaves the list only after DelRegItem returns for its fifth-column value.
            ObjMyClsClearTypeLib.DelRegItem(livitem.SubItems(4).Text)
            livitem.Remove()
        Next
        Me.btnAnalyze.Enabled = True
        MessageBox.Show("The Type-Library values has been deleted!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    Private Sub livTypeLib_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles livTypeLib.MouseUp
        ' Checking or unchecking rows changes what can be deleted, so the Delete button is
        ' re-evaluated on every mouse release.
        MyClsOther.MyClsListViewSet.EnDisSingleButton(Me.livTypeLib, Me.btnDel)
    End Sub
    Private Sub livTypeLib_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles livTypeLib.ColumnClick
        MyClsOther.sortListView(Me.livTypeLib, e)
    End Sub

End Class
