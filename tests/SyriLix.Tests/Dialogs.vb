Imports System.Reflection

''' <summary>
''' Answers the program's message boxes while a test runs: each one is recorded (its text) and closed with
''' Answer. Mono shows a message box as a modal form whose loop keeps this timer ticking.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Public Answer As DialogResult = DialogResult.OK
    Public ReadOnly Shown As New List(Of String)
    Private WithEvents Ticker As New Timer With {.Interval = 50, .Enabled = True}

    Private Sub Ticker_Tick(sender As Object, e As EventArgs) Handles Ticker.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                Shown.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                f.DialogResult = Answer
            End If
        Next
    End Sub

    ''' <summary>Lets the program's queued work (Load, timers, painting) run.</summary>
    Public Shared Sub Pump(Optional milliseconds As Integer = 200)
        Dim until As DateTime = Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Now < until
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Dispose()
    End Sub
End Class
