' Stands in for IWshRuntimeLibrary (the Windows Script Host object model, a COM library no registry serves):
' WshShellClass.CreateShortcut gives a shortcut whose Save writes the .lnk file through clsShortcut.ShellShortcut.
Namespace IWshRuntimeLibrary

    Public Class WshShellClass
        Public Function CreateShortcut(ByVal PathLink As String) As Object
            Return New IWshShortcut(PathLink)
        End Function
    End Class

    Public Class IWshShortcut
        Inherits clsShortcut.ShellShortcut

        Public Sub New(ByVal PathLink As String)
            MyBase.New(PathLink)
        End Sub

        Public Property TargetPath As String
            Get
                Return Path
            End Get
            Set(ByVal value As String)
                Path = value
            End Set
        End Property

        Public Property Arguments As String
            Get
                Return m_Arguments
            End Get
            Set(ByVal value As String)
                m_Arguments = If(value, "")
            End Set
        End Property

        Public Property IconLocation As String
            Get
                Return m_IconLocation
            End Get
            Set(ByVal value As String)
                m_IconLocation = If(value, "")
            End Set
        End Property
    End Class

End Namespace
