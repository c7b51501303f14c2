Imports System
Imports System.IO
Imports System.Security.Cryptography
Imports System.Windows.Forms


Module Module1

    ''' <summary>
    ''' Encrypts a file into a copy named with ".lock" appended, holding the three characters "!@#"
    ''' followed by ciphertext, and reverses that. Both directions use the same key padding, the
    ''' same IV and the default algorithm, so a file decrypts only with the key string that
    ''' encrypted it.
    ''' </summary>
    Public Class MyClsEncryptFile

        Private LockFile As String
        Private unLockFile As String
        ''' <summary>
        ''' The streams and saved attributes are fields that every call overwrites, so an instance
        ''' works on one file at a time.
        ''' </summary>
        Private fin As FileStream
        Private fout As FileStream
        Private encStream As CryptoStream
        Private finfo As FileInfo
        Private fa As FileAttribute

        ''' <summary>
        ''' 判断文件是否加密
        ''' </summary>
        ''' <param name="FileName">文件名称，同时不限文件目录</param>
        ''' <returns>布尔值，是或否</returns>
        ''' <remarks>根据文件第一行前3个字符判断是否加密，如果加密.lock文件，第一行为 !@#</remarks>
        Public Function IsEncrypted(ByVal FileName As String) As Boolean
            Dim srFile As StreamReader
            Dim str_encryption As String
            srFile = File.OpenText(FileName) '读取文本
            str_encryption = srFile.ReadLine '读取第一行
            ' ReadLine returns Nothing for an empty file, which this guard catches before
            ' Substring runs.
            If str_encryption IsNot Nothing AndAlso str_encryption.Length >= 3 Then '第一行不少于3个字符
                If str_encryption.Substring(0, 3) = "!@#" Then '第一行与 !@# 相同
                    srFile.Close()
                    Application.DoEvents()
                    Return True
                End If
            End If
            srFile.Close()
            Application.DoEvents()
            Return False
        End Function

    

        ''' <summary>
        ''' 文件加密
        ''' </summary>
        ''' <param name="FileName">文件名,带有路径及扩展名</param>
        ''' <param name="Key">密钥,可自己设定</param>
        ''' <param name="ProessbarName">进度条控件名称</param>
        ''' <returns>布尔型</returns>
        ''' <remarks>加密方法,使用密钥及初始向量加密文件内容</remarks>
        Public Function EncryptFiles(ByVal FileName As String, ByVal Key As String, ByVal ProessbarName As ProgressBar) As Boolean
            finfo = New FileInfo(FileName)
            fa = finfo.Attributes
            ' For example, "a.txt" becomes "a.txt.lock". An existing file of that name is
            ' overwritten by the StreamWriter opened with append set to False.
            LockFile = FileName & ".lock"
            Dim strHead As String = "!@#" '加密标识号
            ' The marker is written before the Try. StreamWriter's default UTF-8 encoding stores
            ' these three ASCII characters as exactly three bytes, which DecryptFiles skips.
            Dim sw As StreamWriter = New StreamWriter(LockFile, False) '创建文件
            sw.Write(strHead) '写入标识
            sw.Close()
            Try
                ' DecryptFiles must use this same IV. Its 16 bytes must fit the block size of the
                ' algorithm that Create returns, or CreateEncryptor throws and the Catch path
                ' runs.
                Dim myIV() As Byte = {1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16}    '定义初始向量数组
                Dim BytLen As Integer
                Dim fDone As Long
                Dim bytBuffer As Byte() '定义数组,用于临时保存读取出的文件内容
                fin = New FileStream(FileName, FileMode.Open, FileAccess.Read) '读取要加密的文件
                Dim encAlg As SymmetricAlgorithm '标准加密算法
                fout = New FileStream(LockFile, FileMode.Append, FileAccess.Write) '写入加密文件
                ' New Byte(100) allocates 101 elements, but each read fills at most 100.
                bytBuffer = New Byte(100) {}
                fDone = 0
                Dim fLen As Long = fin.Length '要加密的文件长度
                encAlg = SymmetricAlgorithm.Create() '创建默认加密算法
                '加密流,由要写入的文件输出流,加密算法(密钥,初始向量),流模式(加密)
                encStream = New CryptoStream(fout, encAlg.CreateEncryptor(ProKey(Key), myIV), CryptoStreamMode.Write)
                ' For an empty source, fLen is 0, so the loop and its division are skipped.
                ' Closing the stream still writes one padded block.
                Do While fDone < fLen
                    BytLen = fin.Read(bytBuffer, 0, 100)
                    encStream.Write(bytBuffer, 0, BytLen)
                    fDone = Convert.ToInt32(fDone + BytLen)
                    ' For example, with a 250-byte file, the first pass gives 100 / 250 * 100 =
                    ' 40.
                    ProessbarName.Value = CInt(fDone / fLen * 100)
                Loop
                ' Closing the CryptoStream flushes the final padded block and also closes fout.
                ' The source is deleted only after this completes.
                encStream.Close()
                fout.Close()
                fin.Close()
                Application.DoEvents()
                ' Setting Normal clears read-only so Delete succeeds. The attributes saved at
                ' entry are then given to the lock file.
                File.SetAttributes(FileName, FileAttributes.Normal)
                File.Delete(FileName)
                File.SetAttributes(LockFile, fa) '还原加密文件属性
                ProessbarName.Value = 0
                EncryptFiles = True
            Catch
                If fout IsNot Nothing Then fout.Close()
                If fin IsNot Nothing Then fin.Close()
                File.Delete(LockFile)
                ProessbarName.Value = 0
                EncryptFiles = False
            End Try
        End Function

        ''' <summary>
        ''' 将密钥补齐并转换为字节数组
        ''' </summary>
        ''' <param name="strKey">密钥</param>
        ''' <returns>密钥字节数组</returns>
        Private Function ProKey(ByVal strKey As String) As Byte()
            Dim bt() As Byte = Nothing
            ' For example, the key "abc" has length 3, so the loop runs for i from 4 to 16 and
            ' appends 13 "A"s, giving "abcAAAAAAAAAAAAA" and 16 bytes. Keys of 16 or more
            ' characters are kept unchanged.
            Dim byLen As Byte = strKey.Length
            '补齐密钥长度为16位
            If byLen < 16 Then  '密钥至少16字节
                For i As Byte = byLen + 1 To 16
                    strKey = strKey & "A"
                Next
            End If
            ' Each character becomes one byte, so the key's byte count equals its character count
            ' after padding.
            For i As Byte = 0 To strKey.Length - 1 '逐字符转换为字节
                ReDim Preserve bt(i)
                bt(i) = Asc(strKey.Chars(i))
            Next
            Return bt
        End Function
      
        ''' <summary>
        ''' 解密加密文件
        ''' </summary>
        ''' <param name="FileName">文件名称</param>
        ''' <param name="Key">密钥</param>
        ''' <param name="ProessbarName">进度条控件名称</param>
        ''' <returns>布尔型</returns>
        ''' <remarks>使用与加密相同的密钥及初始向量解密文件内容</remarks>
        Public Function DecryptFiles(ByVal FileName As String, ByVal Key As String, ByVal ProessbarName As ProgressBar) As Boolean
            finfo = New FileInfo(FileName)
            fa = finfo.Attributes
            ' Only names ending in "lock" are decrypted. Removing five characters strips ".lock".
            ' Any other name returns True with nothing changed.
            If FileName.Substring(FileName.Length() - 4, 4) = "lock" Then
                unLockFile = FileName.Remove(FileName.Length() - 5, 5)
            Else
                Return True
            End If
            Try
                Dim myIV() As Byte = {1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16}    '定义初始向量数组
                Dim BytLen As Integer
                Dim fDone As Long
                Dim bytBuffer As Byte() '定义数组,用于临时保存读取出的文件内容
                fin = New FileStream(FileName, FileMode.Open, FileAccess.Read) '以流的方式从文件中读取加密信息
                ' OpenOrCreate followed by SetLength(0) truncates any existing file at the target
                ' name.
                fout = New FileStream(unLockFile, FileMode.OpenOrCreate, FileAccess.Write) '以流的方式将解密信息存入文件
                fout.SetLength(0) '将输出流长度置0
                Dim encAlg As SymmetricAlgorithm '标准加密算法
                bytBuffer = New Byte(100) {} '定义数组长度
                fDone = 0
                Dim fLen As Long
                fLen = fin.Length - 3 '取大小,去掉头三位加密标识
                encAlg = SymmetricAlgorithm.Create()
                '解密流,由要写入的文件输出流,加密算法(密钥,初始向量),流模式(写入)
                encStream = New CryptoStream(fout, encAlg.CreateDecryptor(ProKey(Key), myIV), CryptoStreamMode.Write)
                ' The header length here must equal the three bytes EncryptFiles wrote before the
                ' ciphertext.
                fin.Position = 3 '跳过头三位加密标识
                Do While fDone < fLen
                    BytLen = fin.Read(bytBuffer, 0, 100)
                    encStream.Write(bytBuffer, 0, BytLen)
                    fDone = Convert.ToInt32(fDone + BytLen)
                    ProessbarName.Value = CInt(fDone / fLen * 100)
                Loop
                ' A wrong key typically surfaces here as a padding error when the final block is
                ' checked, which sends control to Catch.
                encStream.Close()
                fout.Close()
                fin.Close()
                Application.DoEvents()
                System.IO.File.SetAttributes(FileName, FileAttributes.Normal)
                System.IO.File.Delete(FileName)
                System.IO.File.SetAttributes(unLockFile, fa) '还原解密文件属性
                ProessbarName.Value = 0
                DecryptFiles = True
            Catch
                If fout IsNot Nothing Then fout.Close()
                If fin IsNot Nothing Then fin.Close()
                Application.DoEvents()
                ' The partly written output is deleted, so the .lock file remains for another
                ' attempt.
                File.Delete(unLockFile)
                ProessbarName.Value = 0
                DecryptFiles = False
            End Try
        End Function
        
    End Class
End Module
