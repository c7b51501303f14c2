Imports Microsoft.Win32

''' <summary>
''' Registers a file type under HKEY_CLASSES_ROOT: its extension, content type, name, icon and commands.
''' </summary>
Public Class FileAssociation
    Public Extension As String
    Public ContentType As String
    Public FullName As String
    Public ProperName As String
    Public IconPath As String
    Public IconIndex As Integer
    Private Commands As New Hashtable

    Public Sub AddCommand(ByVal Verb As String, ByVal ExePath As String)
        Commands(Verb) = ExePath
    End Sub

    Public Sub Create()
        Dim rkExtension As RegistryKey = Registry.ClassesRoot.CreateSubKey("." & Extension)
        rkExtension.SetValue("", ProperName)
        rkExtension.SetValue("Content Type", ContentType)
        Dim rkType As RegistryKey = Registry.ClassesRoot.CreateSubKey(ProperName)
        rkType.SetValue("", FullName)
        rkType.CreateSubKey("DefaultIcon").SetValue("", IconPath & "," & IconIndex)
        For Each Verb As String In Commands.Keys
            ' Main drops the first character of the argument, so the file follows a "-".
            rkType.CreateSubKey("shell\" & Verb & "\command").SetValue("", """" & Commands(Verb) & """ -""%1""")
        Next
    End Sub
End Class
