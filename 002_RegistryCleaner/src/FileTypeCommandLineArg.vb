' Resolves the command line of a file-type registry entry to the program or file it targets, and
' checks icon paths and CLSID keys. GetFileTarget sends the string to GetTargetPath, which expands
' environment variables, cuts off placeholders and tries separators until a piece looks like a
' rooted path with an extension. If that path is not on disk, noPathToFullPath treats it as a bare
' name and searches System32, then the Windows directory, then the App Paths registry key.
' Failures inside GetFileTarget come back as "" rather than as exceptions.
Imports Microsoft.Win32
Imports System.IO
Imports System.Text.RegularExpressions



Module Module2

    Public Class FileTypeCommandLineArg
        Function GetFileTarget(ByVal strCommandLineArg As String) As String
            '此部分用于修正:在排错时无法获取"rundll32.exe user32.dll,ShowIcons %windir%\system32\user32.dll"的问题
            If InStr(strCommandLineArg.ToLower, "rundll32") > 0 Then Return strCommandLineArg


            '逗号分隔开,再从左边截取掉空格,然后去掉引号得到目标路径
            Try

                '先获取目标路径
                Dim strFile As String = GetTargetPath(strCommandLineArg)
                If strFile = "" Then Return ""

                '如果目标路径不是带路径的全路径,即不带盘符和级的全路径,则试图查找系统目录、windows目录、注册表
                '来获得完整的全路径
                If FileOrDirIsExist(strFile) Then
                    Return strFile
                Else
                    ' Reached for bare names such as "notepad", which the folder and App Paths
                    ' searches may turn into a full path.
                    Return noPathToFullPath(strFile)
                End If

            Catch ex As Exception
                ' Exceptions from the helpers, including one thrown by FindInAppPaths when the App
                ' Paths key cannot be opened, become "", so callers only test for an empty string.
                Return ""
            End Try
        End Function


        Private Function GetTargetPath(ByVal strCommandLineArg As String) As String

            '去掉%后面的部分,如WINDBG.EXE  "%1"
            '去掉%后面的部分,如rundll32.exe user32.dll,ShowIcons %windir%\system32\user32.dll

            strCommandLineArg = Environment.ExpandEnvironmentVariables(strCommandLineArg)
            '为防止出现WINDBG.exe "%1"的情况,先去掉"%后面的，再用%分隔
            If InStr(strCommandLineArg, """%") <> 0 Then
                ' Environment variables are already expanded, so any % left is a placeholder. For
                ' WINDBG.EXE "%1" the split on "% keeps WINDBG.EXE plus a trailing space, which
                ' the later Trim removes.
                strCommandLineArg = Regex.Split(strCommandLineArg, """%")(0)
            ElseIf InStr(strCommandLineArg, "%") <> 0 Then
                strCommandLineArg = Regex.Split(strCommandLineArg, "%")(0)
            End If


            ' Each pass takes the text before the first separator, removes every quote, trims it,
            ' and returns it once isValidPath accepts it. For "C:\Program Files\App\app.exe" /open
            ' the comma pass gives a candidate ending in "/open", which has no dot in the checked
            ' positions. The " /" pass then yields C:\Program Files\App\app.exe, which is
            ' accepted.
            Dim arr() As String = Regex.Split(strCommandLineArg, ",")
            Dim tmp As String

            tmp = Trim(arr(0).Replace("""", ""))
            If isValidPath(tmp) Then Return tmp

            arr = Regex.Split(strCommandLineArg, " ,")
            tmp = Trim(arr(0).Replace("""", ""))
            If isValidPath(tmp) Then Return tmp


            arr = Regex.Split(strCommandLineArg, " /")
            tmp = Trim(arr(0).Replace("""", ""))
            If isValidPath(tmp) Then Return tmp


            arr = Regex.Split(strCommandLineArg, " -")
            tmp = Trim(arr(0).Replace("""", ""))
            If isValidPath(tmp) Then Return tmp


            arr = Regex.Split(strCommandLineArg, " """)
            tmp = Trim(arr(0).Replace("""", ""))
            If isValidPath(tmp) Then Return tmp


            arr = Regex.Split(strCommandLineArg, """ ")
            tmp = Trim(arr(0).Replace("""", ""))
            If isValidPath(tmp) Then Return tmp

            ' When no pass succeeds, the whole unquoted string is returned, and GetFileTarget
            ' checks it on disk or searches for it by name.
            Return Trim(strCommandLineArg.Replace("""", ""))

        End Function
        ''' <summary>
        ''' 判断是否存在CLSID键值,因为CLSID值中含有被占用的C\S\I\D,所以用字符串
        ''' </summary>
        ''' <param name="CLSName">CLSID名</param>
        Public Function ClSIDExists(ByVal CLSName As String) As Boolean
            ' The key is opened only to test that it exists and is closed at once.
            Dim Reg As RegistryKey = Registry.ClassesRoot.OpenSubKey("CLSID\" & CLSName)
            If Not Reg Is Nothing Then
                Reg.Close()
                Return True
            End If
            Return False
        End Function



        ''' <summary>
        ''' Drive-rooted values are checked only up to the first comma, so D:\dll.dll,15 tests
        ''' D:\dll.dll. If an exception is caught, such as a value shorter than three characters,
        ''' the function ends without a Return and yields False.
        ''' </summary>
        Public Function IsValidIconPath(ByVal icoPath As String) As Boolean

            Try

                '是本程序添加的情况
                If InStr(icoPath, "[#FL_System_dll") > 0 Then Return False

                If Char.IsLetter(icoPath.Chars(0)) AndAlso icoPath.Chars(1) = ":" AndAlso icoPath.Chars(2) = "\" Then
                    '如果开头是带盘符的,则再处理,如D:\dll.dll,15,则要先作处理再判断
                    Return FileOrDirIsExist(icoPath.Split(","c)(0))
                Else
                    '如果开头是不带盘符的,可能是类似dll.dll是不带盘符的ico文件
                    '此时则不要删除
                    Return True
                End If

            Catch ex As Exception

            End Try
        End Function

        ''' <summary>
        ''' Accepts a drive-rooted path, or on a "/" separator platform a path starting with "/", if
        ''' a dot is third, fourth or fifth from the end. That means an extension of two to four
        ''' characters: in D:\x\a.dll the dot is at Length-4.
        ''' </summary>
        Private Function isValidPath(ByVal FullPath As String) As Boolean
            '判断是否是路径,包括带盘符的路径,及不带盘符的文件
            ' Under Mono a full path starts at "/" instead of a drive.
            If (Char.IsLetter(FullPath.Chars(0)) AndAlso FullPath.Chars(1) = ":" AndAlso FullPath.Chars(2) = "\") OrElse (Path.DirectorySeparatorChar = "/"c AndAlso FullPath.StartsWith("/")) Then
                '如果开头是带盘符的,则再处理,如D:\dll.dll,15,则要先作处理再判断
                If FullPath.Chars(FullPath.Length - 3) = "." OrElse FullPath.Chars(FullPath.Length - 4) = "." OrElse _
                    FullPath.Chars(FullPath.Length - 5) = "." Then
                    Return True
                End If
            End If

            Return False
        End Function

        ''' <summary>
        ''' An existing directory also counts as a match. I/O exceptions give False.
        ''' </summary>
        Private Function FileOrDirIsExist(ByVal FileOrDirName As String) As Boolean
            Try

                '先怀疑是文件
                If IO.File.Exists(FileOrDirName) OrElse IO.Directory.Exists(FileOrDirName) Then
                    Return True
                Else
                    Return False
                End If


            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>
        ''' The first non-empty result wins, so a copy in System32 hides one in the Windows
        ''' directory or in App Paths.
        ''' </summary>
        Private Function noPathToFullPath(ByVal strFileName As String) As String
            ''文件不带路径则去查找
            Dim result As String
            '去系统目录查看文件是否存在不是全路径
            result = FindInSystem32(strFileName)
            If result <> "" Then Return result

            '去windows目录查看文件是否存在不是全路径
            result = FindInWindows(strFileName)
            If result <> "" Then Return result

            '去注册表appPath找文件
            result = FindInAppPaths(strFileName)
            If result <> "" Then Return result


            Return ""
        End Function

        ''' <summary>
        ''' Tries the name as given, then with ".exe" added, and finally name + ".exe" relative to
        ''' the current directory.
        ''' </summary>
        Private Function FindInSystem32(ByVal filePath As String) As String
            '判断文件是否在System32目录 
            '# <param name="filePath">文件路径</param> 

            Dim sysPath As String = System.Environment.SystemDirectory
            '这行语句得到的只是System32目录。

            If IO.File.Exists(sysPath + Path.DirectorySeparatorChar + filePath) Then
                Return sysPath + Path.DirectorySeparatorChar + filePath
            ElseIf IO.File.Exists(sysPath + Path.DirectorySeparatorChar + filePath + ".exe") Then
                Return sysPath + Path.DirectorySeparatorChar + filePath + ".exe"
            ElseIf IO.File.Exists(filePath + ".exe") Then
                Return filePath + ".exe"
            Else
                Return ""
            End If
        End Function

        Private Function FindInWindows(ByVal filePath As String) As String
            ' The Windows directory is taken as the parent of the system directory, so
            ' C:\Windows\System32 gives C:\Windows.
            Dim winPath As String = IO.Directory.GetParent(System.Environment.SystemDirectory).ToString()
            If IO.File.Exists(winPath + Path.DirectorySeparatorChar + filePath) Then
                Return winPath + Path.DirectorySeparatorChar + filePath

            ElseIf IO.File.Exists(winPath + Path.DirectorySeparatorChar + filePath + ".exe") Then
                Return winPath + Path.DirectorySeparatorChar + filePath + ".exe"
            ElseIf IO.File.Exists(filePath + ".exe") Then
                Return filePath + ".exe"
            Else
                Return ""
            End If
        End Function

        Private Function FindInAppPaths(ByVal filePath As String) As String
            ' Subkey names are read and the parent key is closed before matching. Each match opens
            ' its own subkey.
            Dim appPathsKey As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths")
            Dim arrSub As String()
            Try
                arrSub = appPathsKey.GetSubKeyNames()
            Finally
                If Not appPathsKey Is Nothing Then appPathsKey.Close()
            End Try
            For Each f As String In arrSub
                ' A failing key is skipped and the loop goes on. A match returns that key's default
                ' value (the program's full path), or "" if it is absent.
                Try
                    ' The whole name must match, ignoring case, so "WinWord.exe" matches a subkey
                    ' "winword.exe" but "winword" does not.
                    If String.Equals(filePath, f, StringComparison.OrdinalIgnoreCase) Then
                        Using subKey As RegistryKey = Registry.LocalMachine.OpenSubKey( _
                        "SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths\" + f)
                            Return CStr(subKey.GetValue("", ""))
                        End Using
                    End If
                Catch ex As Exception
                    '异常，忽略
                End Try
            Next
            Return ""
        End Function
    End Class

End Module
