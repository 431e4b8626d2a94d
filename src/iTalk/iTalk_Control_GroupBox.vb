Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Windows.Forms

Namespace iTalk
    ''' <summary>
    ''' Group box that paints itself: a light body with a gray border and a header band that holds
    ''' Text. The designers give it Padding(5, 28, 5, 5), so child controls start below the band.
    ''' </summary>
    Public Class iTalk_GroupBox
        Inherits ContainerControl

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.SupportsTransparentBackColor, True)
            BackColor = Color.Transparent
            Size = New Size(212, 104)
            MinimumSize = New Size(136, 50)
            Padding = New Padding(5, 28, 5, 5)
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim body As New Rectangle(0, 0, Width - 1, Height - 1)
            ' The header band is 26 px high, 2 px less than the top padding.
            Dim header As New Rectangle(0, 0, Width - 1, 26)

            With e.Graphics
                .SmoothingMode = SmoothingMode.HighQuality
                .TextRenderingHint = TextRenderingHint.ClearTypeGridFit
                Using BodyBrush As New SolidBrush(Color.FromArgb(246, 246, 246)), HeaderBrush As New SolidBrush(Color.FromArgb(231, 231, 231)), BorderPen As New Pen(Color.FromArgb(180, 180, 180)), TextBrush As New SolidBrush(Color.FromArgb(76, 76, 76)), TextFormat As New StringFormat With {.Alignment = StringAlignment.Near, .LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter}
                    .FillRectangle(BodyBrush, body)
                    .FillRectangle(HeaderBrush, header)
                    .DrawLine(BorderPen, 0, header.Bottom, Width - 1, header.Bottom)
                    .DrawRectangle(BorderPen, body)
                    .DrawString(Text, Font, TextBrush, New Rectangle(8, 0, Width - 16, header.Height), TextFormat)
                End Using
            End With
        End Sub
    End Class
End Namespace
