' Two small fixed-size controls each draw a circular badge. A grey disc with a background-coloured
' disc inside it leaves a thin ring, and one character is drawn over the ring in a large bold
' font. The two classes differ only in the character, its font and the offset of its text box.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Windows.Forms


Namespace iTalk
    Friend Class iTalk_Icon_Info
        Inherits Control

        Public Sub New()
            ForeColor = Color.DimGray
            ' Painting uses fixed Gray and (246,246,246) brushes rather than ForeColor or
            ' BackColor, so the inner disc blends in only while this BackColor is kept.
            BackColor = Color.FromArgb(246, 246, 246)
            Size = New Size(33, 33)
            DoubleBuffered = True
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            With e.Graphics
                .SmoothingMode = SmoothingMode.HighQuality
                .TextRenderingHint = TextRenderingHint.ClearTypeGridFit
                Using ring As New SolidBrush(Color.Gray), inner As New SolidBrush(Color.FromArgb(246, 246, 246))
                    .FillEllipse(ring, New Rectangle(1, 1, 29, 29))
                    ' The 29-pixel disc at 1 and the 25-pixel disc at 3 are concentric, which
                    ' leaves a 2-pixel grey ring ending at pixel 30, inside the 33×33 size.
                    .FillEllipse(inner, New Rectangle(3, 3, 25, 25))
                End Using

                Using fore As New SolidBrush(Color.Gray), glyphFont As New Font("Segoe UI", 25, FontStyle.Bold), sf As New StringFormat With {.Alignment = StringAlignment.Near, .LineAlignment = StringAlignment.Near}
                    ' The text box starts at x 4 and y -14, shifting the glyph up relative to its
                    ' line box, so a change of font or size needs new offsets.
                    .DrawString("¡", glyphFont, fore, New Rectangle(4, -14, Width, 43), sf)
                End Using
            End With
        End Sub
    End Class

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
                Using ring As New SolidBrush(Color.Gray), inner As New SolidBrush(Color.FromArgb(246, 246, 246))
                    .FillEllipse(ring, New Rectangle(1, 1, 29, 29))
                    .FillEllipse(inner, New Rectangle(3, 3, 25, 25))
                End Using

                Using fore As New SolidBrush(Color.Gray), glyphFont As New Font("Wingdings", 25, FontStyle.Bold), sf As New StringFormat With {.Alignment = StringAlignment.Near, .LineAlignment = StringAlignment.Near}
                    ' The offsets here (x 0, y -3) differ from the other icon because the glyph
                    ' comes from another font.
                    .DrawString("ü", glyphFont, fore, New Rectangle(0, -3, Width, 43), sf)
                End Using
            End With
        End Sub
    End Class

End Namespace
