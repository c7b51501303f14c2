Imports Microsoft.Win32
Public Class frmAutoOptimizelog
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Must run after InitializeComponent, which creates Panel1 and txtAOlog.
        initfrm()
        'Add any initialization after the InitializeComponent() call
    End Sub

    Private Sub initfrm()
        Me.BackgroundImage = publicVarFun.BG
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        ' Lets the form's background image show through the docked panel.
        Me.Panel1.BackColor = Color.Transparent
        ' Read once at construction; an open window won't refresh.
        txtAOlog.Text = publicVarFun.AutoOptimizeLog
    End Sub

    Private Sub btnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuit.Click
        Me.Close()
    End Sub
End Class
