' Loads and saves which desktop system icons are shown, using per-user registry values keyed by
' CLSID. GetDesktopSystemIcons fills a ListView with one row per CLSID (display name, then CLSID),
' where checked means shown, and appends each found icon to the given ImageList. GetClassName and
' GetClassIcon resolve names and icons from HKEY_CLASSES_ROOT\CLSID. SaveDesktopSystemIcons walks
' the same rows and writes 0 for checked and 1 for unchecked, so it depends on the row layout the
' loader builds. GetSetFirstIcon separately reads or writes a SortOrderIndex value that picks
' which of two icons comes first.
Namespace IconManager
Module Module4

    '新加载桌面图标的方法，使用此方法可以更好，不易出错。
    Public Sub GetDesktopSystemIcons(ByVal ListViewName As ListView, ByVal imageListName As ImageList)
        ' ClassArray records every CLSID found under NewStartPanel, so the default icons added at
        ' the end are not listed twice.
        Dim ClassArray As New ArrayList
        ' Two-element row: index 0 is the display name column and index 1 the CLSID, which
        ' SaveDesktopSystemIcons later reads back through SubItems(1).
        Dim ClassID(1) As String
        Dim lvi As ListViewItem

        '加载用户曾经隐藏过的
        '与此同时还捕捉是否有系统图标需要加载的。
        Dim RegHideValue As Microsoft.Win32.RegistryKey = _
            Microsoft.Win32.Registry.CurrentUser.OpenSubKey( _
        "Software\Microsoft\Windows\CurrentVersion\Explorer\HideDesktopIcons\NewStartPanel")
        Try
            Dim strClassID As String
            ' If the NewStartPanel key does not exist, RegHideValue is Nothing, GetValueNames
            ' throws, and the outer Catch skips the whole loop; the four default icons below are
            ' then all added unchecked.
            For Each strClassID In RegHideValue.GetValueNames
                ' Each value gets its own Try, so one unreadable CLSID drops only its row and the
                ' loop goes on with the rest.
                Try
                    ClassID(0) = GetClassName(strClassID)
                    ClassID(1) = strClassID
                    ClassArray.Add(strClassID)
                    lvi = New ListViewItem(ClassID)
                    ' A stored 0, or a missing value that defaults to 0, means shown, so the row
                    ' is checked; any other number leaves it unchecked.
                    If RegHideValue.GetValue(strClassID, 0) = 0 Then
                        lvi.Checked = True
                    End If
                    Dim ClassIcon As Icon = GetClassIcon(strClassID)
                    If ClassIcon IsNot Nothing Then
                        imageListName.Images.Add(ClassIcon)
                        ' Count - 1 is the index of the image just appended, so the row points to
                        ' its own icon; rows without an icon keep the default image index.
                        lvi.ImageIndex = imageListName.Images.Count - 1
                    End If
                    ListViewName.Items.Add(lvi)
                Catch ex As Exception

                End Try
            Next
        Catch ex As Exception

        End Try


        Try
            '单独捕捉我的电脑图标，因为它可以是系统“隐藏”的。
            ClassID(0) = GetClassName("{645FF040-5081-101B-9F08-00AA002F954E}")
            ClassID(1) = "{645FF040-5081-101B-9F08-00AA002F954E}"
            lvi = New ListViewItem(ClassID)
            ' This CLSID is tracked under Policies\NonEnum rather than NewStartPanel, and is not
            ' put in ClassArray, so it always gets exactly this one row.
            RegHideValue = Microsoft.Win32.Registry.CurrentUser.OpenSubKey( _
                 "Software\Microsoft\Windows\CurrentVersion\Policies\NonEnum")
            If RegHideValue Is Nothing Then
                lvi.Checked = True
            Else
                ' Only a stored 1 hides it; a missing key or any other value counts as shown.
                If RegHideValue.GetValue(ClassID(1), 0) = 1 Then
                    lvi.Checked = False
                Else
                    lvi.Checked = True
                End If
            End If
            Dim ClassIcon As Icon = GetClassIcon(ClassID(1))
            If ClassIcon IsNot Nothing Then
                imageListName.Images.Add(ClassIcon)
                lvi.ImageIndex = imageListName.Images.Count - 1
            End If
            ListViewName.Items.Add(lvi)
        Catch ex As Exception

        End Try

        '添加系统图标
        '由于默认图标就是会显示，所以隐藏这一项也不显示。
        '所以如果某个默认图标的项还没有出现过，就再添加一个标准的到里面去。

        If Not ClassArray.Contains("{20D04FE0-3AEA-1069-A2D8-08002B30309D}") Then
            AddSystemIcon("{20D04FE0-3AEA-1069-A2D8-08002B30309D}", ListViewName, imageListName)
        End If
        If Not ClassArray.Contains("{450D8FBA-AD25-11D0-98A8-0800361B1103}") Then
            AddSystemIcon("{450D8FBA-AD25-11D0-98A8-0800361B1103}", ListViewName, imageListName)
        End If
        If Not ClassArray.Contains("{208D2C60-3AEA-1069-A2D7-08002B30309D}") Then
            AddSystemIcon("{208D2C60-3AEA-1069-A2D7-08002B30309D}", ListViewName, imageListName)
        End If
        If Not ClassArray.Contains("{871C5380-42A0-1069-A2EA-08002B30309D}") Then
            AddSystemIcon("{871C5380-42A0-1069-A2EA-08002B30309D}", ListViewName, imageListName)
        End If

    End Sub

    '添加桌面系统图标，如果图标没有添加进去则添加。无论是被隐藏的，还是系统没有默认加载的。
    Private Sub AddSystemIcon(ByVal ClassID As String, ByVal ListViewName As ListView, ByVal imageListName As ImageList)
        ' Any failure while building the row drops it silently, so the list may simply lack that
        ' icon.
        Try

            Dim ClassArray(1) As String
            ClassArray(0) = GetClassName(ClassID)
            ClassArray(1) = ClassID
            Dim lvi As New ListViewItem(ClassArray)
            lvi.Checked = False
            Dim ClassIcon As Icon = GetClassIcon(ClassID)
            If ClassIcon IsNot Nothing Then
                imageListName.Images.Add(ClassIcon)
                lvi.ImageIndex = imageListName.Images.Count - 1
            End If
            ListViewName.Items.Add(lvi)
        Catch ex As Exception

        End Try

    End Sub

    '获取对象的名称,某个ID的名称。
    Private Function GetClassName(ByVal ClassID As String) As String
        Try
            ' A missing CLSID key makes OpenSubKey return Nothing and the call throw, which
            ' returns an empty string; GetDefaultClassName is consulted only when the key exists
            ' but its default value is empty.
            Dim ClassName As String = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey( _
                    "CLSID\" + ClassID).GetValue("", "")
            If ClassName = "" Then
                ClassName = GetDefaultClassName(ClassID)
            End If
            Return ClassName
        Catch ex As Exception
            Return ""
        End Try
    End Function

    '获取默认显示的系统图标的名称.
    Private Function GetDefaultClassName(ByVal ClassID As String) As String
        ' Fallback names for a fixed set of CLSIDs; an unknown CLSID gives an empty string, so its
        ' row shows no name.
        Select Case ClassID
            Case "{21EC2020-3AEA-1069-A2DD-08002B30309D}"
                Return "Control Panel"
            Case "{992CFFA0-F557-101A-88EC-00DD010CCC48}"
                Return "拨号网络"
            Case "{871C5380-42A0-1069-A2EA-08002B30309D}"
                Return "Internet Explorer"
            Case "{20D04FE0-3AEA-1069-A2D8-08002B30309D}"
                Return "My Computer"
            Case "{208D2C60-3AEA-1069-A2D7-08002B30309D}"
                Return "网上邻居"
            Case "{2227A280-3AEA-1069-A2DE-08002B30309D}"
                Return "Printers"
            Case "{645FF040-5081-101B-9F08-00AA002F954E}"
                Return "Recycle Bin"
            Case "{D6277990-4C6A-11CF-8D87-00AA0060F5BF}"
                Return "Scheduled Tasks"
            Case "{450D8FBA-AD25-11D0-98A8-0800361B1103}"
                Return "My Documents"
        End Select
        Return ""
    End Function

    '获取对象的图标
    'Windows Registry Editor Version 5.00
    '[HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\DefaultIcon]
    '@=hex(2):25,00,53,00,79,00,73,00,74,00,65,00,6d,00,52,00,6f,00,6f,00,74,00,25,
    '  00,5c,00,73,00,79,00,73,00,74,00,65,00,6d,00,33,00,32,00,5c,00,73,00,68,00,
    '  65,00,6c,00,6c,00,33,00,32,00,2e,00,64,00,6c,00,6c,00,2c,00,2d,00,31,00,30,
    '  00,31,00,00,00
    Private Function GetClassIcon(ByVal ClassID As String) As System.Drawing.Icon
        Try
            Dim DefaultIconKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("CLSID\" + ClassID + "\DefaultIcon")
            Dim MyClsIcon As New LORVARA.MyClsIcon
            ' Environment variables in the DefaultIcon value are expanded before the text is split
            ' into file and index.
            Dim RegPath As String = System.Environment.ExpandEnvironmentVariables(DefaultIconKey.GetValue("", ""))

            ' The value is split at commas: for "C:\x\icons.dll,3" the first argument is
            ' "C:\x\icons.dll" and the second "3", the index being taken from the unexpanded
            ' value. A missing DefaultIcon key or a value without a comma throws and yields
            ' Nothing.
            Return MyClsIcon.ExtractIcons(RegPath.Split(",")(0), DefaultIconKey.GetValue("", "").split(",")(1))
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    '“新”方式保存图标列表中的数据
    Public Sub SaveDesktopSystemIcons(ByVal ListViewName As ListView)
        Try
            '写入NewStartPanel子项中
            Dim reghidevalue As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey( _
                            "Software\Microsoft\Windows\CurrentVersion\Explorer\HideDesktopIcons\NewStartPanel")
            Dim lvi As ListViewItem
            For Each lvi In ListViewName.Items
                Try
                    '隐藏我的电脑应为“写错”位置有最高优先级
                    If lvi.SubItems(1).Text <> "{645FF040-5081-101B-9F08-00AA002F954E}" Then
                        If lvi.Checked Then  '系统图标应为显示则保存数据0.
                            reghidevalue.SetValue(lvi.SubItems(1).Text, 0)
                        Else
                            reghidevalue.SetValue(lvi.SubItems(1).Text, 1)
                        End If
                    Else  '否则可能因为“默认”无法正常写入。需要单独写入。
                        Dim NonEnumKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey( _
                            "Software\Microsoft\Windows\CurrentVersion\Policies\NonEnum")
                        If lvi.Checked Then  '图标为显示则保存数据0.
                            NonEnumKey.SetValue("{645FF040-5081-101B-9F08-00AA002F954E}", 0)
                        Else
                            NonEnumKey.SetValue("{645FF040-5081-101B-9F08-00AA002F954E}", 1)
                        End If
                    End If
                Catch ex As Exception

                End Try
            Next
        Catch ex As Exception

        End Try

    End Sub


    '获取第一个显示的图标是“我的电脑”还是“我的文档”
    '二个值会对应不同的注册表位置。因为它们在不同的文件夹下。
    '当其他图标一同显示的时候，第一个显示的如果是我的电脑，在我的电脑左侧。
    '如果为文档默认是在右侧。
    Public Property GetSetFirstIcon() As String
        Get
            'Computer = 84                 ' 54 HEX 
            'Documents = 72                ' 48 HEX 
            'CLSID\{450D8FBA-AD25-11D0-98A8-0800361B1103}\\SortOrderIndex
            Try
                ' GetValue returns an Object converted to Byte; a missing value gives 0, and a
                ' value that will not fit in a Byte throws and falls to the Catch.
                Dim SortOrderIndex As Byte = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("CLSID\{450D8FBA-AD25-11D0-98A8-0800361B1103}").GetValue("SortOrderIndex", 0)
                ' Only 72 selects "My Documents"; 84, 0 and every other value report "My
                ' Computer".
                If SortOrderIndex = 84 Then
                    Return "My Computer"
                ElseIf SortOrderIndex = 72 Then
                    Return "My Documents"
                Else
                    Return "My Computer"
                End If
            Catch ex As Exception
                Return "My Computer"
            End Try

        End Get
        Set(ByVal value As String)
            Try
                ' Any string other than exactly "My Computer" writes 72, the value the getter
                ' reads as "My Documents".
                If value = "My Computer" Then
                    ' This writes under HKEY_CLASSES_ROOT; a failed write, such as one refused for
                    ' lack of access, is swallowed, so the caller gets no sign it did not happen.
                    Microsoft.Win32.Registry.ClassesRoot.CreateSubKey("CLSID\{450D8FBA-AD25-11D0-98A8-0800361B1103}").SetValue("SortOrderIndex", 84)
                Else
                    Microsoft.Win32.Registry.ClassesRoot.CreateSubKey("CLSID\{450D8FBA-AD25-11D0-98A8-0800361B1103}").SetValue("SortOrderIndex", 72)
                End If

            Catch ex As Exception
            End Try

        End Set
    End Property


End Module
End Namespace
