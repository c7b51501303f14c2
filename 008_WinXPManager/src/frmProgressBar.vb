Public Class frmProgressBar
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        initfrm()
    End Sub

    Private Sub initfrm()
        ' Registered after InitializeComponent, so frmAutoOptimize always finds the controls
        ' created.
        frmAutoOptimize.ObjFrmProgressBar = Me
    End Sub

End Class
