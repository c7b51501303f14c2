' Lists the Windows file shares read through WMI Win32_Share in two scrolling panels: disk shares
' (Type 0) on the first tab as clickable labels, and every other share type on the second.
' Clicking a disk-share label parses its path back out of the label text into currentPath,
' highlights the label and enables the buttons. Remove Share calls the WMI Delete method on the
' share with that path, then resets the counters and panels and rebuilds both lists by calling the
' load handler again. Changing tabs swaps the button captions and visibility, and on the second
' tab the open button shows a separate settings dialog instead.
Option Explicit On 

Imports System.Management
Imports System.IO

Public Class frmMain

    Public Shared Sub Main()
        Application.Run(New frmMain())
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region "    Local"
    ''' <summary>
    ''' Base height of each share label; labels for long paths are made taller than this.
    ''' </summary>
    Const labelHeight As Integer = 75
    ''' <summary>
    ''' Path parsed from the last clicked disk-share label; btnOpen and btnDel act on it, and btnDel
    ''' sets it to an empty string before reloading.
    ''' </summary>
    Dim currentPath As String
    Dim mc As New ManagementClass("Win32_Share")
    Dim mo As ManagementObject
    Dim search As ManagementObjectSearcher
    Dim inParams As ManagementBaseObject
    Dim outParams As ManagementBaseObject
    ''' <summary>
    ''' Set when a disk share is selected, so that switching back to the first tab can restore the
    ''' enabled state of the buttons.
    ''' </summary>
    Dim blnShareClick As Boolean
#End Region

#Region "    Event"

    ''' <summary>
    ''' Running label counts for each panel, used for label names and for detecting an empty list;
    ''' m_Location is the top-left corner of the next label and moves down by each label's height.
    ''' </summary>
    Dim m_ControlCount, m_ControlCountOther As Integer
    Dim m_Location As Point

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If IsExpired Then
            MessageBox.Show("Trial escaped, please execute WinXP Manager to purchase software!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End
        End If

        ' Type=0 selects disk-drive shares; the second query below takes every other type.
        search = New ManagementObjectSearcher("SELECT * From Win32_Share Where Type=0")

        Dim t, t2 As Label
        Dim le, le2 As Short

        For Each mo In search.Get()
            m_ControlCount += 1
            t = New Label
            With t
                .Name = "label" & m_ControlCount.ToString 'Control Name
                .Text = "label" & m_ControlCount.ToString
                .Location = New Point(m_Location.X, m_Location.Y) ' Location where it should be created
                .Height = labelHeight
                m_Location.Y += .Height ' To Create next label at specified position
                .Width = palShare.Width ' Width of Lable :P
                .Image = GetImage("share32.png")
                .ImageAlign = ContentAlignment.MiddleLeft
                .BorderStyle = BorderStyle.Fixed3D
                .BackColor = Color.White
                .Text = System.Environment.NewLine & "           Name: " & mo("Name").ToString & System.Environment.NewLine & _
                    "           Caption: " & mo("Caption").ToString & System.Environment.NewLine & _
                    "           Path: " & mo("Path").ToString & System.Environment.NewLine & _
                    "           Description: " & mo("Description").ToString

                ' Long paths get a taller label. Example: a path of 130 characters gives 130/60 =
                ' 2.17, CInt makes that 2, and times 10 gives 20, so the label is 95 high and the
                ' next label starts 20 pixels further down to avoid overlap.
                If mo("Path").ToString.Length > 60 Then
                    le = CShort(CInt(mo("Path").ToString.Length / 60) * 10)
                    .Height = labelHeight + le
                    m_Location.Y += le
                End If

                palShare.Controls.AddRange(New Control() {t}) ' Add this label on Page
                ' Only labels in the first panel get the click handler, so only disk shares can be
                ' selected.
                AddHandler .Click, AddressOf myLabelHandler_Click ' Assign handler to this label
            End With
        Next mo

        If m_ControlCount = 0 Then

            t2 = New Label
            t2.Text = "No share items!"
            ' Centres the placeholder using the label's default size.
            t2.Location = New Point((palShare.Width - t2.Width) / 2, (palShare.Height - t2.Height) / 2)
            palShare.Controls.AddRange(New Control() {t2})

        End If

        search = New ManagementObjectSearcher("SELECT * From Win32_Share Where Type<>0")

        ' Restarts layout so that the second panel's labels begin at its top rather than below the
        ' first list.
        m_Location = New Point(0, 0)

        For Each mo In search.Get()
            m_ControlCountOther += 1

            Dim t3 As New Label
            With t3
                t3.Name = "labelOther" & m_ControlCountOther.ToString 'Control Name
                t3.Text = "labelOther" & m_ControlCountOther.ToString
                t3.Location = New Point(m_Location.X, m_Location.Y) ' Location where it should be created
                t3.Height = labelHeight
                m_Location.Y += t3.Height ' To Create next label at specified position
                t3.Width = palShare.Width ' Width of Lable :P
                t3.BorderStyle = BorderStyle.Fixed3D
                t3.BackColor = Color.White
                t3.Image = GetImage("OSShare.png")
                t3.ImageAlign = ContentAlignment.MiddleLeft
                t3.Text = System.Environment.NewLine & "           Name: " & mo("Name").ToString & System.Environment.NewLine & _
                    "           Caption: " & mo("Caption").ToString & System.Environment.NewLine & _
                    "           Path: " & mo("Path").ToString & System.Environment.NewLine & _
                    "           Description: " & mo("Description").ToString

                palOther.Controls.AddRange(New Control() {t3}) ' Add this label on Page
            End With
        Next

        If m_ControlCountOther = 0 Then

            Dim t4 As New Label
            t4.Text = "No system share items!"
            t4.Location = New Point((palOther.Width - t4.Width) / 2, (palOther.Height - t4.Height) / 2)
            palOther.Controls.AddRange(New Control() {t4})

        End If
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If TabControl1.SelectedTab Is tpNormal Then
            For Each mo In mc.GetInstances()
                ' The path match ignores case; Exit For stops after the first match, so only one
                ' share is deleted per click even if several share a path.
                If CStr(mo("Path")).ToUpper = currentPath.ToUpper Then
                    outParams = mo.InvokeMethod("Delete", Nothing, Nothing)
                    ' The numeric ReturnValue from the WMI call is turned into text by
                    ' returnValeu.
                    MessageBox.Show(returnValeu(Convert.ToInt16(outParams.Properties("ReturnValue").Value)))
                    Exit For

                End If
            Next

            ' Form1_Load adds labels from m_Location and numbers them from m_ControlCount and
            ' m_ControlCountOther. All are reset here so both reloaded lists start at the top with
            ' fresh names, and no share is picked until one is clicked again.
            palShare.Controls.Clear()
            palOther.Controls.Clear()
            m_Location = New Point(0, 0)
            m_ControlCount = 0
            m_ControlCountOther = 0
            currentPath = ""
            blnShareClick = False : btnDel.Enabled = False : btnOpen.Enabled = False

            ' Rebuilds both lists by re-running the load handler, which also repeats the IsExpired
            ' check.
            Form1_Load(sender, e)
        End If
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        If TabControl1.SelectedTab Is tpNormal Then
            Try

                ' A length of 3 means a drive root such as "C:\", which has no parent directory,
                ' so a fixed explorer view opens instead. Otherwise explorer opens the parent
                ' folder of the shared directory. The empty Catch hides any error from a bad path
                ' or from Process.Start.
                If currentPath.Length <> 3 Then
                    Process.Start("explorer", (Directory.GetParent(currentPath).ToString()))
                Else
                    Process.Start("explorer", "/e,/root,::{20D04FE0-3AEA-1069-A2D8-08002B30309D}")
                End If

            Catch
            End Try
        Else
            ' On the other tab this button opens the frmSysShareSet dialog modally.
            Dim frmSysShare As New frmSysShareSet
            frmSysShare.ShowDialog()
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        End
    End Sub

    Private Sub myLabelHandler_Click(ByVal sender As Object, ByVal e As EventArgs)
        If TypeOf sender Is Label Then
            currentPath = readPath(DirectCast(sender, Label).Text)

            Dim i As Short
            ' The first m_ControlCount controls in palShare are the share labels in creation
            ' order; the placeholder label exists only when the count is zero, so this loop never
            ' touches it.
            For i = 0 To m_ControlCount - 1
                palShare.Controls.Item(i).BackColor = Color.White
            Next i

            DirectCast(sender, Label).BackColor = Color.BurlyWood
            blnShareClick = True
            btnDel.Enabled = True
            btnOpen.Enabled = True
        End If
    End Sub
#End Region

#Region "    Method"

    ''' <summary>
    ''' Maps Win32_Share method return codes to messages; for any code not listed, the function
    ''' returns Nothing.
    ''' </summary>
    Private Function returnValeu(ByVal value As Short) As String

        Select Case value
            Case 0
                returnValeu = "Success"
            Case 2
                returnValeu = "Access denied"
            Case 8
                returnValeu = "Unknown failure"
            Case 9
                returnValeu = "Invalid name"
            Case 10
                returnValeu = "Invalid level"
            Case 21
                returnValeu = "Invalid parameter"
            Case 22
                returnValeu = "Duplicate share"
            Case 23
                returnValeu = "Redirected path"
            Case 24
                returnValeu = "Unknown device or directory"
            Case 25
                returnValeu = "Net name not found"
        End Select
    End Function

    ''' <summary>
    ''' Label text starts with a newline, so its lines are empty, Name, Caption and Path. After four
    ''' reads the Path line remains. Trim removes the indent and Substring(6) drops "Path: ", so "
    ''' Path: C:\Data" becomes "C:\Data". With too few lines, Substring throws and an empty string
    ''' is returned.
    ''' </summary>
    Private Function readPath(ByVal [text] As String) As String
        Dim sr As New StringReader(text)
        Dim count As Byte = 0

        Dim path, p As String
        Do
            path = sr.ReadLine
            count += CByte(1)
        Loop Until count > 3
        Try
            p = Trim(path).Substring(6)
        Catch
            p = ""
        End Try
        Return p
    End Function
#End Region

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

        ' The first tab restores the buttons from blnShareClick; the second tab always enables
        ' Open, because there it opens a dialog, and hides Remove.
        If TabControl1.SelectedTab Is tpNormal Then
            If Not blnShareClick Then
                btnDel.Enabled = False
                btnOpen.Enabled = False
            Else
                btnDel.Enabled = True
                btnOpen.Enabled = True
            End If
            btnDel.Text = "Remove Share"
            btnOpen.Text = "Open Directory"
            btnDel.Visible = True
        Else
            btnOpen.Enabled = True
            btnOpen.Text = "Tune up Share"
            btnDel.Visible = False
        End If

    End Sub

End Class
