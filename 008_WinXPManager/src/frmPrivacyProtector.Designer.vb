<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrivacyProtector
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPrivacyProtector))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkNoInstrumentation = New System.Windows.Forms.CheckBox
        Me.picLine1 = New System.Windows.Forms.PictureBox
        Me.llHistory = New System.Windows.Forms.LinkLabel
        Me.picMyXP1 = New System.Windows.Forms.PictureBox
        Me.tvPrivacyProtector = New System.Windows.Forms.TreeView
        Me.chkNoRecentDocsHistory = New System.Windows.Forms.CheckBox
        Me.chkClearRecentDocs = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnUnSelAll = New System.Windows.Forms.Button
        Me.BtnStart = New System.Windows.Forms.Button
        Me.btnAll = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ilPP = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkNoInstrumentation)
        Me.Panel1.Controls.Add(Me.picLine1)
        Me.Panel1.Controls.Add(Me.llHistory)
        Me.Panel1.Controls.Add(Me.picMyXP1)
        Me.Panel1.Controls.Add(Me.tvPrivacyProtector)
        Me.Panel1.Controls.Add(Me.chkNoRecentDocsHistory)
        Me.Panel1.Controls.Add(Me.chkClearRecentDocs)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.btnUnSelAll)
        Me.Panel1.Controls.Add(Me.BtnStart)
        Me.Panel1.Controls.Add(Me.btnAll)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(530, 428)
        Me.Panel1.TabIndex = 0
        '
        'chkNoInstrumentation
        '
        Me.chkNoInstrumentation.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkNoInstrumentation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkNoInstrumentation.Location = New System.Drawing.Point(26, 364)
        Me.chkNoInstrumentation.Name = "chkNoInstrumentation"
        Me.chkNoInstrumentation.Size = New System.Drawing.Size(127, 19)
        Me.chkNoInstrumentation.TabIndex = 132
        Me.chkNoInstrumentation.Text = "Disable User Tracking"
        Me.ToolTip1.SetToolTip(Me.chkNoInstrumentation, "By default, Windows tracks user action: what executables they run, what documents" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "they open and so on. Amongst other things, this information is used to generate" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the custoimised start menu. This tweak disables collection of such informatio" & _
                "n.")
        '
        'picLine1
        '
        Me.picLine1.Location = New System.Drawing.Point(23, 391)
        Me.picLine1.Name = "picLine1"
        Me.picLine1.Size = New System.Drawing.Size(485, 2)
        Me.picLine1.TabIndex = 131
        Me.picLine1.TabStop = False
        '
        'llHistory
        '
        Me.llHistory.Image = CType(resources.GetObject("llHistory.Image"), System.Drawing.Image)
        Me.llHistory.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.llHistory.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llHistory.Location = New System.Drawing.Point(242, 365)
        Me.llHistory.Name = "llHistory"
        Me.llHistory.Size = New System.Drawing.Size(97, 19)
        Me.llHistory.TabIndex = 83
        Me.llHistory.TabStop = True
        Me.llHistory.Text = "History Viewer"
        Me.llHistory.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picMyXP1
        '
        Me.picMyXP1.Location = New System.Drawing.Point(24, 395)
        Me.picMyXP1.Name = "picMyXP1"
        Me.picMyXP1.Size = New System.Drawing.Size(127, 26)
        Me.picMyXP1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMyXP1.TabIndex = 82
        Me.picMyXP1.TabStop = False
        '
        'tvPrivacyProtector
        '
        Me.tvPrivacyProtector.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tvPrivacyProtector.CheckBoxes = True
        Me.tvPrivacyProtector.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.tvPrivacyProtector.ImageList = Me.ilPP
        Me.tvPrivacyProtector.ItemHeight = 20
        Me.tvPrivacyProtector.Location = New System.Drawing.Point(19, 52)
        Me.tvPrivacyProtector.Name = "tvPrivacyProtector"
        Me.tvPrivacyProtector.Nodes.AddRange(New System.Windows.Forms.TreeNode() {New System.Windows.Forms.TreeNode("Windows History and Traces", New System.Windows.Forms.TreeNode() {New System.Windows.Forms.TreeNode("Delete Common Dialogs Open Save Recent History", 4, 4), New System.Windows.Forms.TreeNode("Delete Common Dialogs History", 5, 5), New System.Windows.Forms.TreeNode("Delete last key in Registry", 6, 6), New System.Windows.Forms.TreeNode("Delete Customize Notifications History", 7, 7), New System.Windows.Forms.TreeNode("Delete Windows Explorer Registry Streams", 8, 8), New System.Windows.Forms.TreeNode("Empty Recycle Bin", 9, 9), New System.Windows.Forms.TreeNode("Empty Clipboard", 10, 10)}), New System.Windows.Forms.TreeNode("Start-Menu Traces", 1, 1, New System.Windows.Forms.TreeNode() {New System.Windows.Forms.TreeNode("Clear the Find File History", 11, 11), New System.Windows.Forms.TreeNode("Clear the Recent Documents History", 12, 12), New System.Windows.Forms.TreeNode("Clear the Start Menu Run History", 13, 13), New System.Windows.Forms.TreeNode("Clear the program list in StartMenu you use most open", 14, 14), New System.Windows.Forms.TreeNode("Clear Help and Support History", 15, 15)}), New System.Windows.Forms.TreeNode("Software Traces", 2, 2, New System.Windows.Forms.TreeNode() {New System.Windows.Forms.TreeNode("Delete Google Find History", 16, 16), New System.Windows.Forms.TreeNode("Delete Windows Media Player URLS", 17, 17), New System.Windows.Forms.TreeNode("Delete WinRAR History", 18, 18), New System.Windows.Forms.TreeNode("Delete Paint History", 19, 19), New System.Windows.Forms.TreeNode("Delete Microsoft Office Recent History", 20, 20)}), New System.Windows.Forms.TreeNode("Internet Related Traces", 3, 3, New System.Windows.Forms.TreeNode() {New System.Windows.Forms.TreeNode("Delete History Record of visit to a web sites by Internet Explorer", 21, 21), New System.Windows.Forms.TreeNode("Delete Typed Urls History", 22, 22), New System.Windows.Forms.TreeNode("Delete the Cookies to ensure most privacy", 23, 23), New System.Windows.Forms.TreeNode("Delete the Temporary Cache files stored by Internet Explorer", 24, 24), New System.Windows.Forms.TreeNode("Delete Map Network Drives Dialog Open Recent History", 25, 25), New System.Windows.Forms.TreeNode("Delete visited URLs History in Favorites", 26, 26)})})
        Me.tvPrivacyProtector.Size = New System.Drawing.Size(492, 274)
        Me.tvPrivacyProtector.TabIndex = 81
        '
        'chkNoRecentDocsHistory
        '
        Me.chkNoRecentDocsHistory.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkNoRecentDocsHistory.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.chkNoRecentDocsHistory.Location = New System.Drawing.Point(26, 336)
        Me.chkNoRecentDocsHistory.Name = "chkNoRecentDocsHistory"
        Me.chkNoRecentDocsHistory.Size = New System.Drawing.Size(186, 19)
        Me.chkNoRecentDocsHistory.TabIndex = 1
        Me.chkNoRecentDocsHistory.Text = "Disable Recent Documents history"
        Me.ToolTip1.SetToolTip(Me.chkNoRecentDocsHistory, "Normally when you open or access a document or file it is added to the list of" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "recent documents on the Start Menu. This tw" & _
                "eak will stop files from being added" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to the list.")
        '
        'chkClearRecentDocs
        '
        Me.chkClearRecentDocs.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkClearRecentDocs.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.chkClearRecentDocs.Location = New System.Drawing.Point(244, 336)
        Me.chkClearRecentDocs.Name = "chkClearRecentDocs"
        Me.chkClearRecentDocs.Size = New System.Drawing.Size(246, 19)
        Me.chkClearRecentDocs.TabIndex = 2
        Me.chkClearRecentDocs.Text = "Clear Recent Documents when Windows exits "
        Me.ToolTip1.SetToolTip(Me.chkClearRecentDocs, "This restriction will clear the list of recent documents on the Start Menu when" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Windows exits.")
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label1.Location = New System.Drawing.Point(17, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(494, 42)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "    You can ensure your privacy and keep sensitive information secure by regularly" & _
            " eliminating these tracks that you leave behind."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnUnSelAll
        '
        Me.btnUnSelAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUnSelAll.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnUnSelAll.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.btnUnSelAll.Location = New System.Drawing.Point(344, 397)
        Me.btnUnSelAll.Name = "btnUnSelAll"
        Me.btnUnSelAll.Size = New System.Drawing.Size(77, 23)
        Me.btnUnSelAll.TabIndex = 6
        Me.btnUnSelAll.Text = "UnSelect All"
        '
        'BtnStart
        '
        Me.BtnStart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnStart.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BtnStart.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.BtnStart.Location = New System.Drawing.Point(427, 397)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(77, 23)
        Me.BtnStart.TabIndex = 7
        Me.BtnStart.Text = "Clean "
        '
        'btnAll
        '
        Me.btnAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAll.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnAll.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.btnAll.Location = New System.Drawing.Point(261, 397)
        Me.btnAll.Name = "btnAll"
        Me.btnAll.Size = New System.Drawing.Size(77, 23)
        Me.btnAll.TabIndex = 5
        Me.btnAll.Text = "Select All"
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 30000
        Me.ToolTip1.InitialDelay = 200
        Me.ToolTip1.ReshowDelay = 100
        '
        'ilPP
        '
        Me.ilPP.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilPP.ImageSize = New System.Drawing.Size(16, 16)
        Me.ilPP.ImageStream = CType(resources.GetObject("ilPP.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilPP.TransparentColor = System.Drawing.Color.Transparent
        '
        'frmPrivacyProtector
        '
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(530, 428)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmPrivacyProtector"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnAll As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnStart As System.Windows.Forms.Button
    Friend WithEvents btnUnSelAll As System.Windows.Forms.Button
    Friend WithEvents chkNoRecentDocsHistory As System.Windows.Forms.CheckBox
    Friend WithEvents chkClearRecentDocs As System.Windows.Forms.CheckBox
    Friend WithEvents tvPrivacyProtector As System.Windows.Forms.TreeView
    Friend WithEvents picMyXP1 As System.Windows.Forms.PictureBox
    Friend WithEvents llHistory As System.Windows.Forms.LinkLabel
    Friend WithEvents picLine1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents chkNoInstrumentation As System.Windows.Forms.CheckBox
    Friend WithEvents ilPP As System.Windows.Forms.ImageList
End Class
