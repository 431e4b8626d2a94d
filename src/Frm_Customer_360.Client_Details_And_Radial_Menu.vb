' Loads one client's profile, spending figures and open-work counts into the Customer 360 form,
' and links the radial menu buttons and the statement grid to the forms that act on that client.
' Load_Client_Details reads the client picked by C_ID through a chain of parameterised queries.
' Each query opens and closes the shared connection con around its fill and reuses the shared sql,
' cmd and adp variables, so every step replaces the previous command. It also stores Name, Mobile,
' Client_Name and Client_ID, which the menu handlers later use to prefill lookup forms, so those
' handlers expect it to have run for the current client. A double-click on the statement grid
' opens the matching document viewer, and refuses while that viewer is already open.
Partial Public Class Frm_Customer_360
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs five queries in order, all keyed on C_ID, and ends by refreshing the statement grid.
    ''' Each result is read through Rows(0) with no row check, so a client id with no match throws,
    ''' and the Catch shows the message.
    ''' </summary>
    Sub Load_Client_Details()
        Dim tbl As DataTable
        Dim tbl_QTY As DataTable
        Dim tbl_PS As DataTable
        Dim tbl_RP As DataTable
        Dim tbl_RM As DataTable

        Try
            ' Reads the client row by id alone, with no delete_flag filter, so the header labels
            ' can still fill for a client the summary query below excludes.
            sql = " select ID, Name  ,Account_Balance,Mobile,Email,
                    Address,Remarks,Fidelity_Discount,code,Groups,Mobile2,Block_Client,
Reference,BDAY_FLAG,DOB,
                    Ring_Size,Account_balance_Gold 
,Image_File_Name,Image_File_Directory,Country ,MOF,Skip_Bill,Last_Transaction_Date
                ,Instagram, Town, State, PostCode,Wholesaler
                 From Clients Where id =@C_ID
"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim tbl_top_Client As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(tbl_top_Client)
            con.Close()
            L_NAME.Text = tbl_top_Client.Rows(0).Item("Name")
            Client_Name = tbl_top_Client.Rows(0).Item("Name")
            Client_ID = tbl_top_Client.Rows(0).Item("ID")
            ' A NULL balance becomes "" through ToString and the line is left out. A zero balance
            ' is still shown.
            If tbl_top_Client.Rows(0).Item("Account_Balance").ToString <> "" Then
                L_NAME.Text &= vbNewLine & "BALANCE: " & Frm_Main.Main_Currency_Label & tbl_top_Client.Rows(0).Item("Account_Balance").ToString

            End If
            ' The menu handlers search by Mobile when it is not empty and fall back to Name.
            ' Mobile keeps "0" when stored that way, even though the display below skips it.
            Name = tbl_top_Client.Rows(0).Item("Name")
            Mobile = tbl_top_Client.Rows(0).Item("Mobile").ToString
            If tbl_top_Client.Rows(0).Item("Mobile").ToString <> "" And tbl_top_Client.Rows(0).Item("Mobile").ToString <> "0" Then
                L_NAME.Text &= vbNewLine & "MOBILE: " & tbl_top_Client.Rows(0).Item("Mobile").ToString
            End If
            If tbl_top_Client.Rows(0).Item("Email").ToString <> "" Then
                L_NAME.Text &= vbNewLine & "EMAIL: " & tbl_top_Client.Rows(0).Item("Email").ToString
            End If

            ' Town, state and postcode each go on their own line, and only when present, so
            ' missing parts leave no blank lines.
            L_ADDRESS.Text = tbl_top_Client.Rows(0).Item("Address").ToString
            If tbl_top_Client.Rows(0).Item("Town").ToString <> "" Then
                L_ADDRESS.Text &= vbNewLine & tbl_top_Client.Rows(0).Item("Town").ToString
            End If
            If tbl_top_Client.Rows(0).Item("State").ToString <> "" Then
                L_ADDRESS.Text &= vbNewLine & tbl_top_Client.Rows(0).Item("State").ToString
            End If
            If tbl_top_Client.Rows(0).Item("PostCode").ToString <> "" Then
                L_ADDRESS.Text &= vbNewLine & tbl_top_Client.Rows(0).Item("PostCode").ToString
            End If
            ' Remarks are cleared when empty so that text from a client shown earlier does not
            ' stay on screen.
            If tbl_top_Client.Rows(0).Item("Remarks").ToString <> "" Then
                L_Remarks.Text = tbl_top_Client.Rows(0).Item("Remarks").ToString
            Else
                L_Remarks.Text = ""
            End If

            ' The date comes from ToString, so its format follows the current culture. A NULL date
            ' leaves only the caption.
            L_Last_Transaction.Text = "LAST TRANSACTION: " & (tbl_top_Client.Rows(0).Item("Last_Transaction_Date").ToString)

            ' Only [Total Amount Spent] is used here. It equals purchases on orders with O_Status
            ' '1', a non-zero Total and no delete flag, minus the Final_Price of non-deleted
            ' return lines. For example, 1500 purchased and 200 returned gives 1300. The LEFT JOIN
            ' to Client_Payment_Details gives one row per payment, and the GROUP BY folds these
            ' back into a single row. A client whose delete_flag is not '0' returns no row, and
            ' Rows(0) throws.
            sql = "WITH LastTransaction AS (
    SELECT
        C_ID,
        Total_Amount,
        ROW_NUMBER() OVER (PARTITION BY C_ID ORDER BY Entry_Date DESC) AS rn
    FROM
        Client_Payment_Details
),
LastSalesDate AS (
    SELECT
        C_ID,
        Entry_Date,
        ROW_NUMBER() OVER (PARTITION BY C_ID ORDER BY Entry_Date DESC) AS srn
    FROM
        Order_Details
),
TotalPurchases AS (
    SELECT 
        C_ID,
        SUM(Total) AS Total_Purchased
    FROM 
        Order_Main
    WHERE 
        O_Status = '1' 
        AND Total <> '0' 
        AND Delete_Flag = '0'
    GROUP BY 
        C_ID
),
TotalReturns AS (
    SELECT 
        O.C_ID,
        SUM(ORR.Final_Price) AS Total_Returned
    FROM 
        Order_Return O
    JOIN 
        Order_Return_Details ORR ON O.Return_Number = ORR.Return_Number
    WHERE 
        ORR.Delete_Flag = '0'
    GROUP BY 
        O.C_ID
)

SELECT 
    C.id AS [CLIENT ID],
    C.Name AS [NAME],
    C.account_balance AS [Balance],
    C.Account_Balance_Gold AS [Balance 995],
    C.mobile,
    C.email,
    C.Ring_Size,
    C.address,
    C.Town,
    C.State,
    C.PostCode,
    C.Active_Date,
    C.Fidelity_Discount AS [Discount],
    C.Reference,
    C.REMARKS,
    COALESCE(MAX(CPD.Entry_Date), C.Last_Transaction_Date) AS [Last Payment Date],  
    C.Last_Transaction_Date as [Last Transaction Date],  
    COALESCE(LT.Total_Amount, 0) AS [Last Transaction Amount],
    COALESCE(LSD.Entry_Date, 0) AS [Last Sales Date],
    COALESCE(TP.Total_Purchased, 0) - COALESCE(TR.Total_Returned, 0) AS [Total Amount Spent],
    C.Instagram,
    C.Country

FROM 
    CLIENTS C
LEFT JOIN 
    Client_Payment_Details CPD ON C.id = CPD.C_ID
LEFT JOIN 
    LastTransaction LT ON C.id = LT.C_ID AND LT.rn = 1
LEFT JOIN 
    LastSalesDate LSD ON C.id = LSD.C_ID AND LSD.srn = 1
LEFT JOIN 
    TotalPurchases TP ON C.id = TP.C_ID
LEFT JOIN 
    TotalReturns TR ON C.id = TR.C_ID

WHERE 
    C.delete_flag = '0' and C.ID = @C_ID
GROUP BY 
    C.id, C.Name, C.account_balance, C.Account_Balance_Gold, C.mobile, C.email, 
    C.Ring_Size, C.address, C.Town, C.State, C.PostCode, C.Active_Date, 
    C.Fidelity_Discount, C.Reference, C.REMARKS, C.Last_Transaction_Date, 
    C.Instagram, C.Country, 
    LT.Total_Amount, LSD.Entry_Date, 
    TP.Total_Purchased, TR.Total_Returned"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            adp = New SqlClient.SqlDataAdapter(cmd)
            tbl = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(tbl)
            con.Close()
            ' tot is kept because the per-item average below divides it.
            tot = CDbl(tbl.Rows(0).Item("Total Amount Spent").ToString)
            L_Total_Spent.Text = "Total Amount Spent: " & tot.ToString("F2")
            ' Net units bought: non-deleted order lines that are not Service or Stones, minus the
            ' returned quantity of such lines matched through OD_ID. COALESCE turns a missing sum
            ' into 0.
            sql = "Select COALESCE(( Select sum(QTY) from order_details where C_ID =@C_ID and delete_flag=0 and inventory_type<>'Service' and inventory_type<>'Stones'), 0)
            -
                          COALESCE(( Select sum(ord.QTY) from order_return_details ord, order_details od where C_ID =@C_ID and ord.delete_flag=0 and 
                            od.delete_flag=0 and od.inventory_type<>'Service' and od.inventory_type<>'Stones'
                            and ord.OD_ID = od.ID 
                    ), 0) AS [Total QTY Bought] "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            adp = New SqlClient.SqlDataAdapter(cmd)
            tbl_QTY = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(tbl_QTY)
            con.Close()
            avg = CDbl(tbl_QTY.Rows(0).Item("Total QTY Bought").ToString)
            ' The zero check stops a division by zero for a client with no counted items. For
            ' example, tot 1300 over 4 units shows 325.00.
            If avg <> 0 Then
                L_Avg_Spent.Text = "Average Amount Spent Per Item: " & (tot / avg).ToString("F2")
            Else
                L_Avg_Spent.Text = "Average Amount Spent Per Item: 0 "
            End If
            ' Counts the client's open orders (O_Status '0') for the current operation day, day
            ' order id and shift held on Frm_Main.
            sql = "Select Count(*) from Order_Main om, Clients C where  C.ID=om.C_ID and  Operation_Day =@Operation_Day and  Operation_Day_Order_Id=@Operation_Day_Order_ID  and Shift_ID=@Shift_Id and om.delete_Flag='0' and om.O_Status='0' 
            And C.ID =@C_ID "
            cmd = New SqlClient.SqlCommand(sql, con)
            ' If(..., "") sends an empty string instead of Nothing, because a parameter whose
            ' value is Nothing is treated as not supplied.
            cmd.Parameters.AddWithValue("@Operation_Day", If(Frm_Main.Operation_Day, ""))
            cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", If(Frm_Main.Operation_Day_Order_ID, ""))
            cmd.Parameters.AddWithValue("@Shift_Id", If(Frm_Main.Shift_Id, ""))
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            adp = New SqlClient.SqlDataAdapter(cmd)
            tbl_PS = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(tbl_PS)
            con.Close()
            ' The first column of the single count row goes on the second line of the radial
            ' button caption.
            BB_Pending_Sales.Caption = "Pending Sales" & vbCrLf & tbl_PS.Rows(0).ItemArray(0).ToString()


            ' Counts pending, non-deleted products of type 'Repair Order' linked to this client.
            ' The remodel query below differs only in the type string.
            sql = " Select count(P.ID) from product P ,Clients CC 
        where CC.id = P.Client_ID  and P.status='Pending' 
        and p.Delete_Flag='0' 
        and p.type='Repair Order' and CC.ID=@C_ID
      "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            adp = New SqlClient.SqlDataAdapter(cmd)
            tbl_RP = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(tbl_RP)
            con.Close()
            BB_Repair.Caption = "Repairs" & vbCrLf & tbl_RP.Rows(0).ItemArray(0).ToString()


            sql = " Select count(P.ID) from product P ,Clients CC 
        where CC.id = P.Client_ID  and P.status='Pending' 
        and p.Delete_Flag='0' 
        and p.type='Remodel Order' and CC.ID=@C_ID
      "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            adp = New SqlClient.SqlDataAdapter(cmd)
            tbl_RM = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(tbl_RM)
            con.Close()
            BB_Remodel.Caption = "Remodels" & vbCrLf & tbl_RM.Rows(0).ItemArray(0).ToString()

            ' Calls the statement button's handler directly with no sender, so the grid reloads
            ' for the same client.
            B_CLIENT_STATEMENT_Click(Nothing, Nothing)


        Catch ex As Exception
            ' Close is wrapped because it may itself throw. Every error is then shown in a
            ' message.
            Try
                con.Close()
            Catch ex1 As Exception

            End Try
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")

        End Try
    End Sub




    ''' <summary>
    ''' Column 2 of the selected row holds the transaction description and column 3 the document
    ''' number. The description is matched exactly and case-sensitively. Each branch refuses to
    ''' continue while its target form is open, so a form already in use is not refilled.
    ''' </summary>
    Private Sub DG_DoubleClick(sender As Object, e As EventArgs) Handles DG.DoubleClick
        If DG.SelectedRows.Count = 0 Then Exit Sub
        Dim Description As String = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString.Trim()
        Dim DOC_NO As String = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString().Trim

        If Description = "INVOICE" Then

            If Application.OpenForms().OfType(Of Frm_Operations_Sales_Order).Any Then
                Cls_Other_Functions.LocalizedMsgBox("Please Close the Sales Order first", MsgBoxStyle.Information, "")
                Exit Sub
            Else
                ' The order matters. Receiver is set before Show, the number is typed in after
                ' Show, then the search runs and its first row is selected. The content-click
                ' handler then opens that invoice. Rows(0) expects the search to find at least one
                ' row.
                Frm_lookUp_Invoice.receiver = "Report"
                Frm_lookUp_Invoice.Show()
                Frm_lookUp_Invoice.T_Invoice_Number.Text = DOC_NO
                Frm_lookUp_Invoice.B_Search_Click(Nothing, Nothing)
                Frm_lookUp_Invoice.DG.Rows(0).Selected = True
                Frm_lookUp_Invoice.DG_CellContentClick(Nothing, Nothing)
            End If

        ElseIf Description = "Sales Simulation" Then
            If Application.OpenForms().OfType(Of Frm_Operations_Sales_Simulation).Any Then
                Cls_Other_Functions.LocalizedMsgBox("Please Close the Sales Simulation form first", MsgBoxStyle.Information, "")
                Exit Sub
            Else

                ' The document id and mode are set before Show, so they are already in place when
                ' the form appears.
                Frm_Operations_Sales_Simulation.SS_ID = DOC_NO
                Frm_Operations_Sales_Simulation.Receiver = "Report"
                Frm_Operations_Sales_Simulation.Show()
            End If




        ElseIf Description = "Valuation" Then
            If Application.OpenForms().OfType(Of Frm_Operations_Appraisal).Any Then
                Cls_Other_Functions.LocalizedMsgBox("Please Close the Appraisal / Valuation form first", MsgBoxStyle.Information, "")
                Exit Sub
            Else
                ' The appraisal form opens with Receiver "revisit" on the chosen valuation id.
                Frm_Operations_Appraisal.A_ID = DOC_NO
                Frm_Operations_Appraisal.Receiver = "revisit"
                Frm_Operations_Appraisal.Show()

            End If

        ElseIf Description = "Receipt Voucher" Then

            If Application.OpenForms().OfType(Of Frm_Lookup_RV).Any Then
                Cls_Other_Functions.LocalizedMsgBox("Please Close the LookUp Form form first", MsgBoxStyle.Information, "")
                Exit Sub
            Else
                ' The receipt number is filled in and the search is triggered, so the lookup opens
                ' on that voucher in "PRINT" mode.
                Frm_Lookup_RV.T_Receipt_Number.Text = DOC_NO
                Frm_Lookup_RV.receiver = "PRINT"
                Frm_Lookup_RV.Show()
                Frm_Lookup_RV.B_Search_Click(Nothing, Nothing)

            End If

        ElseIf Description = "INV RETURN" Then

            If Application.OpenForms().OfType(Of Frm_Lookup_Invoice_Return).Any Then
                Cls_Other_Functions.LocalizedMsgBox("Please Close the LookUp Form form first", MsgBoxStyle.Information, "")
                Exit Sub
            Else
                ' The return lookup opens in "Sales Return" mode and searches straight away for
                ' the document number.
                Frm_Lookup_Invoice_Return.T_Invoice_Number.Text = DOC_NO
                Frm_Lookup_Invoice_Return.receiver = "Sales Return"
                Frm_Lookup_Invoice_Return.Show()
                Frm_Lookup_Invoice_Return.B_Search_Click(Nothing, Nothing)

            End If

        Else
            ' Any other description only shows a message.
            Cls_Other_Functions.LocalizedMsgBox("Option currently Not available for this transaction Type")
            Exit Sub
        End If



    End Sub
    ''' <summary>
    ''' Every radial handler first closes the menu popup. This one opens the order lookup filtered
    ''' to the current C_ID.
    ''' </summary>
    Private Sub BB_Pending_Sales_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BB_Pending_Sales.ItemClick
        RadialMenu1.HidePopup()
        Frm_LookUp_Orders.receiver = "Customer 360"
        Frm_LookUp_Orders.Client_ID = C_ID
        Frm_LookUp_Orders.Show()
    End Sub

    ''' <summary>
    ''' Prefills the single-client SMS form with the name and mobile taken in Load_Client_Details.
    ''' </summary>
    Private Sub BB_Send_SMS_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BB_Send_SMS.ItemClick
        RadialMenu1.HidePopup()
        Frm_Bulk_SMS_Single_Client.T_Name.Text = Client_Name
        Frm_Bulk_SMS_Single_Client.T_Mobile.Text = Mobile
        Frm_Bulk_SMS_Single_Client.CB_SMS_Client_Name.Checked = True
        Frm_Bulk_SMS_Single_Client.Show()
    End Sub
    ''' <summary>
    ''' Reloads the client row into DG_TEMP and copies its cells into the client edit form, mostly
    ''' by column position. The query selects ID twice, so positions 0 and 1 both hold the id, 2 is
    ''' Name and 8 is Fidelity_Discount, up to 26 Wholesaler and 27 Warehouse. Reordering the select
    ''' list shifts every index used below.
    ''' </summary>
    Private Sub BB_Updae_Client_Details_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BB_Updae_Client_Details.ItemClick
        RadialMenu1.HidePopup()
        ' C_ID is compared as a string, so an empty id opens nothing.
        If C_ID <> "" Then
            sql = " select  ID,ID,Name ,Account_balance,mobile,email,address,Remarks,Fidelity_Discount,code,Groups,Mof, Block_Client,Reference,BDAY_FLAG,DOB,Ring_Size,Account_balance_Gold,
                Image_File_name,Image_File_Directory,country ,Skip_Bill
                ,Instagram, Town, State, PostCode     ,Wholesaler, Warehouse           
                from Clients where ID = @C_ID "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim tbl As New DataTable

            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(tbl)
            con.Close()
            DG_TEMP.DataSource = tbl
            Frm_Accounts_Client_New.B_Save1.Enabled = False
            Frm_Accounts_Client_New.B_Update1.Enabled = True
            Frm_Accounts_Client_New.B_Delete1.Enabled = True
            ' A discount of "0" or empty clears the fidelity check. Any other value sets it. The
            ' discount fields are hidden in both cases.
            If DG_TEMP.Item(8, 0).Value.ToString = "0" Or DG_TEMP.Item(8, 0).Value.ToString = "" Then
                Frm_Accounts_Client_New.L_Discount.Visible = False
                Frm_Accounts_Client_New.T_Discount.Visible = False
                Frm_Accounts_Client_New.CB_Fidelity.Checked = False

            Else
                Frm_Accounts_Client_New.L_Discount.Visible = False
                Frm_Accounts_Client_New.T_Discount.Visible = False
                Frm_Accounts_Client_New.CB_Fidelity.Checked = True
            End If
            Frm_Accounts_Client_New.Text = "Accounts -> Client -> Update"
            Frm_Accounts_Client_New.L_Client_ID.Visible = True

            Frm_Accounts_Client_New.Receiver = "Sales New"


            Frm_Accounts_Client_New.T_ID.Text = DG_TEMP.Item(1, 0).Value.ToString()
            Frm_Accounts_Client_New.Client_ID = DG_TEMP.Item(1, 0).Value.ToString()
            Frm_Accounts_Client_New.T_Name.Text = DG_TEMP.Item(2, 0).Value.ToString()
            Frm_Accounts_Client_New.T_Mobile.Text = DG_TEMP.Item(4, 0).Value.ToString()
            Frm_Accounts_Client_New.T_EMAIL.Text = DG_TEMP.Item(5, 0).Value.ToString()
            Frm_Accounts_Client_New.T_Address.Text = DG_TEMP.Item(6, 0).Value.ToString()
            Frm_Accounts_Client_New.T_Remarks.Text = DG_TEMP.Item(7, 0).Value.ToString()
            Frm_Accounts_Client_New.T_Discount.Text = DG_TEMP.Item(8, 0).Value.ToString()
            Frm_Accounts_Client_New.T_Code.Text = DG_TEMP.Item(9, 0).Value.ToString()
            Frm_Accounts_Client_New.CB_Group.Text = DG_TEMP.Item(10, 0).Value.ToString()
            ' Warehouse is the only cell read by column name rather than by position.
            Frm_Accounts_Client_New.CB_Warehouse.Text = DG_TEMP.Item("Warehouse", 0).Value.ToString()
            Frm_Accounts_Client_New.T_MOF.Text = DG_TEMP.Item(11, 0).Value.ToString()
            If DG_TEMP.Item(12, 0).Value.ToString.Trim = "1" Then
                Frm_Accounts_Client_New.CB_Block_Client.Checked = True
            Else
                Frm_Accounts_Client_New.CB_Block_Client.Checked = False
            End If
            Frm_Accounts_Client_New.T_Reference.Text = DG_TEMP.Item(13, 0).Value.ToString()
            If DG_TEMP.Item(14, 0).Value.ToString.Trim = "1" Then
                Frm_Accounts_Client_New.CB_Bday_Flag.Checked = True
            Else
                Frm_Accounts_Client_New.CB_Bday_Flag.Checked = False
            End If


            ' "{0:d}" writes the DOB as a short date in the current culture. A NULL gives an empty
            ' string.
            Frm_Accounts_Client_New.DTP_DOB.Text = String.Format("{0:d}", DG_TEMP.Item(15, 0).Value)
            Frm_Accounts_Client_New.T_Ring_Size.Text = DG_TEMP.Item(16, 0).Value.ToString()
            ' Position 18 is the image file name and 19 the directory. The picture is loaded from
            ' the directory value.
            Frm_Accounts_Client_New.File_Name = DG_TEMP.Item(18, 0).Value.ToString()
            Frm_Accounts_Client_New.Directory = DG_TEMP.Item(19, 0).Value.ToString()
            Frm_Accounts_Client_New.CB_Country.Text = DG_TEMP.Item(20, 0).Value.ToString()
            ' A missing or unreadable image file is ignored, and the form simply shows no picture.
            Try
                Frm_Accounts_Client_New.PB_Gallery1.BackgroundImage = Image.FromFile(Frm_Accounts_Client_New.Directory)
                Frm_Accounts_Client_New.PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
            Catch ex As Exception

            End Try
            Invoke(New FunctionCall(Function()
                                        sql = "select ThumbImp from Clients where id =@ID ;"
                                    End Function))

            ' Reads the ThumbImp blob for the id in column 0. A non-NULL stream becomes a
            ' DPFP.Template on the edit form. A NULL leaves the form's template unchanged.
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", DG_TEMP.Item(0, 0).Value.ToString())
            con.Open()
            Dim myreader As SqlClient.SqlDataReader
            myreader = cmd.ExecuteReader

            If myreader.HasRows() Then
                While (myreader.Read())
                    If (Not (myreader.IsDBNull(0))) Then
                        Dim blob As IO.Stream = myreader.GetStream(0)
                        Dim fmd = New DPFP.Template(blob)
                        If (Not (fmd Is Nothing)) Then
                            Frm_Accounts_Client_New.Template = fmd
                        End If

                    End If
                End While
            End If

            con.Close()
            ' A Skip_Bill value of "1", after trimming, checks the box. Anything else clears it.
            If DG_TEMP.Item(21, 0).Value.ToString.Trim = "1" Then
                Frm_Accounts_Client_New.CB_Skip_Bill.Checked = True
                Frm_Accounts_Client_New.CB_Skip_Bill.Checked = True
            Else
                Frm_Accounts_Client_New.CB_Skip_Bill.Checked = False
            End If
            Frm_Accounts_Client_New.T_Instagram.Text = DG_TEMP.Item(22, 0).Value.ToString()
            Frm_Accounts_Client_New.T_TOWN.Text = DG_TEMP.Item(23, 0).Value.ToString()
            Frm_Accounts_Client_New.T_STATE.Text = DG_TEMP.Item(24, 0).Value.ToString()
            Frm_Accounts_Client_New.T_POSTCODE.Text = DG_TEMP.Item(25, 0).Value.ToString()
            ' The Wholesaler read is wrapped, so a failure at position 26 leaves the checkbox as
            ' it was.
            Try
                If DG_TEMP.Item(26, 0).Value.ToString.Trim = "1" Then
                    Frm_Accounts_Client_New.CB_Wholesaler.Checked = True
                Else
                    Frm_Accounts_Client_New.CB_Wholesaler.Checked = False
                End If

            Catch ex As Exception

            End Try
            ' The form is shown only after every field has been set.
            Frm_Accounts_Client_New.Show()
        End If
    End Sub



    ''' <summary>
    ''' Opens the appraisal form with no client data passed to it.
    ''' </summary>
    Private Sub BB_Valuation_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BB_Valuation.ItemClick
        RadialMenu1.HidePopup()
        Frm_Operations_Appraisal.Show()
    End Sub
    ''' <summary>
    ''' Opens a new sales order, then runs the client lookup by mobile, or by name when there is no
    ''' mobile, so the search can pick out this client.
    ''' </summary>
    Private Sub BB_Sales_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BB_Sales.ItemClick
        RadialMenu1.HidePopup()
        Frm_Operations_Sales_Order.Receiver = "New Order"
        Frm_Operations_Sales_Order.Show()
        If Mobile <> "" Then
            Frm_LookUp.T_LookUp.Text = Mobile
        Else
            Frm_LookUp.T_LookUp.Text = Name

        End If
        Frm_LookUp.Show()
        Frm_LookUp.B_Search_Click(Nothing, Nothing)

    End Sub

    Private Sub BB_Remodel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BB_Remodel.ItemClick
        RadialMenu1.HidePopup()
        Frm_Operations_Remodel.Show()
    End Sub
    Private Sub BB_Repair_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BB_Repair.ItemClick
        RadialMenu1.HidePopup()
        Frm_Operations_Repair_Order.Show()
    End Sub

    ''' <summary>
    ''' Opens the invoice lookup in "RETURN" mode, filtered by mobile or name, and searches straight
    ''' away.
    ''' </summary>
    Private Sub BB_Sales_Return_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BB_Sales_Return.ItemClick
        RadialMenu1.HidePopup()
        Frm_lookUp_Invoice.receiver = "RETURN"
        If Mobile <> "" Then
            Frm_lookUp_Invoice.T_Client_Filter.Text = Mobile
        Else
            Frm_lookUp_Invoice.T_Client_Filter.Text = Name

        End If
        Frm_lookUp_Invoice.Show()
        Frm_lookUp_Invoice.B_Search_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Opens the client lookup in "Client Payment" mode and searches by mobile, falling back to
    ''' name.
    ''' </summary>
    Private Sub BB_RV_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BB_RV.ItemClick
        RadialMenu1.HidePopup()
        Frm_LookUp.Receiver = "Client Payment"
        If Mobile <> "" Then
            Frm_LookUp.T_LookUp.Text = Mobile

        Else
            Frm_LookUp.T_LookUp.Text = Name
        End If

        Frm_LookUp.Show()
        Frm_LookUp.B_Search_Click(Nothing, Nothing)

    End Sub
    Private Sub Panel3_Paint(sender As Object, e As PaintEventArgs) Handles Panel3.Paint

    End Sub
End Class
