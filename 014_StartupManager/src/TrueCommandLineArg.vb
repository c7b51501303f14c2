' Turns a startup command line into the full path of the program it runs. GetFileTarget first
' removes quotes and arguments through GetFilePath, which calls proLast to cut off switches after
' the last backslash. It then checks the result as given, in the system directory, in the Windows
' directory and under the App Paths registry key, in that order. Each search returns "" when it
' finds nothing, and GetFileTarget turns any exception into "".
Imports System.IO
Public Class TrueCommandLineArg

	#Region "Files that end in .exe are easy- The following functions extracts .exe files from command line strings"

	Private Function GetFilePath(ByVal strFile As String) As String
        Try

            ' Empty or Nothing input skips this block and returns Nothing. Input of a lone quote
            ' character gives the second Remove a negative index, and the Catch returns "".
            If strFile <> "" Then
                strFile = Environment.ExpandEnvironmentVariables(strFile)
                If (strFile.Chars(0) = """") And (strFile.Chars(strFile.Length - 1) = """") Then Return strFile.Remove(0, 1).Remove(strFile.Remove(0, 1).Length - 1, 1)
                If strFile.Length > 5 Then
                    ' A dot three, four or five characters from the end is taken as an extension,
                    ' so "C:\x\app.exe" is returned whole.
                    If (strFile.Chars(strFile.Length - 3) = ".") Or (strFile.Chars(strFile.Length - 4) = ".") Or (strFile.Chars(strFile.Length - 5) = ".") Then Return Trim(strFile)
                Else
                    Return Trim(strFile)
                End If
                Dim strSplit() As String = strFile.Split(""""c)
                ' Text after the first quote wins: "C:\a b\x.exe" /s in quotes splits into "",
                ' C:\a b\x.exe and " /s", and the second piece is returned.
                If Not strSplit.Length = 1 Then Return Trim(strSplit(1))
                strSplit = strFile.Split("/"c)
                If strSplit.Length = 1 Then strSplit = strFile.Split("-"c)
                ' For example, C:\dir\app.exe -min has no slash, so it splits on the hyphen. Piece
                ' 0, "C:\dir\app.exe ", goes to proLast, which cuts it at the space.
                If strSplit.Length = 1 Then strSplit = strFile.Split(" "c)
                Return Trim(proLast(strSplit(0)))

            End If

        Catch ex As Exception
            Return ""
        End Try


	End Function
	Private Function proLast(ByVal strFile As String) As String

		Dim Found As Boolean = False
		Dim FirstFound As Int16
		Dim length As Int16 = strFile.Length
		Dim start As Int16

		For start = length - 1 To 0 Step -1
            If strFile.Chars(start) = "\" Then
                FirstFound = start
                Found = True
                Exit For
            End If
        Next
		' Without a backslash the string is returned unchanged; otherwise the first space, hyphen
		' or slash after the last backslash ends the path.
		If Found Then
			For start = FirstFound To length - 1
                If (strFile.Chars(start) = " ") Or (strFile.Chars(start) = "-") Or (strFile.Chars(start) = "/") Then
                    Return strFile.Substring(0, start)
                End If
            Next
		End If
		Return strFile
	End Function
	Public Function GetFileTarget(ByVal strFile As String) As String
        Try
            Dim strPath As String = GetFilePath(strFile)
            If File.Exists(strPath) Then Return strPath
            ' Each search runs twice, once to test and once to return. Because of the order, a
            ' file in the system directory shadows one with the same name in the Windows
            ' directory.
            If Not FindInSystem32(strPath) = "" Then Return FindInSystem32(strPath)
            If Not FindInWindows(strPath) = "" Then Return FindInWindows(strPath)
            If Not FindInAppPaths(strPath) = "" Then Return FindInAppPaths(strPath)
            Return ""
        Catch ex As Exception

            Return ""
        End Try


	End Function
	Private Function FindInSystem32(ByVal filePath As String) As String

		Dim strSys32 As String = Environment.SystemDirectory
		If File.Exists(strSys32 & Path.DirectorySeparatorChar & filePath) Then
			Return strSys32 & Path.DirectorySeparatorChar & filePath
        ElseIf File.Exists(strSys32 & Path.DirectorySeparatorChar & filePath & ".exe") Then
            Return strSys32 & Path.DirectorySeparatorChar & filePath & ".exe"
        ElseIf File.Exists(filePath & ".exe") Then
            Return filePath & ".exe"
        Else : Return ""
		End If

	End Function
	Private Function FindInWindows(ByVal filePath As String) As String

		Dim strWinPath As String = Directory.GetParent(Environment.SystemDirectory).ToString
		If File.Exists(strWinPath & Path.DirectorySeparatorChar & filePath) Then
			Return strWinPath & Path.DirectorySeparatorChar & filePath
        ElseIf File.Exists(strWinPath & Path.DirectorySeparatorChar & filePath & ".exe") Then
            Return strWinPath & Path.DirectorySeparatorChar & filePath & ".exe"
        ElseIf File.Exists(filePath & ".exe") Then
            Return filePath & ".exe"
        Else : Return ""
		End If

	End Function
	Private Function FindInAppPaths(ByVal filePath As String) As String

		Dim Mykey As Microsoft.Win32.RegistryKey
		Mykey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths")
		Using Mykey
			' A missing App Paths key leaves Mykey Nothing, so GetSubKeyNames throws outside the
			' inner Try and GetFileTarget returns "". The whole key name must match, so "app"
			' finds no entry named "app.exe".
			For Each inputString As String In Mykey.GetSubKeyNames
				Try
					' The name matches in any letter case. The entry's default value (the program's full
					' path) is returned, or "" when absent, and errors on one entry are skipped.
					If String.Equals(filePath, inputString, StringComparison.OrdinalIgnoreCase) Then
						Using subKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths\" & inputString)
							Return CType(subKey.GetValue("", ""), String)
						End Using
					End If
				Catch ex As Exception
				End Try
			Next
		End Using
		Return ""

	End Function


#End Region

End Class
