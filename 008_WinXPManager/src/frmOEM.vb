' Edits the OEM manufacturer, model, support text and logo bitmap through MyClsOEM. Its getters
' fill the fields when the form is built, and its save and restore methods apply or clear the
' values. The constructor shows the current Oemlogo.bmp from the system directory. A bitmap picked
' in the file dialog is shown at once, and its path is kept for the next save.
Option Strict Off
Option Explicit On
Imports Microsoft.Win32

Partial Public Class frmOEM
    Inherits System.Windows.Forms.Form

#Region "Fields"
    Private ObjMyClsOEM As New MyCls.MyClsOEM
    ''' <summary>
    ''' Holds the path of the bitmap last loaded through the dialog. It is Nothing until one loads
    ''' and again after a restore, and it is passed as it stands to savePic.
    ''' </summary>
    Private picFileName As String
    ''' <summary>
    ''' Both image loads share this stream, and each Finally closes whichever stream it last held.
    ''' </summary>
    Private fs As System.IO.FileStream

#End Region

#Region "Constructors"
    Sub New()
        InitializeComponent()
        initFrm()
    End Sub
#End Region

#Region "Events"
    Private Sub btnSaveOEM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveOEM.Click
        ObjMyClsOEM.saveManufacturer(txtManufacturer.Text)
        ObjMyClsOEM.saveModel(txtModel.Text)
        ' The TextBox control itself is passed, not its text, matching getSupportInfo on load.
        ObjMyClsOEM.saveSupportInfo(txtSupportInfo)
        ObjMyClsOEM.savePic(picFileName)
        MessageBox.Show("Settings have completed and taken effect!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub btnFindOEMPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFindOEMPic.Click
        OFDOEM.Filter = ("Bitmap Files(*.bmp)|*.bmp")

        Dim s As DialogResult = OFDOEM.ShowDialog()

        If s = DialogResult.OK Then

            Try
                ' If opening or decoding fails, the empty Catch leaves the previous picture and
                ' picFileName unchanged.
                fs = New System.IO.FileStream(OFDOEM.FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                picOEM.Image = Image.FromStream(fs)
                fs.Close()
                picFileName = OFDOEM.FileName
            Catch

            Finally
                If fs IsNot Nothing Then fs.Close()
            End Try

        End If
    End Sub

    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        Process.Start("sysdm.cpl")
    End Sub

    Private Sub btnRecOEM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecOEM.Click
        ObjMyClsOEM.RestoreOEM()
        ' Clearing the controls makes the form show the restored state instead of the old values.
        picOEM.Image = Nothing
        picFileName = Nothing
        txtManufacturer.Text = ""
        txtModel.Text = ""
        txtSupportInfo.Text = ""
        MessageBox.Show("Restored and taken effect!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
#End Region

#Region "Functions"
    Private Sub initFrm()
        BackgroundImage = publicVarFun.BG
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Panel1.BackColor = Color.Transparent
        Try
            ' A missing or unreadable logo is ignored, so the picture box stays empty.
            fs = New System.IO.FileStream(MyCls.MyClsSysInfo.GetSysDirectory & "\Oemlogo.bmp", System.IO.FileMode.Open, System.IO.FileAccess.Read)
            picOEM.Image = Image.FromStream(fs)
            fs.Close()
        Catch

        Finally
            If fs IsNot Nothing Then fs.Close()
        End Try
        txtManufacturer.Text = ObjMyClsOEM.getManufacturer
        txtModel.Text = ObjMyClsOEM.getModel
        ObjMyClsOEM.getSupportInfo(txtSupportInfo)
    End Sub
#End Region

End Class
