' Starts the program by checking the Windows version, registration and password, and ends the
' process if a check fails. It then turns the command-line arguments into the selected path list,
' shows the first form and runs a message loop with no main form.
Imports LORVARA
Module Module4

	<STAThread()> _
	Public Sub Main(ByVal comArg() As String)
		Application.EnableVisualStyles()

		If Not DetectWindowsVersion.WindowsVersionOK Then End

		Try
			Dim strRegInfo As String
			strRegInfo = MyClsDetermineRegister.DetermineRegistered
			If strRegInfo = "Registered" Then
			ElseIf strRegInfo = "Expired" Then
				End
			End If
			If Not DeterminePassword.DeterminePWD Then End
		Catch ex As Exception
			MessageBox.Show(ex.Message)
			End
		End Try

		If comArg.Length <> 0 Then
			haveComArg = True
			Dim strArg As String = ""
			Dim j, words As Integer
			Dim item As String
			For j = 0 To comArg.Length - 1
				strArg = strArg & " " & comArg(j)
			Next
			words = 0
			' Arguments are rejoined with spaces, so Remove(0, 2) drops that added leading space
			' and the first argument's first character before the text is split on commas.
			For Each item In strArg.Remove(0, 2).Split(",")
				ReDim Preserve SelectedFileOrDir(words)
				SelectedFileOrDir.SetValue(Trim(item), words)
				words = words + 1
			Next
		Else
			haveComArg = False
		End If

		Dim objfrmPromType As New frmPromType
		objfrmPromType.Show()

		Application.Run()
	End Sub

End Module
