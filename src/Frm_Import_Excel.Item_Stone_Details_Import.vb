' Imports a comma-separated stone list into the form's grid, then writes each grid row to the
' database as a stone detail tied to an inventory item. Button15 must run first: its header line
' names the grid columns that Button16 reads by name. For each row, Button16 reuses the item's
' Inventory_Stone_main id or creates one, inserts the detail, and writes the id back to Inventory.
' It then recomputes the main-diamond carat total for Diamond PO items. Both handlers use the
' form's con, sql, cmd and adp fields, opening and closing con around each command, so con must be
' closed on entry.
Imports System.Data
Imports System.Data.SqlClient
Imports System.IO

Partial Public Class Frm_Import_Excel
    Inherits System.Windows.Forms.Form


    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        Dim File_Name As String = T_Directory.Text
        Using stream_reader As New StreamReader(File_Name)
        Dim tba As New DataTable

        Dim line As String()
        ' The first line becomes the header, and exactly its first 14 fields become column names.
        ' Button16 reads ID, Entry_Date, Barcode, Description, Carat, Cut, Clarity, Color,
        ' Stones_Qty, Stone_Name, Dimensions and Price_Per_Carat, so the header must contain these
        ' names.
        line = stream_reader.ReadLine.Split(",")
        tba.Columns.AddRange({New DataColumn(line(0)), New DataColumn(line(1)), New DataColumn(line(2)), New DataColumn(line(3)), New DataColumn(line(4)), New DataColumn(line(5)), New DataColumn(line(6)), New DataColumn(line(7)), New DataColumn(line(8)), New DataColumn(line(9)), New DataColumn(line(10)), New DataColumn(line(11)), New DataColumn(line(12)), New DataColumn(line(13))}) ' Column counts

        Dim drw As DataRow
        Do While stream_reader.EndOfStream = False
            ' Each data line is split on every comma. Fields past the 14th are dropped, and a line
            ' with fewer than 14 fields raises IndexOutOfRangeException.
            line = stream_reader.ReadLine.Split(",")

            drw = tba.NewRow

            drw.ItemArray = {line(0), line(1), line(2), line(3), line(4), line(5), line(6), line(7), line(8), line(9), line(10), line(11), line(12), line(13)}
            tba.Rows.Add(drw)


        Loop
        ' The grid is bound only after the whole file has been read, so a failing line leaves the
        ' grid as it was.
        DG.DataSource = tba
        End Using

    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        Dim i As Integer
        Dim Inv_ST_MID As String
        i = 0
        ' The loop stops one short of RowCount, so the grid's last row is never imported.
        Do While i < DG.RowCount - 1
            ' The lookup skips a null Inv_ST_MID, so an item with null and an item with "0" both
            ' fall through to creating a new main row.
            sql = "select Inv_ST_MID from Inventory where ID=@ID and Inv_ST_MID is not null "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG.Item("ID", i).Value.ToString
            adp = New SqlDataAdapter(cmd)
            Dim tbl As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(tbl)
            con.Close()

            ' An item already holding, say, Inv_ST_MID 57 gets its new detail added under 57.
            ' Otherwise a fresh main row is made.
            If tbl.Rows.Count > 0 Then
                If tbl.Rows(0)("Inv_ST_MID").ToString <> "0" Then
                    Inv_ST_MID = tbl.Rows(0)("Inv_ST_MID").ToString
                Else
                    ' The insert adds a placeholder row only to obtain a new identity.
                    ' SCOPE_IDENTITY in the same batch returns that id, and ExecuteScalar hands it
                    ' back to be stored as text.
                    sql = "Insert into Inventory_Stone_main (Dummy) values('')  ; SELECT SCOPE_IDENTITY()"
                    cmd = New SqlCommand(sql, con)
                    con.Open()
                    Inv_ST_MID = cmd.ExecuteScalar()
                    con.Close()
                End If
            Else
                sql = "Insert into Inventory_Stone_main (Dummy) values('')  ; SELECT SCOPE_IDENTITY()"
                cmd = New SqlCommand(sql, con)
                con.Open()
                Inv_ST_MID = cmd.ExecuteScalar()
                con.Close()
            End If


            sql = " Insert into  Inventory_Stone_Details (Inv_ST_MID, Entry_Date, Modified_By,
Inventory_ID, Barcode, Description,
 Carat, Cut, Clarity, Color, Stones, Stone_Type, Dimensions, Certificate_Number,
            Purchase_Carat, Total_Cost, Selling_Carat, 
                  Total_Selling, Approximate_Weight, Import_Flag, Import_Barcode, Delete_Flag,Sell_Stone_Per_Piece )
                    Values (@Inv_ST_MID, @Entry_Date, @Modified_By, @Inventory_ID, @Barcode, 
                @Description, @Carat,
                @Cut, @Clarity, @Color, @Stones, @Stone_Type, @Dimensions, @Certificate_Number,
                @Purchase_Carat, @Total_Cost, @Selling_Carat, 
                  @Total_Selling, @Approximate_Weight, 
                    @Import_Flag, @Import_Barcode, @Delete_Flag ,@Sell_Stone_Per_Piece)
    
                "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Inv_ST_MID", SqlDbType.NVarChar).Value = Inv_ST_MID
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = DG.Item("Entry_Date", i).Value.ToString
            cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text

            cmd.Parameters.Add("@Inventory_ID", SqlDbType.NVarChar).Value = DG.Item("ID", i).Value.ToString
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = DG.Item("Barcode", i).Value.ToString
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DG.Item("Description", i).Value.ToString
            cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = DG.Item("Carat", i).Value.ToString
            cmd.Parameters.Add("@Cut", SqlDbType.NVarChar).Value = DG.Item("Cut", i).Value.ToString
            cmd.Parameters.Add("@Clarity", SqlDbType.NVarChar).Value = DG.Item("Clarity", i).Value.ToString
            cmd.Parameters.Add("@Color", SqlDbType.NVarChar).Value = DG.Item("Color", i).Value.ToString
            cmd.Parameters.Add("@Stones", SqlDbType.NVarChar).Value = DG.Item("Stones_Qty", i).Value.ToString
            cmd.Parameters.Add("@Stone_Type", SqlDbType.NVarChar).Value = DG.Item("Stone_Name", i).Value.ToString
            cmd.Parameters.Add("@Dimensions", SqlDbType.NVarChar).Value = DG.Item("Dimensions", i).Value.ToString
            ' The certificate number is always blank on import.
            cmd.Parameters.Add("@Certificate_Number", SqlDbType.NVarChar).Value = ""

            cmd.Parameters.Add("@Purchase_Carat", SqlDbType.NVarChar).Value = DG.Item("Price_Per_Carat", i).Value.ToString
            ' VB converts both strings to Double before multiplying, so Price_Per_Carat "1200" and
            ' Carat "0.5" give 600. Non-numeric text raises InvalidCastException. Total_Selling
            ' gets the same product.
            cmd.Parameters.Add("@Total_Cost", SqlDbType.NVarChar).Value = DG.Item("Price_Per_Carat", i).Value.ToString * DG.Item("Carat", i).Value.ToString
            cmd.Parameters.Add("@Total_Selling", SqlDbType.NVarChar).Value = DG.Item("Price_Per_Carat", i).Value.ToString * DG.Item("Carat", i).Value.ToString

            ' Carat is compared as a number, so "0" and "0.00" both store a Selling_Carat of "0".
            ' Any other carat copies the price per carat.
            If DG.Item("Carat", i).Value.ToString <> 0 Then
                cmd.Parameters.Add("@Selling_Carat", SqlDbType.NVarChar).Value = DG.Item("Price_Per_Carat", i).Value.ToString
            Else
                cmd.Parameters.Add("@Selling_Carat", SqlDbType.NVarChar).Value = "0"
            End If
            cmd.Parameters.Add("@Sell_Stone_Per_Piece", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@Approximate_Weight", SqlDbType.NVarChar).Value = "1"

            cmd.Parameters.Add("@Import_Flag", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@Import_Barcode", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"

            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' Writing the id back links the item to its main row. A later run for the same ID then
            ' reuses it, and the closing total update can join on it.
            sql = " Update Inventory set Inv_ST_MID=@Inv_ST_MID where ID =@ID "
            con.Open()
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Inv_ST_MID", SqlDbType.NVarChar).Value = Inv_ST_MID
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG.Item("ID", i).Value.ToString

            cmd.ExecuteNonQuery()
            con.Close()

            i = i + 1

        Loop

        Cls_Other_Functions.LocalizedMsgBox("Import was done successfully, Now Total Diamond Weight will be updated")

        ' MD_Carat becomes the sum of non-deleted detail carats under the item's main id, with
        ' non-numeric carats counted as 0. For example, "0.5", "0.25" and "abc" give 0.75. With no
        ' matching details, SUM yields NULL. The other stone counts, prefixes and specs are reset.
        ' Rows with a null Inv_ST_MID fail the <> '0' test and are left untouched.
        sql = " Update Inventory set MD_Carat = (Select SUM(CASE WHEN isnumeric(Carat) <> 0 THEN CAST(Carat AS float) ELSE 0 END)
                            from Inventory_Stone_Details
                            where Inventory_Stone_Details.Delete_Flag='0' and Inventory_Stone_Details.Inv_ST_MID =Inventory.Inv_ST_MID
                            and Carat <>'' and Carat is not null)
, OD_Carat ='0',CS_Carat='0',MD_Stones_Qty='0',OD_Stones_Qty='0',CS_Stones_Qty='0',Prefix1='', Prefix2='', Prefix3='', 
MD_Specs='', OD_Specs='', CS_Specs=''
                where Inventory_Type='Diamond PO' and Inv_ST_MID <>'0'  and Delete_Flag='0' 
                            "
        cmd = New SqlCommand(sql, con)
        con.Open()
        Dim eff As Integer
        ' eff is the number of Inventory rows this update changed, and it is shown in the closing
        ' message.
        eff = cmd.ExecuteNonQuery()
        con.Close()

        Cls_Other_Functions.LocalizedMsgBox("Stones Details update total inventory of " & eff)

    End Sub

End Class
