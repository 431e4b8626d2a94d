Imports System.Drawing
Imports System.Windows.Forms

Namespace iTalk
    ''' <summary>
    ''' Plain renderer for the iTalk strips: a light background, a gray highlight on the selected
    ''' or pressed item, thin separators and a border around drop-downs. Text, images and arrows
    ''' are drawn by ToolStripRenderer itself.
    ''' </summary>
    Public Class ControlRenderer
        Inherits ToolStripRenderer

        Protected Overrides Sub OnRenderToolStripBackground(e As ToolStripRenderEventArgs)
            Using FillBrush As New SolidBrush(Color.FromArgb(246, 246, 246))
                e.Graphics.FillRectangle(FillBrush, e.AffectedBounds)
            End Using
        End Sub

        Protected Overrides Sub OnRenderToolStripBorder(e As ToolStripRenderEventArgs)
            ' Only drop-downs get a border; the bar itself stays flat.
            If TypeOf e.ToolStrip Is ToolStripDropDown Then
                Using BorderPen As New Pen(Color.FromArgb(180, 180, 180))
                    e.Graphics.DrawRectangle(BorderPen, 0, 0, e.ToolStrip.Width - 1, e.ToolStrip.Height - 1)
                End Using
            End If
        End Sub

        Protected Overrides Sub OnRenderMenuItemBackground(e As ToolStripItemRenderEventArgs)
            If e.Item.Selected OrElse e.Item.Pressed Then
                Using FillBrush As New SolidBrush(Color.FromArgb(220, 220, 220))
                    e.Graphics.FillRectangle(FillBrush, New Rectangle(Point.Empty, e.Item.Size))
                End Using
            End If
        End Sub

        Protected Overrides Sub OnRenderButtonBackground(e As ToolStripItemRenderEventArgs)
            If e.Item.Selected OrElse e.Item.Pressed Then
                Using FillBrush As New SolidBrush(Color.FromArgb(220, 220, 220))
                    e.Graphics.FillRectangle(FillBrush, New Rectangle(Point.Empty, e.Item.Size))
                End Using
            End If
        End Sub

        Protected Overrides Sub OnRenderSeparator(e As ToolStripSeparatorRenderEventArgs)
            Using LinePen As New Pen(Color.FromArgb(200, 200, 200))
                If e.Vertical Then
                    Dim x As Integer = e.Item.Width \ 2
                    e.Graphics.DrawLine(LinePen, x, 4, x, e.Item.Height - 4)
                Else
                    Dim y As Integer = e.Item.Height \ 2
                    e.Graphics.DrawLine(LinePen, 4, y, e.Item.Width - 4, y)
                End If
            End Using
        End Sub
    End Class
End Namespace
