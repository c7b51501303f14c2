' A form whose static initializer follows the same Update1-then-Update2 sequence as the other
' classes, reporting its own place number with state 0.
Imports System.Windows.Forms
Public Class frmHardwareInfo

    Private omyClsHardwareInfo As myClsHardwareInfo
    Private blnTvCPU, blnTvStore, blnTvAV, blnTvNet, blnTvExtral As Boolean
    Private components As System.ComponentModel.IContainer

    Private HtmlPath As String

    Shared Sub New()
        InFaceMaxtoCode.Update1()
        InFaceMaxtoCode.Update2(18193, 0)
    End Sub

End Class
