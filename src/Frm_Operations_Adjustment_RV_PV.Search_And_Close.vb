' Searches one of six kinds of voucher or transaction records, chosen by which radio button is
' checked, and shows the matches in the grid DG. A second handler closes the form. Each branch
' builds a SQL select in the shared sql field, appends an optional warehouse condition, and binds
' the name, date range and warehouse from the filter controls as parameters. It then fills a new
' DataTable through the shared cmd, adp and con objects, opening the connection just for the fill
' and closing it in a Finally block. After binding, each branch hides or formats grid columns,
' mostly by their position in its select list.
Partial Public Class Frm_Operations_Adjustment_RV_PV
    Inherits System.Windows.Forms.Form

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        ' The branches form one ElseIf chain, so only the first checked option is searched. With
        ' none checked, the grid keeps whatever it showed before.
        If (RB_C_PV.Checked = True) Then 'Search on Payment Voucher for Customers

            ' Rows flagged as deleted, or with any cancel_Flag value, are left out. The name match
            ' is a contains test, so an empty T_Name matches every client whose name is not null.
            sql = "Select p.ID,C.Name,p.Entry_Date, Total_Amount,
              Payment_Source,Payment_Type ,C_ID,Receipt_Number,A_ID,p.warehouse,Amount_USD as [Main_Amount], Amount_LBP as [Secondary_Amount]
             from Client_PV_Details P, Clients C 
             where 1=1 and 
           c.id=p.C_ID and c.Name like '%' + @Name + '%' and p.delete_flag='0' and cancel_Flag is null 
            and Entry_Date between @From and @To "

            ' An empty warehouse box adds no condition, so all warehouses are returned. @Warehouse
            ' is still bound below but is only used when this clause is present.
            If CB_Warehouse.Text <> "" Then
                sql += " and p.warehouse =@Warehouse "
            End If
            sql += " order by p.id asc "

            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", T_Name.Text)
            ' The suffixes make the inclusive BETWEEN cover whole days: From the 5th and To the
            ' 7th spans the 5th at midnight through the 7th at 23:59:59. The values are passed as
            ' text, so the server must parse them as dates.
            cmd.Parameters.AddWithValue("@From", DTP_From.Text & " 00:00:00 AM")
            cmd.Parameters.AddWithValue("@To", DTP_To.Text & " 11:59:59 PM")
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim t As New DataTable
            Try
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(t)
            Finally
                ' Fill leaves an already-open connection open, so this close is what releases it,
                ' and it runs even when the query throws.
                con.Close()
            End Try
            DG.DataSource = t
            ' In this select list, index 1 is Name, 7 is Receipt_Number and 9 is warehouse, so
            ' these lines hide those columns along with both amount columns.
            DG.Columns("Secondary_Amount").Visible = False
            DG.Columns("Main_Amount").Visible = False
            DG.Columns(1).Visible = False
            DG.Columns(7).Visible = False
            DG.Columns(9).Visible = False
        ElseIf (RB_C_RV.Checked = True) Then 'Search on Receipt Voucher for Customers
            ' Receipt vouchers read Client_Payment_Details and add Amount_Gold. Here warehouse
            ' sits at index 8, so only Name at index 1 is hidden by position.
            sql = "Select p.ID,C.Name,p.Entry_Date, Total_Amount,Payment_Source,Payment_Type,
            C_ID,Receipt_Number,p.warehouse,Amount_USD as [Main_Amount],  Amount_LBP as [Secondary_Amount],Amount_Gold   from Client_Payment_Details P, Clients C  where c.id=p.C_ID and c.Name like '%' + @Name + '%' and p.delete_flag='0'  and cancel_Flag is null  and p.Entry_Date between @From and @To"

            If CB_Warehouse.Text <> "" Then
                sql += " and p.warehouse =@Warehouse "
            End If
            sql += " order by p.id asc "

            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", T_Name.Text)
            cmd.Parameters.AddWithValue("@From", DTP_From.Text & " 00:00:00 AM")
            cmd.Parameters.AddWithValue("@To", DTP_To.Text & " 11:59:59 PM")
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim t As New DataTable
            Try
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(t)
            Finally
                con.Close()
            End Try
            DG.DataSource = t
            DG.Columns("Secondary_Amount").Visible = False
            DG.Columns("Main_Amount").Visible = False
            DG.Columns(1).Visible = False

        ElseIf (RB_S_PV.Checked = True) Then 'Search on payment voucher for suppliers
            ' Supplier rows join Suppliers on S_ID and also return the supplier's
            ' Default_Currency. The secondary amount alias here contains a space, unlike the other
            ' branches.
            sql = "Select p.ID,C.Name,p.Entry_Date, Total_Amount,Payment_Source,
                Payment_Type,S_ID,Receipt_Number,A_ID,Amount_Gold,p.warehouse
            ,C.Default_Currency,Amount_USD as [Main_Amount],P.Amount_LBP as [Secondary Amount]    
        from Supplier_Payment_Details P, Suppliers C  where 1=1 and  c.id=p.S_ID and c.Name like '%' + @Name + '%' and p.delete_flag='0'  and cancel_Flag is null  and Entry_Date between @From and @To"

            If CB_Warehouse.Text <> "" Then
                sql += " and p.warehouse =@Warehouse "
            End If
            sql += " order by p.id asc "


            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", T_Name.Text)
            cmd.Parameters.AddWithValue("@From", DTP_From.Text & " 00:00:00 AM")
            cmd.Parameters.AddWithValue("@To", DTP_To.Text & " 11:59:59 PM")
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim t As New DataTable
            Try
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(t)
            Finally
                con.Close()
            End Try
            DG.DataSource = t
            ' By position in this list, 1 is Name, 7 is Receipt_Number and 9 is Amount_Gold.
            DG.Columns(7).Visible = False
            DG.Columns(1).Visible = False
            DG.Columns(9).Visible = False
            DG.Columns("Main_Amount").Visible = False
            ' Both settings must equal "1" for the amount columns to show, and any other value of
            ' either hides them. Index 12 is Main_Amount and 13 is the secondary amount, so the
            ' Else branch makes Main_Amount visible again after it was hidden by name above.
            If (Frm_Main.Secondary_Currency_Feature <> "1") Or (Frm_Main.Supplier_Default_Currency <> "1") Then
                DG.Columns(12).Visible = False
                DG.Columns(13).Visible = False
            Else
                DG.Columns(12).Visible = True
                DG.Columns(13).Visible = True
            End If
        ElseIf (RB_Ex_PV.Checked = True) Then 'search for Expense
            ' Expense payments join Other_Accounts through S_ID. The column layout matches the
            ' customer payment branch, so the same indexes 1, 7 and 9 are hidden.
            sql = "Select p.ID,C.Name,p.Entry_Date, Total_Amount,Payment_Source,Payment_Type,
            S_ID,Receipt_Number,A_ID,p.warehouse,Amount_USD as [Main_Amount],  Amount_LBP as [Secondary_Amount]   from Expense_Payment_Details P, Other_Accounts C  where 1=1 and  c.id=p.S_ID and c.Name like '%' + @Name + '%' and p.delete_flag='0'  and cancel_Flag is null  and Entry_Date between @From and @To"

            If CB_Warehouse.Text <> "" Then
                sql += " and p.warehouse =@Warehouse "
            End If
            sql += " order by p.id asc "

            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", T_Name.Text)
            cmd.Parameters.AddWithValue("@From", DTP_From.Text & " 00:00:00 AM")
            cmd.Parameters.AddWithValue("@To", DTP_To.Text & " 11:59:59 PM")
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim t As New DataTable
            Try
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(t)
            Finally
                con.Close()
            End Try
            DG.DataSource = t
            DG.Columns("Secondary_Amount").Visible = False
            DG.Columns("Main_Amount").Visible = False
            DG.Columns(7).Visible = False
            DG.Columns(1).Visible = False
            DG.Columns(9).Visible = False
        ElseIf (RB_Gold_Purchase.Checked = True) Then 'search for Gold Purchase

            ' Gold purchases have no name filter and no sort clause. The date range applies to
            ' Value_Date, and Employee comes from the parent Gold_Purchase row's modified_by.
            sql = "select  GPP.ID,GPP.Entry_Date,  GPP.Value_Date, C.Name, GPP.Purchase_Type,  GPP.Description, 
GPP.Stock_Type,  GPP.Buying_Price_Grams_Real,Buying_Price_Grams,  GPP.Weight,  GPP.Buying_Price, GPP.other_Buying_Price,
GPP.Revenue, gpp.Remarks,gp.modified_by as [Employee],gpp.C_ID FROM Clients C, Gold_Purchase_Details GPP , Gold_Purchase GP where 1=1 and GP.ID = GPP.GP_ID and GPP.C_ID = C.ID and  GPP.value_date between @From and @To and  gpp.delete_flag='0'"

            If CB_Warehouse.Text <> "" Then
                sql += " and GPP.warehouse =@Warehouse "
            End If


            ' Only the date and warehouse parameters are bound, matching the placeholders this
            ' query uses.
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@From", DTP_From.Text & " 00:00:00 AM")
            cmd.Parameters.AddWithValue("@To", DTP_To.Text & " 11:59:59 PM")
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim t As New DataTable
            Try
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(t)
            Finally
                con.Close()
            End Try
            DG.DataSource = t
            ' Clears the selection of the first row that binding leaves in place.
            DG.Rows(0).Selected = False
            DG.Columns(1).Visible = False
            DG.Columns(16).Visible = False
            ' N2 shows two decimals with group separators, so 1234.5 appears as 1,234.50 under an
            ' en-US culture. Indexes 11 and 12 are other_Buying_Price and Revenue.
            DG.Columns(11).DefaultCellStyle.Format = "N2"
            DG.Columns(12).DefaultCellStyle.Format = "N2"
            DG.Columns(14).DefaultCellStyle.Format = "N2"
        ElseIf (RB_Invoice_Returns.Checked = True) Then 'search for Invoice Returns

            ' Each return line links to its original order line through OD_ID and to its header
            ' through return_number. The header supplies the client and the warehouse, and the
            ' date filter uses the return line's Entry_Date.
            sql = " select ord.ID,od.Barcode,ord.DESCRIPTION,ord.PRICE,ord.Qty,ord.TOTAL_PRICE,ord.ITEM_DISCOUNT ,ord.FINAL_PRICE, od.Inventory_Type, od.Item_Type,od.Stock_Id,od.Weight_Gold,od.Weight_Silver,OD_ID,orr.C_ID,C.Name,orr.Warehouse from Order_Return_Details ord, order_Details od, Clients C, Order_Return orr  where orr.return_number=ord.return_number and C.Id=orr.C_ID and ord.OD_ID =od.ID  And ord.Entry_Date between @From and @To and ord.delete_flag='0' "

            If CB_Warehouse.Text <> "" Then
                sql += " and orr.warehouse =@Warehouse "
            End If

            sql += " order by ord.ID asc "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@From", DTP_From.Text & " 00:00:00 AM")
            cmd.Parameters.AddWithValue("@To", DTP_To.Text & " 11:59:59 PM")
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim t As New DataTable
            Try
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(t)
            Finally
                con.Close()
            End Try
            DG.DataSource = t
            DG.Rows(0).Selected = False

            ' Index 1 here is the original order line's Barcode.
            DG.Columns(1).Visible = False


        End If
    End Sub


    ''' <summary>
    ''' Closes only this form, raising its usual closing events.
    ''' </summary>
    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click
        Me.Close()
    End Sub


End Class
