' Dismantles a stock item into bulk stock. Search_Item loads the in-stock Inventory row for the
' barcode and warehouse into dsItem and fills the form. B_Dismantle_Click then adds that item's
' gold weight to a bulk gold barcode picked by stock type, and its carats to a bulk gems barcode;
' both barcodes come from Dismantling_Account_Barcodes for the warehouse. It then decrements or
' zeroes the source item, writes audit rows, and records a Gold_Dismantling_Loss row using the
' labor cost worked out during the search. The shared sql, con, cmd and adp fields are reused by
' every method, and con is opened and closed around each statement.
Option Explicit On
Imports System.Configuration
Imports System.Math
Imports System.Data
Imports System.Data.SqlClient


Public Class Frm_Operations_Gold_Dismantling
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Most of these hold numbers as text and are converted with CDbl or CType where they are used;
    ''' QTY_Old through Entry_Date are set only by Trigger_Changes.
    ''' </summary>
    Dim GD_995, GD_22K, GD_24K, GD_18K, GD_14K, GD_21K, QTY_Old, Gold_Old, Carat_Old, Warehouse, Inventory_Id, Stock_Type, Entry_Date As String
    ''' <summary>
    ''' Filled by Search_Item; B_Dismantle_Click reads G_Weight_Gold, MD_Carat and QTY from row 0,
    ''' so a successful search must come first.
    ''' </summary>
    Public dsItem As New DataTable
    ''' <summary>
    ''' Bulk barcodes for the selected warehouse; only row 0 is ever read.
    ''' </summary>
    Public dsD As New DataTable
    ''' <summary>
    ''' Item_Type, Inventory_Type and Labor_Cost_Total are set by Search_Item and consumed by
    ''' B_Dismantle_Click.
    ''' </summary>
    Dim New_Qty, Labor_Cost_Gram, Labor_Cost_Fixed, Overall_Cost, Labor_Cost_Total, Total_Weight, Total_Qty, Item_Type, Inventory_Type As String
    ''' <summary>
    ''' Barcode text of the last successful search; dismantling is refused when the barcode box no
    ''' longer matches it.
    ''' </summary>
    Dim Searched_Barcode As String

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Search_Item()
    End Sub

    ''' <summary>
    ''' Nothing happens on typing; a search runs only on Enter or Button1.
    ''' </summary>
    Private Sub T_BARCODE_TextChanged(sender As Object, e As EventArgs) Handles T_BARCODE.TextChanged

    End Sub
    Private Sub Frm_Operations_Gold_Dismantling_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Custom Localization
        SwitchLanguage(Me, Frm_Main.Default_Language)

        ControlCustomizer.LayoutConfigFromMain(Me)

        ApplyHoverTranslations(Me) 'this runs after because we dont wan the designer localization to affect the controls text color.

        ' One connection per form instance; each method opens it just before a statement and
        ' closes it right after.
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get("Connectionstring")
        'Add Warehouses to the Combobox
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        ' Columns(...).ToString yields the column name, so the combo shows the Warehouse column of
        ' the user's warehouses.
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        ' The combo is locked only when both hold; for example Gen_Update_Warehouse "OFF" with
        ' Dynamic_Warehouse 1 still leaves it enabled.
        If Frm_Main.Gen_Update_Warehouse = "OFF" And Frm_Main.Dynamic_Warehouse <> 1 Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If
    End Sub

    Private Sub T_BARCODE_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_BARCODE.KeyPress
        ' Character code 39 is the apostrophe, so single quotes are swallowed and never reach the
        ' barcode box.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        ' Enter is not marked handled; it only triggers the same search as Button1.
        If Asc(e.KeyChar) = Keys.Enter Then

            Search_Item()
        End If
    End Sub
    ''' <summary>
    ''' Order matters: all reads and checks (bulk barcodes, gems row) happen before any write, then
    ''' gold is merged, carats merged, the source item reduced, and the loss recorded.
    ''' </summary>
    Private Sub B_Dismantle_Click(sender As Object, e As EventArgs) Handles B_Dismantle.Click
        ' Stops a dismantle against a barcode that was edited after searching, since dsItem would
        ' still describe the old one.
        If Me.T_BARCODE.Text <> Searched_Barcode Then
            LocalizedMsgBox("Search the barcode before dismantling")
            Exit Sub
        End If
        sql = " Select Gold18K, Gold14K, Gold21K, Gold22K, Gold24K, Gold995,Gems,Silver
                    FROM     Dismantling_Account_Barcodes Where Warehouse=@Warehouse "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Warehouse", Me.CB_Warehouse.Text)
        adp = New SqlDataAdapter(cmd)
        dsD.Clear()
        con.Open()
        ' The select runs once through ExecuteNonQuery, whose result is discarded, and again
        ' through Fill, which loads the rows.
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dsD)
        con.Close()
        If dsD.Rows.Count = 0 Then
            LocalizedMsgBox("Need To Configure a Stock Item first From: Setup -> Inventory Attributes -> Stock Type Defaults")
            Exit Sub
        End If

        Dim GD_Barcode As String
        ' Maps stock type to a bulk barcode column; for example "21K" reads Gold21K, and any
        ' unlisted type, including an empty one, falls back to Gold18K.
        If T_Stock_Type.Text = "18K" Then
            GD_Barcode = dsD.Rows(0)("Gold18K").ToString
        ElseIf T_Stock_Type.Text = "14K" Then
            GD_Barcode = dsD.Rows(0)("Gold14k").ToString
        ElseIf T_Stock_Type.Text = "21K" Then
            GD_Barcode = dsD.Rows(0)("Gold21K").ToString
        ElseIf T_Stock_Type.Text = "22K" Then
            GD_Barcode = dsD.Rows(0)("Gold22K").ToString
        ElseIf T_Stock_Type.Text = "24K" Then
            GD_Barcode = dsD.Rows(0)("Gold24K").ToString
        ElseIf T_Stock_Type.Text = "995" Then
            GD_Barcode = dsD.Rows(0)("Gold995").ToString
        ElseIf T_Stock_Type.Text = "Silver" Then
            GD_Barcode = dsD.Rows(0)("Silver").ToString
        Else
            GD_Barcode = dsD.Rows(0)("Gold18K").ToString
        End If
        GD_Barcode = GD_Barcode.Trim
        ' The Gems bulk row is read before anything is written; the carat merge below adds to it.
        Dim dsGems As New DataTable
        ' The gems bulk row is checked here, before any write, so a missing gems barcode aborts
        ' with inventory untouched. Fill opens and closes the closed connection itself.
        If T_Carat.Text <> "" And T_Carat.Text <> "0" Then
            cmd = New SqlCommand("Select Carat from Stones_Inventory where barcode=@Barcode and Warehouse=@Warehouse", con)
            cmd.Parameters.AddWithValue("@Barcode", dsD.Rows(0)("Gems").ToString)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            adp = New SqlDataAdapter(cmd)
            adp.Fill(dsGems)
            If dsGems.Rows.Count = 0 Then
                LocalizedMsgBox("Gems barcode doesn't exist in this warehouse")
                Exit Sub
            End If
        End If
        ' Skipped for an empty or literal "0" weight; text such as "0.0" still goes through.
        If T_WeightGold.Text <> "" And T_WeightGold.Text <> "0" Then
            sql = "Select G_Weight_Gold from Inventory where 
            barcode=@Barcode and warehouse=@Warehouse "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Barcode", GD_Barcode)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dsGD As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dsGD)
            con.Close()
            Dim Gold_On_Hand As String = dsGD.Rows(0).ItemArray(0)
            Dim New_Qty_of_Dismentled_Gold As String = dsItem.Rows(0).Item("G_Weight_Gold")
            ' The added amount comes from dsItem's stored weight, not the text box; for example
            ' 5.2 dismantled plus 100 on hand stores 105.2 on the bulk barcode.
            Dim Total_Weight_After_Dismentle As String = CDbl(New_Qty_of_Dismentled_Gold) + CDbl(Gold_On_Hand)  ' this qty in dsitem is the Qty And Weight data of  the barcode to be dismantled
            sql = "update inventory set 
                    G_Weight_Gold=@G_Weight_Gold
                    where Barcode=@Barcode 
                    and warehouse=@Warehouse "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@G_Weight_Gold", Total_Weight_After_Dismentle)
            cmd.Parameters.AddWithValue("@Barcode", GD_Barcode)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            con.Open()
            ' Finally closes the connection even if the update throws.
            Try
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
            ' Qty and Stock_Qty are fixed at '0'; G_Weight_Gold carries the amount added and
            ' Weight_Gold the new bulk balance.
            sql = "Insert into inventory_Audit_log (Client,Warehouse,Employee,Remarks,Barcode, Description,
                    Qty, G_Weight_Gold,Entry_Date, 
                Source,Weight_Gold,Stock_Qty) values ( 
                 'Dismantling', @Warehouse,@Employee,@Remarks,@Barcode,@Description,'0',
            @G_Weight_Gold,@Entry_Date,'Dismantling',@Weight_Gold,'0' )"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@Remarks", Me.T_BARCODE.Text)
            cmd.Parameters.AddWithValue("@Barcode", GD_Barcode)
            cmd.Parameters.AddWithValue("@Description", Me.T_BARCODE.Text)
            cmd.Parameters.AddWithValue("@G_Weight_Gold", New_Qty_of_Dismentled_Gold)
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@Weight_Gold", Total_Weight_After_Dismentle)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If
        ' Same merge for stones, reusing the dsGems carat read before any write; for example 1.5
        ' ct dismantled plus 20 ct on hand gives 21.5.
        If T_Carat.Text <> "" And T_Carat.Text <> "0" Then
            GD_Barcode = dsD.Rows(0)("Gems").ToString
            Dim Gold_On_Hand As String = dsGems.Rows(0).ItemArray(0)
            Dim New_Qty_of_Dismentled_Gold As Object = dsItem.Rows(0).Item("MD_Carat")
            Dim Total_Weight_After_Dismentle As String = CDbl(New_Qty_of_Dismentled_Gold) + CDbl(Gold_On_Hand)  ' this qty in dsitem is the Qty And Weight data of  the barcode to be dismantled
            sql = "update Stones_inventory set 
                    Carat=@Carat
                    where Barcode=@Barcode 
                    and warehouse=@Warehouse "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Carat", Total_Weight_After_Dismentle)
            cmd.Parameters.AddWithValue("@Barcode", GD_Barcode)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            sql = " Insert into Gems_Audit_Log (Remarks,Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Remarks,@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "
            con.Open()
            cmd = New SqlCommand(sql, con)
            ' This insert uses typed NVarChar/VarChar parameters, so the numeric carat values are
            ' sent as text.
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CType(Now(), String)
            cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = GD_Barcode
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = "Dismantling Barcode: " & Me.T_BARCODE.Text
            cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Dismantling"
            cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = New_Qty_of_Dismentled_Gold
            cmd.Parameters.Add("@Stones", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = Total_Weight_After_Dismentle
            cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = "0"
            cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = Me.CB_Warehouse.Text
            cmd.Parameters.Add("@Remarks", SqlDbType.VarChar).Value = "Dismantling Barcode: " & Me.T_BARCODE.Text
            cmd.ExecuteNonQuery()
            con.Close()
        End If

        Dim Total_Stock_QTY As String = dsItem.Rows(0).Item("QTY")
        ' A Piece loses one unit (Qty 3 becomes 2) and keeps its weight; any other item type has
        ' both weight and quantity set to '0'.
        If Item_Type = "Piece" Then
            New_Qty = CType(Total_Stock_QTY, Integer) - 1
            sql = " Update inventory Set Qty=@Qty 
                where barcode =@Barcode and warehouse =@Warehouse "
        Else
            sql = " Update inventory Set G_Weight_Gold='0'
                        ,Qty='0' 
                where barcode =@Barcode 
                and warehouse =@Warehouse "
        End If
        cmd = New SqlCommand(sql, con)
        If Item_Type = "Piece" Then
            cmd.Parameters.AddWithValue("@Qty", New_Qty)
        End If
        ' The source barcode is the box text, which the guard at the top made equal to
        ' Searched_Barcode.
        cmd.Parameters.AddWithValue("@Barcode", Me.T_BARCODE.Text)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' The Piece log records the new quantity in Stock_Qty; otherwise Stock_Qty is '0'.
        ' Weight_Gold is '0' in both.
        If Item_Type = "Piece" Then
            sql = "Insert into inventory_Audit_log (Client,Warehouse,Employee,Remarks,Barcode, Description, Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  'Dismantled barcode', @Warehouse,@Employee,@Remarks,@Barcode,@Description,'0',
                @G_Weight_Gold,@Entry_Date,'Dismantled barcode','0',@Stock_Qty )"
        Else
            sql = "Insert into inventory_Audit_log (Client,Warehouse,Employee,Remarks,Barcode, Description, Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  'Dismantled barcode', @Warehouse,@Employee,@Remarks,@Barcode,@Description,'0',
                @G_Weight_Gold,@Entry_Date,'Dismantled barcode','0','0' )"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
        cmd.Parameters.AddWithValue("@Remarks", "Dismantled barcode: " & Me.T_BARCODE.Text)
        cmd.Parameters.AddWithValue("@Barcode", Me.T_BARCODE.Text)
        cmd.Parameters.AddWithValue("@Description", "Dismantled Barcode: " & Me.T_BARCODE.Text)
        ' Weight here and in the loss row is taken from the text box, while the bulk merge used
        ' dsItem's value.
        cmd.Parameters.AddWithValue("@G_Weight_Gold", Me.T_WeightGold.Text)
        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
        If Item_Type = "Piece" Then
            cmd.Parameters.AddWithValue("@Stock_Qty", New_Qty)
        End If
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' Records what was dismantled with the cost figure worked out by Search_Item.
        sql = " Insert into Gold_Dismantling_Loss ( Barcode,Entry_Date,Warehouse,Weight,Money_Price,Stock_Type,Inventory_Type) values (
                @Barcode, @Entry_Date, @Warehouse, @Weight, @Money_Price , @Stock_Type,
                @Inventory_Type )"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Barcode", Me.T_BARCODE.Text)
        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@Weight", Me.T_WeightGold.Text)
        ' If(x, "") sends an empty string when Labor_Cost_Total is Nothing, as it is for inventory
        ' types other than the three handled in Search_Item.
        cmd.Parameters.AddWithValue("@Money_Price", If(Labor_Cost_Total, ""))
        cmd.Parameters.AddWithValue("@Stock_Type", Me.T_Stock_Type.Text)
        cmd.Parameters.AddWithValue("@Inventory_Type", If(Inventory_Type, ""))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        LocalizedMsgBox("Dismantling Done Successfully!")
        ' Clear_Fields disables B_Dismantle, so another dismantle needs a fresh search.
        Clear_Fields()
    End Sub
    ''' <summary>
    ''' Subtracts the weight in T_WeightGold from the lowest-ID Purchase Order row for the barcode
    ''' in any warehouse, keeps its quantity, and logs the deduction.
    ''' </summary>
    Public Sub Trigger_Changes()
        ' Now is stored as text in the String field and reused as the audit entry date.
        Entry_Date = Now()

        If Me.T_BARCODE.Text <> "" Then
            sql = " Select Qty,G_Weight_Gold,Warehouse,ID,G_Stock_Type from Inventory 
           where delete_flag='0' and Inventory_Type ='Purchase Order' and
            Barcode=@Barcode order by id asc "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Barcode", Me.T_BARCODE.Text)
            adp = New SqlDataAdapter(cmd)
            Dim ds As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds)
            con.Close()
            If ds.Rows.Count = 0 Then
                LocalizedMsgBox("The Barcode behind this Stock no longer exists")
                Exit Sub
            End If
            QTY_Old = ds.Rows(0).Item("Qty")
            Gold_Old = ds.Rows(0).Item("G_Weight_Gold")
            Warehouse = ds.Rows(0).Item("Warehouse")
            Inventory_Id = ds.Rows(0).Item("ID")
            Stock_Type = ds.Rows(0).Item("G_Stock_Type")
            ' The old quantity is converted to an integer and written back as it was; only the
            ' weight changes.
            Dim QTY_For_SQL As String = CType((QTY_Old), Integer)
            ' For example 50 on hand minus 5.2 entered stores 44.8; the box must hold a number or
            ' CDbl throws.
            Total_Weight = CDbl(Gold_Old) - CDbl(T_WeightGold.Text)

            sql = " Update Inventory set  QTY=@QTY,G_Weight_Gold=@G_Weight_Gold  Where Id =@Id"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@QTY", QTY_For_SQL)
            cmd.Parameters.AddWithValue("@G_Weight_Gold", Total_Weight)
            cmd.Parameters.AddWithValue("@Id", Inventory_Id)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            sql = "Insert into inventory_Audit_log (Warehouse,Employee,Barcode, Qty, G_Weight_Gold,
                Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,@Barcode,
              '0', @G_Weight_Gold,
                @Entry_Date,'Prod Inventory Deduct',@Weight_Gold,@Stock_Qty )"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Warehouse", Warehouse)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@Barcode", Me.T_BARCODE.Text)
            ' The logged change is the entered weight with a "-" prefix, e.g. "-5.2"; Weight_Gold
            ' carries the remaining balance.
            cmd.Parameters.AddWithValue("@G_Weight_Gold", "-" & Me.T_WeightGold.Text)
            cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
            cmd.Parameters.AddWithValue("@Weight_Gold", Total_Weight)
            cmd.Parameters.AddWithValue("@Stock_Qty", QTY_For_SQL)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If
        ' These three boxes are cleared even when the barcode was empty; the stock type box and
        ' button are left as they were.
        Me.T_BARCODE.Clear()
        Me.T_Carat.Clear()
        Me.T_WeightGold.Clear()
    End Sub
    ''' <summary>
    ''' Validates the inputs, loads the matching row into dsItem, copies its values into the form
    ''' and fields, and works out Labor_Cost_Total for the loss record.
    ''' </summary>
    Public Sub Search_Item()
        If Me.T_BARCODE.Text = "" Then
            LocalizedMsgBox("Barcode is mandatory!")
            Exit Sub
        End If
        If Me.CB_Warehouse.Text = "" Then
            LocalizedMsgBox("Warehouse is mandatory!")
            Exit Sub
        End If
        ' A Piece row counts only with Qty > 0 and any other type only with weight > 0, so a Piece
        ' with Qty 0 reports "Barcode Doesn't Exist".
        sql = "Select ID,Qty,G_Weight_Gold,Description,G_Item_Type,G_Stock_Type,Inventory_Type,MD_Carat,G_Labor_Cost_Price,G_Labor_Cost_Fixed,T_Overall_Cost
            from Inventory where delete_Flag='0' and  (
    (G_Item_Type = 'Piece' AND Qty > 0) 
    OR 
    (G_Item_Type <> 'Piece' AND G_Weight_Gold > 0)
)
        and Barcode=@Barcode 
        and warehouse=@Warehouse "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Barcode", Me.T_BARCODE.Text)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        adp = New SqlDataAdapter(cmd)
        ' Clearing first keeps an earlier row from remaining in row 0 when nothing matches.
        dsItem.Clear()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dsItem)
        con.Close()
        If dsItem.Rows.Count = 0 Then
            LocalizedMsgBox("Barcode Doesn't Exist")
            Clear_Fields()
        Else
            B_Dismantle.Enabled = True
            ' Recorded only on success, which is what enables the guard in B_Dismantle_Click.
            Searched_Barcode = Me.T_BARCODE.Text
            Me.T_WeightGold.Text = dsItem.Rows(0).Item("G_Weight_Gold").ToString
            Me.T_Stock_Type.Text = dsItem.Rows(0).Item("G_Stock_Type").ToString
            Me.T_Carat.Text = dsItem.Rows(0).Item("MD_Carat").ToString
            Inventory_Type = dsItem.Rows(0).Item("Inventory_Type").ToString
            Item_Type = dsItem.Rows(0).Item("G_Item_Type").ToString
            Me.T_QTY.Text = dsItem.Rows(0).Item("QTY").ToString
            Labor_Cost_Gram = dsItem.Rows(0).Item("G_Labor_Cost_Price").ToString
            Labor_Cost_Fixed = dsItem.Rows(0).Item("G_Labor_Cost_Fixed").ToString
            Overall_Cost = dsItem.Rows(0).Item("T_Overall_Cost").ToString
            If Inventory_Type = "Purchase Order" Then
                ' The string fields are converted to numbers here. Example: 12 per gram × 5.2 g +
                ' 30 fixed = 92.4. Any other inventory type leaves Labor_Cost_Total as
                ' Nothing.
                Labor_Cost_Total = If(Labor_Cost_Gram = "", "0", Labor_Cost_Gram) * T_WeightGold.Text + If(Labor_Cost_Fixed = "", "0", Labor_Cost_Fixed)
            ElseIf Inventory_Type = "Diamond PO" Or Inventory_Type = "Gold PO" Then
                ' These two PO types use the stored overall cost text as is, with no weight
                ' calculation.
                Labor_Cost_Total = Overall_Cost
            Else
                Labor_Cost_Total = Nothing
            End If
        End If

    End Sub
    ''' <summary>
    ''' Resets the inputs and disables dismantling; T_QTY and the cached fields keep their last
    ''' values until the next search overwrites them.
    ''' </summary>
    Public Sub Clear_Fields()
        Me.T_BARCODE.Clear()
        Me.T_WeightGold.Clear()
        Me.T_Carat.Clear()
        Me.T_Stock_Type.Clear()
        Me.B_Dismantle.Enabled = False
        Me.T_BARCODE.Focus()
    End Sub
End Class
