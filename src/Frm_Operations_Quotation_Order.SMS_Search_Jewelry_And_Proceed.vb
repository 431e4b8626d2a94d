' Works the quotation/order form: it texts the client, toggles the inventory panels, writes
' return-barcode rows for printing, searches stock into DG_Main and checks input before Proceed
' hands off to a sell routine. Every method shares the form-level sql, cmd, adp and con fields,
' opening con just around each command and closing it straight after. Send_SMS_To_Client reads the
' shared Mobile, SMS_Template, SMS_Body and SMS_BODY2 fields and leaves a normalized number in
' Mobile. The Validate branch of B_Proceed_Click reads the row selected in DG_Main, so a search
' must have filled the grid first.
Imports DevExpress.XtraBars
Imports Newtonsoft.Json
Imports RestSharp
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Imports System.Drawing

Imports CrystalDecisions.Shared

Partial Public Class Frm_Operations_Quotation_Order
    Inherits System.Windows.Forms.Form

#Region "Declaration"

#End Region
#Region "Functions"

    ''' <summary>
    ''' Takes the next Bulk_ID from Bulk_SMS_Details and normalizes Mobile. It then either queues
    ''' the message in Scheduled_Messages or sends it now through Cls_Send_SMS_Broadnet, depending
    ''' on Frm_Main.Schedule_Sales_Message.
    ''' </summary>
    Public Sub Send_SMS_To_Client()
        Try

            Dim M1 = Mobile

            sql = " select max(Bulk_ID) from Bulk_SMS_Details "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim tb As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(tb)
            con.Close()
            DG_Temp.DataSource = tb
            ' MAX over an empty table returns NULL, which reads back as "", so the first batch
            ' gets Bulk_ID "1". Otherwise it is the current maximum plus one, for example 41 gives
            ' "42".
            Bulk_ID = DG_Temp.Item(0, 0).Value.ToString
            If Bulk_ID = "" Then
                Bulk_ID = "1"
            Else
                Bulk_ID = CInt(Bulk_ID) + 1
            End If


            'Send SMS
            Dim stringSendResult As String


            Dim M = Mobile
            ' Only 8-character numbers are accepted. "03123456" drops its leading 0 and becomes
            ' "9613123456", while "71123456" becomes "96171123456". Any other length leaves
            ' without sending. Because Mobile itself is overwritten, a second call on the same
            ' value fails the length test and returns.
            If Mobile.StartsWith("03") And Mobile.Length = 8 Then

                Mobile = "961" & Mobile.Substring(1, 7)
            ElseIf Mobile.Length = 8 Then

                Mobile = "961" & Mobile

            Else
                Exit Sub
            End If

            'Send from Hosting
            If Frm_Main.Schedule_Sales_Message = "1" Then
                ' In the scheduled path nothing is sent here; a row is stored for later delivery
                ' instead.
                sql = "Insert into  Scheduled_Messages 
                (Entry_Date, Schedule_Date, Mobile, Message_Body, Message_Type,
                    Process_Flag, Delete_Flag, Created_By,Warehouse,Sender_ID,Counter )
                    Values    (@Entry_Date, @Schedule_Date, @Mobile, @Message_Body, @Message_Type,
                    @Process_Flag,@Delete_Flag, @Created_By,@Warehouse,@Sender_ID,@Counter )
    "
                cmd = New SqlCommand(sql, con)

                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                ' Both dates are stored as text. The schedule date is the current time plus
                ' Schedule_Sales_Message_Days, so with 2 days a message entered now is due two
                ' days later.
                cmd.Parameters.Add("@Schedule_Date", SqlDbType.NVarChar).Value = CStr(Now.AddDays(Frm_Main.Schedule_Sales_Message_Days))
                cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = Mobile
                ' "Total Balance" and "Informative" send SMS_Body; every other template sends
                ' SMS_BODY2. The local branch below applies the same choice.
                If SMS_Template = "Total Balance" Or SMS_Template = "Informative" Then

                    cmd.Parameters.Add("@Message_Body", SqlDbType.NVarChar).Value = SMS_Body
                Else     '2 languages 
                    cmd.Parameters.Add("@Message_Body", SqlDbType.NVarChar).Value = SMS_BODY2
                End If

                cmd.Parameters.Add("@Message_Type", SqlDbType.NVarChar).Value = "SMS"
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
                'Send from Local
                If SMS_Template = "Total Balance" Or SMS_Template = "Informative" Then
                    stringSendResult = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mobile, SMS_Body, Frm_Main.Sender_ID)
                Else     '2 languages 
                    ' Rest_API is set to "1" only for the two-language body, before the send call.
                    Rest_API = "1"
                    stringSendResult = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mobile, SMS_BODY2, Frm_Main.Sender_ID)

                End If


            End If
        Catch ex As Exception
            ' Any failure is swallowed after the connection is closed, so the caller gets no sign
            ' that the SMS was not queued or sent.
            If con.State = ConnectionState.Open Then con.Close()
        End Try

    End Sub

    ''' <summary>
    ''' These handlers only forward to RB_Check. Just this one and the gems handler are bound
    ''' through Handles clauses.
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
    ''' Three layouts. Gems shows the stone panel, stock filter and DG_Main; jewelry shows the same
    ''' without the stone panel; neither shows DG_FAST_HEADER and DG_Menu instead. Only the first
    ''' two move focus to the barcode box.
    ''' </summary>
    Public Sub RB_Check()
        If RB_Gems_Inventory.Checked = True Then
            P_Stone.Visible = True
            P_Stock_Filter.Visible = True
            DG_Main.Visible = True
            DG_FAST_HEADER.Visible = False
            DG_Menu.Visible = False
            T_S_Barcode.Focus()
        Else
            If RB_Jewelry_Inventory.Checked = True Then
                P_Stone.Visible = False
                P_Stock_Filter.Visible = True
                DG_Main.Visible = True
                DG_FAST_HEADER.Visible = False
                DG_Menu.Visible = False
                T_S_Barcode.Focus()

            Else
                P_Stock_Filter.Visible = False
                DG_Main.Visible = False
                DG_FAST_HEADER.Visible = True
                DG_Menu.Visible = True
                P_Stone.Visible = False
            End If

        End If
    End Sub
    ''' <summary>
    ''' Rebuilds this counter's rows in Z_Barcode_Return from DG_Details, one row per unit of QTY,
    ''' then triggers the print form.
    ''' </summary>
    Public Sub Print_Return_Barcodes()
        ' Clearing first means rows left over from an earlier print on the same counter are not
        ' printed again.
        sql = "Delete Z_Barcode_Return where Counter=@Counter "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = If(Frm_Main.Counter, "")
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Dim i As Integer = 0
        ' Rows are walked from index 0 until i reaches RowCount - 1, so the last grid row is not
        ' included.
        Do
            Dim c As Integer = 0
            Dim loyalty_ex_days As Integer = Frm_Main.Exchange_Days
            ' The body runs before the test. A row with QTY "3" inserts while c goes 1, 2, 3,
            ' stopping when the text "3" equals c, which gives three rows.
            Do
                sql = "insert into  Z_Barcode_Return(Counter,Barcode,Description,Weight_Gold) " +
                    "Values (@Counter,@Barcode,@Description,@Weight_Gold)"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = If(Frm_Main.Counter, "")
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = DG_Details.Item(3, i).Value.ToString.ToUpper
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = If(I_ID, "")
                ' The Weight_Gold column receives a date as text: today plus Exchange_Days, for
                ' example 30 days ahead when Exchange_Days is 30.
                cmd.Parameters.Add("@Weight_Gold", SqlDbType.NVarChar).Value = CStr(Today.AddDays(loyalty_ex_days))

                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                c = c + 1
            Loop Until DG_Details.Item("QTY", i).Value.ToString = c
            i = i + 1
        Loop Until i = DG_Details.RowCount - 1
        ' The rows are already written when the monitor form receives "R" and is shown, then
        ' hidden at once.
        PrintJobStatusMonitor.Receiver = "R"
        PrintJobStatusMonitor.Show()
        PrintJobStatusMonitor.Hide()

    End Sub
    ''' <summary>
    ''' Builds the stock query, binds the results to DG_Main and then adjusts images and visible
    ''' columns. Stock is included when quantity is positive, or when it is a Bulk item with gold
    ''' weight, or when its barcode is in the non-deleted exclude list. Deleted items are always
    ''' left out.
    ''' </summary>
    Sub Search_Jewelry_Inventory()

        If Frm_Main.Images_Location = "DB" Then
            sql = " select   Image_DB, Image_File_Directory, "
        Else
            sql = " select   Image_File_Name, Image_File_Directory,  "
        End If
        ' Later code addresses DG_Main columns by position (1, 2, 3, 4, 7), so the
        ' two image columns must stay first and this select order must not change.
        sql &= " i.ID,Barcode, Category,  Description,Inventory_Type,G_Item_Type,
                Qty,G_Stock_Type,G_Weight_Gold,G_Loss,MD_Carat, OD_Carat, CS_Carat,  G_Labor_Cost_Fixed, G_Labor_Cost_Price, G_Labor_Selling_Fixed, G_Labor_Selling_Price,G_Margin_Profit,   T_Equivalent_Gold_18K,T_Equivalent_Silver_952, T_Total_Labor, T_Total_Diamonds_Stones, T_Overall_Cost,
                T_Total_Cost, T_Profit_Percentage, T_Total_Selling,Fixed_Selling_Price,CT_ID,Fixed_Cost_Price,G_Stock_Type2,
                G_Weight_Gold2,T_Equivalent_Platinum, T_Overall_Selling , Gold_Ounce, Silver_Ounce,Platinum_Ounce
                ,Model,Secondary_Currency_Flag,Default_Discount,Warehouse,
                T_Total_Selling_WS, Skip_Weight_Calculations,SIG.Item_Group,SIG.Loyalty_Sales_Ratio,I.Collection, I.Shopify_Product_ID, I.Shopify_Variant_ID,I.G_Color,I.G_Size 
                 From Inventory I left join Setup_Item_Group SIG  On I.Item_Group=SIG.Item_Group
                where 
            (  (  qty>0  or   (G_Weight_Gold > 0 and G_Item_Type ='Bulk'))
or
(
Barcode in (select distinct Barcode from Inventory_Barcode_Exclude where delete_Flag='0')
)
)
            and i.delete_flag='0'"

        ' Each filter is appended only when its box has text, and the matching parameter below
        ' uses the same test, so the SQL and its parameters always agree.
        If T_S_Barcode.Text <> "" Then
            sql &= " and Barcode = @Barcode "
        End If


        If T_S_Model.Text <> "" Then
            ' Model and description match anywhere in the value; a % or _ typed by the user still
            ' acts as a LIKE wildcard.
            sql &= " and Model Like '%' + @Model + '%' "
        End If
        If T_External_Ref_Number.Text <> "" Then
            sql &= " and External_Ref_Number =@External_Ref_Number "
        End If

        If CB_Warehouse.Text <> "" Then
            sql &= "  And warehouse =@Warehouse "
        End If

        If CB_Location.Text <> "" Then
            sql &= "  And Location =@Location "
        End If

        ' The category filter needs both a category caption and a non-empty CT_ID.
        If CB_S_Category.Text <> "" And CT_ID <> "" Then
            sql &= " And  CT_ID=@CT_ID "
        End If

        If T_Description_Search.Text <> "" Then
            sql &= " and Description like '%' + @Description + '%' "
        End If



        cmd = New SqlCommand(sql, con)
        If T_S_Barcode.Text <> "" Then
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_S_Barcode.Text
        End If
        If T_S_Model.Text <> "" Then
            cmd.Parameters.Add("@Model", SqlDbType.NVarChar).Value = T_S_Model.Text
        End If
        If T_External_Ref_Number.Text <> "" Then
            cmd.Parameters.Add("@External_Ref_Number", SqlDbType.NVarChar).Value = T_External_Ref_Number.Text
        End If
        If CB_Warehouse.Text <> "" Then
            cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
        End If
        If CB_Location.Text <> "" Then
            cmd.Parameters.Add("@Location", SqlDbType.NVarChar).Value = CB_Location.Text
        End If
        If CB_S_Category.Text <> "" And CT_ID <> "" Then
            cmd.Parameters.Add("@CT_ID", SqlDbType.NVarChar).Value = CT_ID
        End If
        If T_Description_Search.Text <> "" Then
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Description_Search.Text
        End If
        adp = New SqlDataAdapter(cmd)
        ' Allows up to 360 seconds for large inventories.
        cmd.CommandTimeout = 360
        Dim tb As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(tb)
        con.Close()
        ' Images from the previous result are released before the grid is rebound.
        Cls_Grid_Picture_Column.Dispose_Images(DG_Main)
        DG_Main.DataSource = tb
        If Frm_Main.Images_Location = "DB" Then Cls_Grid_Picture_Column.Add(DG_Main, "Image_DB")

        ' When the grid holds exactly one row, all of this layout work is skipped.
        If DG_Main.RowCount <> 1 Then
            DG_Main.Rows(0).Selected = False
            DG_Main.Columns(7).Width = 300
            Dim i As Integer = 0
            If Frm_Main.Images_Location = "DB" Then
                DG_Main.Columns(1).Visible = False
                CType(DG_Main.Columns(2), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
            Else
                DG_Main.Columns(2).Visible = False
                ' Over 100 rows, no file images are loaded at all.
                If tb.Rows.Count <= 100 Then  'crashes when more that 
                    Try
                        Dim rc As Integer = 0
                        Do
                            Try
                                ' A value of "Empty.jpg" in column 2 loads the default gallery
                                ' picture; otherwise column 3 holds the path. The image goes into
                                ' column 1. A failure on one row is ignored so the remaining rows
                                ' still load. The loop stops before the final row.
                                If DG_Main.Item(2, rc).Value.ToString = "Empty.jpg" Then
                                    DG_Main.Rows(rc).Cells(1).Value = Load_Image_Copy("C:\Backoffice\Gallery\Empty.jpg")
                                Else
                                    DG_Main.Rows(rc).Cells(1).Value = Load_Image_Copy(DG_Main.Item(3, rc).Value.ToString)
                                End If
                            Catch

                            End Try

                            rc = rc + 1
                        Loop Until rc = DG_Main.Rows.Count - 1
                    Catch

                    End Try
                    CType(DG_Main.Columns(1), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
                End If

            End If
        End If

        DG_Main.Columns(3).Visible = False
        DG_Main.Columns(4).Visible = False
        DG_Main.Columns("Skip_Weight_Calculations").Visible = False

        DG_Main.Columns("G_Color").Visible = False
        DG_Main.Columns("G_Size").Visible = False
        ' The cost columns of the select list are hidden by name.
        If Frm_Main.Gen_Show_Cost_Price = "OFF" Then
            DG_Main.Columns("G_Labor_Cost_Fixed").Visible = False
            DG_Main.Columns("G_Labor_Cost_Price").Visible = False
            DG_Main.Columns("T_Overall_Cost").Visible = False
            DG_Main.Columns("T_Total_Cost").Visible = False
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Keeps a single lookup window: an open one is restored and brought forward, otherwise it is
    ''' opened with Receiver "Sales New".
    ''' </summary>
    Private Sub B_Load_Click(sender As Object, e As EventArgs) Handles BP_Load_Client.Click
        If Application.OpenForms().OfType(Of Frm_LookUp).Any = True Then
            Frm_LookUp.WindowState = FormWindowState.Normal 'it was minimized by the user then bring it to front
            Frm_LookUp.BringToFront()
            Frm_LookUp.Activate()
        Else
            Frm_LookUp.Receiver = "Sales New"
            Frm_LookUp.Show()
        End If

    End Sub
    ''' <summary>
    ''' Checks the mandatory fields first. The weight check applies only while the weight box is
    ''' visible, and the source check only when the setting is "1".
    ''' </summary>
    Public Sub B_Proceed_Click(sender As Object, e As EventArgs) Handles B_Proceed.Click

        If T_Weight.Text = "" And T_Weight.Visible = True Then
            Cls_Other_Functions.LocalizedMsgBox("Weight is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If CB_Source.Text = "" And Frm_Main.Sales_Source_Mandatory = "1" Then
            Cls_Other_Functions.LocalizedMsgBox("Sales Source is mandatory!")
            Exit Sub
        End If

        ' The caption decides the route, and "Proceed" is matched in any of the listed languages
        ' regardless of case. A caption that is neither this nor "Validate" does nothing.
        If {"Proceed", "تابع", "Continuer", "Continuar", "Procedi", "Melanjutkan"}.Contains(B_Proceed.Text, StringComparer.OrdinalIgnoreCase) Then
            ' Per-gram selling needs a price per gram, and a Bulk item also needs a weight.
            ' Otherwise the bulk routine runs.
            If (Frm_Main.Sales_Gold_Set_Labor_Per_Gram.Trim = "1" Or Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All = "1") Then
                If T_SELLING_PRICE_PER_GRAM.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Selling Price Per Gram is mandatory!")
                    Exit Sub
                End If
                If T_Weight.Text = "" And Item_Type = "Bulk" Then
                    Cls_Other_Functions.LocalizedMsgBox("Selling Price Per Gram is mandatory!")
                    Exit Sub
                End If
                Sell_Purchase_Order_Piece_Selling_Per_Gram()
            Else
                Sell_Purchase_Order_Bulk()
            End If

        ElseIf B_Proceed.Text = "Validate" Then
            ' Needs a selected DG_Main row. The typed weight must be within 0.1 of the stock gold
            ' weight: 12.35 against 12.30 gives 0.05 and sells, while 12.50 gives 0.20 and shows
            ' the warning.
            Dim D1 As Double = T_Weight.Text - DG_Main.Item("G_Weight_Gold", DG_Main.SelectedRows(0).Index).Value.ToString
            If D1 <= 0.1 And D1 >= -0.1 Then
                Sell_Purchase_Order_Piece()
            Else
                Cls_Other_Functions.LocalizedMsgBox("Item Being Sold has different Weight than the one in Stock")
                ' After the warning, the sale still goes ahead for Admin, CEO or CTO profiles, or
                ' when Admin_Approval is "1".
                If Frm_Main.User_Profile = "Admin" Or Admin_Approval = "1" Or Frm_Main.User_Profile = "CEO" Or Frm_Main.User_Profile = "CTO" Then
                    Sell_Purchase_Order_Piece()
                Else
                    Exit Sub
                End If
            End If
        End If

    End Sub

End Class
