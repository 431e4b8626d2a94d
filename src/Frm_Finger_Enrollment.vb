''' <summary>
''' Finger print enrolment for Frm_New_User and Frm_Accounts_Client_New: shows the reader's state
''' and samples; the callers read Enroller.Template after this dialog closes.
''' </summary>
Public Class Frm_Finger_Enrollment
    Implements DPFP.Capture.EventHandler
    Public Enroller As DPFP.Processing.Enrollment
    Dim Capturer As DPFP.Capture.Capture

    Private Sub Frm_Finger_Enrollment_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ApplyHoverTranslations(Me)
        Enroller = New DPFP.Processing.Enrollment
        Try
            Capturer = New DPFP.Capture.Capture
            ' Registering the form as the handler routes every reader event to the On* methods
            ' below.
            Capturer.EventHandler = Me
            Capturer.StartCapture()
        Catch ex As Exception
            ' If creating or starting the capture fails, the error stays in L_Status and the form
            ' stays open with no capture running.
            L_Status.Text = "Can't initiate capture operation: " & ex.Message
        End Try
    End Sub

    Private Sub Frm_Finger_Enrollment_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' An empty Catch lets the form close even when Capturer is Nothing because the capture
        ' could not be created, or when stopping it fails.
        Try
            Capturer.StopCapture()
        Catch
        End Try
    End Sub

    Sub Set_Status(ByVal Status As String)
        ' Invoke runs the change on the thread that owns the form, where controls must be changed;
        ' every reader callback reports through here instead of setting L_Status directly.
        Me.Invoke(New Action(Sub() L_Status.Text = Status))
    End Sub

    Public Sub OnComplete(Capture As Object, ReaderSerialNumber As String, Sample As DPFP.Sample) Implements DPFP.Capture.EventHandler.OnComplete
        Dim Picture As Bitmap = Nothing
        Dim Convertor As New DPFP.Capture.SampleConversion
        ' ConvertToPicture fills Picture through its ByRef argument, so the bitmap exists only
        ' after this call.
        Convertor.ConvertToPicture(Sample, Picture)
        ' The image is set through Invoke for the same thread reason as Set_Status.
        Me.Invoke(New Action(Sub() PB_Finger.Image = Picture))
        Set_Status("The fingerprint sample was captured.")
    End Sub

    Public Sub OnFingerGone(Capture As Object, ReaderSerialNumber As String) Implements DPFP.Capture.EventHandler.OnFingerGone
        Set_Status("The finger was removed from the fingerprint reader.")
    End Sub

    Public Sub OnFingerTouch(Capture As Object, ReaderSerialNumber As String) Implements DPFP.Capture.EventHandler.OnFingerTouch
        Set_Status("The fingerprint reader was touched.")
    End Sub

    Public Sub OnReaderConnect(Capture As Object, ReaderSerialNumber As String) Implements DPFP.Capture.EventHandler.OnReaderConnect
        Set_Status("The fingerprint reader was connected.")
    End Sub

    Public Sub OnReaderDisconnect(Capture As Object, ReaderSerialNumber As String) Implements DPFP.Capture.EventHandler.OnReaderDisconnect
        Set_Status("The fingerprint reader was disconnected.")
    End Sub

    Public Sub OnSampleQuality(Capture As Object, ReaderSerialNumber As String, CaptureFeedback As DPFP.Capture.CaptureFeedback) Implements DPFP.Capture.EventHandler.OnSampleQuality
        ' Every feedback value other than Good is reported as poor quality.
        Set_Status(If(CaptureFeedback = DPFP.Capture.CaptureFeedback.Good, "The quality of the fingerprint sample is good.", "The quality of the fingerprint sample is poor."))
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
End Class
