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

    Private Sub frmMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The window grows to hold the largest page, whose controls are scaled to the host's fonts.
        For Each frmPage As Form In New Form() {frmAppearancePage, frmRepairPage}
            Dim rcPage As Rectangle = frmPage.ClientRectangle
            For Each ctlPage As Control In frmPage.Controls
                rcPage = Rectangle.Union(rcPage, ctlPage.Bounds)
            Next
            Me.ClientSize = New Size(Me.ClientSize.Width + Math.Max(0, rcPage.Right + 8 - frmPage.Width), _
                                     Me.ClientSize.Height + Math.Max(0, rcPage.Bottom + 8 - frmPage.Height))
        Next
    End Sub
End Class
End Namespace
