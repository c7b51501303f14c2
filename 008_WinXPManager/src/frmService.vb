' Lists Windows services in two list views, lets the user tick the ones to disable, and applies or
' reverts their startup types through ObjMyClsSysSpeed. GetService fills both lists when the form
' is built and again after each save or restore, so the lists are re-read from the system instead
' of keeping the user's edits. The ItemCheck handlers keep column 1 in step with the check box,
' and saving passes column 1 as the startup type and column 3 as the service name. Moving the
' mouse arms a timer per list, and its tick shows the hovered service's description wrapped at 80
' characters.
Imports MyCls
Public Class frmService
    Inherits System.Windows.Forms.Form

    Dim ObjMyClsSysSpeed As New MyClsSysSpeed
    ''' <summary>
    ''' Form-level loop variable, reused by both button handlers.
    ''' </summary>
    Dim ObjLIV As System.Windows.Forms.ListViewItem
    ''' <summary>
    ''' Hovered item, shared between the MouseMove handler and both timer ticks; it is Nothing when
    ''' the pointer is over no item.
    ''' </summary>
    Private _lastItem As ListViewItem

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        InitServices()
    End Sub
#End Region


    Private Sub InitServices()
        Me.BackgroundImage = BG
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Panel1.BackColor = Color.Transparent
        picMyXP1.Image = MyXP
        Call ObjMyClsSysSpeed.GetService(Me.livRecommend, Me.livCustom)
    End Sub

    Private Sub btnRecover_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecover.Click
        Me.BtnSaveService.Enabled = False
        Me.btnRecover.Enabled = False
        Cursor = Cursors.WaitCursor
        ' Restore sets every listed service to Automatic and unchecks each row, whatever the row
        ' showed before.
        For Each ObjLIV In Me.livRecommend.Items
            Call ObjMyClsSysSpeed.SetService(ObjLIV.SubItems(3).Text, "Automatic")
            ObjLIV.Checked = False
            Application.DoEvents()
        Next
        For Each ObjLIV In Me.livCustom.Items
            ' This row covers three services together, so its column 3 is not used as a service
            ' name.
            If ObjLIV.Text = "I am a single user with one internet connection" Then
                Call ObjMyClsSysSpeed.SetService("TCP/IP NetBIOS Helper", "Automatic")
                Call ObjMyClsSysSpeed.SetService("Computer Browser", "Automatic")
                Call ObjMyClsSysSpeed.SetService("Server", "Automatic")
            Else
                Call ObjMyClsSysSpeed.SetService(ObjLIV.SubItems(3).Text, "Automatic")
            End If
            ObjLIV.Checked = False
            Application.DoEvents()
        Next
        ' After a two-second pause both lists are rebuilt from GetService, so they show the
        ' services as they now stand.
        Threading.Thread.Sleep(2000)
        Me.livRecommend.Items.Clear()
        Me.livCustom.Items.Clear()
        Call ObjMyClsSysSpeed.GetService(Me.livRecommend, Me.livCustom)
        Me.BtnSaveService.Enabled = True
        Me.btnRecover.Enabled = True
        Cursor = Cursors.Default
        MessageBox.Show("Settings have restored!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    Private Sub BtnSaveService_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveService.Click
        Me.BtnSaveService.Enabled = False
        Me.btnRecover.Enabled = False
        Cursor = Cursors.WaitCursor
        For Each ObjLIV In Me.livRecommend.Items
            ' Every row in this list is applied, checked or not; column 1 already holds the
            ' matching startup type from the ItemCheck handler.
            Call ObjMyClsSysSpeed.SetService(ObjLIV.SubItems(3).Text, ObjLIV.SubItems(1).Text)
            Application.DoEvents()
        Next
        For Each ObjLIV In Me.livCustom.Items
            If ObjLIV.Text = "I am a single user with one internet connection" Then
                ' A checked row means disabled, so checking it turns off all three services and
                ' unchecking turns them back on.
                If ObjLIV.Checked Then
                    Call ObjMyClsSysSpeed.SetService("TCP/IP NetBIOS Helper", "Disabled")
                    Call ObjMyClsSysSpeed.SetService("Computer Browser", "Disabled")
                    Call ObjMyClsSysSpeed.SetService("Server", "Disabled")
                Else
                    Call ObjMyClsSysSpeed.SetService("TCP/IP NetBIOS Helper", "Automatic")
                    Call ObjMyClsSysSpeed.SetService("Computer Browser", "Automatic")
                    Call ObjMyClsSysSpeed.SetService("Server", "Automatic")
                End If
            Else
                Call ObjMyClsSysSpeed.SetService(ObjLIV.SubItems(3).Text, ObjLIV.SubItems(1).Text)
            End If
            Application.DoEvents()
        Next
        Threading.Thread.Sleep(2000)
        Me.livRecommend.Items.Clear()
        Me.livCustom.Items.Clear()
        Call ObjMyClsSysSpeed.GetService(Me.livRecommend, Me.livCustom)
        Me.BtnSaveService.Enabled = True
        Me.btnRecover.Enabled = True
        Cursor = Cursors.Default
        MessageBox.Show("Settings have completed and taken effect!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' ItemCheck is raised before Checked changes, so Checked = False here means the row is about
    ''' to become checked, which maps to "Disabled".
    ''' </summary>
    Private Sub livRecommend_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles livRecommend.ItemCheck
        If livRecommend.Items(e.Index).Checked = False Then
            livRecommend.Items(e.Index).SubItems(1).Text = "Disabled"
        Else
            livRecommend.Items(e.Index).SubItems(1).Text = "Automatic"
        End If
    End Sub

    Private Sub livCustom_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles livCustom.ItemCheck
        If livCustom.Items(e.Index).Checked = False Then
            livCustom.Items(e.Index).SubItems(1).Text = "Disabled"
        Else
            livCustom.Items(e.Index).SubItems(1).Text = "Automatic"
        End If
    End Sub

    ''' <summary>
    ''' Serves both lists; sender picks which list is hit-tested and which timer is armed.
    ''' </summary>
    Private Sub livRecommend_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles livCustom.MouseMove, livRecommend.MouseMove
        Dim tlistitem As New ListViewItem
        If sender Is Me.livRecommend Then
            tlistitem = livRecommend.GetItemAt(e.X, e.Y)
            If tlistitem Is Nothing Then
                Me.ToolTip1.Active = False
                TimRecommendTip.Enabled = False
            ElseIf tlistitem IsNot _lastItem Then
                ToolTip1.Active = False
                _lastItem = tlistitem
                Me.TimRecommendTip.Enabled = True
            End If
        Else
            tlistitem = livCustom.GetItemAt(e.X, e.Y)
            If tlistitem Is Nothing Then
                Me.ToolTip1.Active = False
                TimCustomTip.Enabled = False
            ElseIf tlistitem IsNot _lastItem Then
                ToolTip1.Active = False
                _lastItem = tlistitem
                Me.TimCustomTip.Enabled = True
            End If
        End If
        ' Storing Nothing when the pointer is over no item means that coming back to the same row
        ' arms the timer again.
        _lastItem = tlistitem

    End Sub

    Private Sub TimRecommendTip_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimRecommendTip.Tick
        Try
            ' The timer is stopped first, so each hover shows the tip only once.
            TimRecommendTip.Enabled = False
            ToolTip1.Active = True
            ' Any exception from the lookup or the wrapping is swallowed and the tooltip stays as
            ' it was.
            ToolTip1.SetToolTip(Me.livRecommend, returnMultiLine("Description: " & ObjMyClsSysSpeed.ServiceDescription(_lastItem.SubItems(3).Text), 80))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TimCustomTip_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimCustomTip.Tick
        Try
            TimCustomTip.Enabled = False
            ToolTip1.Active = True
            ToolTip1.SetToolTip(Me.livCustom, returnMultiLine("Description: " & ObjMyClsSysSpeed.ServiceDescription(_lastItem.SubItems(3).Text), 80))

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Splits strText into pieces of insertPosition characters joined by NewLine. For 170
    ''' characters at 80: 170 Mod 80 = 10, so lineCount = CInt(2.125) + 1 = 3, giving 0–79, newline,
    ''' 80–159, newline, then the last 10 characters with an early return. Text exactly 80 long
    ''' yields one piece with a trailing newline. A zero insertPosition makes Mod throw, and the
    ''' Catch returns the text unchanged.
    ''' </summary>
    Private Function returnMultiLine(ByVal strText As String, ByVal insertPosition As Byte) As String
        Dim strRecordLine As String
        Try
            Dim i, lineCount As Int16
            Dim maxLength As Integer = strText.Length
            If maxLength < insertPosition Then
                Return strText
            End If
            If maxLength Mod insertPosition > 0 Then
                lineCount = CInt(maxLength / insertPosition) + 1
            Else
                lineCount = CInt(maxLength / insertPosition)
            End If

            For i = 0 To lineCount - 1
                ' Catches the short last piece even when CInt rounds up, for example 130 / 80 =
                ' 1.625 gives 2 + 1 = 3 lines, but this returns at i = 1.
                If maxLength - insertPosition * i < insertPosition Then
                    strRecordLine = strRecordLine & strText.Substring(insertPosition * i, maxLength - insertPosition * i)
                    Return strRecordLine
                End If
                strRecordLine = strRecordLine & strText.Substring(insertPosition * i, insertPosition) & System.Environment.NewLine
            Next
            Return strRecordLine
        Catch
            Return strText
        End Try
    End Function
End Class
