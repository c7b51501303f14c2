' 占位窗体:这些窗体由其它 issue 完成(文件暂由 WinXPManager.vbproj 的 Compile Remove 排除,或尚无文件)。
' 某窗体完成时删除它在这里的一行及 vbproj 中它的 Compile Remove 行。
