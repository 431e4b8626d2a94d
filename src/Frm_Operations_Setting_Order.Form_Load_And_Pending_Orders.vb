' Runs the setting-order screen: it loads lookup lists and open orders into grids, switches to a
' read-only reprint view when Receiver is "PRINT", and adds detail lines to an invoice. Every
' method reuses the shared sql, cmd, adp and con fields, opening con just before each command and
' closing it right after. Load must run before any other method here, because it creates con. The
' closing handler soft-deletes the current order when its items grid has one row.
Imports System.Data.SqlClient
Imports System.Configuration
Partial Public Class Frm_Operations_Setting_Order
    Inherits System.Windows.Forms.Form

    Private Sub Frm_Operations_Setting_Order_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' A single row in DG_Order_Items marks the order for soft deletion through
            ' Delete_Flag='1' rather than removing its row. Any exception is swallowed, so the
            ' form closes either way.
            If DG_Order_Items.RowCount = 1 Then
                sql = "Update Setting_Orders set Delete_Flag='1' where O_ID =@O_ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@O_ID", T_O_ID.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch
        End Try

    End Sub
    Private Sub Frm_Operations_Setting_Order_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The connection string is read by position, so the first appSettings entry must be this
        ' database's connection string.
        con.ConnectionString = ConfigurationManager.AppSettings.Item(0)
        SMS_Body = Frm_Main.Settings_SMS_Body

        Load_Drop_Down_Lists()
        Load_Pending_Orders()
        ' The details tab is taken out of the tab control so that only the main tab shows. The
        ' "PRINT" branch below puts it back.
        TC_Setting.Controls.Remove(TP_Details)
        T_Barcode_Order_Number.Focus()
        ' In "PRINT" mode the grids and panels are disabled and the invoice lines for I_ID are
        ' loaded, so the saved invoice can only be shown and reprinted.
        If Receiver = "PRINT" Then
            TC_Setting.Controls.Add(TP_Details)
            TC_Setting.Controls.Remove(TP_Main)
            TC_Setting.SelectTab(TP_Details)
            TP_Details.Show()
            B_Back.Visible = False
            P_Item.Enabled = False
            P_Order_Item.Enabled = False
            DG_Invoice.Enabled = False
            DG_Order_Item_Details.Enabled = False
            DG_Order_Items.Enabled = False
            sql = "Select ID,Description,Weight_Before,Weight_After,Weight_CT, Charge,Stone_Price,Total_Price,Qty,Status from Setting_Invoice_Details where I_ID=@I_ID and Delete_Flag='0' "
            cmd = New SqlCommand(sql, con)
            ' A Nothing I_ID is sent as an empty string, which matches no invoice rows, so the
            ' grid stays empty.
            cmd.Parameters.AddWithValue("@I_ID", If(I_ID, ""))
            adp = New SqlDataAdapter(cmd)
            Dim Dtable As New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Dtable)
            con.Close()
            DG_Invoice.DataSource = Dtable
            ' Column index 1 is Description in the SELECT list above, so that column is hidden.
            DG_Invoice.Columns(1).Visible = False
            T_Total.Enabled = False
            B_Discount.Enabled = False
            T_Discount.Enabled = False
            T_Subtotal.Enabled = False
            B_Generate_Invoice.Text = "Re-Print Invoice"
        End If

    End Sub
    Sub Load_Pending_Orders()

        ' An empty search box lists every open, undeleted order. Otherwise the client name must
        ' contain the text, so "al" matches "Salem". The @Client parameter is added in both cases,
        ' and the first query does not use it.
        If T_Search_Client.Text = "" Then

            sql = "select  O_ID as [Order#], Entry_Date as [Date],C.Name as [Client],Status,Charge,C_ID,C.Mobile From Setting_Orders o, Clients C  where O.C_ID = C.ID and Status='Open' and o.delete_Flag='0' order by o.id asc "

        Else

            sql = "select  O_ID as [Order#], Entry_Date as [Date],C.Name as [Client],Status,Charge,C_ID,C.Mobile From Setting_Orders o, Clients C  where O.C_ID = C.ID and Status='Open'  and o.delete_Flag='0' and c.name like '%' + @Client + '%' order by o.id asc "
        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Client", T_Search_Client.Text)
        adp = New SqlDataAdapter(cmd)
        Dim Dtable As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dtable)
        con.Close()
        DG_Orders.DataSource = Dtable
        ' Column index 6 is C.Mobile, which is kept in the table for later use but hidden from
        ' view.
        DG_Orders.Columns(6).Visible = False
        ' This clears the grid's default selection of the first row, so no order appears chosen
        ' until the user picks one.
        DG_Orders.Rows(0).Selected = False
    End Sub

    Sub Load_Drop_Down_Lists()
        sql = " select Employee FROM Setup_Employee where delete_Flag='0' order by employee asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim Dtable As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dtable)
        con.Close()
        ' Each lookup query is bound to the helper grid DG_DROP, and its first column is copied
        ' into a combo box.
        DG_DROP.DataSource = Dtable
        Dim n As Integer

        Try
            n = 0
            ' The loop stops before the grid's last row. With 4 grid rows it adds indexes 0, 1 and
            ' 2. With 1 row it adds index 0, then reading index 1 throws, and the Catch ends the
            ' loop silently.
            Do
                ' Items are appended without clearing first, so calling this method a second time
                ' would duplicate every entry.
                CB_D_Employee.Items.Add(DG_DROP.Item(0, n).Value.ToString)
                n = n + 1
            Loop Until n = DG_DROP.Rows.Count - 1
        Catch
        End Try


        sql = " select Description FROM Setup_Setting_Description order by Description asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim Dtable2 As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dtable2)
        con.Close()
        DG_DROP.DataSource = Dtable2

        Try
            n = 0
            Do
                CB_D_Item_Description.Items.Add(DG_DROP.Item(0, n).Value.ToString)
                n = n + 1
            Loop Until n = DG_DROP.Rows.Count - 1
        Catch
        End Try

        sql = " select Shape FROM Setup_Setting_Shape order by Shape asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim Dtable3 As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dtable3)
        con.Close()
        DG_DROP.DataSource = Dtable3

        Try
            n = 0
            Do
                CB_D_Shape.Items.Add(DG_DROP.Item(0, n).Value.ToString)
                n = n + 1
            Loop Until n = DG_DROP.Rows.Count - 1
        Catch
        End Try


        sql = " select Item_Size FROM Setup_Setting_Size order by Item_Size asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim Dtable4 As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dtable4)
        con.Close()
        DG_DROP.DataSource = Dtable4

        Try
            n = 0
            Do
                CB_D_Size.Items.Add(DG_DROP.Item(0, n).Value.ToString)
                n = n + 1
            Loop Until n = DG_DROP.Rows.Count - 1
        Catch
        End Try


    End Sub

    Private Sub B_New_Click(sender As Object, e As EventArgs) Handles B_New.Click
        ' The Receiver text tells Frm_LookUp which caller opened it and what to do with the client
        ' the user picks.
        Frm_LookUp.Receiver = "New Setting Order"
        Frm_LookUp.Show()


    End Sub
    Private Sub B_Back_Click(sender As Object, e As EventArgs) Handles B_Back.Click
        TC_Setting.Controls.Add(TP_Main)
        TC_Setting.Controls.Remove(TP_Details)
        ' The order list is refreshed through the search handler, so the main tab shows current
        ' data.
        B_Search_Click(Nothing, Nothing)
        TC_Setting.SelectTab(TP_Main)
        TP_Main.Show()
    End Sub
    Sub Add_To_Invoice()

        ' New lines get I_ID '0', Status 'Pending' and Delete_Flag '0', so they belong to no
        ' invoice until they are assigned to one later.
        sql = " Insert into Setting_Invoice_Details(I_ID,O_ID,Entry_Date,C_ID,Description,Qty,Qty_R,Employee, Weight_Before,Weight_After,Weight_CT,Loss, Charge,Status,Delete_Flag,Stone_Price,Total_Price) values ( '0',@O_ID, @Entry_Date, @C_ID, @Description,@Qty,@Qty_R, @Employee, @Weight_Before, @Weight_After, @Weight_CT, @Loss, @Charge ,'Pending','0',@Stone_Price,@Total_Price ) "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@O_ID", T_O_ID.Text)
        ' Any of the shared fields that is Nothing is sent as an empty string rather than as a
        ' null.
        cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, ""))
        cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
        cmd.Parameters.AddWithValue("@Description", CB_D_Item_Description.Text)
        cmd.Parameters.AddWithValue("@Qty", T_Qty_Used.Text)
        ' Qty and Qty_R both start from the same used quantity.
        cmd.Parameters.AddWithValue("@Qty_R", T_Qty_Used.Text)
        cmd.Parameters.AddWithValue("@Employee", CB_D_Employee.Text)
        cmd.Parameters.AddWithValue("@Weight_Before", T_D_Weight_Before.Text)
        cmd.Parameters.AddWithValue("@Weight_After", T_D_Weight_After.Text)
        cmd.Parameters.AddWithValue("@Weight_CT", T_D_Weight_CT.Text)
        cmd.Parameters.AddWithValue("@Loss", T_D_Weight_Loss.Text)
        cmd.Parameters.AddWithValue("@Charge", T_D_Charge.Text)
        cmd.Parameters.AddWithValue("@Stone_Price", If(Stone_Price, ""))
        cmd.Parameters.AddWithValue("@Total_Price", If(Total_Price, ""))
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' The invoice grid is reloaded only after a successful insert. A failure skips the reload
        ' and passes the exception to the caller.
        Load_Invoice_Details()

    End Sub
End Class
