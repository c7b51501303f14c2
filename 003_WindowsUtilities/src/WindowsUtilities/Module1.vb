' Builds and launches the rows of the utility list views used by the forms. GetItem adds a row
' only for a file that exists, storing name, path, argument text and a cmd flag as columns 0 to 3,
' and appends the row's icon to the given image list. ListViewDoubleClick later reads columns 1 to
' 3 back and passes them to ProcessStart.
#Region "Imports"
Imports System.Windows.Forms
Imports System.IO
Imports LORVARA.MyClsIcon
#End Region

Namespace WindowsUtilities
Module Module1

    ''' <summary>
    ''' Shared by every GetItem call and refilled each time; index 3 holds the cmd flag as text,
    ''' which CBool reads back.
    ''' </summary>
    Private arrItem(3) As String
    Private ObjLVI As ListViewItem
    Private ico As Icon

    Public Sub GetItem(ByVal Path As String, _
                         ByVal Name As String, _
                         ByVal listViewName As ListView, _
                         ByVal ILName As ImageList, _
                         Optional ByVal Arg As String = "", _
                         Optional ByVal Explain As String = "", _
                         Optional ByVal cmd As Boolean = False)

        If File.Exists(Path) Then
            arrItem(0) = Name
            arrItem(1) = Path
            arrItem(2) = Arg
            arrItem(3) = CStr(cmd)

            ObjLVI = New ListViewItem(arrItem)
            ObjLVI.ToolTipText = Explain
            ico = GetDefaultIcon(Path, IconSize.Large, "")
            ILName.Images.Add(ico)
            ' The icon was just appended, so the last index matches it; for example, the fifth
            ' icon added gets index 4.
            ObjLVI.ImageIndex = ILName.Images.Count - 1
            listViewName.Items.Add(ObjLVI)
        End If
        ' Runs even when the path is skipped, so pending messages are processed between rows
        ' during a long load.
        Application.DoEvents()
    End Sub

    Public Sub ProcessStart( _
        ByVal FileName As String, _
        Optional ByVal Arg As String = "")

        Try
            Process.Start(FileName, Arg)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    Sub ListViewDoubleClick(ByVal ListViewName As ListView)
        ' Flag "False" starts the path in column 1 directly; "True" starts cmd.exe with column 2
        ' as its arguments and ignores the path.
        If CBool(ListViewName.SelectedItems(0).SubItems.Item(3).Text) = False Then
            ProcessStart(ListViewName.SelectedItems(0).SubItems.Item(1).Text, "")
        Else
            ProcessStart("cmd.exe", ListViewName.SelectedItems(0).SubItems.Item(2).Text)
        End If
    End Sub
End Module
End Namespace
