' Reads weights from a serial-port scale into T_Weight. Check_Scale_Connectivity opens comPort1
' with the settings held on Frm_Main, shows the result on Frm_Main.L_Connection and starts
' Timer_Scale only if it succeeds. Each tick then passes the waiting port text, through the shared
' buffer field, to Cls_Filter_Balance_String.Filter_Balance.
Imports System.Net.Mail
Imports AForge.Video
Imports AForge.Video.DirectShow
Imports System.Drawing.Imaging
Imports System.IO.Ports

Partial Public Class Frm_Operations_Sales_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The empty Catch keeps any read failure from escaping the timer handler.
    ''' </summary>
    Private Sub Timer_Scale_Tick(sender As Object, e As EventArgs) Handles Timer_Scale.Tick
        Try

            Load_Balance_Connection_NEW()
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' The port is opened before it is configured, so a later failure, such as a non-numeric
    ''' BaudRate, still reaches the Catch and shows Not-Connected.
    ''' </summary>
    Public Sub Check_Scale_Connectivity()
        Try
            comPort1 = My.Computer.Ports.OpenSerialPort(Frm_Main.Com_Port)
            blOpen_C1 = comPort1.IsOpen
            blRtsEnabled_C1 = comPort1.RtsEnable
            comPort1.ReadTimeout = 90000

            comPort1.BaudRate = CInt(Frm_Main.BaudRate)
            comPort1.DataBits = CInt(Frm_Main.DataBits)

            If Frm_Main.Parity = "None" Then
                comPort1.Parity = Parity.None
            ElseIf Frm_Main.Parity = "Even" Then
                comPort1.Parity = Parity.Even
            ElseIf Frm_Main.Parity = "Odd" Then
                comPort1.Parity = Parity.Odd
            ElseIf Frm_Main.Parity = "Space" Then
                comPort1.Parity = Parity.Space
            Else
                ' Mark: Frm_Main loads an empty or unknown setting as None.
                comPort1.Parity = Parity.Mark
            End If

            ' An unmatched StopBits or Handshake string leaves the port's existing value, unlike
            ' Parity.
            If Frm_Main.StopBits = "None" Then
                comPort1.StopBits = StopBits.None
            ElseIf Frm_Main.StopBits = "One" Then
                comPort1.StopBits = StopBits.One
            ElseIf Frm_Main.StopBits = "OnePointFive" Then
                comPort1.StopBits = StopBits.OnePointFive
            ElseIf Frm_Main.StopBits = "Two" Then
                comPort1.StopBits = StopBits.Two
            End If

            If Frm_Main.Handshake = "None" Then
                comPort1.Handshake = Handshake.None
            ElseIf Frm_Main.Handshake = "RequestToSendXOnXOff" Then
                comPort1.Handshake = Handshake.RequestToSendXOnXOff
            ElseIf Frm_Main.Handshake = "RequestToSend" Then
                comPort1.Handshake = Handshake.RequestToSend
            ElseIf Frm_Main.Handshake = "XOnXOff" Then
                comPort1.Handshake = Handshake.XOnXOff
            End If

            Frm_Main.L_Connection.Text = "Balance Connected"
            Frm_Main.L_Connection.Visible = True

            ' Polling starts only on this success path.
            Timer_Scale.Start()

        Catch excpt As Exception
            Frm_Main.L_Connection.Text = "Balance Not-Connected"
            Frm_Main.L_Connection.Visible = True
        End Try
    End Sub

    ''' <summary>
    ''' If comPort1 is Nothing or closed, ReadExisting throws, buffer stays empty and T_Weight keeps
    ''' its last value.
    ''' </summary>
    Public Sub Load_Balance_Connection_NEW()
        Try
            buffer = ""
            buffer += comPort1.ReadExisting()
        Catch

        End Try


        Try
            If buffer <> "" Then
                ' A reading split across two ticks is filtered as two separate pieces.
                T_Weight.Text = Cls_Filter_Balance_String.Filter_Balance(buffer)
            End If
        Catch

        End Try
        Timer_Scale.Enabled = True
        ' Clearing the buffer means no text carries over into the next tick.
        buffer = ""
    End Sub

    ''' <summary>
    ''' Neither text-changed handler has a body, so edits to these boxes trigger nothing here.
    ''' </summary>
    Private Sub T_S_Model_TextChanged(sender As Object, e As EventArgs) Handles T_S_Model.TextChanged

    End Sub

    Private Sub T_External_Ref_Number_TextChanged(sender As Object, e As EventArgs) Handles T_External_Ref_Number.TextChanged

    End Sub
End Class
