Imports System.Runtime.InteropServices

' 显示器的显示模式与刷新率(user32);011 OptimizationWizard 也经引用使用这里的成员
Partial Module MyClsOther
    ''' <summary>
    ''' 显示模式(user32 的 DEVMODEA)
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)> _
    Public Structure DEVMODE
        <VBFixedString(32), MarshalAs(UnmanagedType.ByValTStr, SizeConst:=32)> Public dmDeviceName As String
        Public dmSpecVersion As Short
        Public dmDriverVersion As Short
        Public dmSize As Short
        Public dmDriverExtra As Short
        Public dmFields As Integer
        Public dmPositionX As Integer
        Public dmPositionY As Integer
        Public dmDisplayOrientation As Integer
        Public dmDisplayFixedOutput As Integer
        Public dmColor As Short
        Public dmDuplex As Short
        Public dmYResolution As Short
        Public dmTTOption As Short
        Public dmCollate As Short
        <VBFixedString(32), MarshalAs(UnmanagedType.ByValTStr, SizeConst:=32)> Public dmFormName As String
        Public dmLogPixels As Short
        Public dmBitsPerPel As Integer
        Public dmPelsWidth As Integer
        Public dmPelsHeight As Integer
        Public dmDisplayFlags As Integer
        Public dmDisplayFrequency As Integer
        Public dmICMMethod As Integer
        Public dmICMIntent As Integer
        Public dmMediaType As Integer
        Public dmDitherType As Integer
        Public dmReserved1 As Integer
        Public dmReserved2 As Integer
        Public dmPanningWidth As Integer
        Public dmPanningHeight As Integer
    End Structure

    Private Declare Ansi Function EnumDisplaySettingsA Lib "user32" (ByVal lpszDeviceName As String, ByVal iModeNum As Integer, ByRef lpDevMode As DEVMODE) As Integer
    Private Declare Ansi Function ChangeDisplaySettingsA Lib "user32" (ByRef lpDevMode As DEVMODE, ByVal dwFlags As Integer) As Integer

    'Mono:没有 user32 时的显示器(宿主的屏幕),刷新率记在这里
    Private HostRefreshRate As Integer = 60

    ''' <summary>
    ''' 取得显示模式;iModeNum 为 -1 时取当前模式
    ''' </summary>
    Public Function EnumDisplaySettings(ByVal lpszDeviceName As String, ByVal iModeNum As Integer, ByRef lpDevMode As DEVMODE) As Integer
        Try
            Return EnumDisplaySettingsA(lpszDeviceName, iModeNum, lpDevMode)
        Catch ex As Exception When TypeOf ex Is DllNotFoundException Or TypeOf ex Is EntryPointNotFoundException
            lpDevMode.dmPelsWidth = Screen.PrimaryScreen.Bounds.Width
            lpDevMode.dmPelsHeight = Screen.PrimaryScreen.Bounds.Height
            lpDevMode.dmBitsPerPel = Screen.PrimaryScreen.BitsPerPixel
            lpDevMode.dmDisplayFrequency = HostRefreshRate
            Return 1
        End Try
    End Function

    ''' <summary>
    ''' 改变显示模式;dwFlags 2 只测试,1 改变并写入注册表;返回 0 为成功,1 为重新启动后生效
    ''' </summary>
    Public Function ChangeDisplaySettings(ByRef lpDevMode As DEVMODE, ByVal dwFlags As Integer) As Integer
        Try
            Return ChangeDisplaySettingsA(lpDevMode, dwFlags)
        Catch ex As Exception When TypeOf ex Is DllNotFoundException Or TypeOf ex Is EntryPointNotFoundException
            'Mono:没有 Windows 的显示设置接口,只记录请求
            Console.WriteLine("ChangeDisplaySettings " & lpDevMode.dmDisplayFrequency & "Hz flags=" & dwFlags)
            If dwFlags = 1 Then HostRefreshRate = lpDevMode.dmDisplayFrequency
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' 当前显示器的刷新率(Hz)
    ''' </summary>
    Public Function getRefreshRate() As Byte
        Dim dm As DEVMODE
        dm.dmSize = CShort(Len(dm))
        EnumDisplaySettings(Nothing, -1, dm)
        Return CByte(dm.dmDisplayFrequency)
    End Function
End Module
