' Declares the controls and fields of a Windows Forms window, whose controls include four tab
' pages, option checkboxes, action buttons and three radio buttons. Construction runs
' InitializeComponent to build the controls and only then initfrm, so initfrm can rely on the
' controls existing. Dispose releases the designer's component container before handing off to the
' base form.
Imports System.Management
Imports PCOptimizeCL
Partial Public Class frmSysSpeed
    Inherits System.Windows.Forms.Form

#Region " Windows 窗体设计器生成的代码 "

    ''' <summary>
    ''' Created together with the form, so a single instance is shared by every member of this class
    ''' for the form's lifetime.
    ''' </summary>
    Dim ObjMyClsSysSpeed As New MyCls.MyClsSysSpeed
    ''' <summary>
    ''' Like L2CacheSizeKB below, this holds 0 until some member assigns it, since Int16 fields
    ''' default to zero.
    ''' </summary>
    Dim PhysicalMemoryMB As Int16
    Dim L2CacheSizeKB As Int16

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化
        initfrm()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Contained components are disposed only on an explicit Dispose call; the finalizer path
        ' passes False and skips them.
        If disposing Then
            ' The container stays Nothing when the form holds no non-visual components, hence the
            ' check.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs whatever the flag, so the base Form always performs its own cleanup.
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in this partial class attach to these controls'
    ''' events.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents chkCloseZip As System.Windows.Forms.CheckBox
    Friend WithEvents chkCloseIndexingService As System.Windows.Forms.CheckBox
    Friend WithEvents btnDefault As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents picMyXP1 As System.Windows.Forms.PictureBox
    Friend WithEvents chkAlwaysUnloadDll As System.Windows.Forms.CheckBox
    Friend WithEvents chkEnableBootoptimizefunction As System.Windows.Forms.CheckBox
    Friend WithEvents chkNtfsDisableLastAccessUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoRestartShell As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoReboot As System.Windows.Forms.CheckBox
    Friend WithEvents chkDrWatsonAuto As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoEndTask As System.Windows.Forms.CheckBox
    Friend WithEvents BtnSaveSysSpeed As System.Windows.Forms.Button
    Friend WithEvents btnClearMem As System.Windows.Forms.Button
    Friend WithEvents btnStoreDiskCache As System.Windows.Forms.Button
    Friend WithEvents btnSaveCache As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents rad512Up As System.Windows.Forms.RadioButton
    Friend WithEvents rad512 As System.Windows.Forms.RadioButton
    Friend WithEvents rad128 As System.Windows.Forms.RadioButton

#End Region

End Class
