' Shared state and helpers for the forms. The public fields carry the startup choice, the selected
' paths and the password between forms. The helpers read the Caps Lock state, paint a gradient
' background, style a password box and gather every file under a folder tree. getFolderFiles
' appends into one array across calls, so a caller must clear it before reusing the object.
Imports System.IO
Imports System.Security.Cryptography
Imports LORVARA
Module Module2

	Public PromType As String
	Public SelectedFileOrDir() As String
	Public strPWD As String
	Public haveComArg As Boolean

	Private Declare Function GetKeyboardState Lib "user32" (ByRef pbKeyState As Byte) As Integer

	''' <summary>
	''' Reads the whole 256-byte key state table through user32; only the Caps Lock entry is used.
	''' </summary>
	Function CapsLockOpen() As Boolean
		Dim keyState(255) As Byte
		GetKeyboardState(keyState(0))
		' Index 20 is the Caps Lock virtual key; the low toggle bit of its state byte means on.
		CapsLockOpen = CBool((keyState(20) And 1) <> 0)
	End Function

	''' <summary>
	''' Paints a left-to-right gradient into a bitmap the size of the control, then hands that
	''' bitmap to the control as its background.
	''' </summary>
	Public Sub DrawShadeColor(ByVal controlName As Control, ByVal startColor As Color, ByVal endColor As Color)
		Dim drawArea As Rectangle = New Rectangle(0, 0, controlName.Width, controlName.Height)
		Dim fillBitmap As New Bitmap(drawArea.Width, drawArea.Height, Imaging.PixelFormat.Format24bppRgb)

		Dim fillBrush As System.Drawing.Drawing2D.LinearGradientBrush = _
		  New System.Drawing.Drawing2D.LinearGradientBrush( _
		  drawArea, startColor, endColor, 0, True)
		Dim fillGraphic As Graphics = Graphics.FromImage(fillBitmap)
		fillGraphic.FillRectangle(fillBrush, drawArea)
		fillGraphic.Dispose()
		fillBrush.Dispose()
		controlName.BackgroundImage = fillBitmap
	End Sub

	Public Sub TextboxXPPWD(ByVal textboxName As TextBox)
		textboxName.Font = New Font("Wingdings", 7.8!, FontStyle.Bold, GraphicsUnit.Point)
		textboxName.ForeColor = Color.Green
		textboxName.PasswordChar = "l"
	End Sub

	Public Class getFolderFiles
		Public fileName() As String
		Private EachItem As String
		Private EachDir As String
		Private i As Integer

		Public Sub getFiles(ByVal strDirName As String)
			' The counter restarts only when the list has been cleared; otherwise new paths are
			' appended after the earlier ones.
			If fileName Is Nothing Then i = 0
			getCurrentDirFile(strDirName)
			getChildDir(strDirName)
		End Sub

		Private Sub getCurrentDirFile(ByVal strCurrentDirName As String)
			For Each EachItem In Directory.GetFiles(strCurrentDirName)
				ReDim Preserve fileName(i)
				fileName(i) = EachItem
				i += 1
			Next
		End Sub

		''' <summary>
		''' Walks subfolders depth first; a folder that throws is skipped along with its subtree,
		''' while its siblings are still read.
		''' </summary>
		Private Sub getChildDir(ByVal strCurrentDir As String)
			For Each EachDir In Directory.GetDirectories(strCurrentDir)
				Try
					getCurrentDirFile(EachDir)
					getChildDir(EachDir)
				Catch
				End Try
			Next
		End Sub

	End Class

End Module
