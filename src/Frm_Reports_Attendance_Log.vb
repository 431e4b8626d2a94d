' Shows and maintains a user's attendance records in the Attendance_Log table. A user is picked
' from the list, and the shifts in the chosen date range are shown in the grid with a total of
' hours. Rows can be added by hand, deleted by an admin, or imported in bulk from a CSV file.
' Every handler builds its own command on the shared connection con and opens and closes it around
' the call, so con is closed between handlers. U_ID, set when a user is picked, links that
' selection to loading, manual insert and the grid reload after import.
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO
Public Class Frm_Reports_Attendance_Log

    Dim sql As String
    ''' <summary>
    ''' The one connection for the form; each operation opens it and closes it before returning, and
    ''' the import begins its transaction only when it finds it closed.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim temp As Integer
    ''' <summary>
    ''' ID of the user picked in CB_Users, held as text; it stays empty until a pick succeeds and is
    ''' overwritten row by row during an import.
    ''' </summary>
    Dim U_ID As String
    Dim receiver As String
    Dim OpenFileDialog1 As New OpenFileDialog
    Dim SkipMsgBox = "0"
    Dim transaction As SqlTransaction = Nothing
    ''' <summary>
    ''' Set to "1" when the import rolls back, so the grid is not reloaded; reset to "0" at the
    ''' start of each import.
    ''' </summary>
    Dim Transaction_Failed As String = "0"

    Private Sub Frm_Reports_Attendance_Log_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        Call ControlCustomizer.LayoutConfigFromMain(Me)
        Call Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The connection string is the first entry in appSettings, so its position in the config
        ' file matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        If Frm_Main.User_Profile = "Admin" Then
            P_Admin.Visible = True
        Else
            P_Admin.Visible = False
        End If
        CB_Users.Items.Clear()
        sql = " select user_name FROM users where delete_flag='0' order by user_name asc  "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim ds_Users As New DataTable

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(ds_Users)
        con.Close()
        ' With no active users, Rows(0) throws on the first pass and the empty Catch leaves the
        ' list empty.
        Try
            Dim X As Integer
            X = 0
            Do
                CB_Users.Items.Add(ds_Users.Rows(X).ItemArray(0))
                X += 1
            Loop Until X = ds_Users.Rows.Count
        Catch

        End Try
        CB_Warehouse.Items.Clear()

        ' Binding replaces the cleared items with the warehouses in Frm_Main.ds_User_Warehouses,
        ' showing their Warehouse column.
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString

        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

        ' With date range access OFF the pickers are locked, so reports use whatever dates they
        ' hold when the form opens.
        If Frm_Main.Rep_Date_Range_Access = "OFF" Then
            DTP_From.Enabled = False
            DTP_TO.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Resolves the picked name to its ID and shows the user's picture; any failure, including a
    ''' name with no active row, is swallowed and leaves U_ID at its previous value.
    ''' </summary>
    Private Sub CB_Users_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Users.SelectedIndexChanged
        Try
            sql = " select ID,Image_File_Directory from users where User_Name=@User_Name and delete_Flag='0' "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@User_Name", SqlDbType.NVarChar).Value = CB_Users.Text
            adp = New SqlDataAdapter(cmd)
            Dim ds_user_details As New DataTable

            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds_user_details)
            con.Close()
            U_ID = ds_user_details.Rows(0).ItemArray(0)
            Try
                ' The old picture is detached and disposed before the new one is set, so its
                ' resources are released on each change.
                Dim Old_Image As Image = PB_Gallery1.BackgroundImage
                PB_Gallery1.BackgroundImage = Nothing
                If Old_Image IsNot Nothing Then Old_Image.Dispose()
                PB_Gallery1.BackgroundImage = Load_Image_Copy(ds_user_details.Rows(0).ItemArray(1))
                PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
            Catch
                PB_Gallery1.BackgroundImage = Load_Image_Copy("C:\Backoffice\Gallery\Empty.jpg")
                PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
            End Try

        Catch

        End Try

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles B_Load_User.Click
        DG.DataSource = Nothing
        DG.Rows.Clear()
        Call Load_Grid()

    End Sub
    ''' <summary>
    ''' Shows the picked user's checked-out shifts in the date range and sums their minutes into
    ''' hours in T_Total.
    ''' </summary>
    Sub Load_Grid()
        ' VB's = treats Nothing as equal to "", so this also catches the case where no user has
        ' been picked yet.
        If U_ID = "" Then
            Call Cls_Other_Functions.LocalizedMsgBox("User selection is mandatory")
        Else


            sql = "Select ID,Operation_Day, Status,Check_In_Date, Check_Out_Date,datediff(mi, Check_In_Date, Check_Out_Date) as [Working Minutes],Warehouse" &
                 " from Attendance_Log where Operation_Day between @From_Date and @To_Date" &
                 " and status='Check Out' and U_ID =@U_ID "
            sql = sql & "order by operation_day, id"
            cmd = New SqlCommand(sql, con)
            ' The To date gets its end-of-day time so that shifts on the To date fall inside
            ' BETWEEN.
            cmd.Parameters.Add("@From_Date", SqlDbType.DateTime).Value = DTP_From.Value.Date
            cmd.Parameters.Add("@To_Date", SqlDbType.DateTime).Value = DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59))
            cmd.Parameters.Add("@U_ID", SqlDbType.NVarChar).Value = U_ID
            adp = New SqlDataAdapter(cmd)
            Dim ds_temp As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()

            adp.Fill(ds_temp)
            con.Close()
            DG.DataSource = ds_temp
            T_Total.Text = "0"
            DG.Columns(1).Visible = False
            L_CASH.Visible = True
            T_Total.Visible = True
            ' The loop treats the last grid row as holding no data: with RowCount 1 nothing is
            ' summed, otherwise X stops at RowCount - 1, so four grid rows give three summed
            ' shifts.
            If DG.RowCount <> 1 Then
                Dim X As Integer = 0
                Do
                    ' Index 6 is Working Minutes, five places after the ID at index 1. For shifts
                    ' of 480, 450 and 510 minutes the sum is 1440, shown as 24 hours.
                    T_Total.Text = CDbl(T_Total.Text) + CDbl(DG.Item(6, X).Value.ToString())
                    X += 1
                Loop Until X = DG.RowCount - 1
                T_Total.Text = Math.Round(T_Total.Text / 60, 2)
            End If
        End If
    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Adds one row from the pickers and combo boxes for the picked user; all values go as text, so
    ''' SQL Server converts the date strings on insert, and the grid then reloads to show the new
    ''' row.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        sql = " Insert into   Attendance_Log
        (U_ID, Entry_Date, Check_In_Date, Check_Out_Date, Status, Modified_By,
            Operation_Day, Warehouse)
        Values (@U_ID,@Entry_Date,@Check_In_Date ,@Check_Out_Date ,@Status
            ,@Modified_By,@Operation_Day,@Warehouse
            )"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@U_ID", SqlDbType.NVarChar).Value = U_ID
        ' Entry time as text in the current culture's format.
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
        cmd.Parameters.Add("@Check_In_Date", SqlDbType.NVarChar).Value = DTP_CHECKIN.Text
        cmd.Parameters.Add("@Check_Out_Date", SqlDbType.NVarChar).Value = DTP_CHECKOUT.Text
        cmd.Parameters.Add("@Status", SqlDbType.NVarChar).Value = CB_Status.Text
        cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
        cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = DTP_OPERATION_DAY.Text
        cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Call Load_Grid()

    End Sub
    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Deletes happen only for clicks on column 0 of a data row (header clicks have RowIndex
        ' -1) and only for admins; the confirmation defaults to No.
        If e.ColumnIndex = 0 AndAlso e.RowIndex >= 0 AndAlso Frm_Main.User_Profile = "Admin" Then
            If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to delete selected row ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Critical, "Confirm !") = MsgBoxResult.Yes Then

                sql = "Delete Attendance_Log where ID=@ID "
                cmd = New SqlCommand(sql, con)
                ' Column 1 is the hidden ID of the clicked row.
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG.Item(1, e.RowIndex).Value.ToString()
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                Call Load_Grid()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Reads the CSV named in T_Directory, then inserts its rows in one transaction, skipping
    ''' shifts already logged.
    ''' </summary>
    Private Sub B_Import_Click(sender As Object, e As EventArgs) Handles B_Import.Click
        Dim path As String = T_Directory.Text
        Dim sr As StreamReader = Nothing
        Dim dt As New DataTable
        Try
            sr = New StreamReader(path)
            ' The first line holds the headers; its first six fields name the columns, and later
            ' code needs Name, Date, Start time and End time among them.
            Dim row As String() = sr.ReadLine.Split(","c)

            'add the columns
            dt.Columns.AddRange(New DataColumn() {New DataColumn(row(0)), New DataColumn(row(1)), New DataColumn(row(2)), New DataColumn(row(3)), New DataColumn(row(4)), New DataColumn(row(5))})
            'read the data
            Do While sr.EndOfStream = False
                row = sr.ReadLine.Split(","c)
                ' Blank lines are skipped; any other line with fewer than six fields throws and
                ' ends the import with the failure message before the database is touched.
                If row.Length = 1 AndAlso row(0).Trim() = "" Then Continue Do
                Dim dr As DataRow = dt.NewRow
                dr.ItemArray = {row(0), row(1), row(2), row(3), row(4), row(5)}
                dt.Rows.Add(dr)
            Loop
        Catch ex As Exception
            Call Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
            Exit Sub
        Finally
            If sr IsNot Nothing Then sr.Close()
        End Try

        ' U_ID is reused for each imported row, so the picked user is saved here and restored in
        ' Finally.
        Dim Selected_U_ID As String = U_ID
        Try
            ' SQL Connection is established, and transaction is begun
            transaction = Nothing
            If con.State = ConnectionState.Closed Then
                con.Open()
                transaction = con.BeginTransaction()
            End If
            Transaction_Failed = "0"

            Dim m As Integer = 0
            Do

                ' Names are compared with trailing spaces trimmed on both sides.
                sql = "Select ID from users where RTRIM(user_Name) = @User_Name "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@User_Name", SqlDbType.NVarChar).Value = dt.Rows(m)("Name").ToString.TrimEnd()
                adp = New SqlDataAdapter(cmd)
                Dim dsu_ID As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dsu_ID)
                ' Exit Sub still runs Finally, which closes the connection and restores U_ID;
                ' nothing is committed and the grid is not reloaded.
                If dsu_ID.Rows.Count = 0 Then
                    Call Cls_Other_Functions.LocalizedMsgBox("User: " & dt.Rows(m)("Name").ToString + " is missing", MsgBoxStyle.Information, "")
                    Exit Sub
                End If
                U_ID = dsu_ID.Rows(0).ItemArray(0)
                ' The times gain seconds: a Start time of 08:30 becomes "<Date> 08:30:00", with
                ' Date kept as it appears in the file.
                Dim Check_In As String = dt.Rows(m)("Date") + " " + dt.Rows(m)("Start time") + ":00"
                Dim Check_Out As String = dt.Rows(m)("Date") + " " + dt.Rows(m)("End time") + ":00"
                Dim Operation_Day As String = dt.Rows(m)("Date")

                ' A row counts as a duplicate when the same user already has the same check-in
                ' text, so importing a file twice adds its shifts only once.
                sql = "Select Count(ID) from Attendance_Log where " &
                  "U_ID= @U_ID " & " and Check_In_Date =@Check_In  "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@U_ID", SqlDbType.NVarChar).Value = U_ID
                cmd.Parameters.Add("@Check_In", SqlDbType.NVarChar).Value = Check_In
                adp = New SqlDataAdapter(cmd)
                Dim ds_exist As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(ds_exist)
                If ds_exist.Rows(0).ItemArray(0) = 0 Then

                    ' Imported shifts are always stored as Check Out, the status both grid queries
                    ' select.
                    sql = " Insert into   Attendance_Log
        (U_ID, Entry_Date, Check_In_Date, Check_Out_Date, Status, Modified_By,
            Operation_Day, Warehouse)
        Values (@U_ID,@Entry_Date,@Check_In_Date ,@Check_Out_Date ,'Check Out'
            ,@Modified_By,@Operation_Day,@Warehouse
            )"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@U_ID", SqlDbType.NVarChar).Value = U_ID
                    cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                    cmd.Parameters.Add("@Check_In_Date", SqlDbType.NVarChar).Value = Check_In
                    cmd.Parameters.Add("@Check_Out_Date", SqlDbType.NVarChar).Value = Check_Out
                    cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
                    cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = Operation_Day
                    cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If
                m = m + 1
            Loop Until m = dt.Rows.Count
            transaction.Commit()

        Catch ex As Exception
            ' Rollback undoes every insert of this import, so a failure on any row leaves the log
            ' as it was before.
            If Not (transaction Is Nothing) Then transaction.Rollback()
            If con.State = ConnectionState.Open Then

                con.Close()
            End If
            Transaction_Failed = "1"
            Call Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
        Finally
            If con.State = ConnectionState.Open Then

                con.Close()
            End If
            U_ID = Selected_U_ID
        End Try
        ' The grid reloads only after a successful commit. It shows the user chosen in the list,
        ' because U_ID is restored after the import.
        If Transaction_Failed = "0" Then
            Call Load_Grid()
        End If
    End Sub

    ''' <summary>
    ''' Loads the checked-out shifts of all users in the date range, joined to users for the name;
    ''' the hours total is hidden for this view.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles B_Load_All.Click
        DG.DataSource = Nothing
        DG.Rows.Clear()


        sql = "Select a.id,u.User_Name,a.Operation_Day, a.Status,a.Check_In_Date, a.Check_Out_Date,datediff(mi, Check_In_Date, Check_Out_Date) as [Working Minutes],a.Warehouse" &
              " from Attendance_Log a, users u where Operation_Day between @From_Date and @To_Date" &
              " and status='Check Out' and u_id=u.id "
        sql = sql & "order by operation_day, a.id"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@From_Date", SqlDbType.DateTime).Value = DTP_From.Value.Date
        cmd.Parameters.Add("@To_Date", SqlDbType.DateTime).Value = DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59))
        adp = New SqlDataAdapter(cmd)
        Dim ds_temp As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()

        adp.Fill(ds_temp)
        con.Close()
        DG.DataSource = ds_temp
        T_Total.Text = "0"
        DG.Columns(1).Visible = False
        L_CASH.Visible = False
        T_Total.Visible = False

    End Sub

    Private Sub B_CSV_Click(sender As Object, e As EventArgs) Handles B_CSV.Click
        ' Any file type can be picked; the chosen path only fills T_Directory, which can also be
        ' typed, and the import reads the path from there.
        OpenFileDialog1.Filter = "Image (*.*) |*.*"
        OpenFileDialog1.ShowDialog()
        T_Directory.Text = OpenFileDialog1.FileName
    End Sub
End Class
