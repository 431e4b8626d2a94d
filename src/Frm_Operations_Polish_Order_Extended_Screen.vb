' Shows pending polishing orders on a form that fills the second monitor when one exists, and
' centres the form otherwise. The orders are split into three grids by finish-time type (1 Hour, 2
' Hours, Today), and a fourth grid totals pending quantity per entry date and client. On load, the
' form positions itself and then calls load_pending_orders, which runs four queries in sequence
' over one shared connection, opening and closing it around each fill. Rows whose hidden finish
' time has passed a grace period set per grid are painted red. The Timer1 handler is empty, so in
' this code the grids are filled only from Load.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Operations_Polish_Order_Extended_Screen
    ''' <summary>
    ''' sql, con, cmd and adp are reused by all four queries in load_pending_orders, and each query
    ''' overwrites the previous command and adapter.
    ''' </summary>
    Dim sql, sql2, sql3 As String
    Dim con, con2, con3 As SqlConnection
    Dim cmd, cmd2, cmd3 As SqlCommand
    Dim adp, adp2, adp3 As SqlDataAdapter
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

    End Sub
    Private Sub Frm_Operations_Polish_Order_Extended_Screen_Load(sender As Object, e As EventArgs) Handles Me.Load
        con = New SqlConnection
        ' The connection string is taken by position as the first appSettings entry, so reordering
        ' the config keys changes which database is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        ' Screen.AllScreens(1) is the second monitor in the system's enumeration. WindowState is
        ' set to Normal first so that the bounds apply on that monitor before the form is
        ' maximized there.
        If Screen.AllScreens.Length > 1 Then


            Dim scrn As Screen = Screen.AllScreens(1) ' tow Screens 
            StartPosition = FormStartPosition.Manual
            Location = scrn.WorkingArea.Location
            WindowState = FormWindowState.Normal
            Left = scrn.WorkingArea.Left
            Top = scrn.WorkingArea.Top
            Width = scrn.WorkingArea.Width
            Height = scrn.WorkingArea.Height
            WindowState = FormWindowState.Maximized
        Else ' Else to check if there is only one screen
            StartPosition = FormStartPosition.CenterScreen
        End If
        load_pending_orders()
    End Sub
    ''' <summary>
    ''' Each block selects orders that are not deleted and still pending, joined to their client
    ''' names. The connection must be closed on entry, because each block calls Open and only closes
    ''' the connection in its Finally.
    ''' </summary>
    Sub load_pending_orders()

        sql = "Select P.ID,P.Entry_Date  as [Date],C.Name,P.Qty , P_Finish_Time
            from Polish_Pending_Order P, Clients C where P.Delete_Flag='0' and Finish_Time_Type='1 Hour' and P.C_ID=C.ID
            and Pending_Flag='1' order by id asc"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG_1_Hour.DataSource = dt
        DG_1_Hour.Columns.Item("ID").Width = 50
        DG_1_Hour.Columns.Item("Qty").Width = 50
        DG_1_Hour.Columns.Item("Name").Width = 200
        ' P_Finish_Time stays in the bound table only to drive the red row colouring below. It is
        ' hidden so users never see it.
        DG_1_Hour.Columns.Item("P_Finish_Time").Visible = False
        DG_1_Hour.RowHeadersVisible = False

        ' Binding leaves the first row highlighted, and this clears that highlight. With no rows,
        ' SelectedRows(0) throws and the empty Catch ignores it.
        Try
            DG_1_Hour.SelectedRows(0).Selected = False
        Catch
        End Try

        Try
            Dim i As Integer = 0
            Do
                ' A 1 Hour order turns red only once it is more than 15 minutes past its finish
                ' time. A null finish time is skipped; an unparsable finish time, or an empty grid,
                ' throws, and the Catch stops styling the rows that remain.
                If Not IsDBNull(DG_1_Hour("P_Finish_Time", i).Value) AndAlso CDate(DG_1_Hour("P_Finish_Time", i).Value) < Now.AddMinutes(-15) Then
                    DG_1_Hour.Rows(i).DefaultCellStyle.BackColor = Color.IndianRed
                    DG_1_Hour.Rows(i).DefaultCellStyle.ForeColor = Color.White
                End If
                i += 1
            Loop Until i = DG_1_Hour.Rows.Count
        Catch
        End Try

        '/////////////////////////////////\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\
        '/////////////////////////////////\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\

        sql = "Select P.ID,P.Entry_Date as [Date],C.Name,P.Qty , P_Finish_Time
            from Polish_Pending_Order P, Clients C where P.Delete_Flag='0' and Finish_Time_Type='2 Hours' and P.C_ID=C.ID
            and Pending_Flag='1' order by id asc"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt2 As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt2)
        Finally
            con.Close()
        End Try
        DG_2_Hours.DataSource = dt2
        Try
            Dim i As Integer = 0
            Do
                ' 2 Hours orders get a 30-minute grace period. For example, a finish time of 10:00
                ' turns red once Now passes 10:30.
                If Not IsDBNull(DG_2_Hours("P_Finish_Time", i).Value) AndAlso CDate(DG_2_Hours("P_Finish_Time", i).Value) < Now.AddMinutes(-30) Then
                    DG_2_Hours.Rows(i).DefaultCellStyle.BackColor = Color.Red
                    DG_2_Hours.Rows(i).DefaultCellStyle.ForeColor = Color.White
                End If
                i += 1
            Loop Until i = DG_2_Hours.Rows.Count
        Catch
        End Try


        ' These column settings still run when the colouring loop above throws on an empty grid,
        ' because its Catch swallows the error.
        DG_2_Hours.Columns.Item("ID").Width = 50
        DG_2_Hours.Columns.Item("Qty").Width = 50
        DG_2_Hours.Columns.Item("Name").Width = 200
        DG_2_Hours.Columns.Item("P_Finish_Time").Visible = False

        Try
            DG_2_Hours.SelectedRows(0).Selected = False
        Catch
        End Try




        '/////////////////////////////////\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\
        '/////////////////////////////////\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\



        sql = "Select P.ID,P.Entry_Date  as [Date],C.Name,P.Qty , P_Finish_Time
            from Polish_Pending_Order P, Clients C where P.Delete_Flag='0' and Finish_Time_Type='Today' and P.C_ID=C.ID
            and Pending_Flag='1' order by id asc"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt3 As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt3)
        Finally
            con.Close()
        End Try
        DG_Today.DataSource = dt3

        Try
            Dim i As Integer = 0
            Do
                ' Today orders get no grace period and turn red as soon as their finish time is
                ' earlier than Now.
                If Not IsDBNull(DG_Today("P_Finish_Time", i).Value) AndAlso CDate(DG_Today("P_Finish_Time", i).Value) < Now Then
                    DG_Today.Rows(i).DefaultCellStyle.BackColor = Color.IndianRed
                    DG_Today.Rows(i).DefaultCellStyle.ForeColor = Color.White
                End If
                i += 1
            Loop Until i = DG_Today.Rows.Count
        Catch
        End Try


        DG_Today.Columns.Item("ID").Width = 50
        DG_Today.Columns.Item("Qty").Width = 50
        DG_Today.Columns.Item("Name").Width = 200
        DG_Today.Columns.Item("P_Finish_Time").Visible = False
        Try
            DG_Today.SelectedRows(0).Selected = False
        Catch
        End Try



        '/////////////////////////////////\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\
        '/////////////////////////////////\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\\


        sql = "Select P.Entry_Date  as [Date],C.Name,Sum(P.Qty) as QTY 
            from Polish_Pending_Order P, Clients C where P.Delete_Flag='0' and P.C_ID=C.ID
            and Pending_Flag='1' 
            Group by  P.Entry_Date ,C.Name
            order by P.Entry_Date asc"
        ' This query ignores Finish_Time_Type and groups all pending orders by entry date and
        ' client. For example, two pending orders for one client on the same date with Qty 3 and 4
        ' give one row with QTY 7. It returns no finish time, so this grid gets no colouring.
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt4 As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt4)
        Finally
            con.Close()
        End Try
        DG_All_Dates.DataSource = dt4
        ' Only QTY gets a fixed width here, so Date and Name keep their default widths.
        DG_All_Dates.Columns.Item("QTY").Width = 50


        DG_All_Dates.RowHeadersVisible = False

        Try
            DG_All_Dates.SelectedRows(0).Selected = False

        Catch
        End Try
    End Sub
End Class
