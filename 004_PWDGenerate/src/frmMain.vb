''' <summary>
''' Builds random passwords from character sets chosen with check boxes and lists them for copying.
''' On load, the program ends at once when IsExpired is True. The generate handler joins the
''' selected sets into one pool string. It then draws each character with a cryptographic random
''' generator, filling libPassword with nudCount.Value passwords of numLen.Value characters. The
''' check box handlers enable or lock the other controls to match the choices, and selecting a list
''' entry puts it on the clipboard and reports it in sbp1.
''' </summary>
Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public Const UCAZ As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ"
    Public Const LCAZ As String = "abcdefghijklmnopqrstuvwxyz"
    Public Const S09 As String = "0123456789"
    Public Const Symbols As String = "~!@#$%^&*()_+|`-=\{}[]:;'<>?/,."

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If IsExpired = True Then
            MessageBox.Show("Trial escaped, please execute WinXP Manager to purchase software!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End
        End If
    End Sub

    Private Sub cmdGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGenerate.Click
        ' Starts as Nothing, and Len of Nothing is 0 in Visual Basic, so with no box checked the
        ' length check below catches it.
        Dim PWD As String
        If chkUCAZ.CheckState = CheckState.Checked Then PWD = PWD + UCAZ
        If chkLCAZ.CheckState = CheckState.Checked Then PWD = PWD + LCAZ
        If chk09.CheckState = CheckState.Checked Then PWD = PWD + S09
        If chkSymbols.CheckState = CheckState.Checked Then PWD = PWD + Symbols
        ' The 'all' box replaces whatever the individual set boxes added, so each set appears once.
        If chkAll.CheckState = CheckState.Checked Then PWD = UCAZ + LCAZ + S09 + Symbols
        ' Custom text is appended after the 'all' replacement, so it is kept; characters it
        ' repeats from the sets become more likely to be drawn.
        If chkCustom.CheckState = CheckState.Checked Then PWD = PWD + txtCustom.Text
        Dim NewPWD As String
        Dim i As Integer
        Dim t As Byte
        Dim p As Integer
        Dim rng As New System.Security.Cryptography.RNGCryptoServiceProvider
        ' Four bytes give one UInt32 for each character drawn.
        Dim buf(3) As Byte

        If Len(PWD) = 0 Then
            MsgBox("You must select which characters you would like to include.", MsgBoxStyle.Critical, "Error")
            rng.Dispose()
            Exit Sub
        End If
        libPassword.Items.Clear()
        For t = 0 To (nudCount.Value - 1)
            For i = 0 To numLen.Value - 1 'Password 
                rng.GetBytes(buf)
                ' The random UInt32 modulo the pool length is a 0-based index, and +1 makes it the
                ' 1-based position Mid expects; with only digits (length 10), 4000000007 Mod 10 =
                ' 7 gives position 8, the character "7".
                NewPWD = NewPWD + Mid(PWD, CInt(BitConverter.ToUInt32(buf, 0) Mod CUInt(Len(PWD))) + 1, 1) 'Compiling 
            Next
            libPassword.Items.Add(NewPWD)
            ' Reset so the next password does not continue this one.
            NewPWD = ""
        Next
        rng.Dispose()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        End
    End Sub

    Private Sub chkCustom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCustom.Click
        ' Custom characters can be typed only while the custom box is checked.
        txtCustom.ReadOnly = IIf(chkCustom.Checked, False, True)
    End Sub

    Private Sub chkAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAll.CheckedChanged
        ' While 'all' is checked, the individual set boxes are disabled, since generation replaces
        ' their sets anyway.
        chkUCAZ.Enabled = IIf(chkAll.Checked, False, True)
        chkLCAZ.Enabled = IIf(chkAll.Checked, False, True)
        chk09.Enabled = IIf(chkAll.Checked, False, True)
        chkSymbols.Enabled = IIf(chkAll.Checked, False, True)
        chkCustom.Enabled = IIf(chkAll.Checked, False, True)
        txtCustom.Enabled = IIf(chkAll.Checked, False, True)
    End Sub

    Private Sub libPassword_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles libPassword.SelectedValueChanged
        If libPassword.SelectedItem Is Nothing Then Exit Sub
        ' Selecting an entry copies it at once, overwriting the clipboard.
        Clipboard.SetDataObject(libPassword.SelectedItem)
        sbp1.Text = libPassword.SelectedItem & " copied to Cilpboard."
    End Sub

End Class
