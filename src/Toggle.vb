''' <summary>
''' Draws a pill-shaped on/off switch and flips its state on each mouse click. Checked holds the
''' state, and setting it to a new value raises CheckedChanged through the overridable
''' OnCheckedChanged. The click handler also invalidates the control, so OnPaint redraws the track
''' and knob for the new state.
''' </summary>
Public Class Toggle
    Inherits UserControl

    Private _checked As Boolean

    Public Property Checked() As Boolean
        Get
            Return _checked
        End Get
        Set(ByVal value As Boolean)
            ' Only a real change raises the event, so assigning the current value again stays
            ' silent.
            If Not _checked.Equals(value) Then
                _checked = value
                OnCheckedChanged()
            End If
        End Set
    End Property

    Public Event CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)

    Protected Overridable Sub OnCheckedChanged()
        RaiseEvent CheckedChanged(Me, EventArgs.Empty)
    End Sub

    Protected Overrides Sub OnMouseClick(ByVal e As System.Windows.Forms.MouseEventArgs)
        Checked = Not Checked
        Invalidate()
        MyBase.OnMouseClick(e)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        OnPaintBackground(e)
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Using gp As New Drawing2D.GraphicsPath()
            Dim padding As Integer = Me.Padding.All
            ' This is the track height inside the padding; for example, Height 30 with Padding.All
            ' 4 gives 22, so each rounded end is a 22-pixel half circle.
            Dim size As Integer = Height - (2 * padding)
            gp.AddArc(padding, padding, size, size, 90, 180)
            gp.AddArc(Width - size - padding, padding, size, size, -90, 180)
            gp.CloseFigure()
            e.Graphics.FillPath(If(Checked, Brushes.DarkGray, Brushes.LightGray), gp)
            ' The knob spans the full height less one pixel and sits flush right when checked,
            ' flush left otherwise.
            size = Height - 1
            Dim rect As Rectangle
            If Checked Then
                rect = New Rectangle(Width - size - 1, 0, size, size)
            Else
                rect = New Rectangle(0, 0, size, size)
            End If
            e.Graphics.FillEllipse(If(Checked, Brushes.Green, Brushes.Red), rect)
        End Using
    End Sub
End Class
