''' <summary>
''' Records employee work entries (employee, weight, remarks and a photo) in Employee_Work_Logging
''' and lists the active ones in a grid for a date range. Loading fills both employee combo boxes
''' from active Setup_Employee rows and then runs the search, so the grid is filled when the form
''' opens. Adding and soft-deleting each write through the one shared connection and then rerun the
''' search to refresh the grid. A timer can poll a serial balance to fill the weight box. The
''' connection is opened and closed around each command, and the sql, cmd and adp fields are
''' overwritten by whichever method runs.
''' </summary>
Public Class Frm_Operations_Employee_Work_Logging
    Dim sql As String
    Dim con As SqlClient.SqlConnection
    Dim cmd As SqlClient.SqlCommand
    Dim adp As SqlClient.SqlDataAdapter
    Public File_Name As String
    Dim buffer As String
    ''' <summary>
    ''' Serial port for the balance, set from outside this form. If it is Nothing or closed,
    ''' Load_Balance_Connection_NEW catches the error, leaves the buffer empty and leaves the weight
    ''' unchanged.
    ''' </summary>
    Public comPort1 As System.IO.Ports.SerialPort

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub

    Private Sub Frm_Operations_Employee_Work_Logging_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Call ApplyHoverTranslations(Me)


        con = New SqlClient.SqlConnection
        ' The connection string is the first entry in appSettings, read by position rather than by
        ' key.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)


        sql = " select Employee FROM Setup_Employee where delete_Flag='0' order by employee asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        ' With no employees, dt.Rows(0) throws on the first pass of the Do loop and the empty
        ' Catch swallows it, so both combo boxes stay empty. With three rows, x runs 0, 1, 2 and
        ' the loop stops at x = 3.
        Try
            Dim x As Integer
            x = 0

            Do
                CB_Employee.Items.Add(dt.Rows(x).ItemArray(0).ToString())
                CB_Employee_Filter.Items.Add(dt.Rows(x).ItemArray(0).ToString())
                x = x + 1
            Loop Until x = dt.Rows.Count
        Catch
        End Try


        ' When date-range access is "OFF", the pickers keep their default values, so searches only
        ' cover that default range.
        If Frm_Main.Rep_Date_Range_Access = "OFF" Then
            DTP_From.Enabled = False
            DTP_TO.Enabled = False
        End If


        ' Passing Nothing for sender and e is enough here because B_Search_Click uses neither
        ' argument.
        Call B_Search_Click(Nothing, Nothing)
    End Sub

    Private Sub BP_Capture_Image_Click(sender As Object, e As EventArgs) Handles BP_Capture_Image.Click
        Frm_Capture_Image.Receiver = "Employee Work Logging"
        Frm_Capture_Image.Show()
    End Sub

    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        ' All three checks run before any database work. The first missing field shows its message
        ' and stops the add.
        If CB_Employee.Text = "" Then
            Call LocalizedMsgBox("Employee is mandatory!")
            Exit Sub
        End If

        If T_Weight.Text = "" Then
            Call LocalizedMsgBox("Weight is mandatory!")
            Exit Sub
        End If

        If PB_Image.BackgroundImage Is Nothing Then
            Call LocalizedMsgBox("Image is mandatory!")
            Exit Sub
        End If


        sql = " Insert into Employee_Work_Logging 
        (Entry_Date,Modified_By,Employee,Delete_Flag,Image_DB,Weight,Remarks)
        Values   (@Entry_Date,@Modified_By,@Employee,@Delete_Flag,@Image_DB,@Weight,@Remarks)
                          
            "
        'Convert Image to Byte 
        Dim ms As New System.IO.MemoryStream()
        ' The image is copied into a new Bitmap before resizing, so the picture box's own image is
        ' left untouched.
        Dim Original_Image As Bitmap = New Bitmap(PB_Image.BackgroundImage)

        Dim Final_Compress As Image

        ' Only the exact string "1" selects the compressing resize. Any other value takes the
        ' plain resize. Both results are then saved as JPEG into the byte array that is sent as
        ' @Image_DB.
        If Frm_Main.Compress_Images = "1" Then
            Final_Compress = ResizeAndPadImageWithCompression(Original_Image, 1.0, 200)
        Else
            Final_Compress = ResizeAndPadImage(Original_Image, 1.0)
        End If


        Final_Compress.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)

        con.Open()
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = ms.ToArray

        ' The entry date is stored as text in the current culture's format, and the search
        ' compares against text bounds in the same form.
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
        cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
        cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = CB_Employee.Text
        cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
        cmd.Parameters.Add("@Weight", SqlDbType.NVarChar).Value = T_Weight.Text
        cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = T_Remarks.Text
        cmd.ExecuteNonQuery()
        con.Close()

        GC.Collect()
        GC.WaitForPendingFinalizers()

        ' The grid is refreshed before the inputs are cleared. Clearing CB_Employee.Text does not
        ' touch the separate filter combo, so the search keeps using the current filter.
        Call B_Search_Click(Nothing, Nothing)

        T_Remarks.Clear()
        CB_Employee.Text = ""
        T_Weight.Clear()
        PB_Image.BackgroundImage = Nothing
    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        sql = " Select ID, Entry_Date, Image_DB, Weight,Remarks from Employee_Work_Logging
                Where Delete_Flag='0' and Entry_Date Between @From_Date and @To_Date"
        If CB_Employee_Filter.Text <> "" Then
            sql = sql & " and Employee = @Employee_Filter "
        End If

        cmd = New SqlClient.SqlCommand(sql, con)
        ' The bounds are built from the picker text plus the start and end times of the day, so
        ' the whole To day is included. For example, From and To both set to the same day give
        ' 00:00:00 AM to 11:59:59 PM of that day.
        cmd.Parameters.Add("@From_Date", SqlDbType.NVarChar).Value = DTP_From.Text & " 00:00:00 AM"
        cmd.Parameters.Add("@To_Date", SqlDbType.NVarChar).Value = DTP_TO.Text & " 11:59:59 PM"
        If CB_Employee_Filter.Text <> "" Then
            cmd.Parameters.Add("@Employee_Filter", SqlDbType.NVarChar).Value = CB_Employee_Filter.Text
        End If
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        DG.DataSource = dt
        ' Mono's grid makes no column for a byte() field (Windows makes an image column) and can't show a NULL one: add it empty.
        Cls_Grid_Picture_Column.Add(DG, "Image_DB")

        ' ID stays in the data source but is hidden, because the delete handler reads it from the
        ' selected row.
        DG.Columns("ID").Visible = False
        DG.Columns("Remarks").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DG.Columns("Image_DB").Width = 150
        DG.Columns("Weight").Width = 90
        DirectCast(DG.Columns("Image_DB"), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch

        DG.Rows(0).Selected = False
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' The delete button only appears after a cell-content click, and only while the adjustment
        ' flag is "ON".
        If Frm_Main.Gen_Adjustment_Flag = "ON" Then B_Delete.Visible = True
    End Sub

    'Enlarge Image
    Private Sub DG_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles DG.DoubleClick
        Try
            ' The Catch covers a grid with no selected row and an Image_DB cell that is not a byte
            ' array, such as DBNull. In those cases the enlarge form opens with no image.
            Dim ms As New System.IO.MemoryStream(DirectCast(DG.Item("Image_DB", DG.SelectedRows(0).Index).Value, Byte()))
            Using img As Image = Image.FromStream(ms)
                ' Image.FromStream needs its stream for as long as the image lives, so the picture
                ' is copied into a new Bitmap before the Using block disposes img and ms is
                ' disposed.
                PB_Temp.BackgroundImage = New Bitmap(img)
            End Using
            PB_Temp.BackgroundImageLayout = ImageLayout.Zoom
            ms.Dispose()
        Catch
            PB_Temp.BackgroundImage = Nothing
        End Try

        Frm_Popup_Enlarge_Image.receiver = "Employee Work Logging"
        Frm_Popup_Enlarge_Image.Show()
    End Sub

    Private Sub Timer_Scale_Tick(sender As Object, e As EventArgs) Handles Timer_Scale.Tick
        Try
            Call Load_Balance_Connection_NEW()
        Catch
        End Try
    End Sub

    Public Sub Load_Balance_Connection_NEW()
        'To working with serial comm balance 
        Try
            buffer = ""
            ' ReadExisting returns only what has arrived since the last tick. A weight split
            ' across two ticks is passed to Filter_Balance in pieces.
            buffer = buffer & comPort1.ReadExisting
        Catch
        End Try


        Try
            If buffer <> "" Then
                T_Weight.Text = Filter_Balance(buffer)
            End If
        Catch
        End Try

        ' The timer is re-enabled on every tick, even after a read failure, so polling keeps
        ' running.
        Timer_Scale.Enabled = True
        buffer = ""
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        If Frm_Main.Gen_Adjustment_Flag = "ON" Then
            If LocalizedMsgBox("Are you sure you want to Delete?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm Update !") = MsgBoxResult.Yes Then
                ' This is a soft delete: the row stays in the table, flagged '1' with the user and
                ' time, and the search filter hides it afterwards.
                sql = " Update Employee_Work_Logging set Delete_Flag='1',Delete_User=@Delete_User,
                    Delete_Date =@Delete_Date where ID =@ID "
                con.Open()
                Try
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.Add("@Delete_User", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
                    cmd.Parameters.Add("@Delete_Date", SqlDbType.NVarChar).Value = CStr(Now)
                    cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG.Item("ID", DG.SelectedRows(0).Index).Value.ToString
                    cmd.ExecuteNonQuery()
                Finally
                    ' Finally closes the connection even if the update throws, so the next open on
                    ' the shared connection does not fail because it is already open.
                    con.Close()
                End Try
                Call B_Search_Click(Nothing, Nothing)
            End If
        End If
    End Sub
End Class
