' Loads pending repair orders into the product grid and records a new order's online tracking row.
' Search_Pending_Orders_Query builds a parameterized SQL query from the form's filter boxes and
' fills DG_Products. It then colors each row by its progress counts or category, and by an SLA
' deadline read from Frm_Main; the column set and layout differ between one business name and all
' others. B_Search_Click closes the shared connection, runs the query, opens the order directly
' when one result appears, and clears three filters. Create_Online_Status reads up to five
' configured status names and inserts them into Tracking_Details inside the caller's transaction.
' All methods share the form-level sql, cmd, adp and con fields, so each call overwrites what the
' previous one left there.
Imports System.Data.SqlClient
Partial Public Class Frm_Operations_Repair_Order
    Inherits System.Windows.Forms.Form

    'Order Tracking


    Sub Search_Pending_Orders_Query()


        ' Two branches build different column lists and row colorings, but their filter clauses
        ' and parameters match, so a filter added to one branch must also be added to the other
        ' for both to behave alike.
        If Frm_Main.Business_Name = "Solvator Jewelry Mtayleb" Then

            ' Each row is one pending, undeleted repair order joined to its client. Supplier is
            ' the supplier of the earliest (lowest ID) pending detail line, and the two counts
            ' tally pending and finished detail lines for the row coloring below.
            sql = "Select Modified_by as [Employee],p.ID,p.Ref_Number,CC.Name,Product_Name,Job_Description, 
Job_Charge,Product_Weight,P.Category,p.Entry_Date as [Received_Date],
        (select top 1 S.Name from suppliers S,Product_Details pd 
        where pd.S_ID=S.ID and Pd.P_ID=p.ID and pd.delete_Flag='0' and pd.Status='Pending' order by pd.id asc) as [Supplier], 
        p.Expected_Delivery_Date, 
            (select Count(ID) from Product_Details 
        where  Product_Details.delete_Flag='0' and Product_Details.Status='Pending' and P.ID=Product_Details.P_ID ) as [Pending Count],
            (select Count(ID) from Product_Details 
        where  Product_Details.delete_Flag='0' and Product_Details.Status='Finished' and P.ID=Product_Details.P_ID ) as [Finished Count],p.resource        

        from product P ,Clients CC 
        where CC.id = P.Client_ID  and P.status='Pending' 
        and p.Delete_Flag='0' 
        and p.type='Repair Order'       
            "
            ' Each filter appends a clause only when its box is non-empty, so an empty box means
            ' no restriction on that field.
            If CB_Warehouse.Text <> "" Then sql = sql & " and P.Warehouse=@Warehouse "


            If T_Name_Mobile.Text <> "" Then
                ' Name and mobile are both matched by substring with one value, e.g. "55" finds a
                ' client whose name or mobile contains 55.
                sql = sql & " and (CC.Name like '%' + @Name_Mobile + '%' or CC.Mobile like '%' + @Name_Mobile + '%')  "
            End If

            If CB_Resource_Filter.Text <> "" Then
                sql = sql & " and P.resource=@Resource "
            End If

            If T_MO_ID_Filter.Text <> "" Then
                ' A leading "R" is stripped in the text box itself before the box is read as the
                ' parameter, so "R152" searches ID 152.
                If T_MO_ID_Filter.Text.StartsWith("R") = True Then
                    T_MO_ID_Filter.Text = T_MO_ID_Filter.Text.Substring(1)
                End If
                sql = sql & " and p.ID =@MO_ID "
            End If
            If T_MO_REF_NUMBER.Text <> "" Then sql = sql & " and p.Ref_Number =@MO_Ref_Number "
            If T_Filter_Job_Description.Text <> "" Then sql = sql & " and P.Job_Description Like '%' + @Job_Description + '%' "

            If CB_S_Category.Text <> "" Then sql = sql & " and p.Category =@Category "

            ' Keeps orders with at least one pending detail line from the supplier in Sup_ID; a
            ' Nothing Sup_ID compares equal to "" in VB and adds no clause.
            If Sup_ID <> "" Then sql = sql & " and 1 <= ( Select count (*) from Product_Details PDT where PdT.P_ID=p.ID and pdt.status ='Pending' and pdt.s_ID=@Sup_ID ) "
            ' Keeps orders having any detail line with that serial, whatever the line's status.
            If T_MO_Serial.Text <> "" Then sql = sql & " and 1 <= ( Select count (*) from Product_Details PDT where PdT.P_ID=p.ID and pdt.Serial_Number=@MO_Serial ) "
            If T_MO_External_Ref_Number.Text <> "" Then sql = sql & " and External_Ref_Number =@External_Ref_Number "
            ' The ordering clause must stay last, so new filters have to be appended before it.
            sql = sql & "order by P.ID asc"

            ' Every parameter is added whatever clauses were appended; parameters not referenced
            ' in the text go unused by the query.
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            cmd.Parameters.AddWithValue("@Name_Mobile", T_Name_Mobile.Text)
            cmd.Parameters.AddWithValue("@Resource", CB_Resource_Filter.Text)
            cmd.Parameters.AddWithValue("@MO_ID", T_MO_ID_Filter.Text)
            cmd.Parameters.AddWithValue("@MO_Ref_Number", T_MO_REF_NUMBER.Text)
            cmd.Parameters.AddWithValue("@Job_Description", T_Filter_Job_Description.Text)
            cmd.Parameters.AddWithValue("@Category", CB_S_Category.Text)
            ' If() gives the parameter a value of "" when Sup_ID is Nothing.
            cmd.Parameters.AddWithValue("@Sup_ID", If(Sup_ID, ""))
            cmd.Parameters.AddWithValue("@MO_Serial", T_MO_Serial.Text)
            cmd.Parameters.AddWithValue("@External_Ref_Number", T_MO_External_Ref_Number.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable

            ' Open throws on an already open connection, so con must be closed on entry;
            ' B_Search_Click closes it first for this reason.
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_Products.DataSource = dt
            DG_Products.Columns("Job_Description").Width = 300
            DG_Products.Columns("Name").Width = 150
            DG_Products.Columns(1).Visible = False
            DG_Products.Columns(3).Visible = False

            ' The counts feed only the row colors, so they stay bound but hidden.
            DG_Products.Columns("Pending Count").Visible = False
            DG_Products.Columns("Finished Count").Visible = False
            ' Clears the grid's default selection of the first row so nothing looks chosen after a
            ' search.
            DG_Products.Rows(0).Selected = False
            Try
                Dim i As Integer = 0
                ' Visits rows from 0 up to, but not including, the last grid row. An exception
                ' anywhere here ends coloring for the remaining rows through the outer Catch.
                Do
                    ' Coloring runs only when Repair_Days has a value; otherwise rows keep the
                    ' grid's default style.
                    If Repair_Days <> "" Then
                        Dim Expected_Delivery_Date As String = DG_Products.Item(6, i).Value.ToString


                        ' Orders with any pending or finished detail line are yellow, and orders
                        ' with none are silver. The SLA check below may override either color with
                        ' red.
                        If DG_Products.Rows(i).Cells("Pending Count").Value.ToString <> "0" Or DG_Products.Rows(i).Cells("Finished Count").Value.ToString <> "0" Then
                            DG_Products.Rows(i).DefaultCellStyle.BackColor = Color.Yellow
                            DG_Products.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                        Else
                            DG_Products.Rows(i).DefaultCellStyle.BackColor = Color.Silver
                            DG_Products.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                        End If

                        Try
                            Dim Calc As String = "0"
                            ' Calc becomes "1" once the SLA threshold is reached. With Days Before
                            ' Expiry Date, an order expected on the 20th with SLA 3 turns red from
                            ' the 17th. With Days After Entry Date, one received on the 1st with
                            ' SLA 5 turns red from the 6th. Today has no time part, so a stored
                            ' time on the date moves this to the next day. Any other SLA type
                            ' leaves Calc at "0".
                            If Frm_Main.SLA_Type = "Days Before Expiry Date" Then
                                ' The cell text is converted to Date by VB's culture-dependent
                                ' conversion. An empty or unparsable date, or a non-numeric
                                ' Repairs_SLA, lands in the inner Catch and the row keeps its base
                                ' color.
                                Dim T_Date As Date = DG_Products.Item("Expected_Delivery_Date", i).Value.ToString()
                                If Today >= T_Date.AddDays(-1 * CInt(Frm_Main.Repairs_SLA)) Then
                                    Calc = "1"
                                Else
                                    Calc = "0"
                                End If
                            ElseIf Frm_Main.SLA_Type = "Days After Entry Date" Then
                                Dim T_Date As Date = DG_Products.Item("Received_Date", i).Value.ToString()
                                If Today >= T_Date.AddDays(CInt(Frm_Main.Repairs_SLA)) Then
                                    Calc = "1"
                                Else
                                    Calc = "0"
                                End If
                            End If

                            If Calc = "1" Then
                                DG_Products.Rows(i).DefaultCellStyle.BackColor = Color.Red
                                DG_Products.Rows(i).DefaultCellStyle.ForeColor = Color.White
                            End If
                        Catch

                        End Try

                    End If

                    i = i + 1
                Loop Until i = DG_Products.RowCount - 1

            Catch

            End Try

            ' Stretches the images in column 1 to fill each cell; if column 1 is not an image
            ' column, the cast throws to the caller.
            CType(DG_Products.Columns(1), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch

        Else 'Mini Bms

            ' When images are stored in the database, the grid is unbound and column 1 removed
            ' before rebinding, and Image_DB is selected first. Errors from the removal are
            ' ignored, e.g. when there is no column 1. Otherwise DISTINCT is used and no image
            ' data column is fetched.
            If Frm_Main.Images_Location = "DB" Then
                DG_Products.DataSource = Nothing

                Try
                    DG_Products.Columns.RemoveAt(1)
                Catch

                End Try

                sql = " Select  Image_DB,p.ID, "
            Else
                sql = "  Select distinct  p.ID, "
            End If
            ' Unlike the first branch, this list also returns External_Ref_Number and the Image
            ' file name.
            sql = sql &
         " p.Ref_Number,CC.Name,External_Ref_Number, 
        (select top 1 S.Name from suppliers S,Product_Details pd 
        where pd.S_ID=S.ID and Pd.P_ID=p.ID and pd.delete_Flag='0' and pd.Status='Pending' order by pd.id asc) as [Supplier], 
        p.Entry_Date as [Received_Date],p.Expected_Delivery_Date, Modified_by as [Employee],P.Category,Image,
            (select Count(ID) from Product_Details 
        where  Product_Details.delete_Flag='0' and Product_Details.Status='Pending' and P.ID=Product_Details.P_ID ) as [Pending Count],
            (select Count(ID) from Product_Details 
        where  Product_Details.delete_Flag='0' and Product_Details.Status='Finished' and P.ID=Product_Details.P_ID ) as [Finished Count], 
            Product_Name,Job_Description, Job_Charge,Product_Weight,resource
        from product P ,Clients CC 
        where CC.id = P.Client_ID  and P.status='Pending' 
        and p.Delete_Flag='0' 
        and p.type='Repair Order'       
            "
            If CB_Warehouse.Text <> "" Then sql = sql & " and P.Warehouse=@Warehouse "


            If T_Name_Mobile.Text <> "" Then
                sql = sql & " and (CC.Name like '%' + @Name_Mobile + '%' or CC.Mobile like '%' + @Name_Mobile + '%')  "
            End If

            If T_MO_ID_Filter.Text <> "" Then
                If T_MO_ID_Filter.Text.StartsWith("R") = True Then
                    T_MO_ID_Filter.Text = T_MO_ID_Filter.Text.Substring(1)
                End If
                sql = sql & " and p.ID =@MO_ID "
            End If
            If CB_Resource_Filter.Text <> "" Then
                sql = sql & " and P.resource=@Resource "
            End If
            If T_MO_REF_NUMBER.Text <> "" Then sql = sql & " and p.Ref_Number =@MO_Ref_Number "
            If T_Filter_Job_Description.Text <> "" Then sql = sql & " and P.Job_Description Like '%' + @Job_Description + '%' "

            If CB_S_Category.Text <> "" Then sql = sql & " and p.Category =@Category "

            If Sup_ID <> "" Then sql = sql & " and 1 <= ( Select count (*) from Product_Details PDT where PdT.P_ID=p.ID and pdt.status ='Pending' and pdt.s_ID=@Sup_ID ) "
            If T_MO_Serial.Text <> "" Then sql = sql & " and 1 <= ( Select count (*) from Product_Details PDT where PdT.P_ID=p.ID and pdt.Serial_Number=@MO_Serial ) "
            If T_MO_External_Ref_Number.Text <> "" Then sql = sql & " and External_Ref_Number =@External_Ref_Number "
            sql = sql & "order by P.ID asc"

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            cmd.Parameters.AddWithValue("@Name_Mobile", T_Name_Mobile.Text)
            cmd.Parameters.AddWithValue("@MO_ID", T_MO_ID_Filter.Text)
            cmd.Parameters.AddWithValue("@Resource", CB_Resource_Filter.Text)
            cmd.Parameters.AddWithValue("@MO_Ref_Number", T_MO_REF_NUMBER.Text)
            cmd.Parameters.AddWithValue("@Job_Description", T_Filter_Job_Description.Text)
            cmd.Parameters.AddWithValue("@Category", CB_S_Category.Text)
            cmd.Parameters.AddWithValue("@Sup_ID", If(Sup_ID, ""))
            cmd.Parameters.AddWithValue("@MO_Serial", T_MO_Serial.Text)
            cmd.Parameters.AddWithValue("@External_Ref_Number", T_MO_External_Ref_Number.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable

            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_Products.DataSource = dt
            ' Cls_Grid_Picture_Column.Add receives the grid and the Image_DB column name only
            ' after binding, since that column exists once the table is bound.
            If Frm_Main.Images_Location = "DB" Then Cls_Grid_Picture_Column.Add(DG_Products, "Image_DB")
            DG_Products.Columns("Ref_Number").Width = 100
            DG_Products.Columns("Name").Width = 100
            DG_Products.Columns("Finished Count").Visible = False

            Try
                Dim i As Integer = 0
                Do
                    If Repair_Days <> "" Then
                        Dim Expected_Delivery_Date As String = DG_Products.Item(6, i).Value.ToString


                        ' Rows are light green when Category is "Repair Order" and light gray
                        ' otherwise. The same SLA rule as the first branch may then turn them red.
                        If DG_Products.Rows(i).Cells("Category").Value.ToString = "Repair Order" Then
                            DG_Products.Rows(i).DefaultCellStyle.BackColor = Color.LightGreen
                            DG_Products.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                        Else
                            DG_Products.Rows(i).DefaultCellStyle.BackColor = Color.LightGray
                            DG_Products.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                        End If

                        Try
                            Dim Font_Format As String = "0"
                            If Frm_Main.SLA_Type = "Days Before Expiry Date" Then
                                Dim T_Date As Date = DG_Products.Item("Expected_Delivery_Date", i).Value.ToString()
                                If Today >= T_Date.AddDays(-1 * CInt(Frm_Main.Repairs_SLA)) Then
                                    Font_Format = "1"
                                Else
                                    Font_Format = "0"
                                End If
                            ElseIf Frm_Main.SLA_Type = "Days After Entry Date" Then
                                Dim T_Date As Date = DG_Products.Item("Received_Date", i).Value.ToString()
                                If Today >= T_Date.AddDays(CInt(Frm_Main.Repairs_SLA)) Then
                                    Font_Format = "1"
                                Else
                                    Font_Format = "0"
                                End If
                            End If

                            If Font_Format = "1" Then
                                DG_Products.Rows(i).DefaultCellStyle.BackColor = Color.Red
                                DG_Products.Rows(i).DefaultCellStyle.ForeColor = Color.White
                            End If
                        Catch

                        End Try

                        ' In Local mode the image cell is filled row by row inside the same loop,
                        ' so only the rows the loop visits get an image.
                        If Frm_Main.Images_Location = "Local" Then
                            Try
                                ' The path is the directory, then a folder named from column 2,
                                ' then a file named from "Image". Any load failure falls
                                ' back to the fixed placeholder image.
                                DG_Products.Rows(i).Cells(1).Value = Image.FromFile(Frm_Main.Repair_Order_Directory & DG_Products.Item(2, i).Value.ToString & "/" & DG_Products.Item("Image", i).Value.ToString)
                            Catch
                                ' The placeholder path is fixed. If that file is also missing, the
                                ' exception escapes this Catch and the outer Catch stops the loop.
                                DG_Products.Rows(i).Cells(1).Value = Image.FromFile("C:\Backoffice\Gallery\Empty.jpg")
                            End Try
                        End If
                    End If

                    i = i + 1
                Loop Until i = DG_Products.RowCount - 1

            Catch

            End Try

            CType(DG_Products.Columns(1), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
        End If
    End Sub

    ''' <summary>
    ''' Any failure in the search, such as a connection error or a missing column, shows one
    ''' localized message instead of an unhandled exception.
    ''' </summary>
    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles Button5.Click

        Try
            Try
                ' Closes the shared connection in case an earlier call left it open, so that the
                ' query's con.Open succeeds. Errors from closing are ignored.
                con.Close()
            Catch

            End Try
            Search_Pending_Orders_Query()
            ' A grid count of two is treated as a single result and opened by calling the row
            ' click handler directly with Nothing arguments, so that handler must not rely on
            ' sender or e.
            If DG_Products.RowCount = 2 Then
                DG_Products_CellContentClick(Nothing, Nothing)
            Else
                DG_Products.Rows(0).Selected = False
            End If

            ' Only these three filters are cleared after each search. Name, warehouse, resource,
            ' category, job description and external reference keep their values for the next
            ' search.
            T_MO_ID_Filter.Clear()
            T_MO_Serial.Clear()

            T_MO_REF_NUMBER.Clear()
        Catch

            Call Cls_Other_Functions.LocalizedMsgBox("Invalid Search, Try again")

        End Try
    End Sub

    ''' <summary>
    ''' Requires con to be open and the shared transaction to be started by the caller, since both
    ''' commands here are bound to that transaction and nothing here opens, commits or rolls back.
    ''' </summary>
    Sub Create_Online_Status()
        ' Reads the repair-order status names in their configured position order; the first five
        ' fill Status1 to Status5.
        sql = "Select Status from Setup_Online_Status Where Option_Name='Repair Orders' order by Status_Position asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable

        cmd.Transaction = transaction
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)

        ' The picker is set before its Text is read below, so Expected_End_Date is today plus
        ' Repair_Order_Highlight_Repairs_Days in the picker's display format, e.g. 7 gives a date
        ' one week ahead.
        DTP_Expected_Delivery_Date.Value = Today.AddDays(CInt(Frm_Main.Repair_Order_Highlight_Repairs_Days))

        sql = "Insert into Tracking_Details (Shop_Name, Order_Number, Start_Date, 
                Expected_End_Date, Order_Description, Status1, Status1_Flag, Status2, Status2_Flag, Status3, 
                Status3_Flag, Status4, Status4_Flag, Status5, Status5_Flag,Post_Status
                    ) Values ( @Shop_Name,@Order_Number, @Start_Date, 
                @Expected_End_Date, @Order_Description, @Status1, @Status1_Flag, @Status2, @Status2_Flag, @Status3, 
                @Status3_Flag, @Status4, @Status4_Flag, @Status5, @Status5_Flag,@Post_Status) "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Shop_Name", SqlDbType.NVarChar).Value = Frm_Main.Business_Name
        cmd.Parameters.Add("@Order_Number", SqlDbType.NVarChar).Value = T_Ref_Number.Text
        ' Dates are stored as text, with Start_Date as the current date and time in the local
        ' culture's string form.
        cmd.Parameters.Add("@Start_Date", SqlDbType.NVarChar).Value = CStr(Now())
        cmd.Parameters.Add("@Expected_End_Date", SqlDbType.NVarChar).Value = DTP_Expected_Delivery_Date.Text
        cmd.Parameters.Add("@Order_Description", SqlDbType.NVarChar).Value = "Repair Order"
        cmd.Parameters.Add("@Post_Status", SqlDbType.NVarChar).Value = "0"


        ' A missing status row makes the index throw, so the slot falls back to "1". With three
        ' configured statuses, Status4 and Status5 become "1". Value_Temp is a shared field reused
        ' for every slot, and every flag starts at "0".
        Try
            Value_Temp = dt.Rows(0).ItemArray(0).ToString.Trim
        Catch
            Value_Temp = "1"
        End Try
        cmd.Parameters.Add("@Status1", SqlDbType.NVarChar).Value = Value_Temp
        cmd.Parameters.Add("@Status1_Flag", SqlDbType.NVarChar).Value = "0"

        Try
            Value_Temp = dt.Rows(1).ItemArray(0).ToString.Trim
        Catch
            Value_Temp = "1"
        End Try
        cmd.Parameters.Add("@Status2", SqlDbType.NVarChar).Value = Value_Temp
        cmd.Parameters.Add("@Status2_Flag", SqlDbType.NVarChar).Value = "0"

        Try
            Value_Temp = dt.Rows(2).ItemArray(0).ToString.Trim
        Catch
            Value_Temp = "1"
        End Try
        cmd.Parameters.Add("@Status3", SqlDbType.NVarChar).Value = Value_Temp
        cmd.Parameters.Add("@Status3_Flag", SqlDbType.NVarChar).Value = "0"

        Try
            Value_Temp = dt.Rows(3).ItemArray(0).ToString.Trim
        Catch
            Value_Temp = "1"
        End Try
        cmd.Parameters.Add("@Status4", SqlDbType.NVarChar).Value = Value_Temp
        cmd.Parameters.Add("@Status4_Flag", SqlDbType.NVarChar).Value = "0"

        Try
            Value_Temp = dt.Rows(4).ItemArray(0).ToString.Trim
        Catch
            Value_Temp = "1"
        End Try
        cmd.Parameters.Add("@Status5", SqlDbType.NVarChar).Value = Value_Temp
        cmd.Parameters.Add("@Status5_Flag", SqlDbType.NVarChar).Value = "0"
        ' The insert joins the same transaction as the read, so a rollback by the caller also
        ' discards this tracking row along with whatever else that transaction covers.
        cmd.Transaction = transaction
        cmd.ExecuteNonQuery()
    End Sub

End Class
