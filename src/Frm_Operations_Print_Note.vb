' A timer polls a serial port and copies any reading that contains "g" into the note box, stripped
' of line breaks and of every text listed in Frm_Main.ds_Balance_Filters. Printing first replaces
' the single row in Z_Polish with the note and the current time. It then fills DataSet1 from that
' row and prints the Crystal report to the cashier printer as many times as T_QTY asks. The
' connection is built on load and opened and closed around each command.
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO.Ports
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine.ReportDocument

Public Class Frm_Operations_Print_Note
    Dim sql As String, sql2 As String, sql3 As String
    Dim con As SqlConnection
    Dim con2 As SqlConnection
    Dim con3 As SqlConnection
    Public comPort1 As SerialPort
    Dim buffer As String
    Dim cmd As SqlCommand
    Dim cmd2 As SqlCommand
    Dim cmd3 As SqlCommand
    Dim adp As SqlDataAdapter
    Dim adp2 As SqlDataAdapter
    Dim adp3 As SqlDataAdapter
    Private Sub Frm_Operations_Print_Note_Load(sender As Object, e As EventArgs) Handles Me.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Print_Order()
    End Sub
    Private Sub Timer_Scale_Tick(sender As Object, e As EventArgs) Handles Timer_Scale.Tick
        Try
            Load_Balance_Connection_NEW()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' If comPort1 is Nothing or fails to read, the swallowed exception leaves buffer empty, so the
    ''' note stays unchanged.
    ''' </summary>
    Sub Load_Balance_Connection_NEW()
        Try
            buffer = ""
            buffer += comPort1.ReadExisting()
        Catch
        End Try
        Try
            Try
                ' Only a read containing a lowercase "g" replaces the note. Any other read is
                ' discarded when buffer is cleared at the end.
                If buffer.Contains("g") Then
                    T_NOTE.Text = buffer
                    ' VB strings have no escapes, so this removes real CR and LF characters and
                    ' also the literal two-character texts \n and \r.
                    T_NOTE.Text = T_NOTE.Text.Replace(vbCr, "").Replace(vbLf, "").Replace("\n", "").Replace("\r", "")
                    Dim I As Integer = 0
                    Do While I < Frm_Main.ds_Balance_Filters.Rows.Count
                        ' The count is checked before each row is read, so an empty filter
                        ' table removes nothing and the note is still trimmed.
                        T_NOTE.Text = T_NOTE.Text.Replace(Frm_Main.ds_Balance_Filters.Rows(I).ItemArray(0).ToString, "")
                        I += 1
                    Loop
                    T_NOTE.Text = T_NOTE.Text.Trim()
                End If
            Catch
            End Try
        Catch
        End Try
        ' This runs even after a failed read, so polling continues.
        Timer_Scale.Enabled = True
        buffer = ""
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        T_NOTE.Clear()
        T_QTY.Clear()
    End Sub
    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs) Handles B_CLOSE.Click
        Me.Close()
    End Sub
    Private Sub B_PRINT_Click(sender As Object, e As EventArgs) Handles B_PRINT.Click
        ' This button always prints two copies, while Button2 uses whatever quantity was typed.
        T_QTY.Text = "2"
        Print_Order()
    End Sub
    Sub Print_Order()
        ' Every row is deleted so the report sees only the note inserted next.
        sql = " Delete Z_Polish  "
        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        sql = "Insert into Z_Polish (Entry_Date,Description) values  (@Entry_Date,@Description )"
        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_NOTE.Text
            ' The date is stored as text in the current culture's format, not as a date value.
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Print_Note()
    End Sub
    Sub Print_Note()
        Dim adp1 As New SqlDataAdapter
        adp1.SelectCommand = New SqlCommand
        adp1.SelectCommand.Connection = con
        ' The comma join is a cross join, so the report gets one row for each Display row, each
        ' paired with the single Z_Polish row.
        adp1.SelectCommand.CommandText = ("select * from Z_Polish,Display ")
        Dim ds1 = New DataSet1
        adp1.Fill(ds1, "Polish")
        Using Rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ' The path is built by plain concatenation, so Crystal_Report must end with a path
            ' separator.
            Rpt.Load(Frm_Main.Crystal_Report + "CR_Print_Note.rpt")
            Rpt.SetDataSource(ds1)
            Rpt.Refresh()
            Dim s12 As New Printing.PrinterSettings
            Dim s122 As New Printing.PageSettings
            s12.PrinterName = Frm_Main.Printer_Cashier
            ' The Do loop runs at least once, so "0" or a negative value prints one copy. "3"
            ' prints three. Non-numeric text prints one copy.
            If T_QTY.Text = "" Or T_QTY.Text = "1" Then
                Rpt.PrintToPrinter(s12, s122, False)
            Else
                Dim I As Integer = 0
                Do
                    Rpt.PrintToPrinter(s12, s122, False)
                    I += 1
                Loop Until I >= CInt(Val(T_QTY.Text))
            End If
            If Rpt IsNot Nothing Then
                Rpt.Dispose()
                Rpt.Close()
            End If
        End Using
    End Sub
End Class
