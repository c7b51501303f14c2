''' <summary>
''' Stands in for the shell's file-operation progress window (IProgressDialog): a small window with
''' the title, the text given to Show, the text of the item at hand, a progress bar and Cancel.
''' </summary>
Public Class ProgressDialog
    Implements IDisposable

    ''' <summary>
    ''' The shell's animations (AVI resources of shell32.dll); this window shows none.
    ''' </summary>
    Public Enum StandardProgressAnimations
        FileMove = 160
        PROGRESS_FILE_CUT = 160
        PROGRESS_FILE_COPY = 161
        ToRecycleBinDelete = 162
        PermanentDelete = 164
    End Enum

    Public ProgressAnimation As StandardProgressAnimations
    Private frmProgress As Form
    Private lblLine2 As Label
    Private pbProgress As ProgressBar
    Private blnCancelled As Boolean

    ''' <summary>
    ''' Opens the window over the form whose handle is hwndParent (0: none). Flags is not used here.
    ''' </summary>
    Public Sub Show(ByVal hwndParent As Integer, ByVal Title As String, ByVal Text As String, Optional ByVal Flags As Integer = 0)
        frmProgress = New Form With {.Text = Title, .FormBorderStyle = FormBorderStyle.FixedDialog, .ControlBox = False, _
            .ShowInTaskbar = False, .StartPosition = FormStartPosition.CenterScreen, .ClientSize = New Size(380, 120)}
        Dim lblLine1 As New Label With {.Text = Text, .Location = New Point(12, 10), .Size = New Size(356, 20), .AutoEllipsis = True}
        lblLine2 = New Label With {.Location = New Point(12, 32), .Size = New Size(356, 20), .AutoEllipsis = True}
        pbProgress = New ProgressBar With {.Location = New Point(12, 56), .Size = New Size(356, 18)}
        Dim btnCancel As New Button With {.Text = "Cancel", .Location = New Point(293, 86), .Size = New Size(75, 23)}
        AddHandler btnCancel.Click, Sub() blnCancelled = True
        frmProgress.Controls.AddRange(New Control() {lblLine1, lblLine2, pbProgress, btnCancel})
        Dim objParent As Control = Control.FromHandle(New IntPtr(hwndParent))
        If objParent Is Nothing Then
            frmProgress.Show()
        Else
            frmProgress.StartPosition = FormStartPosition.CenterParent
            frmProgress.Show(objParent)
        End If
        frmProgress.Refresh()
    End Sub

    ''' <summary>
    ''' Shows Completed of Total (the bar stops at full) and Text; True once Cancel was clicked.
    ''' </summary>
    Public Function UpdateProgress(ByVal Completed As Long, ByVal Total As Long, ByVal Text As String) As Boolean
        If Total > 0 Then pbProgress.Value = CInt(Math.Max(0, Math.Min(100, Completed * 100 \ Total)))
        lblLine2.Text = Text
        Application.DoEvents()
        Return blnCancelled
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If frmProgress IsNot Nothing Then frmProgress.Dispose()
    End Sub
End Class
