' Loads one special order into the form, lists its supplier entries, adds entries, saves the order
' and starts a new one. Load_Product_Main fills the header controls and the form-level Client_Id,
' Next_Ref and File_Name from a single order row. Load_Product_Details binds the entry grid and
' recomputes every total box from it. Update_Product reloads the details before saving, so the
' totals it writes match the current rows. All methods share the form-level sql, cmd, adp and con,
' and P_ID picks the order; B_New_Click empties P_ID and the fields and works out the next
' reference.
Imports System.Configuration
Imports System.Data.SqlClient
Partial Public Class Frm_Operations_Special_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the order part of the details page from the Special_Order row P_ID and its client.
    ''' </summary>
    Public Sub Load_Product_Main()
        ' The comma join with CC.ID = P.Client_ID is an inner join, so an order whose client row
        ' is absent returns nothing.
        sql = "Select P.Client_ID, CC.Name, CC.Mobile, CC.Address, P.Ref_Number, P.Ref, P.Product, P.Qty, P.Description, P.Image, P.Status, P.Estimated_Weight, P.Estimated_Selling_Price, P.DownPayment, P.Total_USD, P.Total_Gold, P.Total_Cost_USD, P.Total_Cost_Gold from Special_Order P, Clients CC where CC.ID = P.Client_ID and P.ID = @P_ID"
        cmd = New SqlCommand(sql, con)
        ' If(P_ID, "") sends an empty string when P_ID is Nothing, which matches no ID and leaves
        ' dt empty.
        cmd.Parameters.AddWithValue("@P_ID", If(P_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        ' Fill opens a closed connection itself and closes it again afterwards, so con is not
        ' opened here.
        adp.Fill(dt)
        ' With no row, every control keeps what it showed before.
        If dt.Rows.Count = 0 Then Exit Sub
        Dim r As DataRow = dt.Rows(0)
        Client_Id = r("Client_ID").ToString
        T_Client_Name.Text = r("Name").ToString
        Mobile = r("Mobile").ToString
        Address = r("Address").ToString
        T_Ref_Number.Text = r("Ref_Number").ToString
        Next_Ref = r("Ref").ToString
        CB_Product.Text = r("Product").ToString
        T_QTY.Text = r("Qty").ToString
        T_Description.Text = r("Description").ToString
        File_Name = r("Image").ToString
        CB_Product_Status.Text = r("Status").ToString
        T_Estimated_Weight.Text = r("Estimated_Weight").ToString
        T_Estimated_Selling_Price.Text = r("Estimated_Selling_Price").ToString
        T_Down_Payment.Text = r("DownPayment").ToString
        ' A null column gives "" through ToString, and then the box keeps its previous text.
        If r("Total_USD").ToString <> "" Then T_Total_USD_Only.Text = r("Total_USD").ToString
        ' Pictures sit in Special_Order_Directory, under a folder named by the order id.
        Store_Directory = ConfigurationManager.AppSettings.Get("Special_Order_Directory")
        Try
            ' A blank name or "Empty.bmp" means no picture. Any other name is loaded from the
            ' order's folder.
            If File_Name = "Empty.bmp" Or File_Name = "" Then
                PB_Gallery1.BackgroundImage = Nothing
            Else
                ' The path is the setting, then P_ID, then the file name. For example, with a
                ' setting ending in a separator, P_ID "15" and file "a.jpg", it ends in
                ' "15\a.jpg".
                Directory = Store_Directory & P_ID & "\" & File_Name
                ' Image.FromFile keeps the file open for as long as the image object lives.
                PB_Gallery1.BackgroundImage = Image.FromFile(Directory)
                PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
            End If
        Catch
            ' A missing or unreadable file clears the picture instead of raising.
            PB_Gallery1.BackgroundImage = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Lists the supplier entries of order P_ID (after the grid's button column: id, type,
    ''' supplier id and name, then the gold, diamond, colour stone, other and black diamond fields
    ''' from column 8 on) and sums them into the total boxes.
    ''' </summary>
    Public Sub Load_Product_Details()
        ' Only entries with Delete_Flag '0' are listed. The ascending ID puts them in the order
        ' they were added.
        sql = "Select p.ID, Type,S.Id,S.Name,Type,Start_Date,p.Delete_Flag, G_18K,G_loss,G_24K,G_Labor,G_Total,G_Supp_Usd,G_Supp_Gold, D_Ct,D_Price_CT,D_Price,D_Stones,D_Setting,D_Total,D_Supp_USD,D_Supp_Gold, CS_Ct,CS_Price_CT,CS_Price,CS_Stones,CS_Setting,CS_Total,CS_Supp_USD,CS_Supp_Gold, O_Pearl,O_Matrix,O_Other1,O_Other2,O_Supp_USD,O_Supp_Gold, BD_Ct,BD_Price_CT,BD_Price,BD_Stones,BD_Setting,BD_Total,BD_Supp_USD,BD_Supp_Gold  from Special_Order_Details P, Suppliers S where s.id=p.S_ID and P_ID=@P_ID and p.delete_Flag='0'  order by p.id asc"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@P_ID", If(P_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        adp.Fill(dt)
        ' Binding replaces whatever the grid showed before, including for an empty result.
        DG_Product_Details.DataSource = dt

        ' Sum walks every row of dt on each call. Val reads the leading number and gives 0 for
        ' empty text, so Val("") = 0 and Val("12.5") = 12.5.
        Dim Sum = Function(col As String) As Double
                      Dim t As Double = 0
                      For Each r As DataRow In dt.Rows
                          t += Val(r(col).ToString)
                      Next
                      Return t
                  End Function
        ' Each Double result turns into the box's text by implicit conversion.
        T_T_G_18K.Text = Sum("G_18K") : T_T_G_24K.Text = Sum("G_24K") : T_T_G_Labor.Text = Sum("G_Labor") : T_T_G_Total.Text = Sum("G_Total")
        T_T_D_CT.Text = Sum("D_Ct") : T_T_D_Price.Text = Sum("D_Price") : T_T_D_Stones.Text = Sum("D_Stones") : T_T_D_Setting.Text = Sum("D_Setting") : T_T_D_Total.Text = Sum("D_Total")
        T_T_BD_CT.Text = Sum("BD_Ct") : T_T_BD_Price.Text = Sum("BD_Price") : T_T_BD_Stones.Text = Sum("BD_Stones") : T_T_BD_Setting.Text = Sum("BD_Setting") : T_T_BD_Total.Text = Sum("BD_Total")
        T_T_CS_CT.Text = Sum("CS_Ct") : T_T_CS_Price.Text = Sum("CS_Price") : T_T_CS_Stone.Text = Sum("CS_Stones") : T_T_CS_Setting.Text = Sum("CS_Setting") : T_T_CS_Total.Text = Sum("CS_Total")
        T_T_O_Pearl.Text = Sum("O_Pearl") : T_T_O_Matrix.Text = Sum("O_Matrix") : T_T_O_Other1.Text = Sum("O_Other1") : T_T_O_Other2.Text = Sum("O_Other2")
        ' The client pays the gold in grams and the rest in USD; the cost is what the suppliers charge.
        T_Total_Gold.Text = Math.Round(Sum("G_24K"), 2)
        ' The USD total adds the diamond, black diamond and colour stone totals and the four other
        ' fields, with no gold. For example, 100 + 40.5 + 9.25 = 149.75.
        T_Total_USD.Text = Math.Round(Sum("D_Total") + Sum("BD_Total") + Sum("CS_Total") + Sum("O_Pearl") + Sum("O_Matrix") + Sum("O_Other1") + Sum("O_Other2"), 2)
        T_Total_Cost_USD.Text = Math.Round(Sum("G_Supp_Usd") + Sum("D_Supp_USD") + Sum("CS_Supp_USD") + Sum("O_Supp_USD") + Sum("BD_Supp_USD"), 2)
        T_Total_Cost_Gold.Text = Math.Round(Sum("G_Supp_Gold") + Sum("D_Supp_Gold") + Sum("CS_Supp_Gold") + Sum("O_Supp_Gold") + Sum("BD_Supp_Gold"), 2)
        ' The USD-only box is replaced by the computed total each time the details load, over any
        ' value Load_Product_Main put there.
        T_Total_USD_Only.Text = T_Total_USD.Text
    End Sub

    ''' <summary>
    ''' Adds an empty entry of the type in CB_Type for the supplier S_ID to order P_ID; its amounts
    ''' are then filled on the type's page.
    ''' </summary>
    Public Sub Add_Product_Details()
        ' The statement lists 42 columns. Four parameters, the Delete_Flag '0' and 37 more '0'
        ' literals fill G_18K through BD_Supp_Gold, so any column added or removed needs the
        ' repeat count changed too.
        sql = "Insert into Special_Order_Details (P_ID,S_ID,Type,Start_Date,Delete_Flag,G_18K,G_Loss,G_24K,G_Labor,G_Total,G_Supp_Usd,G_Supp_Gold,D_Ct,D_Price_CT,D_Price,D_Stones,D_Setting,D_Total,D_Supp_USD,D_Supp_Gold,CS_Ct,CS_Price_CT,CS_Price,CS_Stones,CS_Setting,CS_Total,CS_Supp_USD,CS_Supp_Gold,O_Pearl,O_Matrix,O_Other1,O_Other2,O_Supp_USD,O_Supp_Gold,BD_Ct,BD_Price_CT,BD_Price,BD_Stones,BD_Setting,BD_Total,BD_Supp_USD,BD_Supp_Gold) values (@P_ID,@S_ID,@Type,@Start_Date,'0'" & String.Concat(Enumerable.Repeat(",'0'", 37)) & ")"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@P_ID", If(P_ID, ""))
        cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
        cmd.Parameters.AddWithValue("@Type", CB_Type.Text)
        ' The start date is sent as the picker's display text, not as a DateTime.
        cmd.Parameters.AddWithValue("@Start_Date", DTP_Start_Date.Text)
        ' ExecuteNonQuery needs an open connection, unlike Fill, so con is opened and closed
        ' around it.
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        CB_Type.Text = ""
        ' Reloading shows the new all-zero entry and refreshes the totals.
        Load_Product_Details()
    End Sub

    ''' <summary>
    ''' Saves the order's main fields and totals; a Finished order is charged to the client, its
    ''' invoice printed and the client told by SMS when asked.
    ''' </summary>
    Public Sub Update_Product()
        ' This runs first so the total boxes hold the sums of the current rows before they are
        ' written.
        Load_Product_Details()
        sql = "Update Special_Order set Ref_Number=@Ref_Number, Product=@Product, Qty=@Qty, Description=@Description, Status=@Status, Estimated_Weight=@Estimated_Weight, Estimated_Selling_Price=@Estimated_Selling_Price, Total_USD=@Total_USD, Total_Gold=@Total_Gold, Total_Cost_USD=@Total_Cost_USD, Total_Cost_Gold=@Total_Cost_Gold, Total_USD_Only=@Total_USD_Only, T_G_18K=@T_G_18K, T_G_24K=@T_G_24K, T_G_Labor=@T_G_Labor, T_G_Total=@T_G_Total, T_D_CT=@T_D_CT, T_D_Price=@T_D_Price, T_D_Stones=@T_D_Stones, T_D_Setting=@T_D_Setting, T_D_Total=@T_D_Total, T_BD_CT=@T_BD_CT, T_BD_Price=@T_BD_Price, T_BD_Stones=@T_BD_Stones, T_BD_Setting=@T_BD_Setting, T_BD_Total=@T_BD_Total, T_CS_CT=@T_CS_CT, T_CS_Price=@T_CS_Price, T_CS_Stones=@T_CS_Stone, T_CS_Setting=@T_CS_Setting, T_CS_Total=@T_CS_Total, T_O_Pearl=@T_O_Pearl, T_O_Matrix=@T_O_Matrix, T_O_Other1=@T_O_Other1, T_O_Other2=@T_O_Other2 where ID=@ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Ref_Number", T_Ref_Number.Text)
        cmd.Parameters.AddWithValue("@Product", CB_Product.Text)
        cmd.Parameters.AddWithValue("@Qty", T_QTY.Text)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        cmd.Parameters.AddWithValue("@Status", CB_Product_Status.Text)
        cmd.Parameters.AddWithValue("@Estimated_Weight", T_Estimated_Weight.Text)
        cmd.Parameters.AddWithValue("@Estimated_Selling_Price", T_Estimated_Selling_Price.Text)
        ' With RB_USD checked, the whole price is stored as USD-only and gold as "0". Otherwise
        ' the item USD total and the gold grams are stored apart.
        cmd.Parameters.AddWithValue("@Total_USD", If(RB_USD.Checked, T_Total_USD_Only.Text, T_Total_USD.Text))
        cmd.Parameters.AddWithValue("@Total_Gold", If(RB_USD.Checked, "0", T_Total_Gold.Text))
        cmd.Parameters.AddWithValue("@Total_Cost_USD", T_Total_Cost_USD.Text)
        cmd.Parameters.AddWithValue("@Total_Cost_Gold", T_Total_Cost_Gold.Text)
        ' The special orders report reads the order's line totals and its USD-only total from here.
        cmd.Parameters.AddWithValue("@Total_USD_Only", T_Total_USD_Only.Text)
        ' Dropping a box name's first two characters gives its parameter. For example, T_T_G_18K
        ' gives "@T_G_18K", and T_T_CS_Stone gives "@T_CS_Stone", which is why the SQL uses that
        ' name. Renaming a box renames its parameter.
        For Each t As TextBox In {T_T_G_18K, T_T_G_24K, T_T_G_Labor, T_T_G_Total, T_T_D_CT, T_T_D_Price, T_T_D_Stones, T_T_D_Setting, T_T_D_Total, T_T_BD_CT, T_T_BD_Price, T_T_BD_Stones, T_T_BD_Setting, T_T_BD_Total, T_T_CS_CT, T_T_CS_Price, T_T_CS_Stone, T_T_CS_Setting, T_T_CS_Total, T_T_O_Pearl, T_T_O_Matrix, T_T_O_Other1, T_T_O_Other2}
            cmd.Parameters.AddWithValue("@" & t.Name.Substring(2), t.Text)
        Next
        ' An empty P_ID updates no row.
        cmd.Parameters.AddWithValue("@ID", If(P_ID, ""))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' Only the exact text "Finished" triggers the follow-ups. SMS_BODY is set before the send
        ' is called.
        If CB_Product_Status.Text = "Finished" Then
            Save_Client()
            Print_Invoice()
            SMS_BODY = "Your Special Order Is ready, you may come And pick it up."
            If CB_Send_SMS.Checked Then Send_SMS_To_Client()
        End If
        ' The message shows whether or not the order was finished.
        Cls_Other_Functions.LocalizedMsgBox("Special Order successfully Updated", MsgBoxStyle.Information, "")
    End Sub

    ''' <summary>
    ''' Opens an empty details page for a new order with the next SO reference.
    ''' </summary>
    Private Sub B_New_Click(sender As Object, e As EventArgs) Handles B_New.Click
        Receiver = "New"
        NOT_NEW = "0"
        ' With P_ID empty, the load and update methods match no order until a new one is created.
        P_ID = "" : Client_Id = "" : S_ID = "" : File_Name = ""
        T_Client_Name.Text = "Select Client"
        T_Supplier_Name.Text = "Select Supplier"
        T_Description.Clear() : T_QTY.Clear() : CB_Product.Text = ""
        T_Estimated_Weight.Clear() : T_Estimated_Selling_Price.Clear() : T_Down_Payment.Clear()
        PB_Gallery1.BackgroundImage = Nothing
        DG_Product_Details.DataSource = Nothing
        ' Only references with the SO prefix count toward the next number.
        sql = "Select max(Ref) from Special_Order where Prefix='SO'"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        adp.Fill(dt)
        ' With no orders or a null maximum the base is 100, so the first reference is SO101.
        ' Otherwise a maximum of 245 gives 246, shown as "SO246".
        Next_Ref = CStr(If(dt.Rows.Count = 0 OrElse dt.Rows(0)(0).ToString = "", 100, CInt(Val(dt.Rows(0)(0).ToString))) + 1)
        T_Ref_Number.Text = "SO" & Next_Ref
        P_Details.Enabled = True
        P_Product.Visible = False
        ' Create is offered and Delete hidden, since no order row exists yet.
        B_Create_Product1.Visible = True
        B_Delete_Product.Visible = False
        ' The summary tab is swapped out for the details tab, which is then selected.
        TC_Production.Controls.Add(TP_Details)
        TC_Production.Controls.Remove(TP_Summary)
        TC_Production.SelectTab(TP_Details)
        TP_Details.Show()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub CB_Product_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Product.SelectedIndexChanged
        ' Picking a product overwrites whatever description was typed with the product's text.
        T_Description.Text = CB_Product.Text
    End Sub
End Class
