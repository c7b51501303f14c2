''' <summary>
''' The scanner's file and folder facts: 008's MyClsGetFileInfo, linked, under the name this part calls it by.
''' </summary>
Friend Class MyClsGetFileDirInfo
    Inherits MyClsGetFileInfo
End Class
