Partial Module MyCls
    ''' <summary>
    ''' 通过 Messenger 服务发送一条信息(net send),返回结果文字;成功时含 "The message was successfully sent"。
    ''' </summary>
    Public Class MsgSend
        Private strProxyServer, strTarget, strSender, strMessage As String

        Public Sub New(ByVal ProxyServer As String, ByVal Target As String, ByVal Sender As String, ByVal Message As String)
            strProxyServer = ProxyServer
            strTarget = Target
            strSender = Sender
            strMessage = Message
        End Sub

        Public Function sendMsg() As String
            Try
                Dim p As Process = Process.Start(New ProcessStartInfo("net.exe", "send " & strTarget & " """ & strMessage & """") With {.UseShellExecute = False, .CreateNoWindow = True})
                p.WaitForExit()
                If p.ExitCode = 0 Then Return "The message was successfully sent to " & strTarget
                Return "An error occurred while sending a message to " & strTarget & " (" & p.ExitCode & ")"
            Catch ex As Exception
                Return ex.Message
            End Try
        End Function
    End Class
End Module
