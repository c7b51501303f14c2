' Reports an expiry flag read from the current user's Internet Settings registry key; only a
' stored value of 1 counts as expired.
Imports Microsoft.Win32

Module Module1
	''' <summary>
	''' Is Expired
	''' </summary>
	Public ReadOnly Property IsExpired() As Boolean
		Get
			Dim Key As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Internet Settings")
			Try
				If Key.GetValue("Expire") = 1 Then
					Return True
				Else
					Return False
				End If
			Catch
				' A missing key leaves Key as Nothing, so errors reaching here report not expired.
				Return False
			End Try
		End Get
	End Property


End Module
