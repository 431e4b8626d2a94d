' Handles the sales order form's client SMS, its inventory search panels, the printing of return
' barcodes, the jewelry stock search and the Proceed button. Every database step shares the form's
' sql, cmd, adp and con fields. Each step opens con just before its command runs and closes it
' straight after, so a caller must not leave con open. The stock search fills DG_Main, and the
' Validate path of Proceed reads its selected row. Printing reads DG_Details and writes label rows
' to Z_Barcode_Return before it shows PrintJobStatusMonitor.
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Sales_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes the next Bulk_ID as the largest stored ID plus one, turns Me.Mobile into an
    ''' international number, and then either queues the message or sends it at once. Any exception
    ''' is caught and only closes the connection, so the caller never learns of a failure.
    ''' </summary>
    Sub Send_SMS_To_Client()
        Try

            Dim Mobile_Send = Me.Mobile

            sql = " select max(Bulk_ID) from Bulk_SMS_Details "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim DT As New DataTable

            con.Open()
            ' ExecuteNonQuery runs the select once on its own. The rows come from the second run
            ' inside Fill.
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
            con.Close()

            ' The value is read through the DG_Temp grid cell (0,0). On an empty table, MAX
            ' returns one NULL row, which ToString turns into an empty string, and so the first ID
            ' becomes 1.
            DG_Temp.DataSource = DT
            Bulk_ID = DG_Temp.Item(0, 0).Value.ToString()
            If Bulk_ID = "" Then
                Bulk_ID = "1"
            Else
                ' A stored maximum of 41 gives 42 here, and the integer is turned back into a
                ' string when it is assigned.
                Bulk_ID = CInt(Bulk_ID) + 1
            End If
            Dim Mobile_Temp = Me.Mobile

            ' Only 8-character numbers are accepted. For example, "03123456" drops its leading 0
            ' and becomes "9613123456", while "71123456" becomes "96171123456". Any other length
            ' returns without sending or queuing. Mobile is overwritten in place, so a later call
            ' sees 11 characters and returns early.
            If Mobile.StartsWith("03") = True And Mobile.Length = 8 Then
                Mobile = "961" & Mobile.Substring(1, 7)
            ElseIf Mobile.Length = 8 Then
                Mobile = "961" & Mobile
            Else

                Exit Sub
            End If


            ' With scheduling on, the row is stored with Process_Flag "0" and a Schedule_Date that
            ' is now plus the configured number of days. Both dates are written as
            ' culture-formatted strings produced by CStr.
            If Frm_Main.Schedule_Sales_Message = "1" Then
                sql = "Insert into  Scheduled_Messages 
                (Entry_Date, Schedule_Date, Mobile, Message_Body, Message_Type,
                    Process_Flag, Delete_Flag, Created_By,Warehouse,Sender_ID,Counter )
                    Values    (@Entry_Date, @Schedule_Date, @Mobile, @Message_Body, @Message_Type,
                    @Process_Flag,@Delete_Flag, @Created_By,@Warehouse,@Sender_ID,@Counter )
    "
                cmd = New SqlCommand(sql, con)

                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                cmd.Parameters.Add("@Schedule_Date", SqlDbType.NVarChar).Value = CStr(Now.AddDays(Frm_Main.Schedule_Sales_Message_Days))
                cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = Mobile
                ' The "Total Balance" and "Informative" templates send SMS_Body, and every other
                ' template sends SMS_BODY2. The immediate branch below makes the same choice.
                If SMS_Template = "Total Balance" Or SMS_Template = "Informative" Then
                    cmd.Parameters.Add("@Message_Body", SqlDbType.NVarChar).Value = SMS_Body
                Else
                    cmd.Parameters.Add("@Message_Body", SqlDbType.NVarChar).Value = SMS_BODY2
                End If
                cmd.Parameters.Add("@Message_Type", SqlDbType.NVarChar).Value = "SMS" ' "SMS", "WE_CHAT","EMAIL")
                cmd.Parameters.Add("@Process_Flag", SqlDbType.NVarChar).Value = "0"
                cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
                cmd.Parameters.Add("@Created_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
                cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = Frm_Main.Default_Warehouse
                cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
                cmd.Parameters.Add("@Sender_ID", SqlDbType.NVarChar).Value = Frm_Main.Sender_ID
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            Else
                Dim Res As String

                If SMS_Template = "Total Balance" Or SMS_Template = "Informative" Then
                    ' The immediate send passes the computed Bulk_ID. The returned Res is not
                    ' examined afterwards.
                    Res = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mobile, SMS_Body, Frm_Main.Sender_ID)

                Else
                    ' Rest_API is set to "1" only for the templates that use SMS_BODY2.
                    Rest_API = "1"
                    Res = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mobile, SMS_BODY2, Frm_Main.Sender_ID)
                End If


            End If

        Catch ex As Exception
            If con.State = ConnectionState.Open Then con.Close()
        End Try

    End Sub
    Private Sub B_Load_Client_Click(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' Runs on changes to RB_Jewelry_Inventory. The stones handler below does the same for
    ''' RB_Gems_Inventory, so both radio buttons lead to RB_Check.
    ''' </summary>
    Private Sub RB_Gold_Finished_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Jewelry_Inventory.CheckedChanged
        RB_Check()

    End Sub
    Private Sub RB_Gold_Monture_CheckedChanged(sender As Object, e As EventArgs)
        RB_Check()
    End Sub
    Private Sub RB_Diamonds_Gold_CheckedChanged(sender As Object, e As EventArgs)
        RB_Check()
    End Sub
    Private Sub RB_Stones_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Gems_Inventory.CheckedChanged
        RB_Check()
    End Sub
    ''' <summary>
    ''' Gems mode shows the stone panel, the stock filter and DG_Main. Jewelry mode shows the same
    ''' items but hides the stone panel. In any other state, the menu grids are shown instead, and
    ''' only the two inventory modes move focus to the barcode box.
    ''' </summary>
    Sub RB_Check()

        If RB_Gems_Inventory.Checked = True Then
            P_Stone.Visible = True

            P_Stock_Filter.Visible = True

            DG_Main.Visible = True
            DG_FAST_HEADER.Visible = False
            DG_Menu.Visible = False
            Me.T_S_Barcode.Focus()
        ElseIf RB_Jewelry_Inventory.Checked = True Then
            P_Stone.Visible = False
            P_Stock_Filter.Visible = True

            DG_Main.Visible = True
            DG_FAST_HEADER.Visible = False
            DG_Menu.Visible = False
            Me.T_S_Barcode.Focus()

        Else
            P_Stock_Filter.Visible = False
            DG_Main.Visible = False
            DG_FAST_HEADER.Visible = True
            DG_Menu.Visible = True
            P_Stone.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Clears this counter's label rows and then inserts one row for each unit of quantity in each
    ''' detail line. Finally it shows and hides PrintJobStatusMonitor, with Receiver set to "R"
    ''' before Show.
    ''' </summary>
    Sub Print_Return_Barcodes()
        sql = "Delete Z_Barcode_Return where Counter=@Counter "
        cmd = New SqlCommand(sql, con)
        ' If() turns a Nothing counter into "", so the delete and the inserts use the same key.
        cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = If(Frm_Main.Counter, "")
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Dim I As Integer = 0
        Do

            Dim J As Integer = 0
            Dim Exchange_Expiry_Date As Integer
            Exchange_Expiry_Date = Frm_Main.Exchange_Days
            ' Val turns the QTY text into a number: "3" writes three rows, and non-numeric text
            ' gives 0 and writes no rows.
            Do While J < Val(DG_Details.Item("QTY", I).Value.ToString)

                sql = "insert into  Z_Barcode_Return(Counter,Barcode,Description,Weight_Gold) Values (@Counter,@Barcode,@Description,@Weight_Gold)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = If(Frm_Main.Counter, "")
                ' Column 3 of DG_Details is taken as the barcode and stored in upper case.
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = DG_Details.Item(3, I).Value.ToString.ToUpper
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = If(I_ID, "")
                ' The Weight_Gold field holds the exchange expiry date as text: today plus
                ' Exchange_Days, so 30 days gives the date a month ahead.
                cmd.Parameters.Add("@Weight_Gold", SqlDbType.NVarChar).Value = CStr(Today.AddDays(Exchange_Expiry_Date))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                J = J + 1

            Loop

            I = I + 1
            If I = DG_Details.RowCount - 1 Then
                Exit Do
            End If
        Loop

        PrintJobStatusMonitor.Receiver = "R"
        PrintJobStatusMonitor.Show()
        PrintJobStatusMonitor.Hide()

    End Sub
    ''' <summary>
    ''' Later code addresses result columns by position (1 to 4, 7, 17, 18, 26 and 27), so the
    ''' select list order has to stay the same.
    ''' </summary>
    Sub Search_Jewelry_Inventory()
        ' The first two columns hold the picture source: the Image_DB blob in DB mode, otherwise
        ' the file name. Image_File_Directory always follows.
        If Frm_Main.Images_Location = "DB" Then
            sql = " select   Image_DB, Image_File_Directory, "

        Else
            sql = " select   Image_File_Name, Image_File_Directory,  "
        End If


        ' A row is kept if it has stock (qty above 0, or a Bulk item with gold weight) or if its
        ' barcode is in the live exclude list. In every case, the row must not be deleted.
        sql &= " i.ID,Barcode, Category,  Description,Inventory_Type,G_Item_Type,
                Qty,G_Stock_Type,G_Weight_Gold,G_Loss,MD_Carat, OD_Carat, CS_Carat,  G_Labor_Cost_Fixed, G_Labor_Cost_Price, G_Labor_Selling_Fixed, G_Labor_Selling_Price,G_Margin_Profit,   T_Equivalent_Gold_18K,T_Equivalent_Silver_952, T_Total_Labor, T_Total_Diamonds_Stones, T_Overall_Cost,
                T_Total_Cost, T_Profit_Percentage, T_Total_Selling,Fixed_Selling_Price,CT_ID,Fixed_Cost_Price,G_Stock_Type2,
                G_Weight_Gold2,T_Equivalent_Platinum, T_Overall_Selling , Gold_Ounce, Silver_Ounce,Platinum_Ounce
                ,Model,Secondary_Currency_Flag,Default_Discount,Warehouse,
                T_Total_Selling_WS, G_Size,G_Color,Skip_Weight_Calculations,SIG.Item_Group,SIG.Loyalty_Sales_Ratio,I.Collection, I.Shopify_Product_ID, I.Shopify_Variant_ID 
                 From Inventory I left join Setup_Item_Group SIG  On I.Item_Group=SIG.Item_Group
                where 
            (  (  qty>0  or   (G_Weight_Gold > 0 and G_Item_Type ='Bulk'))
or
(
Barcode in (select distinct Barcode from Inventory_Barcode_Exclude where delete_Flag='0')
)
)
            and i.delete_flag='0'"

        ' Each filter is appended only when its box is filled. The parameters are added under the
        ' same tests further down, so the two blocks must stay in step.
        If T_S_Barcode.Text <> "" Then
            sql = sql & " and Barcode = @Barcode "
        End If

        If T_S_Model.Text <> "" Then
            ' Model and description use a contains match by wrapping the parameter in % on both
            ' sides.
            sql = sql & " and Model Like '%' + @Model + '%' "
        End If
        If T_External_Ref_Number.Text <> "" Then
            sql = sql & " and External_Ref_Number =@External_Ref_Number "
        End If
        If CB_Warehouse.Text <> "" Then
            sql = sql & "  And warehouse =@Warehouse "
        End If
        If CB_Location.Text <> "" Then
            sql = sql & "  And Location =@Location "
        End If
        ' The category filter needs both the combo text and a CT_ID value.
        If CB_S_Category.Text <> "" And CT_ID <> "" Then
            sql = sql & " And  CT_ID=@CT_ID "
        End If

        If T_Description_Search.Text <> "" Then
            sql = sql & " and Description like '%' + @Description + '%' "
        End If


        cmd = New SqlCommand(sql, con)
        If T_S_Barcode.Text <> "" Then cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_S_Barcode.Text
        If T_S_Model.Text <> "" Then cmd.Parameters.Add("@Model", SqlDbType.NVarChar).Value = T_S_Model.Text
        If T_External_Ref_Number.Text <> "" Then cmd.Parameters.Add("@External_Ref_Number", SqlDbType.NVarChar).Value = T_External_Ref_Number.Text
        If CB_Warehouse.Text <> "" Then cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
        If CB_Location.Text <> "" Then cmd.Parameters.Add("@Location", SqlDbType.NVarChar).Value = CB_Location.Text
        If CB_S_Category.Text <> "" And CT_ID <> "" Then cmd.Parameters.Add("@CT_ID", SqlDbType.NVarChar).Value = CT_ID
        If T_Description_Search.Text <> "" Then cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Description_Search.Text
        adp = New SqlDataAdapter(cmd)
        ' Allows up to 360 seconds for this search.
        cmd.CommandTimeout = 360

        Dim DT As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
        Finally
            con.Close()
        End Try

        ' The previous grid images are disposed before the new table is bound.
        Cls_Grid_Picture_Column.Dispose_Images(DG_Main)

        DG_Main.DataSource = DT
        If Frm_Main.Images_Location = "DB" Then Cls_Grid_Picture_Column.Add(DG_Main, "Image_DB")

        ' When the grid has only one row, the sizing and image loading are skipped, but the column
        ' hiding below still runs.
        If DG_Main.RowCount = 1 Then

        Else

            DG_Main.Rows(0).Selected = False

            Dim I As Integer = 0
            ' Grid columns are addressed by position, so the select list order and any column
            ' added above decide which column each index reaches.
            DG_Main.Columns.Item(7).Width = 300



            If Frm_Main.Images_Location = "DB" Then
                DG_Main.Columns.Item(1).Visible = False
                CType((DG_Main.Columns(2)), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
            Else
                DG_Main.Columns.Item(2).Visible = False

                ' When there are more than 100 rows, no files are loaded, which keeps large
                ' searches quick.
                If DT.Rows.Count > 100 Then

                Else

                    Try

                        I = 0
                        Do
                            Try
                                ' Rows marked "Empty.jpg" get the fixed gallery placeholder, and
                                ' other rows load the path in column 3. The inner Try means a
                                ' failed load leaves only that cell empty.
                                If DG_Main.Item(2, I).Value.ToString = "Empty.jpg" Then

                                    DG_Main.Rows(I).Cells(1).Value = Load_Image_Copy("C:\Backoffice\Gallery\Empty.jpg")
                                Else
                                    DG_Main.Rows(I).Cells(1).Value = Load_Image_Copy(DG_Main.Item(3, I).Value.ToString)
                                End If
                            Catch
                            End Try
                            I = I + 1
                            ' Stops before the grid's last row, in the same way as the barcode
                            ' loop.
                            If I = DG_Main.Rows.Count - 1 Then
                                Exit Do
                            End If
                        Loop
                    Catch
                    End Try
                    CType((DG_Main.Columns(1)), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
                End If
            End If
        End If

        DG_Main.Columns.Item(3).Visible = False
        DG_Main.Columns.Item(4).Visible = False
        DG_Main.Columns.Item("Skip_Weight_Calculations").Visible = False
        DG_Main.Columns.Item("G_Color").Visible = False
        DG_Main.Columns.Item("G_Size").Visible = False
        ' When cost display is "OFF", the four cost-related columns are hidden.
        If Frm_Main.Gen_Show_Cost_Price = "OFF" Then

            DG_Main.Columns.Item(17).Visible = False
            DG_Main.Columns.Item(18).Visible = False
            DG_Main.Columns.Item(26).Visible = False
            DG_Main.Columns.Item(27).Visible = False

        End If


    End Sub

    ''' <summary>
    ''' Brings an open lookup form to the front, or otherwise opens a new one with Receiver set to
    ''' "Sales New".
    ''' </summary>
    Private Sub B_Load_Click(sender As Object, e As EventArgs) Handles BP_Load_Client.Click
        If Application.OpenForms().OfType(Of Frm_LookUp).Any Then
            Frm_LookUp.WindowState = FormWindowState.Normal
            Frm_LookUp.BringToFront()
            Frm_LookUp.Activate()
        Else
            Frm_LookUp.Receiver = "Sales New"
            Frm_LookUp.Show()
        End If
    End Sub

    ''' <summary>
    ''' Checks the required weight and sales source first. The button caption then chooses between
    ''' the normal sale and the weight-validated sale.
    ''' </summary>
    Sub B_Proceed_Click(sender As Object, e As EventArgs) Handles B_Proceed.Click
        If T_Weight.Text = "" And T_Weight.Visible = True Then
            Cls_Other_Functions.LocalizedMsgBox("Weight is mandatory", MsgBoxStyle.Information)

            Exit Sub
        ElseIf CB_Source.Text = "" And Frm_Main.Sales_Source_Mandatory = "1" Then
            Cls_Other_Functions.LocalizedMsgBox("Sales Source is mandatory!")
            Exit Sub
        End If
        ' The caption is compared without regard to case against its translations, so every
        ' language takes the same Proceed path.
        If {"Proceed", "تابع", "Continuer", "Continuar", "Procedi", "Melanjutkan"}.Contains(B_Proceed.Text, StringComparer.OrdinalIgnoreCase) Then
            ' With per-gram labor pricing on, a sale needs a selling price per gram and a selected
            ' Stock_Id, and a Bulk item also needs a weight. Otherwise the sale goes through the
            ' bulk routine.
            If Frm_Main.Sales_Gold_Set_Labor_Per_Gram.Trim = "1" Or Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All = "1" Then
                If T_SELLING_PRICE_PER_GRAM.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Selling Price Per Gram is mandatory!")

                Else
                    If Stock_Id = "" Then
                        Cls_Other_Functions.LocalizedMsgBox("Select your item to proceed!")
                        Exit Sub
                    End If
                    If T_Weight.Text = "" And Item_Type = "Bulk" Then
                        Cls_Other_Functions.LocalizedMsgBox("Selling Price Per Gram is mandatory!")
                        Exit Sub
                    End If
                    Sell_Purchase_Order_Piece_Selling_Per_Gram()
                End If
            Else
                Sell_Purchase_Order_Bulk()
            End If
        ElseIf B_Proceed.Text = "Validate" Then
            ' Both strings are converted to Double, and the entered weight is compared with the
            ' selected row's stock weight. For example, 5.08 against 5.00 gives 0.08, which is
            ' within ±0.1 and sells. An entry of 5.25 gives 0.25, which shows the warning, and
            ' then only Admin, CEO, CTO or Admin_Approval "1" may continue.
            Dim W As Double = T_Weight.Text - DG_Main.Item("G_Weight_Gold", DG_Main.SelectedRows(0).Index).Value.ToString

            If W <= 0.1 And W >= -0.1 Then
                Sell_Purchase_Order_Piece()
            Else
                Cls_Other_Functions.LocalizedMsgBox("Item Being Sold has different Weight than the one in Stock")
                If Frm_Main.User_Profile = "Admin" Or Admin_Approval = "1" Or Frm_Main.User_Profile = "CEO" Or Frm_Main.User_Profile = "CTO" Then

                    Sell_Purchase_Order_Piece()

                Else
                    Exit Sub
                End If


            End If
        End If

    End Sub


End Class
