' Stands in for UltimateMenus.KunalMenuItem (a freeware owner-drawn MenuItem, not served by any registry).
' A MenuItem that draws its own image, text, shortcut and check mark, with the colours the designer gives it.
Namespace UltimateMenus

    Public Class KunalMenuItem
        Inherits MenuItem

        Public Enum CheckedMenuStyles
            SameAsUncheckedIcon
            RoundedCorner_FlatBorder
            Style2
            Style3
        End Enum

        Public Enum HighLightColorDrawStyle
            [Default]
            Own
            ColorStyle4
        End Enum

        Public Enum MenuBarFillStyles
            Standard
            SolidColor
            SolidColorFilling
        End Enum

        Public Enum PreDefinedHighLightColors
            Office_XP_Style
            FromCutsomHighLightSchemes
            [call]
        End Enum

        Public Enum PreDefinedGrHighLightColors
            Set1
            Algea
            Green_White
        End Enum

        Public Enum PreDefinedSideBarGradientColors
            None
            Purple_Linen
            slowcrush
        End Enum

        Public Enum SideBarDrawStyle
            [Default]
            Own
            NothingDef
        End Enum

        Private Const SideWidth As Integer = 24

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property Image As Image
        Public Property ImageIndex As Integer = -1
        Public Property CheckedImageIndex As Integer = -1
        Public Property Font As Font = SystemInformation.MenuFont
        Public Property HighLightFont As Font
        Public Property HighLightForeColor As Color = SystemColors.HighlightText
        Public Property HighLightScheme As HighLightColorDrawStyle = HighLightColorDrawStyle.Default
        Public Property HiliteGradientColor1 As Color = Color.Empty
        Public Property HiliteGradientColor2 As Color = Color.Empty
        Public Property HiLiteGradientStyle As LinearGradientMode = LinearGradientMode.Horizontal
        Public Property IconShadowColor As Color = Color.Gray
        Public Property CheckedMenuItemStyle As CheckedMenuStyles = CheckedMenuStyles.SameAsUncheckedIcon
        Public Property CheckedMenuItemBackColor As Color = SystemColors.Control
        Public Property CheckedMenuItemBorderColor As Color = SystemColors.Highlight
        Public Property CheckedMenuItemDisabledBackColor As Color = SystemColors.Control
        Public Property CheckedMenuItemIconShadowColor As Color = Color.Gray
        Public Property CheckedMenuItemTickMarkColor As Color = SystemColors.ControlText
        Public Property MakeCheckedMenuItemIconTransparent As Boolean
        Public Property MakeTransparentIcon As Boolean
        Public Property FillMenuBarItem As Boolean
        Public Property MenuBarItemBorderColor As Color = SystemColors.ControlDark
        Public Property MenuBarItemFillColor As Color = SystemColors.Menu
        Public Property MenuBarItemFillingStyle As MenuBarFillStyles = MenuBarFillStyles.Standard
        Public Property MenuBarItemGradientColor1 As Color = SystemColors.Menu
        Public Property MenuBarItemGradientColor2 As Color = SystemColors.Menu
        Public Property MenuBarItemGradientStyle As LinearGradientMode = LinearGradientMode.Vertical
        Public Property PreDefinedHiLiteColors As PreDefinedHighLightColors = PreDefinedHighLightColors.Office_XP_Style
        Public Property PreDefinedHiLiteGradientColors As PreDefinedGrHighLightColors = PreDefinedGrHighLightColors.Set1
        Public Property PreDefinedSideBarGradientColour As PreDefinedSideBarGradientColors = PreDefinedSideBarGradientColors.None
        Public Property ShowBorderAroundMenuBar As Boolean
        Public Property ShowHiliteOverSideBar As Boolean
        Public Property ShowShadowUnderMenuBar As Boolean
        Public Property SideBarGradientStyle As LinearGradientMode = LinearGradientMode.Horizontal
        Public Property SideBarStyle As SideBarDrawStyle = SideBarDrawStyle.Default

        Private Function ItemFont(ByVal selected As Boolean) As Font
            Dim f As Font = If(selected AndAlso HighLightFont IsNot Nothing, HighLightFont, Font)
            If f Is Nothing Then f = SystemInformation.MenuFont
            If DefaultItem Then f = New Font(f, FontStyle.Bold)
            Return f
        End Function

        Private Function ItemText() As String
            Return Text.Replace("&", "")
        End Function

        Private Function ShortcutText() As String
            If Shortcut = Shortcut.None OrElse Not ShowShortcut Then Return ""
            Return TypeDescriptor.GetConverter(GetType(Keys)).ConvertToString(CType(Shortcut, Keys))
        End Function

        Protected Overrides Sub OnMeasureItem(ByVal e As MeasureItemEventArgs)
            MyBase.OnMeasureItem(e)
            If Text = "-" Then
                e.ItemHeight = 5
                e.ItemWidth = 20
                Return
            End If
            Dim f As Font = ItemFont(False)
            Dim sz As SizeF = e.Graphics.MeasureString(ItemText(), f)
            Dim sc As SizeF = e.Graphics.MeasureString(ShortcutText(), f)
            e.ItemHeight = Math.Max(CInt(sz.Height) + 6, If(Image Is Nothing, 0, Image.Height + 4))
            e.ItemWidth = CInt(sz.Width + sc.Width) + SideWidth + 40
        End Sub

        Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
            MyBase.OnDrawItem(e)
            Dim g As Graphics = e.Graphics
            Dim r As Rectangle = e.Bounds
            Dim selected As Boolean = (e.State And DrawItemState.Selected) <> 0 AndAlso Enabled
            g.FillRectangle(SystemBrushes.Menu, r)
            Using b As New SolidBrush(SystemColors.Control)
                g.FillRectangle(b, r.Left, r.Top, SideWidth, r.Height)
            End Using
            If Text = "-" Then
                g.DrawLine(SystemPens.ControlDark, r.Left + SideWidth + 2, r.Top + r.Height \ 2, r.Right - 2, r.Top + r.Height \ 2)
                Return
            End If
            If selected Then
                Dim c1 As Color = If(HiliteGradientColor1.IsEmpty, SystemColors.Highlight, HiliteGradientColor1)
                Dim c2 As Color = If(HiliteGradientColor2.IsEmpty, c1, HiliteGradientColor2)
                Dim hr As Rectangle = If(ShowHiliteOverSideBar, r, New Rectangle(r.Left + SideWidth, r.Top, r.Width - SideWidth, r.Height))
                If hr.Width > 0 AndAlso hr.Height > 0 Then
                    Using b As New LinearGradientBrush(hr, c1, c2, HiLiteGradientStyle)
                        g.FillRectangle(b, hr)
                    End Using
                    g.DrawRectangle(SystemPens.Highlight, hr.Left, hr.Top, hr.Width - 1, hr.Height - 1)
                End If
            End If
            If Checked Then
                Dim cr As New Rectangle(r.Left + 2, r.Top + 2, SideWidth - 4, r.Height - 4)
                Using b As New SolidBrush(CheckedMenuItemBackColor), p As New Pen(CheckedMenuItemBorderColor)
                    g.FillRectangle(b, cr)
                    g.DrawRectangle(p, cr)
                End Using
                If Image Is Nothing OrElse CheckedMenuItemStyle <> CheckedMenuStyles.SameAsUncheckedIcon Then
                    Using p As New Pen(CheckedMenuItemTickMarkColor, 2)
                        Dim cx As Integer = cr.Left + cr.Width \ 2, cy As Integer = cr.Top + cr.Height \ 2
                        If RadioCheck Then
                            g.FillEllipse(New SolidBrush(CheckedMenuItemTickMarkColor), cx - 3, cy - 3, 6, 6)
                        Else
                            g.DrawLines(p, New Point() {New Point(cx - 4, cy), New Point(cx - 1, cy + 3), New Point(cx + 4, cy - 3)})
                        End If
                    End Using
                End If
            End If
            If Image IsNot Nothing Then
                Dim ir As New Rectangle(r.Left + (SideWidth - Image.Width) \ 2, r.Top + (r.Height - Image.Height) \ 2, Image.Width, Image.Height)
                If Enabled Then g.DrawImage(Image, ir) Else ControlPaint.DrawImageDisabled(g, Image, ir.Left, ir.Top, SystemColors.Menu)
            End If
            Dim fore As Color = If(Not Enabled, SystemColors.GrayText, If(selected, HighLightForeColor, SystemColors.MenuText))
            Dim tr As New Rectangle(r.Left + SideWidth + 6, r.Top, r.Width - SideWidth - 10, r.Height)
            Using b As New SolidBrush(fore), sf As New StringFormat
                sf.LineAlignment = StringAlignment.Center
                sf.HotkeyPrefix = Drawing.Text.HotkeyPrefix.Show
                g.DrawString(Text, ItemFont(selected), b, tr, sf)
                ' The shortcut goes to the right edge when the popup leaves room for it beside the text.
                Dim textW As Single = g.MeasureString(ItemText(), ItemFont(selected)).Width
                If textW + g.MeasureString(ShortcutText(), ItemFont(selected)).Width + 8 <= tr.Width Then
                    sf.Alignment = StringAlignment.Far
                    g.DrawString(ShortcutText(), ItemFont(selected), b, tr, sf)
                End If
            End Using
        End Sub
    End Class

End Namespace
