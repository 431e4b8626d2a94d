Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Windows.Forms


Namespace iTalk
    ''' <summary>
    ''' Fixed 33 x 33 round info badge. The gray ring and glyph are hard-coded, so ForeColor does
    ''' not affect the drawing.
    ''' </summary>
    Friend Class iTalk_Icon_Info
        Inherits Control

        Public Sub New()
            ForeColor = Color.DimGray
            BackColor = Color.FromArgb(246, 246, 246)
            Size = New Size(33, 33)
            DoubleBuffered = True
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            With e.Graphics
                .SmoothingMode = SmoothingMode.HighQuality
                .TextRenderingHint = TextRenderingHint.ClearTypeGridFit
                ' A 29 px gray disc with a 25 px background-coloured disc inside leaves a 2 px
                ' ring.
                .FillEllipse(New SolidBrush(Color.Gray), New Rectangle(1, 1, 29, 29))
                .FillEllipse(New SolidBrush(Color.FromArgb(246, 246, 246)), New Rectangle(3, 3, 25, 25))

                Dim fore As New SolidBrush(Color.Gray)
                ' The negative Y offset lifts the large glyph so it sits inside the ring rather
                ' than below it.
                .DrawString("¡", New Font("Segoe UI", 25, FontStyle.Bold), fore, New Rectangle(4, -14, Width, 43), New StringFormat With {.Alignment = StringAlignment.Near, .LineAlignment = StringAlignment.Near})
            End With
        End Sub
    End Class

    ''' <summary>
    ''' Same ring as the info badge, with a Wingdings glyph in place of the text character.
    ''' </summary>
    Friend Class iTalk_Icon_Tick
        Inherits Control

        Public Sub New()
            ForeColor = Color.DimGray
            BackColor = Color.FromArgb(246, 246, 246)
            Size = New Size(33, 33)
            DoubleBuffered = True
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            With e.Graphics
                .SmoothingMode = SmoothingMode.HighQuality
                .TextRenderingHint = TextRenderingHint.ClearTypeGridFit
                .FillEllipse(New SolidBrush(Color.Gray), New Rectangle(1, 1, 29, 29))
                .FillEllipse(New SolidBrush(Color.FromArgb(246, 246, 246)), New Rectangle(3, 3, 25, 25))

                Dim fore As New SolidBrush(Color.Gray)
                .DrawString("ü", New Font("Wingdings", 25, FontStyle.Bold), fore, New Rectangle(0, -3, Width, 43), New StringFormat With {.Alignment = StringAlignment.Near, .LineAlignment = StringAlignment.Near})
            End With
        End Sub
    End Class

End Namespace
