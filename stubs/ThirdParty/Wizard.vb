' Stands in for the ScbSoftware AdvancedWizard control (ScbSoftware.Windows.Forms, not served by any registry).
' Shows one WizardPage at a time above a row of Help/Back/Next/Finish/Cancel buttons. Next raises Next with the
' 0-based position of the page shown, then moves to the following page; Back moves back; GoToPage(i) shows the
' page at position i; every move raises PageChanged; Finish and Cancel raise their events.
Namespace ScbSoftware.Windows.Forms

    Public Enum ButtonLayoutKind
        [Default]
        Horizontal
    End Enum

    Public Class WizardEventArgs
        Inherits EventArgs

        Public Sub New(ByVal currentTabIndex As Integer)
            Me.CurrentTabIndex = currentTabIndex
        End Sub

        ''' <summary>The 0-based position in WizardPages of the page shown when the button was pressed.</summary>
        Public ReadOnly Property CurrentTabIndex As Integer
    End Class

    Public Class PageChangedEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub WizardEventHandler(ByVal sender As Object, ByVal e As WizardEventArgs)
    Public Delegate Sub PageChangedEventHandler(ByVal sender As Object, ByVal e As PageChangedEventArgs)

    ''' <summary>A page with a header (title, subtitle, image) above its controls.</summary>
    Public Class WizardPage
        Inherits Panel

        Private Const HeaderHeight As Integer = 64

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property Header As Boolean = True
        Public Property HeaderBackgroundColor As Color = SystemColors.Window
        Public Property HeaderFont As Font
        Public Property HeaderImage As Image
        Public Property HeaderImageVisible As Boolean = True
        Public Property HeaderTitle As String = ""
        Public Property SubTitle As String = ""
        Public Property SubTitleFont As Font
        Public Property PreviousPage As Integer

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Not Header Then Return
            Dim g As Graphics = e.Graphics
            Dim r As New Rectangle(0, 0, Width, HeaderHeight)
            Using b As New SolidBrush(HeaderBackgroundColor)
                g.FillRectangle(b, r)
            End Using
            g.DrawLine(SystemPens.ControlDark, 0, HeaderHeight - 1, Width, HeaderHeight - 1)
            Dim textRight As Integer = Width - 8
            If HeaderImageVisible AndAlso HeaderImage IsNot Nothing Then
                Dim ih As Integer = Math.Min(HeaderImage.Height, HeaderHeight - 8)
                Dim iw As Integer = HeaderImage.Width * ih \ Math.Max(1, HeaderImage.Height)
                g.DrawImage(HeaderImage, Width - iw - 8, (HeaderHeight - ih) \ 2, iw, ih)
                textRight -= iw + 8
            End If
            Using b As New SolidBrush(ForeColor)
                Dim tf As Font = If(HeaderFont, New Font(Font, FontStyle.Bold))
                g.DrawString(HeaderTitle, tf, b, New RectangleF(12, 8, textRight - 12, tf.Height + 2))
                g.DrawString(SubTitle, If(SubTitleFont, Font), b, New RectangleF(24, 12 + tf.Height, textRight - 24, HeaderHeight - 14 - tf.Height))
            End Using
        End Sub
    End Class

    Public Class WizardPageCollection
        Inherits ObjectModel.Collection(Of WizardPage)

        Private ReadOnly m_Owner As AdvancedWizard

        Friend Sub New(ByVal owner As AdvancedWizard)
            m_Owner = owner
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As WizardPage)
            MyBase.InsertItem(index, item)
            If Not m_Owner.Controls.Contains(item) Then m_Owner.Controls.Add(item)
            m_Owner.ShowPage()
        End Sub
    End Class

    Public Class AdvancedWizard
        Inherits Control

        Private ReadOnly m_Buttons As New Panel
        Private ReadOnly m_Help As New Button
        Private ReadOnly m_Back As New Button
        Private ReadOnly m_Next As New Button
        Private ReadOnly m_Finish As New Button
        Private ReadOnly m_Cancel As New Button
        Private m_Index As Integer
        Private m_NextEnabled As Boolean = True
        Private m_BackEnabled As Boolean = True
        Private m_FinishEnabled As Boolean = True
        Private m_FinishVisible As Boolean = True
        Private m_HelpVisible As Boolean = True

        Public Event [Next] As WizardEventHandler
        Public Event Finish As EventHandler
        Public Event Cancel As EventHandler
        Public Event Help As EventHandler
        Public Event PageChanged As PageChangedEventHandler

        Public Sub New()
            WizardPages = New WizardPageCollection(Me)
            m_Buttons.Dock = DockStyle.Bottom
            m_Buttons.Height = 40
            m_Help.Text = "&Help" : m_Back.Text = "< &Back" : m_Next.Text = "&Next >" : m_Finish.Text = "&Finish" : m_Cancel.Text = "&Cancel"
            For Each b As Button In New Button() {m_Help, m_Back, m_Next, m_Finish, m_Cancel}
                b.Size = New Size(75, 23)
                m_Buttons.Controls.Add(b)
            Next
            AddHandler m_Buttons.Resize, Sub() PlaceButtons()
            AddHandler m_Help.Click, Sub() RaiseEvent Help(Me, EventArgs.Empty)
            AddHandler m_Back.Click, Sub() GoToPage(m_Index - 1)
            AddHandler m_Next.Click, AddressOf NextClick
            AddHandler m_Finish.Click, Sub() RaiseEvent Finish(Me, EventArgs.Empty)
            AddHandler m_Cancel.Click, Sub() RaiseEvent Cancel(Me, EventArgs.Empty)
            Controls.Add(m_Buttons)
        End Sub

        Public ReadOnly Property WizardPages As WizardPageCollection
        Public Property ButtonLayout As ButtonLayoutKind = ButtonLayoutKind.Default
        Public Property CurrentPageIsFinishPage As Boolean
        Public Property ProcessKeys As Boolean

        Public ReadOnly Property CurrentPage As WizardPage
            Get
                If m_Index < 0 OrElse m_Index >= WizardPages.Count Then Return Nothing
                Return WizardPages(m_Index)
            End Get
        End Property

        Public Property FinishButton As Boolean
            Get
                Return m_FinishVisible
            End Get
            Set(ByVal value As Boolean)
                m_FinishVisible = value
                m_Finish.Visible = value
                PlaceButtons()
            End Set
        End Property

        Public Property HelpButton As Boolean
            Get
                Return m_HelpVisible
            End Get
            Set(ByVal value As Boolean)
                m_HelpVisible = value
                m_Help.Visible = value
                PlaceButtons()
            End Set
        End Property

        Public Property FlatStyle As FlatStyle
            Get
                Return m_Next.FlatStyle
            End Get
            Set(ByVal value As FlatStyle)
                For Each b As Button In New Button() {m_Help, m_Back, m_Next, m_Finish, m_Cancel}
                    b.FlatStyle = value
                Next
            End Set
        End Property

        Public Property HelpButtonText As String
            Get
                Return m_Help.Text
            End Get
            Set(ByVal value As String)
                m_Help.Text = value
            End Set
        End Property

        Public Property BackButtonText As String
            Get
                Return m_Back.Text
            End Get
            Set(ByVal value As String)
                m_Back.Text = value
            End Set
        End Property

        Public Property NextButtonText As String
            Get
                Return m_Next.Text
            End Get
            Set(ByVal value As String)
                m_Next.Text = value
            End Set
        End Property

        Public Property FinishButtonText As String
            Get
                Return m_Finish.Text
            End Get
            Set(ByVal value As String)
                m_Finish.Text = value
            End Set
        End Property

        Public Property CancelButtonText As String
            Get
                Return m_Cancel.Text
            End Get
            Set(ByVal value As String)
                m_Cancel.Text = value
            End Set
        End Property

        Public Property NextButtonEnabled As Boolean
            Get
                Return m_NextEnabled
            End Get
            Set(ByVal value As Boolean)
                m_NextEnabled = value
                UpdateButtons()
            End Set
        End Property

        Public Property BackButtonEnabled As Boolean
            Get
                Return m_BackEnabled
            End Get
            Set(ByVal value As Boolean)
                m_BackEnabled = value
                UpdateButtons()
            End Set
        End Property

        Public Property FinishButtonEnabled As Boolean
            Get
                Return m_FinishEnabled
            End Get
            Set(ByVal value As Boolean)
                m_FinishEnabled = value
                UpdateButtons()
            End Set
        End Property

        ''' <summary>Shows the page at the 0-based position index; other positions are ignored.</summary>
        Public Sub GoToPage(ByVal index As Integer)
            If index < 0 OrElse index >= WizardPages.Count Then Return
            m_Index = index
            ShowPage()
            RaiseEvent PageChanged(Me, New PageChangedEventArgs)
        End Sub

        Private Sub NextClick(ByVal sender As Object, ByVal e As EventArgs)
            Dim index As Integer = m_Index
            RaiseEvent [Next](Me, New WizardEventArgs(index))
            If m_Index = index Then GoToPage(index + 1)
        End Sub

        Friend Sub ShowPage()
            For i As Integer = 0 To WizardPages.Count - 1
                WizardPages(i).Visible = (i = m_Index)
            Next
            UpdateButtons()
        End Sub

        Private Sub UpdateButtons()
            m_Back.Enabled = m_BackEnabled AndAlso m_Index > 0
            m_Next.Enabled = m_NextEnabled AndAlso m_Index < WizardPages.Count - 1
            m_Finish.Enabled = m_FinishEnabled
        End Sub

        Private Sub PlaceButtons()
            Dim x As Integer = m_Buttons.Width - 8
            For Each b As Button In New Button() {m_Cancel, m_Finish, m_Next, m_Back, m_Help}
                If (b Is m_Finish AndAlso Not m_FinishVisible) OrElse (b Is m_Help AndAlso Not m_HelpVisible) Then Continue For
                x -= b.Width
                b.Location = New Point(x, (m_Buttons.Height - b.Height) \ 2)
                x -= If(b Is m_Next, 0, 8)
            Next
        End Sub

        ' The button row is docked first, so that the pages (Dock Fill) take the space above it.
        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If e.Control IsNot m_Buttons Then
                m_Buttons.SendToBack()
                e.Control.Visible = WizardPages.IndexOf(TryCast(e.Control, WizardPage)) = m_Index
            End If
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.DrawLine(SystemPens.ControlDark, 0, m_Buttons.Top - 1, Width, m_Buttons.Top - 1)
        End Sub
    End Class

End Namespace
