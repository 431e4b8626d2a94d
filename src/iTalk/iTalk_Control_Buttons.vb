' Draws a flat button entirely in OnPaint: a fill with a darker border, then an optional image,
' then the text. The property setters and the text and mouse handlers only update state and call
' Invalidate, so all drawing happens in one place. Pressed is set on mouse down, cleared on mouse
' up, and is used only to darken the fill. The image is placed first, and its final x decides the
' text rectangle.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Windows.Forms

Namespace iTalk
    ''' <summary>
    ''' Flat button that paints itself: BackColor fill with a darker border, Image placed by
    ''' ImageAlign and Text placed across the width by TextAlignment, centred vertically. Click
    ''' is the Control's own event.
    ''' </summary>
    Public Class iTalk_Button_1
        Inherits Control

        ''' <summary>
        ''' When Nothing, no image is drawn and the text keeps the full width, less 6 px on each
        ''' side.
        ''' </summary>
        Private _Image As Image
        Private _ImageAlign As ContentAlignment = ContentAlignment.MiddleLeft
        Private _TextAlignment As StringAlignment = StringAlignment.Center
        Private Pressed As Boolean

        Public Property Image As Image
            Get
                Return _Image
            End Get
            Set(value As Image)
                _Image = value
                Invalidate()
            End Set
        End Property

        Public Property ImageAlign As ContentAlignment
            Get
                Return _ImageAlign
            End Get
            Set(value As ContentAlignment)
                _ImageAlign = value
                Invalidate()
            End Set
        End Property

        Public Property TextAlignment As StringAlignment
            Get
                Return _TextAlignment
            End Get
            Set(value As StringAlignment)
                _TextAlignment = value
                Invalidate()
            End Set
        End Property

        Public Sub New()
            ' UserPaint with AllPaintingInWmPaint leaves all drawing to OnPaint, and double
            ' buffering avoids flicker. ResizeRedraw repaints after every resize, so positions
            ' computed from Width and Height stay right.
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.SupportsTransparentBackColor, True)
            BackColor = Color.Gray
            ForeColor = Color.White
            Size = New Size(166, 40)
            Cursor = Cursors.Hand
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Pressed = True
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            Pressed = False
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            ' The rectangle is one pixel smaller than the control, so DrawRectangle's right and
            ' bottom edges land inside the client area.
            Dim R As New Rectangle(0, 0, Width - 1, Height - 1)
            With e.Graphics
                .SmoothingMode = SmoothingMode.HighQuality
                .TextRenderingHint = TextRenderingHint.ClearTypeGridFit
                ' A pressed button is drawn one shade darker.
                Using FillBrush As New SolidBrush(If(Pressed, ControlPaint.Dark(BackColor, 0.1F), BackColor)), BorderPen As New Pen(ControlPaint.Dark(BackColor, 0.2F))
                    .FillRectangle(FillBrush, R)
                    .DrawRectangle(BorderPen, R)
                End Using

                Dim textRect As New Rectangle(6, 0, Width - 12, Height)
                If _Image IsNot Nothing Then
                    ' The image keeps its size unless it is taller than the button, and sits 6 px
                    ' from the edge that ImageAlign names.
                    Dim h As Integer = Math.Min(_Image.Height, Height - 4)
                    ' The width scales with the clamped height to keep the aspect ratio: a 64x64
                    ' image on the default 40 px high button gives h = 36 and w = 36.
                    Dim w As Integer = CInt(_Image.Width * h / _Image.Height)
                    Dim x As Integer = 6
                    Dim y As Integer = (Height - h) \ 2
                    ' Left values keep x = 6, centred ones split the spare width (166 - 36 = 130,
                    ' so x = 65), and right ones leave 6 px on the right.
                    Select Case _ImageAlign
                        Case ContentAlignment.TopCenter, ContentAlignment.MiddleCenter, ContentAlignment.BottomCenter
                            x = (Width - w) \ 2
                        Case ContentAlignment.TopRight, ContentAlignment.MiddleRight, ContentAlignment.BottomRight
                            x = Width - w - 6
                    End Select
                    ' Middle values keep the centred y; Top and Bottom values sit 2 px from that
                    ' edge.
                    Select Case _ImageAlign
                        Case ContentAlignment.TopLeft, ContentAlignment.TopCenter, ContentAlignment.TopRight
                            y = 2
                        Case ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight
                            y = Height - h - 2
                    End Select
                    .DrawImage(_Image, x, y, w, h)
                    ' Text beside a left or right image starts after it.
                    If x = 6 Then
                        ' With a 36 px left image on a 166 px button, the text starts at x = 48
                        ' and is 112 px wide, leaving 6 px gaps beside the image and at the right
                        ' edge.
                        textRect = New Rectangle(w + 12, 0, Width - w - 18, Height)
                    ElseIf x = Width - w - 6 Then
                        ' Text now ends 6 px before a right image. A centred image matches neither
                        ' test, so the text keeps the full width and is drawn over the image.
                        textRect = New Rectangle(6, 0, Width - w - 18, Height)
                    End If
                End If

                ' LineAlignment centres the text vertically whatever the image's vertical
                ' alignment.
                Using TextBrush As New SolidBrush(ForeColor), TextFormat As New StringFormat With {.Alignment = _TextAlignment, .LineAlignment = StringAlignment.Center}
                    .DrawString(Text, Font, TextBrush, textRect, TextFormat)
                End Using
            End With
        End Sub
    End Class

    ''' <summary>
    ''' The same button; the designers give it its own colours and font.
    ''' </summary>
    Public Class iTalk_Button_2
        Inherits iTalk_Button_1
    End Class
End Namespace
