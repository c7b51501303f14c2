' Reads and toggles Windows sharing, anonymous-access and Explorer settings stored in the
' registry, and loads bitmaps embedded in the running assembly. Each Boolean property maps one
' registry value or subkey to a flag. The getter opens the key read-only and turns what it finds
' into True or False; the setter opens the key for writing and either writes the value or removes
' it. All properties share one module-level key field, which each accessor reassigns before use.
' Every accessor catches its errors, so getters fall back to a default and setters return without
' effect.
Imports System.Windows.Forms
Imports System.Drawing
Imports Microsoft.Win32
Module Module1

    ''' <summary>
    ''' Holds whichever registry key the current accessor has open; nothing carries over between
    ''' calls because each accessor reopens it.
    ''' </summary>
    Dim ObjRK As RegistryKey
    ''' <summary>
    ''' Resolved once when the module initialises and reused by every GetImage call.
    ''' </summary>
    Dim Refl As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()

    Public Function GetImage(ByVal FileName As String) As Bitmap
        ' Resource names carry the "ShareManager." prefix, so GetImage("x.png") loads
        ' "ShareManager.x.png"; a name with no matching resource yields no stream and the Bitmap
        ' cannot be built.
        Return New Bitmap(Refl.GetManifestResourceStream("ShareManager." & FileName))
    End Function

    Public ReadOnly Property IsExpired() As Boolean
        Get
            ObjRK = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Internet Settings")
            Try
                ' OpenSubKey returns Nothing for a missing key, so the call on Nothing throws and
                ' the Catch returns False; a missing value does not equal 1 and also gives False.
                If ObjRK.GetValue("Expire") = 1 Then Return True Else Return False
            Catch

                Return False
            End Try

        End Get
    End Property

    Public Property NoAutoShareWks() As Boolean
        Get
            Try
                ObjRK = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Services\lanmanserver\parameters")
                ' The -1 default keeps a missing value from counting as 0, so only an explicit 0
                ' reports True.
                If ObjRK.GetValue("AutoShareWks", -1) = 0 Then Return True Else Return False
            Catch

                Return False
            Finally
                If ObjRK IsNot Nothing Then ObjRK.Close()
            End Try
        End Get
        Set(ByVal Value As Boolean)
            Try
                ObjRK = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Services\lanmanserver\parameters", True)
                ' True stores the Integer 0 as a DWORD; False deletes the value, and passing False
                ' means an already absent value is not an error.
                If Value Then ObjRK.SetValue("AutoShareWks", 0) Else ObjRK.DeleteValue("AutoShareWks", False)
            Catch
            Finally
                If ObjRK IsNot Nothing Then ObjRK.Close()
            End Try
        End Set
    End Property

    Public Property NoAutoShareServer() As Boolean
        Get
            Try
                ObjRK = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Services\lanmanserver\parameters")
                ' Uses the same rule as NoAutoShareWks, but for the server setting.
                If ObjRK.GetValue("AutoShareServer", -1) = 0 Then Return True Else Return False
            Catch

                Return False
            Finally
                If ObjRK IsNot Nothing Then ObjRK.Close()
            End Try
        End Get
        Set(ByVal Value As Boolean)
            Try
                ObjRK = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Services\lanmanserver\parameters", True)
                If Value Then ObjRK.SetValue("AutoShareServer", 0) Else ObjRK.DeleteValue("AutoShareServer", False)
            Catch
            Finally
                If ObjRK IsNot Nothing Then ObjRK.Close()
            End Try
        End Set
    End Property

    Public Property RestrictAnonymous() As Boolean
        Get
            ObjRK = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("System\CurrentControlSet\Control\Lsa")
            Try
                ' Only a stored value of exactly 1 reports True; a missing key or value reports
                ' False.
                If ObjRK.GetValue("RestrictAnonymous") = 1 Then Return True Else Return False
            Catch

                Return False
            Finally
                If ObjRK IsNot Nothing Then ObjRK.Close()
            End Try
        End Get
        Set(ByVal Value As Boolean)
            Try
                ObjRK = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("System\CurrentControlSet\Control\Lsa", True)
                ' Writing 1 sets the flag, and deleting the value clears it rather than writing 0.
                If Value Then ObjRK.SetValue("RestrictAnonymous", 1) Else ObjRK.DeleteValue("RestrictAnonymous", False)
            Catch
            Finally
                If ObjRK IsNot Nothing Then ObjRK.Close()
            End Try
        End Set
    End Property

    Public Property DisSharedFolder() As Boolean
        Get
            Try
                ObjRK = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\microsoft\windows\CurrentVersion\Explorer\MyComputer\NameSpace\DelegateFolders")
                ' The flag is inverted: finding the fixed GUID subkey means False, and its absence
                ' means True.
                For Each name As String In ObjRK.GetSubKeyNames
                    If name = "{59031a47-3f72-44a7-89c5-5595fe6b30ee}" Then Return False
                Next
                Return True
            Catch
                ' An unreadable or missing parent key also reports True.
                Return True
            Finally
                If ObjRK IsNot Nothing Then ObjRK.Close()
            End Try

        End Get
        Set(ByVal Value As Boolean)
            Try
                ObjRK = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\microsoft\windows\CurrentVersion\Explorer\MyComputer\NameSpace\DelegateFolders", True)
                If Value Then
                    ' DeleteSubKey throws when the subkey is already gone, and the empty Catch
                    ' absorbs that.
                    ObjRK.DeleteSubKey("{59031a47-3f72-44a7-89c5-5595fe6b30ee}")
                Else
                    ObjRK.CreateSubKey("{59031a47-3f72-44a7-89c5-5595fe6b30ee}").Close()
                End If
            Catch
            Finally
                If ObjRK IsNot Nothing Then ObjRK.Close()
            End Try
        End Set
    End Property

    Public Property NoRecentDocsNetHood() As Boolean
        Get
            ObjRK = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer")
            Try
                ' Any value other than 1, or a missing policy key, reads as False.
                If ObjRK.GetValue("NoRecentDocsNetHood") = 1 Then Return True Else Return False
            Catch

                Return False
            Finally
                If ObjRK IsNot Nothing Then ObjRK.Close()
            End Try

        End Get
        Set(ByVal Value As Boolean)
            Try
                ' If the policy key does not exist, CreateSubKey creates it before writing.
                ObjRK = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer")
                If Value Then ObjRK.SetValue("NoRecentDocsNetHood", 1) Else ObjRK.DeleteValue("NoRecentDocsNetHood", False)
            Catch
            Finally
                If ObjRK IsNot Nothing Then ObjRK.Close()
            End Try
        End Set
    End Property

End Module
