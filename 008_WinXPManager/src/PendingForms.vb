' 占位窗体:这些窗体由其它 issue 完成(文件暂由 WinXPManager.vbproj 的 Compile Remove 排除,或尚无文件)。
' 某窗体完成时删除它在这里的一行及 vbproj 中它的 Compile Remove 行。
Public Class frmSysSpeed : Inherits Form : End Class ' issue 24
Public Class frmMultimedia : Inherits Form : End Class ' issue 24
Public Class frmSysPerSet : Inherits Form : End Class ' issue 25
Public Class frmIME : Inherits Form : End Class ' issue 27
Public Class frmBackupData : Inherits Form : Public Shared ObjfrmMain As frmMain : End Class ' issue 27
Public Class frmSoftwareSet : Inherits Form : Public Shared ObjfrmMain As frmMain : End Class ' issue 27
Public Class frmMouseRight : Inherits Form : End Class ' issue 27
Public Class frmNet : Inherits Form : Public Shared ObjfrmMain As frmMain : End Class ' issue 27
Public Class frmWelcome : Inherits Form : End Class ' issue 27
Public Class frmAbout : Inherits Form : End Class ' issue 27
