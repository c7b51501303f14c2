Namespace IconManager
' The program's window: the appearance and repair pages, each on a tab.
Public Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents tabPages As New TabControl
    Friend frmAppearancePage As New frmAppearance
    Friend frmRepairPage As New frmRepair

    Public Sub New()
        MyBase.New()
        Me.Text = "Icon Manager"
        Me.ClientSize = New Size(516, 420)
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        tabPages.Dock = DockStyle.Fill
        AddPage("Appearance", frmAppearancePage)
        AddPage("Repair", frmRepairPage)
        Me.Controls.Add(tabPages)
    End Sub

    Private Sub AddPage(ByVal strText As String, ByVal frmPage As Form)
        Dim tpPage As New TabPage(strText)
        frmPage.TopLevel = False
        frmPage.Dock = DockStyle.Fill
        tpPage.Controls.Add(frmPage)
        tabPages.TabPages.Add(tpPage)
        frmPage.Show()
    End Sub
End Class
End Namespace
