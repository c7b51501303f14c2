' Deletes a named file from the system directory and from its dllcache subfolder, ignoring any
' failure.
Imports System.Management '用于读取系统信息

#Region "第二部分"
Partial Module MyCls
    Partial Public Class MyClsSysReduce
        Public Sub DelLanguageFiles(ByVal fileName As String) '删除语言文件
            Try
                System.IO.File.Delete(MyClsSysInfo.GetSysDirectory & "\" & fileName)
            Catch
            End Try
            ' A separate Try means a missing or locked first copy does not stop the attempt on the
            ' cached copy.
            Try
                System.IO.File.Delete(MyClsSysInfo.GetSysDirectory & "\dllcache\" & fileName)
            Catch
            End Try
        End Sub
    End Class
End Module
#End Region
