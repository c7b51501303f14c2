Imports Microsoft.Win32

Partial Module MyCls
    ''' <summary>
    ''' 系统图标:缓存数及图标大小与 007 图标管理共用 IconManager.Repair 的实现,颜色深度在 WindowMetrics 下
    ''' </summary>
    Public Class MyclsSysIcon
        Public Property DesktopIconCache() As Integer
            Get
                Return IconManager.Module3.DesktopIconCache
            End Get
            Set(ByVal Value As Integer)
                IconManager.Module3.DesktopIconCache = Value
            End Set
        End Property

        Public Property ShellIconSize() As String
            Get
                Return CStr(IconManager.Module1.ShellIconSize)
            End Get
            Set(ByVal Value As String)
                IconManager.Module1.ShellIconSize = CInt(Value)
            End Set
        End Property

        Public Property ShellIconBPP() As String
            Get
                MainRK = Registry.CurrentUser
                Return MyClsREG_SZ.GetRegValue("Control Panel\Desktop\WindowMetrics", "Shell Icon BPP")
            End Get
            Set(ByVal Value As String)
                MainRK = Registry.CurrentUser
                MyClsREG_SZ.SetRegValue("Control Panel\Desktop\WindowMetrics", "Shell Icon BPP", Value)
            End Set
        End Property
    End Class
End Module
