' The form takes finished-goods stock out of inventory by quantity and gold weight. On load it
' lists the production descriptions marked as finished goods and binds the warehouse list to the
' user's warehouses held on the main form. On the out button it finds the matching Purchase Order
' inventory row for the chosen barcode and warehouse, subtracts the entered quantity and gold, and
' writes an audit row. The update and the audit insert share one transaction. The class fields
' carry the looked-up row values from the lookup to the writes.
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_Operations_Production_Items_Reception
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim Carat_Balance As String
    Dim Stones_Balance As String
    Dim Warehouse As String
    Dim Inventory_Id As String
    ''' <summary>
    ''' QTY_Old and Gold_Old hold the balances read from the chosen inventory row, and the new
    ''' totals are computed from them.
    ''' </summary>
    Dim Gold_Old As String
    Dim QTY_Old As String
    Dim Gold_Amount As String
    Dim Total_Qty As String
    Dim Barcode As String
    Dim Gems_Inventory As String

    Private Sub CB_Description_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Description.SelectedIndexChanged

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Frm_Operations_Production_Items_Reception_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)


        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get("Connectionstring")

        ' Barcode becomes the value member, and Gems_Inventory is read later from the selected
        ' row.
        sql = "Select Description,Barcode,Gems_Inventory FROM Setup_Prod_Description where finished_Goods='1' 
                Order by Description asc "

        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim data As DataTable = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(data)
        con.Close()
        CB_Description.DataSource = data
        CB_Description.DisplayMember = data.Columns("Description").ToString
        CB_Description.ValueMember = data.Columns("Barcode").ToString
        ' Index -1 leaves nothing chosen, so the user must pick a description, which B_OUT checks
        ' through the combo's text.
        CB_Description.SelectedIndex = -1

        '------------------------------------WareHouses-------------------------
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        ' The warehouse picker is shown only when the warehouse setting is "1". When it is hidden,
        ' the default warehouse text still drives the lookup.
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If
        ' With "OFF" the user cannot change the warehouse, so the default warehouse set above is
        ' used.
        If Frm_Main.Gen_Update_Warehouse = "OFF" Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If
        CB_Warehouse.Items.Clear()
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        ' The default text is assigned again after binding because setting DataSource can change
        ' the displayed text.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
    End Sub

    Private Sub B_OUT_Click(sender As Object, e As EventArgs) Handles B_OUT.Click
        If CB_Description.Text = "" Then
            LocalizedMsgBox("Description is mandatory")
        ElseIf T_Amount.Text = "" Then
            LocalizedMsgBox("Gold Amount is mandatory")
        Else
            ' A blank quantity counts as zero, so a gold-only reception leaves the piece count
            ' unchanged.
            If T_Qty.Text = "" Then T_Qty.Text = "0"
            Barcode = CB_Description.SelectedValue
            Gems_Inventory = CB_Description.SelectedItem("Gems_Inventory").trim
            Dim Description_Stock As String = CB_Description.SelectedItem("Barcode")
            ' Only non-deleted Purchase Order rows match. With ascending id and row 0 taken below,
            ' the earliest matching row is the one adjusted.
            sql = " Select Qty,G_Weight_Gold,Warehouse,ID from Inventory 
           where delete_flag='0' and Inventory_Type ='Purchase Order' and
            Barcode=@Barcode and
            Warehouse=@Warehouse order by id asc "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Barcode", If(Barcode, ""))
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            adp = New SqlDataAdapter(cmd)
            Dim data As DataTable = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(data)
            con.Close()
            ' With no matching row the method stops before any write, and the inputs are kept.
            If data.Rows.Count = 0 Then
                LocalizedMsgBox("The Barcode behind this Stock no longer exists")
                Exit Sub
            End If
            '------------------------------- Getting the gold of Stock-----------------------------------------
            QTY_Old = data.Rows(0)("Qty")
            Gold_Old = data.Rows(0)("G_Weight_Gold")
            Warehouse = data.Rows(0)("Warehouse")
            Inventory_Id = data.Rows(0)("ID")
            Gold_Amount = CDbl(T_Amount.Text)
            '------------------------------- INVENTORY STOCKS GOLD -----------------------------------------
            If Barcode <> "" Then

                If T_Qty.Text = "" Then T_Qty.Text = "0"
                '------------------------------- Update Inventory-----------------------------------------
                Total_Qty = CInt(QTY_Old) - CInt(T_Qty.Text)
                Dim Total_Gold As String = CDbl(Gold_Old) - CDbl(T_Amount.Text)
                sql = " Update Inventory set  " _
                      & "QTY=@QTY," _
                      & "G_Weight_Gold=@G_Weight_Gold " _
                      & " Where Id =@Id"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@QTY", Total_Qty)
                cmd.Parameters.AddWithValue("@G_Weight_Gold", Total_Gold)
                cmd.Parameters.AddWithValue("@Id", Inventory_Id)
                ' The update and the audit insert commit together. On any exception the
                ' transaction is rolled back and the error is rethrown, and Finally still closes
                ' the connection.
                Dim tran As SqlTransaction = Nothing
                con.Open()
                Try
                tran = con.BeginTransaction()
                cmd.Transaction = tran
                cmd.ExecuteNonQuery()

                '------------------------------- Insert Inventory Audit--------------------------------------
                Dim Remarkss As String = T_NOTES.Text
                ' A reference number is prefixed to the notes, so ref "A12" with notes "ok" gives
                ' "Ref#A12-ok".
                If T_REF_NUMBER.Text <> "" Then
                    Remarkss = "Ref#" & T_REF_NUMBER.Text & "-" & T_NOTES.Text
                End If


                sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description, Qty, G_Weight_Gold,
                Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,@Remarks,@Barcode,
                @Description,@Qty, @G_Weight_Gold,
                @Entry_Date,'Prod Stock Reception',@Weight_Gold,@Stock_Qty )"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Warehouse", Warehouse)
                cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@Remarks", Remarkss)
                cmd.Parameters.AddWithValue("@Barcode", Barcode)
                cmd.Parameters.AddWithValue("@Description", CB_Description.Text)
                ' The movement is logged as negative text, so entry 2 becomes "-2". The resulting
                ' balances go into Weight_Gold and Stock_Qty.
                cmd.Parameters.AddWithValue("@Qty", "-" & T_Qty.Text)
                cmd.Parameters.AddWithValue("@G_Weight_Gold", "-" & T_Amount.Text)
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Weight_Gold", Total_Gold)
                cmd.Parameters.AddWithValue("@Stock_Qty", Total_Qty)
                cmd.Transaction = tran
                cmd.ExecuteNonQuery()
                tran.Commit()
                Catch
                    If tran IsNot Nothing Then tran.Rollback()
                    Throw
                Finally
                    con.Close()
                End Try
            End If


            ' The inputs are cleared only after a successful write, because a rethrown error skips
            ' this reset.
            CB_Description.Text = ""
            T_Amount.Clear()
            T_Qty.Clear()
            T_REF_NUMBER.Clear()
            T_NOTES.Clear()
            Barcode = ""
        End If
    End Sub
End Class
