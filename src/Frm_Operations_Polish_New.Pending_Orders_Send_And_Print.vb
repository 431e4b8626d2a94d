' Drives the polish-order screen: adding items from the fast-sales grid as pending orders, sending
' and printing pending orders, and moving chosen quantities into order details with VAT. Every
' method reuses the form-level sql, cmd, adp and con, opening con just before each command and
' closing it right after, so calls must not overlap. T_C_ID and T_Entry_Date_Time scope almost
' every query to the current client and the current entry session. Order_Grid writes
' Polish_Pending_Order rows that Load_Client_Pending_Orders lists. The send buttons run
' Print_Pending_Orders, which fills Z_Polish_Pending_Order for the report and logs to
' Polish_Pending_Order_Sent. Clicking a pending row adds a Polish_Order_Details row, which
' Load_Sales_Order_Details shows and the buffer panel edits or marks deleted.
Imports System.Data
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports AForge
Imports AForge.Video
Imports AForge.Video.DirectShow
Imports System.IO
Imports DPFPDevNET
Imports DPFPShrNET
Imports DPFPEngNET
Imports System.IO.Ports

Imports System.Net.NetworkInformation
Imports System.Net.Sockets
Imports System.Drawing.Printing
Imports SyriLix.Cls_Other_Functions

Partial Public Class Frm_Operations_Polish_New
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns the clicked page and row into a fast-sales cell, reads the description id stored there
    ''' and, when there is one, records a new pending order for the current client. It ends by
    ''' reloading the pending grid.
    ''' </summary>
    Sub Order_Grid()
        If Frm_Main.Business_Name = "Northwind Gloss" Then
            ' Gives an absolute row for pages of 5 rows for this one business name, e.g. header 3,
            ' row 2 gives 2 + 5*2 = 12. T_ROW.Text is overwritten, so the conversion must run once
            ' per click.
            T_ROW.Text = CInt(T_ROW.Text) + (5 * (CInt(T_Header.Text) - 1))
        Else
            ' Pages hold 10 rows here, e.g. header 3, row 2 gives 30 + 2 - 10 = 22.
            T_ROW.Text = (CInt(T_Header.Text) * 10) + CInt(T_ROW.Text) - 10
        End If

        ' T_Column picks which of c1, c2 or c3 holds the description id for that row.
        If T_Column.Text = "1" Then
            sql = " select c1 from da_fast_sales where row ='" & T_ROW.Text & "' "
        ElseIf T_Column.Text = "2" Then
            sql = " select c2 from da_fast_sales where row ='" & T_ROW.Text & "'"
        ElseIf T_Column.Text = "3" Then
            sql = " select c3 from da_fast_sales where row ='" & T_ROW.Text & "'"
        End If


        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)
        con.Close()
        DG_TEMP.DataSource = DT
        ' With no matching row, Item(0, 0) throws and the catch leaves T_D_ID empty, so no order
        ' is written.
        Try
            T_D_ID.Text = DG_TEMP.Item(0, 0).Value.ToString.Trim
        Catch ex As Exception
            T_D_ID.Text = ""

        End Try

        ' An empty id or "0" marks a blank cell, so nothing is inserted and only the pending list
        ' is refreshed.
        If T_D_ID.Text <> "" And T_D_ID.Text <> "0" Then

            sql = " select item_description,Price  from setup_description where id =@ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = T_D_ID.Text
            adp = New SqlDataAdapter(cmd)
            Dim DT1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT1)
            con.Close()
            DG_TEMP.DataSource = DT1

            T_Description.Text = DG_TEMP.Item(0, 0).Value.ToString
            Price = DG_TEMP.Item(1, 0).Value.ToString()

            ' An empty quantity box means one unit.
            If T_Item_Qty.Text = "" Then
                Qty_Ordered = "1"
            Else
                Qty_Ordered = T_Item_Qty.Text
            End If

            ' e.g. price 12.5 and quantity 3 give a total of 37.5.
            Total_Price = CDbl(Price) * CInt(Qty_Ordered)

            ' The choice is uppercased, so "1 hour" and "1 HOUR" give the same result. Any other
            ' text sets the finish time to now.
            Select Case (CB_Finish_Time.Text.ToUpper())
                Case "1 HOUR"
                    Finish_Time = DateTime.Now.AddHours(1)
                Case "2 HOURS"
                    Finish_Time = DateTime.Now.AddHours(2)
                Case "TODAY"

                    ' "TODAY" means one second short of 24 hours from now, not the end of the
                    ' calendar day.
                    Finish_Time = DateTime.Now.AddDays(1).AddSeconds(-1)
                Case Else

                    Finish_Time = DateTime.Now
            End Select

            ' A new order starts with delete_flag '0', Pending_Flag '1' and Pending_Qty equal to
            ' the full ordered quantity. Finalizing later lowers Pending_Qty.
            sql = " Insert into Polish_Pending_Order (C_ID,Entry_Date,description,Price,Qty,Total_Price,delete_flag,Pending_Flag,Pending_Qty,Finish_Time_Type,P_Finish_Time)  values (@C_ID,@Entry_Date,@Description,@Price,@Qty,@Total_Price,'0','1',@Pending_Qty,@Finish_Time_Type,@P_Finish_Time)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = T_C_ID.Text
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = T_Entry_Date_Time.Text
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Description.Text
            cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = Price
            cmd.Parameters.Add("@Qty", SqlDbType.NVarChar).Value = Qty_Ordered
            cmd.Parameters.Add("@Total_Price", SqlDbType.NVarChar).Value = Total_Price
            cmd.Parameters.Add("@Pending_Qty", SqlDbType.NVarChar).Value = Qty_Ordered
            cmd.Parameters.Add("@Finish_Time_Type", SqlDbType.NVarChar).Value = CB_Finish_Time.Text
            cmd.Parameters.Add("@P_Finish_Time", SqlDbType.NVarChar).Value = Finish_Time
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            T_Item_Qty.Clear()
        End If
        ' Runs even when nothing was inserted, so the grid always reflects the database after a
        ' click.
        Load_Client_Pending_Orders()
    End Sub


    ''' <summary>
    ''' Lists the client's orders that are not deleted and still pending, newest first.
    ''' </summary>
    Sub Load_Client_Pending_Orders()
        sql = "Select ID, Description,Price,Qty,Total_Price,Pending_Qty,Entry_Date 
            from Polish_Pending_Order where Delete_Flag='0' 
            and C_ID=@C_ID and Pending_Flag='1' order by id desc"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = T_C_ID.Text
        adp = New SqlDataAdapter(cmd)
        Dim DT As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)
        con.Close()
        DG_Pending_Orders.DataSource = DT
        ' Elsewhere this file reads ID from column 1, Description from 2, Price from 3,
        ' Pending_Qty from 6 and Entry_Date from 7. By that layout these lines hide the ID, Price
        ' and column 5.
        DG_Pending_Orders.Columns(1).Visible = False
        DG_Pending_Orders.Columns(3).Visible = False
        DG_Pending_Orders.Columns(5).Visible = False
        Try
            ' Stops before the last row, which this file treats as the blank entry row. The empty
            ' catch keeps a resize failure from stopping the load.
            For I As Integer = 0 To DG_Pending_Orders.Rows.Count - 2
                DG_Pending_Orders.Rows(I).Height = 45
            Next

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Sends every listed pending order, whatever session added it.
    ''' </summary>
    Private Sub B_Send_All_Pending_Orders_Click(sender As Object, e As EventArgs) Handles B_Send_All_Pending_Orders.Click

        ' Only the blank trailing row is present, so there is nothing to send.
        If DG_Pending_Orders.RowCount - 1 = 0 Then
            LocalizedMsgBox("No Pending Orders to be Sent", vbInformation, "")
            Exit Sub
        End If
        Pending_Order_All = "1"
        Print_Pending_Orders()
        T_Remarks.Clear()
        T_Remarks.Visible = False
        CB_Remark.Checked = False
    End Sub

    Private Sub B_Send_Order_Click(sender As Object, e As EventArgs) Handles B_Send_Order.Click

        If DG_Pending_Orders.RowCount - 1 = 0 Then
            LocalizedMsgBox("No Pending Orders to be Sent", vbInformation, "")
            Exit Sub
        End If

        ' The per-session send matches rows by entry timestamp, so it needs the current session's
        ' timestamp.
        If T_Entry_Date_Time.Text = "" Then
            LocalizedMsgBox("You haven't added any new order", vbInformation, "")
            Exit Sub
        End If

        ' "0" makes Print_Pending_Orders keep only rows whose Entry_Date equals T_Entry_Date_Time.
        Pending_Order_All = "0"
        Print_Pending_Orders()
        T_Remarks.Clear()
        T_Remarks.Visible = False
        CB_Remark.Checked = False


    End Sub

    ''' <summary>
    ''' Builds one print batch. It empties the report staging table, picks a new batch number,
    ''' refreshes the display quotes when enabled, then copies the chosen pending rows both to
    ''' staging and to the sent log before printing.
    ''' </summary>
    Sub Print_Pending_Orders()

        ' The report reads everything in Z_Polish_Pending_Order, so clearing it first means only
        ' this batch prints.
        sql = " Truncate table Z_Polish_Pending_Order"
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' The next batch number is MAX(P_ID) + 1. Every row sent in this call shares it, so the
        ' sent log can be grouped per ticket.
        sql = " select max(P_ID) FROM Polish_Pending_Order_Sent "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT2)
        con.Close()
        DG_DROP.DataSource = DT2
        P_ID = DG_DROP.Item(0, 0).Value.ToString
        ' MAX over an empty table returns NULL, which ToString turns into "", so the first batch
        ' is 1. Otherwise, e.g., a max of 41 gives 42.
        If P_ID = "" Then
            P_ID = "1"
        Else
            P_ID = CInt(DG_DROP.Item(0, 0).Value.ToString) + 1
        End If
        ' When quote management is on, one random row (ORDER BY NEWID()) from Display_Quote goes
        ' into Display.Line3 and one from Display_Quote2 into Line2. The report joins Display, so
        ' the quotes print on the ticket.
        If Frm_Main.Quote_Management = "1" Then
            Try
                sql = "SELECT TOP (1) Quote
FROM     Display_Quote
ORDER BY NEWID()"
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                Dim dt3 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt3)
                con.Close()
                sql = "Update Display Set Line3=@Line3"
                cmd = New SqlCommand(sql, con)
                ' An empty quote table makes Rows(0) throw. The catch closes the connection and
                ' printing carries on with the old line.
                cmd.Parameters.Add("@Line3", SqlDbType.NVarChar).Value = dt3.Rows(0).ItemArray(0).ToString
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()


            Catch ex As Exception
                Try
                    con.Close()
                Catch ex1 As Exception

                End Try

            End Try

            Try
                sql = "SELECT TOP (1) Quote
FROM     Display_Quote2
ORDER BY NEWID()"
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                Dim dt3 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt3)
                con.Close()
                sql = "Update Display Set Line2=@Line2"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Line2", SqlDbType.NVarChar).Value = dt3.Rows(0).ItemArray(0).ToString
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()


            Catch ex As Exception
                Try
                    con.Close()
                Catch ex1 As Exception

                End Try
            End Try
        End If

        ' Walks every real pending row, skipping the blank trailing row. Pending_Order_All decides
        ' whether each row is filtered by session.
        For x As Short = 0 To DG_Pending_Orders.Rows.Count - 2 Step 1
            If Pending_Order_All = "0" Then
                ' Only rows added in the current entry session, matched on the exact Entry_Date
                ' text, are sent.
                If DG_Pending_Orders.Item(7, x).Value.ToString = T_Entry_Date_Time.Text Then
                    ' The line total uses the pending quantity, not the original one. For example,
                    ' price 12.5 with 2 still pending gives 25.
                    Dim Row_Total As String = (CDbl(DG_Pending_Orders.Item(3, x).Value.ToString) * CInt(DG_Pending_Orders.Item(6, x).Value.ToString)).ToString
                    sql = "insert into Z_Polish_Pending_Order (C_ID,Client,Entry_Date,Description,Price,Qty,Total_Price,Remarks) values (@C_ID,@Client,@Entry_Date,@Description,@Price,@Qty,@Total_Price,@Remarks)"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = T_C_ID.Text
                    cmd.Parameters.Add("@Client", SqlDbType.NVarChar).Value = T_Client.Text
                    cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = T_Entry_Date_Time.Text
                    cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DG_Pending_Orders.Item(2, x).Value.ToString
                    cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = DG_Pending_Orders.Item(3, x).Value.ToString
                    cmd.Parameters.Add("@Qty", SqlDbType.NVarChar).Value = DG_Pending_Orders.Item(6, x).Value.ToString
                    cmd.Parameters.Add("@Total_Price", SqlDbType.NVarChar).Value = Row_Total
                    cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = T_Remarks.Text
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    ' The permanent sent log stores the same data plus the batch number and the
                    ' uppercased login name of the sender.
                    sql = "insert into Polish_Pending_Order_Sent (P_ID,C_ID,Client,Entry_Date,Description,Price,Qty,Total_Price,Remarks,Employee) values (@P_ID,@C_ID,@Client,@Entry_Date,@Description,@Price,@Qty,@Total_Price,@Remarks,@Employee)"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@P_ID", SqlDbType.NVarChar).Value = P_ID
                    cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = T_C_ID.Text
                    cmd.Parameters.Add("@Client", SqlDbType.NVarChar).Value = T_Client.Text
                    cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = T_Entry_Date_Time.Text
                    cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DG_Pending_Orders.Item(2, x).Value.ToString
                    cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = DG_Pending_Orders.Item(3, x).Value.ToString
                    cmd.Parameters.Add("@Qty", SqlDbType.NVarChar).Value = DG_Pending_Orders.Item(6, x).Value.ToString
                    cmd.Parameters.Add("@Total_Price", SqlDbType.NVarChar).Value = Row_Total
                    cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = T_Remarks.Text
                    cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                End If
            Else
                ' All-mode sends every row with the same totals and log entry as the per-session
                ' branch.
                Dim Row_Total As String = (CDbl(DG_Pending_Orders.Item(3, x).Value.ToString) * CInt(DG_Pending_Orders.Item(6, x).Value.ToString)).ToString
                sql = "insert into Z_Polish_Pending_Order (C_ID,Client,Entry_Date,
                    Description,Price,Qty,Total_Price,Remarks) values (@C_ID,@Client,@Entry_Date,
                    @Description,@Price,@Qty,@Total_Price,@Remarks)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = T_C_ID.Text
                cmd.Parameters.Add("@Client", SqlDbType.NVarChar).Value = T_Client.Text
                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = T_Entry_Date_Time.Text
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DG_Pending_Orders.Item(2, x).Value.ToString
                cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = DG_Pending_Orders.Item(3, x).Value.ToString
                cmd.Parameters.Add("@Qty", SqlDbType.NVarChar).Value = DG_Pending_Orders.Item(6, x).Value.ToString
                cmd.Parameters.Add("@Total_Price", SqlDbType.NVarChar).Value = Row_Total
                cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = T_Remarks.Text

                Dim MemoryStream9 As New MemoryStream
                If PB_Image.BackgroundImage IsNot Nothing Then
                    Dim bitmapUri As Bitmap = New Bitmap(PB_Image.BackgroundImage)
                    Dim TargetImage As Image
                    If Frm_Main.Compress_Images <> "1" Then
                        TargetImage = ResizeAndPadImage(bitmapUri, 1)
                    Else
                        TargetImage = ResizeAndPadImageWithCompression(bitmapUri, 1, 500)
                    End If

                    TargetImage.Save(MemoryStream9, System.Drawing.Imaging.ImageFormat.Jpeg)
                    cmd.Parameters.Add("@image_DB", SqlDbType.Image).Value = MemoryStream9.ToArray()
                    TargetImage.Dispose()
                    bitmapUri.Dispose()
                Else
                    cmd.Parameters.Add("@image_DB", SqlDbType.Image).Value = New Byte() {}
                End If
                MemoryStream9.Dispose()
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()


                sql = "insert into Polish_Pending_Order_Sent (P_ID,C_ID,Client,Entry_Date,Description,Price,Qty,Total_Price,Remarks,Employee) values (@P_ID,@C_ID,@Client,@Entry_Date,@Description,@Price,@Qty,@Total_Price,@Remarks,@Employee)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@P_ID", SqlDbType.NVarChar).Value = P_ID
                cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = T_C_ID.Text
                cmd.Parameters.Add("@Client", SqlDbType.NVarChar).Value = T_Client.Text
                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = T_Entry_Date_Time.Text
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DG_Pending_Orders.Item(2, x).Value.ToString
                cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = DG_Pending_Orders.Item(3, x).Value.ToString
                cmd.Parameters.Add("@Qty", SqlDbType.NVarChar).Value = DG_Pending_Orders.Item(6, x).Value.ToString
                cmd.Parameters.Add("@Total_Price", SqlDbType.NVarChar).Value = Row_Total
                cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = T_Remarks.Text
                cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If

        Next

        ' Prints the staged batch once, and a second identical copy when extra print is ticked.
        Print_Polish_Order()
        If CB_Extra_Print.Checked Then
            Print_Polish_Order()
        End If

    End Sub

    ''' <summary>
    ''' Prints what is staged in Z_Polish_Pending_Order through the Crystal report
    ''' CR_Polish_Order.rpt on the configured orders printer.
    ''' </summary>
    Sub Print_Polish_Order()

        Dim da As New SqlDataAdapter
        da.SelectCommand = New SqlCommand
        da.SelectCommand.Connection = con
        ' Listing both tables with no join condition pairs each staged row with each Display row.
        ' With a single Display row, every order line carries the display quote lines.
        da.SelectCommand.CommandText = "select * from Z_Polish_Pending_Order,Display "
        Dim dspur As New DataSet2
        ' The table name "Polish_Pending_Order" is the DataSet2 table the report's data source is
        ' filled into.
        da.Fill(dspur, "Polish_Pending_Order")
        Dim RPT2 As String
        RPT2 = (Frm_Main.Crystal_Report)
        Using rptDoc As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ' The file name is appended directly to Frm_Main.Crystal_Report, so that setting must
            ' already end with a path separator.
            rptDoc.Load((Frm_Main.Crystal_Report) & "CR_Polish_Order.rpt")
            rptDoc.SetDataSource(dspur)
            rptDoc.Refresh()
            Dim settings As New PrinterSettings()
            Dim pageSettings As New PageSettings()
            settings.PrinterName = (Frm_Main.Printer_Orders_1)
            ' Prints on the printer named by Frm_Main.Printer_Orders_1, using default page
            ' settings.
            rptDoc.PrintToPrinter(settings, pageSettings, False)
            If rptDoc IsNot Nothing Then
                rptDoc.Dispose()
                rptDoc.Close()
            End If
        End Using

    End Sub

    ''' <summary>
    ''' Clicking a pending row finalizes a quantity from it. It lowers or clears the pending
    ''' quantity, adds a Polish_Order_Details row priced with VAT, then refreshes both grids. Any
    ''' exception, such as no row being selected, is swallowed.
    ''' </summary>
    Private Sub DG_Pending_Orders_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Pending_Orders.CellContentClick
        Try
            ' The blank trailing row has no order behind it.
            If DG_Pending_Orders.SelectedRows.Item(0).Index = DG_Pending_Orders.RowCount - 1 Then
                Exit Sub
            End If

            ' An empty quantity box finalizes everything still pending on the row.
            If T_Item_Qty.Text = "" Then
                Qty_Finalized = DG_Pending_Orders.Item(6, DG_Pending_Orders.SelectedRows.Item(0).Index).Value.ToString
            Else
                Qty_Finalized = T_Item_Qty.Text
            End If

            ' Finalizing more than is pending is refused, and nothing is written.
            If CInt(Qty_Finalized) > CInt(DG_Pending_Orders.Item(6, DG_Pending_Orders.SelectedRows.Item(0).Index).Value.ToString) Then
                LocalizedMsgBox("Selected Qty is greater than Pending Qty ", vbInformation, "")
            Else
                P_O_ID = DG_Pending_Orders.Item(1, DG_Pending_Orders.SelectedRows.Item(0).Index).Value.ToString

                ' Taking the whole remainder sets Pending_Flag to '0', which drops the row from
                ' the pending list.
                If CInt(Qty_Finalized) = CInt(DG_Pending_Orders.Item(6, DG_Pending_Orders.SelectedRows.Item(0).Index).Value.ToString) Then
                    sql = "Update Polish_Pending_Order set pending_qty='0',pending_Flag='0' where ID = @ID "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG_Pending_Orders.Item(1, DG_Pending_Orders.SelectedRows.Item(0).Index).Value.ToString
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                Else
                    ' A partial take subtracts on the server. For example, 5 pending and 2 taken
                    ' leaves 3, and the row stays pending.
                    sql = "Update Polish_Pending_Order set pending_qty= pending_qty - @Qty where ID = @ID "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Qty", SqlDbType.Int).Value = CInt(Qty_Finalized)
                    cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG_Pending_Orders.Item(1, DG_Pending_Orders.SelectedRows.Item(0).Index).Value.ToString
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                End If

                ' VAT_Percentage is a percent. For example, price 20 and quantity 3 give 60, with
                ' VAT 11 that is 6.6 VAT, so Total_TTC is 66.6.
                Dim Total_Price_Item As String = CDbl(DG_Pending_Orders.Item(3, DG_Pending_Orders.SelectedRows.Item(0).Index).Value.ToString) * CInt(Qty_Finalized)
                Dim T_vat As String = Total_Price_Item * 0.01 * VAT_Percentage
                Dim T_TTC As String = CDbl(Total_Price_Item) + CDbl(T_vat)
                ' P_O_ID links the detail back to its pending order. Qty and Qty_R both start as
                ' the finalized quantity. The pending update has already run by this point, so a
                ' failure here leaves the pending quantity reduced without a detail row.
                sql = " Insert into Polish_Order_Details (P_O_ID,C_ID,Entry_Date,Description,Price,Qty,Qty_R,Total_Price,Delete_Flag,Vat_Percentage,VAT_Amount,Total_TTC) values (@P_O_ID,@C_ID,@Entry_Date,@Description,@Price,@Qty,@Qty_R
                    ,@Total_Price,'0',@Vat_Percentage,@VAT_Amount,@Total_TTC)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@P_O_ID", SqlDbType.NVarChar).Value = P_O_ID
                cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = T_C_ID.Text
                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = T_Entry_Date_Time.Text
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DG_Pending_Orders.Item(2, DG_Pending_Orders.SelectedRows.Item(0).Index).Value.ToString
                cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = DG_Pending_Orders.Item(3, DG_Pending_Orders.SelectedRows.Item(0).Index).Value.ToString
                cmd.Parameters.Add("@Qty", SqlDbType.NVarChar).Value = Qty_Finalized
                cmd.Parameters.Add("@Qty_R", SqlDbType.NVarChar).Value = Qty_Finalized
                cmd.Parameters.Add("@Total_Price", SqlDbType.NVarChar).Value = Total_Price_Item
                cmd.Parameters.Add("@Vat_Percentage", SqlDbType.NVarChar).Value = VAT_Percentage
                cmd.Parameters.Add("@VAT_Amount", SqlDbType.NVarChar).Value = T_vat
                cmd.Parameters.Add("@Total_TTC", SqlDbType.NVarChar).Value = T_TTC
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                ' Both grids reload, so the pending quantities and the session subtotal reflect
                ' the new state.
                Load_Client_Pending_Orders()
                Load_Sales_Order_Details()
            End If
            T_Item_Qty.Clear()

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Lists the current session's non-deleted detail rows for the client in DG_Buffer and
    ''' recomputes the subtotal before calling Trigger_Discount.
    ''' </summary>
    Sub Load_Sales_Order_Details()
        sql = "Select ID, Description,Price,Qty,Total_Price,
          P_O_ID,Vat_Percentage,VAT_Amount,Total_TTC
            from Polish_Order_Details where Delete_Flag='0' 
        and C_ID=@C_ID and Entry_Date = @Entry_Date  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = T_C_ID.Text
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = T_Entry_Date_Time.Text
        adp = New SqlDataAdapter(cmd)
        Dim DT As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)
        con.Close()
        DG_Buffer.DataSource = DT
        ' With the same offset as the pending grid, column 1 is ID and column 6 is P_O_ID, and
        ' both are hidden.
        DG_Buffer.Columns(1).Visible = False
        DG_Buffer.Columns(6).Visible = False
        ' The totals reset first, so a session with no details shows 0.
        T_Subtotal.Text = "0"
        T_Total.Text = "0"

        ' A value that cannot be converted stops the sum part-way and skips Trigger_Discount,
        ' because the catch swallows it.
        Try
            For i As Integer = 0 To DG_Buffer.RowCount - 2
                ' Adds Total_Price (column 5), the amount before VAT, from each real row.
                T_Subtotal.Text = CDbl(T_Subtotal.Text) + CDbl(DG_Buffer.Item(5, i).Value.ToString)
            Next
            Trigger_Discount()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Copies the clicked detail row into the edit panel and remembers its ID in S_O_ID. The
    ''' price-update and delete buttons act on that ID.
    ''' </summary>
    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Buffer.CellContentClick
        If DG_Buffer.SelectedRows.Item(0).Index = DG_Buffer.RowCount - 1 Then
            Exit Sub
        End If
        Try

            T_Selected_Unit_Price.Text = DG_Buffer.Item(3, DG_Buffer.SelectedRows.Item(0).Index).Value.ToString
            T_Selected_QTY.Text = DG_Buffer.Item(4, DG_Buffer.SelectedRows.Item(0).Index).Value.ToString
            T_Selected_Description.Text = DG_Buffer.Item(2, DG_Buffer.SelectedRows.Item(0).Index).Value.ToString
            ' S_O_ID keeps the row's ID after the grid reloads, so the edit targets the same
            ' detail row.
            S_O_ID = DG_Buffer.Item(1, DG_Buffer.SelectedRows.Item(0).Index).Value.ToString
            P_Buffer.Visible = True
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Saves the edited description, quantity and price for the detail row in S_O_ID, recomputing
    ''' its totals, then reloads the details and hides the panel.
    ''' </summary>
    Private Sub B_Update_Price_Click(sender As Object, e As EventArgs) Handles B_Update_Price.Click
        ' vbDefaultButton2 makes No the default, so pressing Enter does not save.
        Dim Response1 As Object = LocalizedMsgBox("Are you sure you want to update the selected Price ?", vbYesNo + vbCritical + vbDefaultButton2, "Confirm Update !")

        If Response1 = vbYes Then
            If T_Selected_Unit_Price.Text = "" Then
                LocalizedMsgBox("Price is mandatory", vbInformation, "")
                Exit Sub
            End If
            If T_Selected_QTY.Text = "" Then
                LocalizedMsgBox("QTY is mandatory", vbInformation, "")
                Exit Sub
            End If
            If T_Selected_Description.Text = "" Then
                LocalizedMsgBox("Description is mandatory", vbInformation, "")
                Exit Sub
            End If
            ' Uses the same formula as finalizing, with the form's current VAT_Percentage. The
            ' row's stored Vat_Percentage column is left as it was at insert.
            Dim Total_Price_Item As String = CDbl(T_Selected_Unit_Price.Text) * CInt(T_Selected_QTY.Text)
            Dim T_vat As String = Total_Price_Item * 0.01 * VAT_Percentage
            Dim T_TTC As String = CDbl(Total_Price_Item) + CDbl(T_vat)
            sql = "Update  Polish_Order_Details set Description=@Description,
                    Qty=@Qty,
                    price =@Price,
                    total_price=@Total_Price,VAT_Amount=@VAT_Amount, Total_TTC=@Total_TTC
                        where id =@ID "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Selected_Description.Text
            cmd.Parameters.Add("@Qty", SqlDbType.NVarChar).Value = T_Selected_QTY.Text
            cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = T_Selected_Unit_Price.Text
            cmd.Parameters.Add("@Total_Price", SqlDbType.NVarChar).Value = Total_Price_Item
            cmd.Parameters.Add("@VAT_Amount", SqlDbType.NVarChar).Value = T_vat
            cmd.Parameters.Add("@Total_TTC", SqlDbType.NVarChar).Value = T_TTC
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = S_O_ID
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Load_Sales_Order_Details()
            T_Selected_Unit_Price.Clear()
            T_Selected_Description.Clear()
            T_Selected_QTY.Clear()
            P_Buffer.Visible = False
        End If
    End Sub

    Private Sub PB_Image_Click(sender As Object, e As EventArgs) Handles PB_Image.Click
    End Sub

    Private Sub B_Delete_Item_Click(sender As Object, e As EventArgs) Handles B_Delete_Item.Click
        Dim Response1 As Object = LocalizedMsgBox("Are you sure you want to update the Delete the Selected Item ?", vbYesNo + vbCritical + vbDefaultButton2, "Confirm Delete !")

        If Response1 = vbYes Then

            ' A soft delete marks the row with a reason, date and user instead of removing it.
            ' Load_Sales_Order_Details filters on Delete_Flag '0', so the row disappears from the
            ' grid.
            sql = "Update  Polish_Order_Details set Reason='Delete',Delete_Flag ='1', Delete_Date =@Delete_Date, Delete_User=@Delete_User where id =@ID "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Delete_Date", SqlDbType.NVarChar).Value = CStr(Now())
            cmd.Parameters.Add("@Delete_User", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = S_O_ID
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' Reloading recomputes the subtotal without the deleted line.
            Load_Sales_Order_Details()
            T_Selected_Unit_Price.Clear()
            P_Buffer.Visible = False
        End If
    End Sub

    Private Sub B_Capture_Image_Click(sender As Object, e As EventArgs) Handles BP_Capture_Image.Click
        ' Receiver is set before Show, so the capture form already has the value when it opens.
        Frm_Capture_Image.Receiver = "Polish Order"
        Frm_Capture_Image.Show()
    End Sub
End Class
