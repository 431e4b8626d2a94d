' Lists polish orders in a grid and lets staff record delivery details, a photo or a finish time
' for the selected row. Load fills the employee combo and creates the shared connection, which
' each later query opens and closes around its own call. Searching, by button or by Enter in the
' order box, shows either pending orders from Polish_Pending_Order or finished orders from
' Polish_Orders, filtered by the radio buttons, the date range and the name/mobile box. Clicking a
' finished row fills the update panel, and saving writes the delivery fields, then the shown
' picture, and reloads the finished list. Changing any radio button sets the all-dates box again.
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports System.IO
Imports SyriLix.Frm_Operations_Polish_Order_Extended_Screen

Public Class Frm_Pending_Orders
    ''' <summary>
    ''' The sql, command and adapter fields are rebuilt by each method before use, so none of them
    ''' carries state from one call to the next.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' Created once in Load; every query method relies on it existing and on it being closed when
    ''' they start.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Kept as text, so the Date chosen in B_Update_Finish_Time_Click is converted with the current
    ''' culture when assigned.
    ''' </summary>
    Dim Finish_Time As String
    Public Directory, File_Name, Country As String
    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs) Handles B_CLOSE.Click
        Me.Close()

    End Sub

    Private Sub Frm_Pending_Orders_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is the first appSettings entry, whatever its key.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        ' The default search window covers the last ten days up to today.
        DTP_From.Value = Today.AddDays(-10)
        sql = " select Employee FROM Setup_Employee where delete_Flag='0' order by employee asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim Ds1 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Ds1)
        con.Close()
        ' Do...Loop Until reads Rows(0) before checking the count, so an empty employee table
        ' throws here and the Catch leaves the combo empty.
        Try
            Dim i As Integer = 0
            Do
                CB_Delivered_By.Items.Add(Ds1.Rows(i).ItemArray(0).ToString)
                i += 1
            Loop Until i = Ds1.Rows.Count
        Catch
        End Try
    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        If RB_PENDING_ORDERS.Checked Then 'After checking this on, the cell content click is off 
            DG.RowTemplate.Height = 45
            P_Update.Visible = False
            P_Pending.Visible = True
            Load_Pending_Orders()
            Exit Sub
        End If
        ' Finished rows get taller rows than pending ones (90 against 45) so their pictures have
        ' room.
        DG.RowTemplate.Height = 90
        Load_Finished()
    End Sub
    Sub Load_Finished()
        Dim Dt As DataTable
        sql = "Select  P.ID,P.Image_DB as [Image], P.O_ID as [Order#], P.Entry_Date as [Date], C.Name,
                   P.Total,  P.Delivery_Status,
                    P.Delivered_By, P.Delivered_To, P.Delivery_Notes,P.Delivered_Time, P.Modified_By 
                        From Polish_Orders P, Clients C Where C.ID=P.C_ID "

        ' RB_FINISHED adds no status clause, so it lists finished orders of every status.
        If RB_FINISHED_NOT_DELIVERED.Checked Then
            sql &= " and P.Delivery_Status='Pending' "
        ElseIf RB_FINISHED_DELIVERED.Checked Then
            sql &= " and P.Delivery_Status='Delivered'  "
        End If
        If CB_ALL_DATES.Checked = False Then
            sql &= " and P.Entry_Date between @Date_From and @Date_To  "
        End If
        If T_ORDER_NUMBER.Text <> "" Then
            sql = sql & " AND P.O_ID = @O_ID "
        End If
        If T_Name_Mobile.Text <> "" Then
            ' A client matches on an exact mobile number or on any part of the name.
            sql = sql & " And (C.Mobile =@Name_Mobile or C.Name like '%' + @Name_Mobile + '%' )"
        End If
        sql = sql & " order by P.ID asc"
        cmd = New SqlCommand(sql, con)
        ' Every parameter is added whether or not its clause was appended; SQL Server ignores the
        ' ones the text never names. Together the two dates cover the whole of both days, from the
        ' first second of From's day to the last of To's day.
        cmd.Parameters.Add("@Date_From", SqlDbType.NVarChar).Value = DTP_From.Text & " 00:00:00 AM"
        cmd.Parameters.Add("@Date_To", SqlDbType.NVarChar).Value = DTP_TO.Text & " 11:59:59 PM"
        cmd.Parameters.Add("@O_ID", SqlDbType.NVarChar).Value = T_ORDER_NUMBER.Text
        cmd.Parameters.Add("@Name_Mobile", SqlDbType.NVarChar).Value = T_Name_Mobile.Text
        adp = New SqlDataAdapter(cmd)
        Dt = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt)
        con.Close()
        DG.DataSource = Dt
        ' Mono's grid makes no column for a byte() field (Windows makes an image column after the designer's Column1 and ID): add it empty.
        Cls_Grid_Picture_Column.Add(DG, "Image")
        DG.Columns("ID").Visible = False
        DG.Columns("Image").Width = 200
        DG.Columns("Date").Width = 200
        DG.Columns("Name").Width = 250
        ' The total shown in this mode is the number of rows listed, not a quantity.
        T_Total_Pending.Text = Dt.Rows.Count
        Try
            ' Guarded so that, if the Image column is not an image column, the grid keeps its
            ' default layout.
            CType(DG.Columns("Image"), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
        Catch

        End Try
    End Sub
    Sub Load_Pending_Orders()
        Dim Dt, Dt_2 As DataTable
        sql = "Select  P.ID,Name  as [Client],Entry_Date,Description,Pending_Qty 
            From Polish_Pending_Order P, Clients C 
            where P.Delete_Flag='0' and P.C_ID= c.ID and P.Pending_Flag='1' 
           "
        If T_Name_Mobile.Text <> "" Then
            sql = sql & " And (C.Mobile =@Name_Mobile or C.Name like '%' + @Name_Mobile + '%' )"
        End If
        If CB_ALL_DATES.Checked = False Then
            sql &= " and P.Entry_Date between @Date_From and @Date_To  "
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Name_Mobile", SqlDbType.NVarChar).Value = T_Name_Mobile.Text
        cmd.Parameters.Add("@Date_From", SqlDbType.NVarChar).Value = DTP_From.Text & " 00:00:00 AM"
        cmd.Parameters.Add("@Date_To", SqlDbType.NVarChar).Value = DTP_TO.Text & " 11:59:59 PM"
        adp = New SqlDataAdapter(cmd)
        Dt = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt)
        con.Close()
        DG.DataSource = Dt
        DG.Columns("Client").Width = 200
        DG.Columns("Entry_Date").Width = 150
        DG.Columns("Description").Width = 300
        DG.Columns("Pending_Qty").Width = 100
        DG.Columns("ID").Visible = False
        ' The total sums Pending_Qty over every undeleted pending row in the date range, without
        ' the name/mobile clause used for the grid.
        sql = "Select  Sum(Pending_Qty) from Polish_Pending_Order P where P.Delete_Flag='0'
                and P.Pending_Flag='1'
         "
        If CB_ALL_DATES.Checked = False Then
            sql &= " and P.Entry_Date between @Date_From and @Date_To  "
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Date_From", SqlDbType.NVarChar).Value = DTP_From.Text & " 00:00:00 AM"
        cmd.Parameters.Add("@Date_To", SqlDbType.NVarChar).Value = DTP_TO.Text & " 11:59:59 PM"
        adp = New SqlDataAdapter(cmd)
        Dt_2 = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt_2)
        con.Close()
        ' The sum is read back through the hidden DG_TEMP grid rather than from the table
        ' directly.
        DG_TEMP.DataSource = Dt_2
        ' With no matching rows SUM returns NULL, and DBNull.ToString gives an empty string, so
        ' the box is cleared instead of showing 0.
        T_Total_Pending.Text = DG_TEMP.Item(0, 0).Value.ToString
    End Sub
    Private Sub T_ORDER_NUMBER_TextChanged(sender As Object, e As EventArgs) Handles T_ORDER_NUMBER.TextChanged

    End Sub

    Private Sub T_ORDER_NUMBER_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_ORDER_NUMBER.KeyPress
        ' Enter in the order box runs the same search as the button, in whichever mode is
        ' selected.
        If Asc(e.KeyChar) = Keys.Enter Then
            B_Search_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub PB_Image_Click(sender As Object, e As EventArgs) Handles PB_Image.Click

    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Pending rows have no Delivery_Status column, so the panel is only offered for finished
        ' orders.
        If RB_PENDING_ORDERS.Checked Then Exit Sub
        If DG.Item("Delivery_Status", DG.SelectedRows(0).Index).Value.ToString = "" Then Exit Sub
        P_Update.Visible = True
        Try
            ' A NULL Image_DB arrives as DBNull, the cast to Byte() throws, and the Catch clears
            ' the picture box.
            Dim Img As Byte() = CType(DG.Rows(DG.SelectedRows(0).Index).Cells("Image").Value, Byte())
            If Img IsNot Nothing Then
                Using Ms As New MemoryStream(Img)
                    Dim Bm As New Bitmap(Ms)
                    ' A copy: the bitmap read from the stream needs it open, and it is disposed below.
                    PB_Image.Image = New Bitmap(Bm)
                    PB_Image.SizeMode = PictureBoxSizeMode.StretchImage
                End Using
            Else
                PB_Image.Image = Nothing
            End If
        Catch ex As Exception
            PB_Image.Image = Nothing
        End Try
        CB_STATUS.Text = DG.Item("Delivery_Status", DG.SelectedRows(0).Index).Value.ToString
        CB_Delivered_By.Text = DG.Item("Delivered_By", DG.SelectedRows(0).Index).Value.ToString
        T_Delivered_To.Text = DG.Item("Delivered_To", DG.SelectedRows(0).Index).Value.ToString
        T_Notes.Text = DG.Item("Delivery_Notes", DG.SelectedRows(0).Index).Value.ToString
        ' A delivered order is read-only here: the save button is hidden until a non-delivered row
        ' is clicked.
        If CB_STATUS.Text = "Delivered" Then B_Update.Visible = False Else B_Update.Visible = True
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        ' Status is always required; Delivered To and Delivered By are required only when the
        ' status is anything other than Pending.
        If CB_STATUS.Text = "" Then
            LocalizedMsgBox("Status is mandatory!")
            Exit Sub
        End If
        If CB_STATUS.Text <> "Pending" Then
            If T_Delivered_To.Text = "" Then
                LocalizedMsgBox("Delivered To is mandatory!")
                Exit Sub
            End If
            If CB_Delivered_By.Text = "" Then
                LocalizedMsgBox("Delivered By is mandatory!")
                Exit Sub
            End If
        End If
        sql = " Update Polish_Orders set
                                                       Delivery_Status=@Delivery_Status,
                            Delivered_By=@Delivered_By,
                            Delivered_To=@Delivered_To,
                            Delivery_Notes=@Delivery_Notes,
                            Delivered_Time=@Delivered_Time, 
                            Modified_By=@Modified_By
                            Where ID=@ID  "
        con.Open()
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Delivery_Status", SqlDbType.NVarChar).Value = CB_STATUS.Text
        cmd.Parameters.Add("@Delivered_By", SqlDbType.NVarChar).Value = CB_Delivered_By.Text
        cmd.Parameters.Add("@Delivered_To", SqlDbType.NVarChar).Value = T_Delivered_To.Text
        cmd.Parameters.Add("@Delivery_Notes", SqlDbType.NVarChar).Value = T_Notes.Text
        ' Modified_By is the logged-in user's name in upper case.
        cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
        ' Delivered_Time is rewritten with the current time as text on every save, including saves
        ' that keep the status Pending.
        cmd.Parameters.Add("@Delivered_Time", SqlDbType.NVarChar).Value = CStr(Now)
        ' Both updates target the ID of the selected grid row, hidden in the grid but still bound.
        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG.Item("ID", DG.SelectedRows(0).Index).Value.ToString
        cmd.ExecuteNonQuery()
        con.Close()
        Dim Ms As New MemoryStream
        ' The picture shown is written back: the one captured for this order, or the one loaded
        ' from its row (a row without one clears it, so no earlier photo reaches another order).
        If PB_Image.Image IsNot Nothing Then
            Dim shapshot As New Bitmap(PB_Image.Image)
            Dim NewImg As Image
            ' The Compress_Images setting decides between the plain resize and the compressing
            ' one; either result is saved as JPEG bytes.
            If Not Frm_Main.Compress_Images = "1" Then
                NewImg = ResizeAndPadImage(shapshot, 1)
            Else
                NewImg = ResizeAndPadImageWithCompression(shapshot, 1, 500)
            End If
            NewImg.Save(Ms, ImageFormat.Jpeg)
            sql = " Update Polish_Orders set
                            Image_DB=@Image_DB
                            Where ID=@ID  "
            con.Open()
            cmd = New SqlCommand(sql, con)

            cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = Ms.ToArray
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG.Item("ID", DG.SelectedRows(0).Index).Value.ToString
            cmd.ExecuteNonQuery()
            con.Close()
            Ms.Dispose()
            Ms.Flush()
        End If
        ' Reloading shows the saved values and drops the old row data, so the panel is hidden
        ' afterwards.
        Load_Finished()
        P_Update.Visible = False
    End Sub
    Sub RB_Check()
        ' Pending orders and finished-not-delivered orders default to all dates; the other modes
        ' default to the date range.
        If RB_PENDING_ORDERS.Checked Or RB_FINISHED_NOT_DELIVERED.Checked Then
            CB_ALL_DATES.Checked = True
        Else
            CB_ALL_DATES.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Each radio handler fires both for the button being cleared and for the one being set; both
    ''' calls give the same result.
    ''' </summary>
    Private Sub RB_FINISHED_NOT_DELIVERED_CheckedChanged(sender As Object, e As EventArgs) Handles RB_FINISHED_NOT_DELIVERED.CheckedChanged
        RB_Check()
    End Sub

    Private Sub RB_FINISHED_DELIVERED_CheckedChanged(sender As Object, e As EventArgs) Handles RB_FINISHED_DELIVERED.CheckedChanged
        RB_Check()
    End Sub

    Private Sub RB_FINISHED_CheckedChanged(sender As Object, e As EventArgs) Handles RB_FINISHED.CheckedChanged
        RB_Check()
    End Sub

    Private Sub RB_PENDING_ORDERS_CheckedChanged(sender As Object, e As EventArgs) Handles RB_PENDING_ORDERS.CheckedChanged
        RB_Check()
    End Sub
    Private Sub B_Update_Finish_Time_Click(sender As Object, e As EventArgs) Handles B_Update_Finish_Time.Click
        ' Upper-casing makes the choice case-insensitive. TODAY means 24 hours less one second
        ' from now, not the end of the calendar day: chosen at 10:00:00 it gives 09:59:59 the next
        ' day. Any other text, including empty, gives the current time.
        Select Case CB_Finish_Time.Text.ToUpper
            Case "1 HOUR"
                Finish_Time = Date.Now.AddHours(1)
            Case "2 HOURS"
                Finish_Time = Date.Now.AddHours(2)
            Case "TODAY"
                Finish_Time = Date.Now.AddDays(1).AddSeconds(-1)
            Case Else
                Finish_Time = Date.Now
        End Select
        Dim Ans As Object = LocalizedMsgBox("Are you sure you want to Update the Finish Time ?", 276, "Confirm Update !")
        ' The pending order changes only on a Yes answer; any other answer skips the update.
        If Ans = vbYes Then
            sql = "Update Polish_Pending_Order set Finish_Time_Type = @Finish_Time_Type , P_Finish_Time = @P_Finish_Time " &
                " where ID = @ID "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Finish_Time_Type", SqlDbType.NVarChar).Value = CB_Finish_Time.Text
            cmd.Parameters.Add("@P_Finish_Time", SqlDbType.NVarChar).Value = Finish_Time
            ' In pending mode the hidden ID column holds the Polish_Pending_Order row ID, which
            ' this update needs.
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG.Item("ID", DG.SelectedRows(0).Index).Value.ToString
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            LocalizedMsgBox("Finish Time successfully Updated", vbInformation, "")
        End If
        ' When the extended screen setting is "1", that screen reloads its pending list whether or
        ' not the update ran.
        If Frm_Main.Services_Extended_Screen = "1" Then
            Frm_Operations_Polish_Order_Extended_Screen.Load_pending_orders()
        End If
    End Sub
    Private Sub B_Capture_Image_Click(sender As Object, e As EventArgs) Handles BP__Capture_Image.Click
        ' The receiver text is set before the capture form is shown.
        Frm_Capture_Image.Receiver = "Polish Order Status"
        Frm_Capture_Image.Show()
    End Sub

    Private Sub PB_Image_DoubleClick(sender As Object, e As EventArgs) Handles PB_Image.DoubleClick
        Try
            ' Any error opening the enlarge popup is ignored and the screen stays as it was.
            Frm_Popup_Enlarge_Image.receiver = "Polish Pending"
            Frm_Popup_Enlarge_Image.Show()
        Catch
        End Try
    End Sub
End Class
