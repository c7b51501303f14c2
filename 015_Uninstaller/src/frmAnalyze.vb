''' <summary>
''' 分析结果窗口：Analyze 把找到的注册表项、文件、文件夹和快捷方式加入 livSummary，
''' 并在状态栏 statusBar1 的 LIStatus 上显示正在扫描的位置。
''' </summary>
Public Class frmAnalyze

End Class
