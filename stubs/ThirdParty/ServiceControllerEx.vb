' Stands in for ServiceControllerExtended.ServiceControllerEx (a freeware ServiceController with a startup type, not
' served by any registry). StartupType reads and writes the service's Start value under
' HKLM\SYSTEM\CurrentControlSet\Services\<name>. Where the platform has no service manager (Mono on Linux throws
' NotImplementedException), Refresh does nothing and Start records the service as running in this object.

Namespace ServiceControllerExtended

    Public Class ServiceControllerEx
        Inherits ServiceController

        Private m_Status As ServiceControllerStatus = ServiceControllerStatus.Stopped
        Private ReadOnly m_Name As String

        Public Sub New(ByVal name As String)
            MyBase.New(name)
            m_Name = name
        End Sub

        Private ReadOnly Property KeyName As String
            Get
                Return "SYSTEM\CurrentControlSet\Services\" & m_Name
            End Get
        End Property

        ''' <summary>"Automatic", "Manual" or "Disabled" (also "Boot", "System"); "" for a service with no key.</summary>
        Public Property StartupType As String
            Get
                Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(KeyName)
                    If key Is Nothing Then Return ""
                    Select Case CInt(key.GetValue("Start", -1))
                        Case 0 : Return "Boot"
                        Case 1 : Return "System"
                        Case 2 : Return "Automatic"
                        Case 3 : Return "Manual"
                        Case 4 : Return "Disabled"
                    End Select
                    Return ""
                End Using
            End Get
            Set(ByVal value As String)
                Dim start As Integer
                Select Case value
                    Case "Boot" : start = 0
                    Case "System" : start = 1
                    Case "Automatic" : start = 2
                    Case "Manual" : start = 3
                    Case "Disabled" : start = 4
                    Case Else : Throw New ArgumentException("Unknown startup type: " & value)
                End Select
                Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(KeyName, True)
                    If key Is Nothing Then Throw New InvalidOperationException("Service " & m_Name & " was not found.")
                    key.SetValue("Start", start, Microsoft.Win32.RegistryValueKind.DWord)
                End Using
            End Set
        End Property

        Public Shadows Sub Refresh()
            Try
                MyBase.Refresh()
            Catch ex As NotImplementedException
            End Try
        End Sub

        Public Shadows ReadOnly Property Status As ServiceControllerStatus
            Get
                Try
                    Return MyBase.Status
                Catch ex As NotImplementedException
                    Return m_Status
                End Try
            End Get
        End Property

        Public Shadows Sub Start()
            Try
                MyBase.Start()
            Catch ex As NotImplementedException
                m_Status = ServiceControllerStatus.Running
            End Try
        End Sub
    End Class

End Namespace
