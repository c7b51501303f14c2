Partial Module MyCls
    ''' <summary>
    ''' OEM 信息:系统目录下的 oeminfo.ini([General] 制造商/型号,[Support Information] 技术支持信息)及 oemlogo.bmp
    ''' </summary>
    Public Class MyClsOEM
        Private ReadOnly Property IniFile() As String
            Get
                Return MyClsSysInfo.GetSysDirectory & "\oeminfo.ini"
            End Get
        End Property

        Public Function getManufacturer() As String
            Return MyClsOther.MyClsAccessINI.INIRead(IniFile, "General", "Manufacturer")
        End Function

        Public Function getModel() As String
            Return MyClsOther.MyClsAccessINI.INIRead(IniFile, "General", "Model")
        End Function

        ''' <summary>
        ''' 技术支持信息每行存为 Line1、Line2 ……
        ''' </summary>
        Public Sub getSupportInfo(ByVal txt As TextBox)
            Dim Lines As New List(Of String)
            For Each Key As String In MyClsOther.MyClsAccessINI.INIRead(IniFile, "Support Information").Split(Chr(0))
                If Key <> "" Then Lines.Add(MyClsOther.MyClsAccessINI.INIRead(IniFile, "Support Information", Key))
            Next
            txt.Lines = Lines.ToArray
        End Sub

        Public Sub saveManufacturer(ByVal Value As String)
            MyClsOther.MyClsAccessINI.INIWrite(IniFile, "General", "Manufacturer", Value)
        End Sub

        Public Sub saveModel(ByVal Value As String)
            MyClsOther.MyClsAccessINI.INIWrite(IniFile, "General", "Model", Value)
        End Sub

        Public Sub saveSupportInfo(ByVal txt As TextBox)
            MyClsOther.MyClsAccessINI.INIDelete(IniFile, "Support Information")
            For i As Integer = 0 To txt.Lines.Length - 1
                MyClsOther.MyClsAccessINI.INIWrite(IniFile, "Support Information", "Line" & (i + 1), txt.Lines(i))
            Next
        End Sub

        ''' <summary>
        ''' 把选中的位图复制为系统目录下的 oemlogo.bmp;未选图片(Nothing)时不变
        ''' </summary>
        Public Sub savePic(ByVal FileName As String)
            If FileName = "" Then Exit Sub
            System.IO.File.Copy(FileName, MyClsSysInfo.GetSysDirectory & "\Oemlogo.bmp", True)
        End Sub

        ''' <summary>
        ''' 删除 oeminfo.ini 及 oemlogo.bmp
        ''' </summary>
        Public Sub RestoreOEM()
            System.IO.File.Delete(IniFile)
            System.IO.File.Delete(MyClsSysInfo.GetSysDirectory & "\Oemlogo.bmp")
        End Sub
    End Class
End Module
