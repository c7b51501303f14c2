'DirectXVersion
'ForceNoSysLock
'DisableNoSysLock
'DisableMMX
'DisableWiderSurfaces
'EnablePrintScreen
'ShowFrameRate
'EmulationOnly
'DisableAGPSupport
'Enablevia4x
'DisableDP2
'SoftwareOnly
Public Class frmMultimedia
    ''' <summary>
    ''' Both settings objects live as long as the form. The Init routines read them when the form is
    ''' built, and the save handlers write control values back into them. The form keeps no other
    ''' copy of the settings.
    ''' </summary>
    Private ObjMyClsMultimedia As New MyCls.MyClsMultimedia
    Private ObjCDRom As New MyCls.MyClsCDRom

    ''' <summary>
    ''' initfrm reads and writes controls, so it must run after InitializeComponent has created
    ''' them. BtnAVSave_Click has no Handles clause, so it is wired here by AddHandler. Adding a
    ''' Handles clause as well would make it run twice per click.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        initfrm()
        AddHandler BtnAVSave.Click, AddressOf BtnAVSave_Click
    End Sub

    ''' <summary>
    ''' Copies each CD/USB option onto its checkbox, then turns the two numeric settings into combo
    ''' box labels.
    ''' </summary>
    Private Sub InitCDRom()
        With ObjCDRom
            chkAutoRunCD.Checked = .AutoRunCD

            chkAutoRunUSB.Checked = .AutoRunUSB
            chkNoCDBurning.Checked = .NoCDBurning
            chkConfigFileAllocSize.Checked = .ConfigFileAllocSize
            chkBMPDefaultIcon.Checked = .BMPDefaultIcon
            chkCloseShimgvw.Checked = .CloseShimgvw
            chkCloseShmedia.Checked = .CloseShmedia
        End With
        ' The stored cache value is compared as a string against a fixed table. Any value not in
        ' the table is shown as "默认". For example, "1238" shows "中等", while an unlisted value such
        ' as "700" also shows "默认". Saving without a change then writes 619, not the original
        ' value.
        Select Case ObjCDRom.CDRomCache
            Case "619"
                cobCDCache.Text = "默认"
            Case "1238"
                cobCDCache.Text = "中等"
            Case "2476"
                cobCDCache.Text = "较大"
            Case "4952"
                cobCDCache.Text = "DVD"
            Case "2"
                cobCDCache.Text = "虚拟光驱"
            Case Else
                cobCDCache.Text = "默认"
        End Select
        With cobCDPrefetch
            ' The same lookup is used for prefetch. An unlisted value falls back to
            ' "16倍速CD/8倍速DVD", which btnDefaultDev also uses as its default. "2" maps to "虚拟光驱" in
            ' both this table and the cache table.
            Select Case ObjCDRom.CDRomPrefetch
                Case "48"
                    .Text = "1倍速CD"
                Case "112"
                    .Text = "2倍速CD"
                Case "228"
                    .Text = "4倍速CD/1倍速DVD"
                Case "448"
                    .Text = "8倍速CD/6倍速DVD"
                Case "896"
                    .Text = "16倍速CD/8倍速DVD"
                Case "1344"
                    .Text = "24倍速CD/10倍速DVD"
                Case "1792"
                    .Text = "32倍速CD/12倍速DVD"
                Case "2240"
                    .Text = "36倍速CD"
                Case "2680"
                    .Text = "40倍速CD/16倍速DVD"
                Case "2904"
                    .Text = "48-52倍速CD"
                Case "2"
                    .Text = "虚拟光驱"
                Case Else
                    .Text = "16倍速CD/8倍速DVD"
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Writes the checkboxes first, then turns the two combo labels back into numbers. The label
    ''' tables must match InitCDRom exactly, or a value will not round-trip.
    ''' </summary>
    Private Sub BtnSaveCD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveCD.Click
        With ObjCDRom
            .AutoRunCD = chkAutoRunCD.Checked

            .AutoRunUSB = chkAutoRunUSB.Checked
            .NoCDBurning = chkNoCDBurning.Checked
            .ConfigFileAllocSize = chkConfigFileAllocSize.Checked
            .BMPDefaultIcon = chkBMPDefaultIcon.Checked
            .CloseShimgvw = chkCloseShimgvw.Checked
            .CloseShmedia = chkCloseShmedia.Checked
        End With
        Application.DoEvents()
        ' If the combo text matches no case, for example because the user typed free text,
        ' CDRomCache is not assigned and keeps its previous value.
        Select Case cobCDCache.Text
            Case "默认"
                ObjCDRom.CDRomCache = 619
            Case "中等"
                ObjCDRom.CDRomCache = 1238
            Case "较大"
                ObjCDRom.CDRomCache = 2476
            Case "DVD"
                ObjCDRom.CDRomCache = 4952
            Case "虚拟光驱"
                ObjCDRom.CDRomCache = 2
        End Select
        Application.DoEvents()
        ' Prefetch follows the same rule: unmatched text leaves CDRomPrefetch unchanged.
        Select Case cobCDPrefetch.Text
            Case "1倍速CD"
                ObjCDRom.CDRomPrefetch = 48
            Case "2倍速CD"
                ObjCDRom.CDRomPrefetch = 112
            Case "4倍速CD/1倍速DVD"
                ObjCDRom.CDRomPrefetch = 228
            Case "8倍速CD/6倍速DVD"
                ObjCDRom.CDRomPrefetch = 448
            Case "16倍速CD/8倍速DVD"
                ObjCDRom.CDRomPrefetch = 896
            Case "24倍速CD/10倍速DVD"
                ObjCDRom.CDRomPrefetch = 1344
            Case "32倍速CD/12倍速DVD"
                ObjCDRom.CDRomPrefetch = 1792
            Case "36倍速CD"
                ObjCDRom.CDRomPrefetch = 2240
            Case "40倍速CD/16倍速DVD"
                ObjCDRom.CDRomPrefetch = 2680
            Case "48-52倍速CD"
                ObjCDRom.CDRomPrefetch = 2904
            Case "虚拟光驱"
                ObjCDRom.CDRomPrefetch = 2
        End Select
        SaveAsk()
    End Sub
    ''' <summary>
    ''' Asks for confirmation, then clears the checkboxes, sets both combos to their fallback labels
    ''' and reuses the save handler. The defaults therefore go through the same write path,
    ''' including SaveAsk.
    ''' </summary>
    Private Sub btnDefaultDev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefaultDev.Click
        If MessageBox.Show("真的要恢复系统默认的设置吗?", "提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = vbNo Then Exit Sub
        ' Controls holds only the direct children of Panel1. A checkbox nested inside another
        ' container on the panel is not cleared.
        For Each Obj As Control In Me.Panel1.Controls
            If TypeOf Obj Is CheckBox Then
                With DirectCast(Obj, CheckBox)
                    .Checked = False
                End With
            End If
        Next
        cobCDCache.Text = "默认"
        cobCDPrefetch.Text = "16倍速CD/8倍速DVD"
        BtnSaveCD_Click(sender, e)
    End Sub


    ''' <summary>
    ''' The DirectX version is shown in an editable text box. btnDirectXSave_Click writes that text
    ''' back, so any edit to it is saved along with the checkboxes.
    ''' </summary>
    Private Sub InitDirectX()
        With ObjMyClsMultimedia
            txtDirectXVer.Text = .DirectXVersion
            chkForceNoSysLock.Checked = .ForceNoSysLock
            chkDisableNoSysLock.Checked = .DisableNoSysLock
            chkDisableMMX.Checked = .DisableMMX
            chkDisableWiderSurfaces.Checked = .DisableWiderSurfaces
            chkEnablePrintScreen.Checked = .EnablePrintScreen
            chkShowFrameRate.Checked = .ShowFrameRate
            chkEmulationOnly.Checked = .EmulationOnly
            chkDisableAGPSupport.Checked = .DisableAGPSupport
            ChkEnablevia4x.Checked = .Enablevia4x
            chkDisableDP2.Checked = .DisableDP2
            chkSoftwareOnly.Checked = .SoftwareOnly
        End With
    End Sub
    Private Sub btnDirectXSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDirectXSave.Click

        With ObjMyClsMultimedia
            .DirectXVersion = txtDirectXVer.Text
            .ForceNoSysLock = chkForceNoSysLock.Checked
            .DisableNoSysLock = chkDisableNoSysLock.Checked
            .DisableMMX = chkDisableMMX.Checked
            .DisableWiderSurfaces = chkDisableWiderSurfaces.Checked
            .EnablePrintScreen = chkEnablePrintScreen.Checked
            .ShowFrameRate = chkShowFrameRate.Checked
            .EmulationOnly = chkEmulationOnly.Checked
            .DisableAGPSupport = chkDisableAGPSupport.Checked
            .Enablevia4x = ChkEnablevia4x.Checked
            .DisableDP2 = chkDisableDP2.Checked
            .SoftwareOnly = chkSoftwareOnly.Checked
        End With
        SaveAsk()
    End Sub

    ''' <summary>
    ''' Clears only the checkboxes that are direct children of Panel2. txtDirectXVer is not reset,
    ''' so the save writes back whatever version text is currently shown.
    ''' </summary>
    Private Sub btnDefaultDirX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefaultDirX.Click
        If MessageBox.Show("真的要恢复系统默认的设置吗?", "提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = vbNo Then Exit Sub
        For Each Obj As Control In Me.Panel2.Controls
            If TypeOf Obj Is CheckBox Then
                With DirectCast(Obj, CheckBox)
                    .Checked = False
                End With
            End If
        Next
        btnDirectXSave_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Loads the Media Player options. The open folder and title bar texts are shown here, but they
    ''' are saved only when their enabling checkboxes are ticked.
    ''' </summary>
    Private Sub InitAV()
        picOpenMPDir.Image = [OF]

        With ObjMyClsMultimedia
            lblMPVersion.Text = "MediaPlayer版本: " & .MediaplayerVersion
            chkPreventCodecDownload.Checked = .PreventCodecDownload
            chkDisableAutoUpdate.Checked = .DisableAutoUpdate
            chkEnableDVDUI.Checked = .EnableDVDUI
            ' MPKnowOtherFileType is a parameterized property. It is read here and assigned in
            ' BtnAVSave_Click with the same three arguments, so a change to the arguments must be
            ' made in both places.
            chkVCD.Checked = .MPKnowOtherFileType("VCD", "*.dat", "VCD 影碟文件")
            chkRM.Checked = .MPKnowOtherFileType("Real", "*.rm;*.rmvb", "Real视频文件")
            txtMPOpenDir.Text = .MediaPlayerOpenDir
            chkMP3Encoding.Checked = .MediaPlayerMP3Encoding
            txtTitleBar.Text = .MediaPlayerTitleBar
        End With
    End Sub

    Private Sub BtnAVSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With ObjMyClsMultimedia
            .PreventCodecDownload = chkPreventCodecDownload.Checked
            .DisableAutoUpdate = chkDisableAutoUpdate.Checked
            .EnableDVDUI = chkEnableDVDUI.Checked
            .MPKnowOtherFileType("VCD", "*.dat", "VCD 影碟文件") = chkVCD.Checked
            .MPKnowOtherFileType("Real", "*.rm;*.rmvb", "Real视频文件") = chkRM.Checked
            ' When chkMPOpenDir or chkTitleBar is unticked, the matching stored value is not
            ' written and stays as it was.
            If chkMPOpenDir.Checked Then .MediaPlayerOpenDir = txtMPOpenDir.Text
            .MediaPlayerMP3Encoding = chkMP3Encoding.Checked
            If chkTitleBar.Checked Then .MediaPlayerTitleBar = txtTitleBar.Text
        End With
        SaveAsk()
    End Sub

    Private Sub btnDefaultMP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefaultMP.Click
        If MessageBox.Show("真的要恢复系统默认的设置吗?", "提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = vbNo Then Exit Sub
        For Each Obj As Control In Me.Panel3.Controls
            If TypeOf Obj Is CheckBox Then
                With DirectCast(Obj, CheckBox)
                    .Checked = False
                End With
            End If
        Next
        ' Ticking the two boxes lets the save below write the empty strings. Their CheckedChanged
        ' handlers also enable the related controls while this happens.
        txtMPOpenDir.Text = "": chkMPOpenDir.Checked = True
        txtTitleBar.Text = "": chkTitleBar.Checked = True
        BtnAVSave_Click(sender, e)
        ' Unticking afterwards puts the boxes back in their unticked state. Through
        ' CheckedChanged, this disables the text boxes and the folder picker again.
        chkMPOpenDir.Checked = False
        chkTitleBar.Checked = False
    End Sub

    ''' <summary>
    ''' Keeps the folder text box and picker usable only while the folder override is ticked.
    ''' </summary>
    Private Sub chkMPOpenDir_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMPOpenDir.CheckedChanged
        txtMPOpenDir.Enabled = chkMPOpenDir.Checked
        picOpenMPDir.Enabled = chkMPOpenDir.Checked
    End Sub
    ''' <summary>
    ''' A cancelled dialog leaves txtMPOpenDir unchanged. Only an OK result copies the chosen path.
    ''' </summary>
    Private Sub picOpenMPDir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picOpenMPDir.Click
        FolderBrowserDialog1.ShowNewFolderButton = True
        FolderBrowserDialog1.Description = "请选择一个文件夹"
        '保存路径
        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtMPOpenDir.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' The title text box is editable only while its override checkbox is ticked.
    ''' </summary>
    Private Sub chkTitleBar_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTitleBar.CheckedChanged
        txtTitleBar.Enabled = chkTitleBar.Checked
    End Sub

    ''' <summary>
    ''' Styles the three panels and sets their images, then fills each section from its settings
    ''' object. The three Init calls touch separate controls and only read the settings, so their
    ''' order among themselves does not affect the result.
    ''' </summary>
    Private Sub initfrm()
        Panel1.BackColor = SystemColors.Window
        Panel2.BackColor = SystemColors.Window
        Panel3.BackColor = SystemColors.Window

        picMyXP1.Image = MyXP
        picMyXP2.Image = MyXP
        picMyXP3.Image = MyXP

        picLine1.Image = Line
        picLine2.Image = Line


        InitCDRom()
        InitDirectX()
        InitAV()
    End Sub
End Class
