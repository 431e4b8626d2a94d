' A tab control that forces its tabs down the left side and draws them itself. It paints a dark
' strip, a divider line, and each tab's text and optional ImageList icon, and the selected tab
' also gets a darker fill, a white accent bar and brighter text. Each paint renders into an
' off-screen bitmap that is then copied to the screen in one call.
Imports System.Drawing
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Windows.Forms
Imports System.Drawing.Imaging

Namespace iTalk
    Friend Class iTalk_TabControl
        Inherits TabControl

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint Or ControlStyles.DoubleBuffer, True)
            DoubleBuffered = True
            SizeMode = TabSizeMode.Fixed
            ' With tabs on the left, ItemSize is read sideways: each tab is ItemSize.Height (135)
            ' wide and ItemSize.Width (44) tall, which is why painting uses ItemSize.Height for
            ' the strip width.
            ItemSize = New Size(44, 135)
            DrawMode = TabDrawMode.OwnerDrawFixed

            For Each B As TabPage In TabPages
                B.BackColor = Color.FromArgb(246, 246, 246)
            Next
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)

            If TypeOf e.Control Is TabPage Then
                For Each B As TabPage In Controls
                    B = New TabPage
                Next

                ' Each newly added page gets the same light background that clears the painted
                ' surface.
                e.Control.BackColor = Color.FromArgb(246, 246, 246)
            End If
        End Sub

        Protected Overrides Sub CreateHandle()
            MyBase.CreateHandle()
            MyBase.DoubleBuffered = True
            SizeMode = TabSizeMode.Fixed
            Appearance = TabAppearance.Normal
            ' These values are re-applied each time a handle is created, so any other Alignment
            ' set earlier is overwritten.
            Alignment = TabAlignment.Left
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            ' Paint handlers run here, but the opaque full-size bitmap drawn at the end covers
            ' anything they draw.
            MyBase.OnPaint(e)
            Dim B As New Bitmap(Width, Height)
            Dim G As Graphics = Graphics.FromImage(B)

            With G
                .Clear(Color.FromArgb(246, 246, 246))
                .SmoothingMode = SmoothingMode.HighSpeed
                .CompositingQuality = CompositingQuality.HighSpeed
                .CompositingMode = CompositingMode.SourceOver

                Using StripBrush As New SolidBrush(Color.FromArgb(54, 57, 64))
                    ' Starting at x -5 with width ItemSize.Height + 4, the strip ends just before
                    ' x 134 for the default 135, where the divider is drawn.
                    .FillRectangle(StripBrush, New Rectangle(-5, 0, ItemSize.Height + 4, Height))
                End Using


                Using LinePen As New Pen(Color.FromArgb(25, 26, 28))
                    .DrawLine(LinePen, ItemSize.Height - 1, 0, ItemSize.Height - 1, Height)
                End Using

                For i2 As Integer = 0 To TabCount - 1
                    If i2 = SelectedIndex Then
                        ' For example, a tab rect at (2, 2) sized 135×44 gives B3 at (0, 0) sized
                        ' 138×36, and the fill then spans 134×39.
                        Dim B3 As New Rectangle(New Point(GetTabRect(i2).Location.X - 2, GetTabRect(i2).Location.Y - 2), New Size(GetTabRect(i2).Width + 3, GetTabRect(i2).Height - 8))
                        Using SelBrush As New SolidBrush(Color.FromArgb(35, 36, 38))
                            .FillRectangle(SelBrush, B3.X, B3.Y, B3.Width - 4, B3.Height + 3)
                        End Using
                        ' The 4-pixel accent bar starts 2 pixels left of the tab and 1 above it,
                        ' and is 7 pixels shorter than the tab: 37 for a 44-pixel tab.
                        Dim R2 As New Rectangle(New Point(GetTabRect(i2).X - 2, GetTabRect(i2).Location.Y - IIf(i2 = 0, 1, 1)), New Size(4, GetTabRect(i2).Height - 7))

                        Using AccentBrush As New SolidBrush(Color.FromArgb(255, 255, 255))
                            .FillRectangle(AccentBrush, R2)
                        End Using
                        Using TabFont As New Font(Font.FontFamily, Font.Size, FontStyle.Bold), TextBrush As New SolidBrush(Color.FromArgb(254, 255, 255)), TabFormat As New StringFormat With {.Alignment = StringAlignment.Near}
                            ' The text is inset 40 pixels from the left and 12 from the top, which
                            ' leaves room for the 24×24 icon at offset (9, 6).
                            .DrawString(TabPages(i2).Text, TabFont, TextBrush, New Rectangle(B3.Left + 40, B3.Top + 12, B3.Width - 40, B3.Height), TabFormat)
                        End Using
                        If ImageList IsNot Nothing Then
                            Select Case TabPages(i2).ImageIndex
                                ' ImageIndex -1 means the page has no image, so nothing is drawn.
                                Case -1
                                Case Else
                                    Using TabImage As Image = ImageList.Images(TabPages(i2).ImageIndex)
                                        .DrawImage(TabImage, B3.X + 9, B3.Y + 6, 24, 24)
                                    End Using
                            End Select
                        End If
                    Else
                        ' Unselected tabs reuse the same geometry but get no fill or accent, only
                        ' greyer text.
                        Dim B5 As New Rectangle(New Point(GetTabRect(i2).Location.X - 2, GetTabRect(i2).Location.Y - 2), New Size(GetTabRect(i2).Width + 3, GetTabRect(i2).Height - 8))
                        Using TabFont As New Font(Font.FontFamily, Font.Size, FontStyle.Bold), TextBrush As New SolidBrush(Color.FromArgb(159, 162, 167)), TabFormat As New StringFormat With {.Alignment = StringAlignment.Near}
                            .DrawString(TabPages(i2).Text, TabFont, TextBrush, New Rectangle(B5.Left + 40, B5.Top + 12, B5.Width - 40, B5.Height), TabFormat)
                        End Using

                        If ImageList IsNot Nothing Then
                            Select Case TabPages(i2).ImageIndex
                                Case -1
                                Case Else
                                    Using TabImage As Image = ImageList.Images(TabPages(i2).ImageIndex)
                                        .DrawImage(TabImage, B5.X + 9, B5.Y + 6, 24, 24)
                                    End Using
                            End Select
                        End If
                    End If
                Next
            End With
            e.Graphics.SmoothingMode = SmoothingMode.HighQuality
            e.Graphics.InterpolationMode = InterpolationMode.HighQualityBicubic
            e.Graphics.CompositingQuality = CompositingQuality.HighQuality
            ' Each paint allocates a new control-sized bitmap, so the bitmap and its Graphics are
            ' disposed right after the copy.
            e.Graphics.DrawImage(B, 0, 0)
            G.Dispose()
            B.Dispose()
            G = Nothing
        End Sub
    End Class
End Namespace
