Imports Microsoft.Win32

Partial Module MyCls
#Region "IE管理器"
    ''' <summary>
    ''' Internet Explorer 的注册表设置:基本信息、地址模板、选项、工具栏、选项及菜单限制、修复
    ''' </summary>
    Public Class MyClsIE
        Private Const IEMain As String = "Software\Microsoft\Internet Explorer\Main"
        Private Const IEPolicies As String = "Software\Policies\Microsoft\Internet Explorer"
        Private Const UrlTemplate As String = "SOFTWARE\Microsoft\Internet Explorer\Main\UrlTemplate"
        Private Const ToolBar As String = "Software\Microsoft\Internet Explorer\Toolbar"
        '本程序在 IE 工具栏上建立的按钮(只建一个)
        Private Const ToolBarBtn As String = "SOFTWARE\Microsoft\Internet Explorer\Extensions\{B7E3D8C1-3F2A-4C5D-9E6F-7A8B9C0D1E2F}"

#Region "IE基本信息"
        Public Property IEVersion() As String
            Get
                MainRK = Registry.LocalMachine
                Return MyClsREG_SZ.GetRegValue("SOFTWARE\Microsoft\Internet Explorer", "Version")
            End Get
            Set(ByVal Value As String)
                MainRK = Registry.LocalMachine
                MyClsREG_SZ.SetRegValue("SOFTWARE\Microsoft\Internet Explorer", "Version", Value)
            End Set
        End Property
        '"关于"中显示的更新版本
        Public Property IEMinorVersion() As String
            Get
                MainRK = Registry.LocalMachine
                Return MyClsREG_SZ.GetRegValue("SOFTWARE\Microsoft\Windows\CurrentVersion\Internet Settings", "MinorVersion")
            End Get
            Set(ByVal Value As String)
                MainRK = Registry.LocalMachine
                MyClsREG_SZ.SetRegValue("SOFTWARE\Microsoft\Windows\CurrentVersion\Internet Settings", "MinorVersion", Value)
            End Set
        End Property
        Public Property IEWinTitle() As String
            Get
                MainRK = Registry.CurrentUser
                Return MyClsREG_SZ.GetRegValue(IEMain, "Window Title")
            End Get
            Set(ByVal Value As String)
                MainRK = Registry.CurrentUser
                MyClsREG_SZ.SetRegValue(IEMain, "Window Title", Value)
            End Set
        End Property
        Public Property IEStartPage() As String
            Get
                MainRK = Registry.CurrentUser
                Return MyClsREG_SZ.GetRegValue(IEMain, "Start Page")
            End Get
            Set(ByVal Value As String)
                MainRK = Registry.CurrentUser
                MyClsREG_SZ.SetRegValue(IEMain, "Start Page", Value)
            End Set
        End Property
        Public Property IELocalPage() As String
            Get
                MainRK = Registry.CurrentUser
                Return MyClsREG_SZ.GetRegValue(IEMain, "Local Page")
            End Get
            Set(ByVal Value As String)
                MainRK = Registry.CurrentUser
                MyClsREG_SZ.SetRegValue(IEMain, "Local Page", Value)
            End Set
        End Property
        Public Property IEDownLoad() As String
            Get
                MainRK = Registry.CurrentUser
                Return MyClsREG_SZ.GetRegValue("Software\Microsoft\Internet Explorer", "Download Directory")
            End Get
            Set(ByVal Value As String)
                MainRK = Registry.CurrentUser
                MyClsREG_SZ.SetRegValue("Software\Microsoft\Internet Explorer", "Download Directory", Value)
            End Set
        End Property
        '地址模板(域名匹配):值名 1、2… 即优先次序
        Public Sub GetAutoAddress(ByVal livAutoAddress As ListView)
            Try
                ObjRK = Registry.LocalMachine.OpenSubKey(UrlTemplate)
                Dim arrName As String() = ObjRK.GetValueNames
                Array.Sort(arrName, Function(a, b) Val(a).CompareTo(Val(b)))
                For Each strName As String In arrName
                    livAutoAddress.Items.Add(New ListViewItem(New String() {CStr(ObjRK.GetValue(strName)), strName}))
                Next
            Catch
            End Try
        End Sub
        Public Sub SaveAutoAddress(ByVal livAutoAddress As ListView)
            Try
                Registry.LocalMachine.DeleteSubKeyTree(UrlTemplate)
            Catch
            End Try
            MainRK = Registry.LocalMachine
            For i As Integer = 0 To livAutoAddress.Items.Count - 1
                MyClsREG_SZ.SetRegValue(UrlTemplate, CStr(i + 1), livAutoAddress.Items(i).Text)
            Next
        End Sub
#End Region

#Region "IE选项"
        Public Property BrowseNewProcess() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_SZ.RegIsSeted("Software\Microsoft\Windows\CurrentVersion\Explorer\BrowseNewProcess", "BrowseNewProcess", "yes")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_SZ.SetRegValue("Software\Microsoft\Windows\CurrentVersion\Explorer\BrowseNewProcess", "BrowseNewProcess", "yes", Value)
            End Set
        End Property
        '以 Google 为 IE 的搜索引擎
        Public Property GoogleSearch() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_SZ.RegIsSeted(IEMain, "Search Page", "http://www.google.com")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_SZ.SetRegValue(IEMain, "Search Page", "http://www.google.com", Value)
            End Set
        End Property
        '关闭 IE 时清空临时文件(Persistent 为 0)
        Public Property Persistent() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_DWORD.RegIsSeted(True, "Software\Microsoft\Windows\CurrentVersion\Internet Settings\Cache", "Persistent")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue(True, "Software\Microsoft\Windows\CurrentVersion\Internet Settings\Cache", "Persistent", Value)
            End Set
        End Property
        '禁止下载文件(Internet 区域的 1803 为 3)
        Public Property NoIEDownload() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return CStr(MyClsREG_DWORD.GetRegValue("Software\Microsoft\Windows\CurrentVersion\Internet Settings\Zones\3", "1803")) = "3"
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsREG_DWORD.SetRegValue("Software\Microsoft\Windows\CurrentVersion\Internet Settings\Zones\3", "1803", IIf(Value, 3, 0))
            End Set
        End Property
        Public Property DisableImportExportFavorites() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_DWORD.RegIsSeted(IEPolicies, "DisableImportExportFavorites")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_DWORD.SetRegValue(IEPolicies, "DisableImportExportFavorites", Value)
            End Set
        End Property
        '禁止删除及更改 IE 历史记录
        Public Property IEHistory() As Boolean
            Get
                Return GetRegInternetItemValue("History")
            End Get
            Set(ByVal Value As Boolean)
                DisableInternetItem("History", Value)
            End Set
        End Property
        '禁止 IE 浏览网页
        Public Property DisabaleWebPage() As Boolean
            Get
                Return GetRegMenuItemValue(IEPolicies & "\Restrictions", "NoBrowse")
            End Get
            Set(ByVal Value As Boolean)
                DisableMenuItem(IEPolicies & "\Restrictions", "NoBrowse", Value)
            End Set
        End Property
        '收藏夹只显示常用的项目
        Public Property FavIntelliMenus() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_SZ.RegIsSeted(IEMain, "FavIntelliMenus", "yes")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_SZ.SetRegValue(IEMain, "FavIntelliMenus", "yes", Value)
            End Set
        End Property
        '禁用第三方工具栏及按钮
        Public Property EnableBrowserExtensions() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_SZ.RegIsSeted(IEMain, "Enable Browser Extensions", "no")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_SZ.SetRegValue(IEMain, "Enable Browser Extensions", "no", Value)
            End Set
        End Property
        '图片不自动缩放
        Public Property EnableAutoImageResize() As Boolean
            Get
                MainRK = Registry.CurrentUser
                Return MyClsBlnREG_SZ.RegIsSeted(IEMain, "Enable AutoImageResize", "no")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.CurrentUser
                MyClsBlnREG_SZ.SetRegValue(IEMain, "Enable AutoImageResize", "no", Value)
            End Set
        End Property
        '删除分级审查的密码
        Public Sub DelRatingPwd()
            Try
                Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\Ratings", True).DeleteValue("Key", False)
            Catch
            End Try
        End Sub
#End Region

#Region "IE工具栏"
        Public Property BGFilePath() As String
            Get
                MainRK = Registry.CurrentUser
                Return MyClsREG_SZ.GetRegValue(ToolBar, "BackBitmapIE5")
            End Get
            Set(ByVal Value As String)
                MainRK = Registry.CurrentUser
                MyClsREG_SZ.SetRegValue(ToolBar, "BackBitmapIE5", Value)
            End Set
        End Property
        '联网及未联网时的 LOGO;未选择的不改
        Public Sub SaveLogoValue(ByVal LogoFile1 As String, ByVal LogoFile2 As String)
            MainRK = Registry.CurrentUser
            If LogoFile1 <> "" Then MyClsREG_SZ.SetRegValue(ToolBar, "BrandBitmap", LogoFile1)
            If LogoFile2 <> "" Then MyClsREG_SZ.SetRegValue(ToolBar, "SmBrandBitmap", LogoFile2)
        End Sub
        Public Sub RecoverLogo()
            Try
                ObjRK = Registry.CurrentUser.OpenSubKey(ToolBar, True)
                ObjRK.DeleteValue("BrandBitmap", False)
                ObjRK.DeleteValue("SmBrandBitmap", False)
            Catch
            End Try
        End Sub
        Public Sub CreatToolBarBtn(ByVal BtnName As String, ByVal AppName As String, ByVal IconName As String, ByVal HotIconName As String)
            MainRK = Registry.LocalMachine
            MyClsREG_SZ.SetRegValue(ToolBarBtn, "CLSID", "{1FBA04EE-3024-11D2-8F1F-0000F87ABD16}")
            MyClsREG_SZ.SetRegValue(ToolBarBtn, "Default Visible", "Yes")
            MyClsREG_SZ.SetRegValue(ToolBarBtn, "ButtonText", BtnName)
            MyClsREG_SZ.SetRegValue(ToolBarBtn, "Exec", AppName)
            MyClsREG_SZ.SetRegValue(ToolBarBtn, "Icon", IconName)
            MyClsREG_SZ.SetRegValue(ToolBarBtn, "HotIcon", HotIconName)
        End Sub
        Public Sub DelToolBarBtn()
            Try
                Registry.LocalMachine.DeleteSubKeyTree(ToolBarBtn)
            Catch
            End Try
        End Sub
#End Region

#Region "选项及菜单限制"
        'Internet 选项的限制项
        Public Function GetRegInternetItemValue(ByVal ItemName As String) As Boolean
            Return GetRegMenuItemValue(IEPolicies & "\Control Panel", ItemName)
        End Function
        Public Sub DisableInternetItem(ByVal ItemName As String, ByVal Value As Boolean)
            DisableMenuItem(IEPolicies & "\Control Panel", ItemName, Value)
        End Sub
        '菜单的限制项:子键及值名
        Public Function GetRegMenuItemValue(ByVal SubKey As String, ByVal ItemName As String) As Boolean
            MainRK = Registry.CurrentUser
            Return MyClsBlnREG_DWORD.RegIsSeted(SubKey, ItemName)
        End Function
        Public Sub DisableMenuItem(ByVal SubKey As String, ByVal ItemName As String, ByVal Value As Boolean)
            MainRK = Registry.CurrentUser
            MyClsBlnREG_DWORD.SetRegValue(SubKey, ItemName, Value)
        End Sub
#End Region

#Region "IE修复"
        '让 IE 可以重新安装(IsInstalled 为 0)
        Public Property IENotIsInstalled() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted(True, "SOFTWARE\Microsoft\Active Setup\Installed Components\{89820200-ECBD-11cf-8B85-00AA005B4383}", "IsInstalled")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue(True, "SOFTWARE\Microsoft\Active Setup\Installed Components\{89820200-ECBD-11cf-8B85-00AA005B4383}", "IsInstalled", Value)
            End Set
        End Property
        '显示 XBM 格式的验证码图片(BlockXBM 为 0)
        Public Property BlockXBM() As Boolean
            Get
                MainRK = Registry.LocalMachine
                Return MyClsBlnREG_DWORD.RegIsSeted(True, "SOFTWARE\Microsoft\Internet Explorer\Security", "BlockXBM")
            End Get
            Set(ByVal Value As Boolean)
                MainRK = Registry.LocalMachine
                MyClsBlnREG_DWORD.SetRegValue(True, "SOFTWARE\Microsoft\Internet Explorer\Security", "BlockXBM", Value)
            End Set
        End Property
#End Region
    End Class
#End Region
End Module
