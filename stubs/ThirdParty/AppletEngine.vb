' Stands in for the AppletEngine library (control panel applets, AppletEngine namespace; not served by any registry).
' Lists the .cpl files of a folder (on Linux a folder a tester fills) as one applet each: Name is the file's base
' name, Description its version resource's file description. ToString reads "Library(<file>.cpl), Name=…".
Namespace AppletEngine

    Public Class Applet
        Private ReadOnly m_File As IO.FileInfo

        Friend Sub New(ByVal file As IO.FileInfo)
            m_File = file
            Name = IO.Path.GetFileNameWithoutExtension(file.Name)
            Try
                Description = FileVersionInfo.GetVersionInfo(file.FullName).FileDescription
            Catch ex As Exception
            End Try
            If Description Is Nothing Then Description = ""
        End Sub

        Public ReadOnly Property Name As String
        Public ReadOnly Property Description As String
        Public ReadOnly Property SmallImage As Image

        Public Overrides Function ToString() As String
            Return "Library(" & m_File.Name & "), Name=" & Name
        End Function
    End Class

    Public Class AppletLibrary
        Friend Sub New(ByVal file As IO.FileInfo)
            Applets = New ArrayList From {New Applet(file)}
        End Sub

        Public ReadOnly Property Applets As ArrayList
    End Class

    Public Class AppletEngine
        ''' <summary>The .cpl files of the folder; none where the folder does not exist.</summary>
        Public Function FindAppletLibraries(ByVal directory As String) As IO.FileInfo()
            If String.IsNullOrEmpty(directory) OrElse Not IO.Directory.Exists(directory) Then Return New IO.FileInfo() {}
            Return New IO.DirectoryInfo(directory).GetFiles("*.cpl")
        End Function

        Public Function CreateApplets(ByVal libraries As IO.FileInfo(), ByVal owner As IntPtr) As ArrayList
            Dim result As New ArrayList
            For Each f As IO.FileInfo In libraries
                result.Add(New AppletLibrary(f))
            Next
            Return result
        End Function
    End Class

End Namespace
