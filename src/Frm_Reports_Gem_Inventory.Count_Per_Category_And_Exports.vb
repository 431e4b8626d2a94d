' Loads filtered stone inventory into the grid DG and exports it to CSV for the gem inventory
' report form. Button3 reads stone-detail rows through query parameters. The export load reads
' Stones_Inventory with its filters embedded in the SQL text and adds LBP values from
' Frm_Main.LBP_RATE_Buy. Both loaders share the form's sql, con, cmd and adp fields and the S_ID
' that the supplier combo resolves, and both call Clear_Fields first. B_Export_Report reads grid
' columns by the names the export load selects, so that load must run before exporting.
Imports System.Data.SqlClient
Imports System.IO


Partial Public Class Frm_Reports_Gem_Inventory
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads stone-detail rows of in-stock items (Qty &gt; 0, neither table's row deleted). Each
    ''' filter is added only when its control has a value.
    ''' </summary>
    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles Button3.Click
        Clear_Fields()

        ' ISNUMERIC guards the cast, so a Carat text that is not a number shows as 0 instead of
        ' failing the whole query.
        sql = " Select I.Barcode,ISD.Stone_Type,Import_Barcode,
        CASE WHEN isnumeric(isd.Carat) <> 0 THEN CAST(isd.Carat AS float) ELSE 0 END as [Carat],Cut,Stones,
      isd.total_Cost as [Cost Price],isd.Total_Selling as [Selling Price],  isd.Clarity,isd.Color,isd.Certificate_Number

From Inventory_Stone_Details ISD,Inventory I
where ISD.Inv_ST_MID=I.Inv_ST_MID and I.Delete_Flag='0' and ISD.Delete_Flag='0'
and I.Qty >0
            "
        If T_S_REF_NUMBER.Text <> "" Then
            sql &= " and I.Barcode=@Barcode "
        End If
        If CB_Certificate.Checked Then
            sql &= " and ISD.Certificate_Number  <>'' "
        End If
        If CB_S_Category.Text <> "" Then
            sql &= " and I.CT_ID=@CT_ID "
        End If
        If T_Description.Text <> "" Then
            sql &= " and I.Description like '%' + @Description + '%'"
        End If
        If CB_ALL_DATES.Checked = False Then
            ' The picker text is pasted into the SQL as a literal, so it must be in a date format
            ' SQL Server reads. The two times cover both days whole.
            sql &= " and I.entry_date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM'"
        End If
        If CB_Prices_Secondary_Currency.Checked Then
            sql &= " and I.Secondary_Currency_Flag ='1' "
        End If
        If S_ID <> "" Then
            sql &= " and I.S_ID = @S_ID "
        End If
        If CB_Warehouse.Text <> "" Then
            sql &= " and I.warehouse=@Warehouse "
        End If
        If CB_Collection.Text <> "" Then
            sql &= " and I.Collection=@Collection "
        End If
        If CB_Origin.Text <> "" Then
            sql &= " and I.Origin=@Origin "
        End If
        If CB_Clarity.Text <> "" Then
            sql &= " and ISD.Clarity=@Clarity "
        End If
        sql &= " Order by i.ID asc"

        ' Every parameter is added whether or not its filter was appended, and the query ignores
        ' the unused ones. If(CT_ID, "") and If(S_ID, "") still give a value when the field is
        ' Nothing.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Barcode", T_S_REF_NUMBER.Text)
        cmd.Parameters.AddWithValue("@CT_ID", If(CT_ID, ""))
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
        cmd.Parameters.AddWithValue("@Origin", CB_Origin.Text)
        cmd.Parameters.AddWithValue("@Clarity", CB_Clarity.Text)
        adp = New SqlDataAdapter(cmd)
        ' The adapter holds this same command, so the 360-second timeout applies to Fill too.
        cmd.CommandTimeout = 360 'I put here because I have a lot of data
        Dim T As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(T)
        Finally
            con.Close()
        End Try
        DG.DataSource = T


        ' Columns are addressed by their position in the select list: 3 is Carat, 6 Cost Price and
        ' 7 Selling Price. Reordering the select list moves these formats onto other columns.
        DG.Columns(6).DefaultCellStyle.Format = "N2"
        DG.Columns(3).DefaultCellStyle.Format = "N2"
        DG.Columns(7).DefaultCellStyle.Format = "N2"
    End Sub
    ''' <summary>
    ''' Loads Stones_Inventory rows shaped for B_Export_Report; the aliased column names are the
    ''' ones the export reads back.
    ''' </summary>
    Private Sub B_Load_To_Export_Odoo_Click(sender As Object, e As EventArgs) Handles B_Load_To_Export_Odoo.Click
        Clear_Fields()

        ' The buying rate is pasted into the SQL as text and multiplies each USD price. For
        ' example, a discounted carat price of 200, Carat 1.5 and a rate of 10 give 200, 2000, 300
        ' and 3000 in the four price columns.
        sql = " select  Entry_Date, Barcode, Description, Carat, 
                Purchase_Price_Carat_After_Discount as [Carat Price USD],
                (Purchase_Price_Carat_After_Discount*" & Frm_Main.LBP_RATE_Buy & ") as [Carat Price LBP],
                (Purchase_Price_Carat_After_Discount*carat) as [Total Balance USD],
                ((Purchase_Price_Carat_After_Discount*carat) *" & Frm_Main.LBP_RATE_Buy & " ) as [Total Balance LBP]
                 From Stones_Inventory G, suppliers S, Setup_Category C ,Display  
                  where S.Id = G.S_ID And  C.ID = G.CT_ID And g.delete_flag='0' "

        If T_S_REF_NUMBER.Text <> "" Then
            ' Filters here are embedded as literals. Text values have their single quotes doubled,
            ' so a value such as 5'A stays inside its string.
            sql &= " and Barcode='" & T_S_REF_NUMBER.Text.Replace("'", "''") & "' "
        End If
        If CB_Certificate.Checked Then
            sql &= " and Certificate_Flag = '1' "
        End If
        If CB_S_Category.Text <> "" Then
            sql &= " and CT_ID='" & CT_ID & "' "
        End If
        If CB_Group.Text <> "" Then
            sql &= " and Item_Group= '" & CB_Group.Text.Replace("'", "''") & "' "
        End If
        If T_Description.Text <> "" Then
            sql &= " and Description like '%" & T_Description.Text.Replace("'", "''") & "%'"
        End If
        If CB_ALL_DATES.Checked = False Then
            sql &= " and G.entry_date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM'"
        End If
        If CB_Prices_Secondary_Currency.Checked Then
            sql &= " and Secondary_Currency_Flag ='1' "
        End If
        If S_ID <> "" Then
            sql &= " and S_ID = '" & S_ID & "' "
        End If
        If CB_Warehouse.Text <> "" Then
            sql &= " and warehouse='" & CB_Warehouse.Text.Replace("'", "''") & "' "
        End If
        If CB_Collection.Text <> "" Then
            sql &= " and Collection='" & CB_Collection.Text.Replace("'", "''") & "' "
        End If
        If CB_Origin.Text <> "" Then
            sql &= " and Origin='" & CB_Origin.Text.Replace("'", "''") & "' "
        End If
        If CB_Stone_Treatment.Text <> "" Then
            sql &= " and Stone_Treatment='" & CB_Stone_Treatment.Text.Replace("'", "''") & "' "
        End If
        If CB_Clarity.Text <> "" Then
            sql &= " and Clarity='" & CB_Clarity.Text.Replace("'", "''") & "' "
        End If
        If CB_COLOR.Text <> "" Then
            sql &= " and Color='" & CB_COLOR.Text.Replace("'", "''") & "' "
        End If
        ' Filter_My_Barcodes rebuilds MyBarcodeFilter from DG_Catalog_Barcodes first. With
        ' barcodes A and B it appends " and Barcode in ( 'A','B') ", and with none it appends
        ' nothing.
        If CB_Load_Filetered_Barcodes.Checked Then
            Call Filter_My_Barcodes()
            sql &= MyBarcodeFilter
        End If
        If CB_CUT.Text <> "" Then
            sql &= " and Cut='" & CB_CUT.Text.Replace("'", "''") & "' "
        End If
        If CB_STONE_NAME.Text <> "" Then
            sql &= " and Stone_Type='" & CB_STONE_NAME.Text.Replace("'", "''") & "' "
        End If
        'quantity 
        If RB_QTY_Greater_Zero.Checked Then
            ' Per-piece stones (Sell_Stone_Per_Piece = '1') are measured by Stones_Qty, and all
            ' others by Carat.
            sql &= " and (( Carat > 0 and Sell_Stone_Per_Piece <> '1' ) or ( Stones_Qty > 0 and Sell_Stone_Per_Piece = '1' )  )"
        ElseIf RB_QTY_Less_1.Checked And T_NUM.Text <> "" Then
            ' Applies only when T_NUM has text; otherwise no quantity filter is added. The number
            ' is sent as a quoted literal that SQL Server converts for the comparison.
            sql &= " and ( (Carat < '" & T_NUM.Text.Replace("'", "''") & "' and Sell_Stone_Per_Piece <> '1' ) or (Stones_Qty < '" & T_NUM.Text.Replace("'", "''") & "' and Sell_Stone_Per_Piece = '1' ) ) "
        ElseIf RB_Carat_Between.Checked Then
            ' Leaving here runs no query, so the grid keeps its previous rows while the totals are
            ' already cleared.
            If T_Range_Min.Text = "" Or T_Range_Max.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Min and Max Range are Mandatory!")
                Exit Sub
            End If
            sql &= " and ( Carat between  '" & T_Range_Min.Text.Replace("'", "''") & "' and '" & T_Range_Max.Text.Replace("'", "''") & "' ) "
        End If
        ''''Add Order By As its queries is taken from knowledge gain

        If CB_Order_By.Text = "Order by Round,Cut,Carat,Color,Clarity asc" Then
            ' The CASE puts shapes whose Cut starts with 'Round' first: 'Round Brilliant' sorts as
            ' 0 and 'Oval' as 1, then the listed columns break ties.
            sql &= " Order by 
CASE 
    WHEN SUBSTRING(G.Cut, 1,5 ) = 'Round' THEN 0
    ELSE 1
  END,G.Cut asc,Carat asc,Color asc,Clarity asc,Certificate_Type asc,Dimension_Length asc"
        ElseIf CB_Order_By.Text = "Order by Round,Cut,Carat,Color,Clarity desc" Then
            sql &= " Order by 
CASE 
    WHEN SUBSTRING(Cut, 1,5 ) = 'Round' THEN 0
    ELSE 1
   END,Cut asc,Carat desc,Color asc,Clarity asc,Certificate_Type asc,Dimension_Length asc"
        ElseIf CB_Order_By.Text = "" OrElse CB_Order_By.FindStringExact(CB_Order_By.Text) < 0 Then
            ' Empty or unlisted text falls back to sorting by Cut and then Carat.
            sql &= " Order by Cut, Carat asc"
        Else
            ' A listed item is appended verbatim, so every item in CB_Order_By must be a complete
            ' ORDER BY clause.
            sql &= " " & CB_Order_By.GetItemText(CB_Order_By.Items(CB_Order_By.FindStringExact(CB_Order_By.Text)))
        End If

        Print_Sql = sql
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        cmd.CommandTimeout = 360 'I put here because I have a lot of data
        Dim T As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(T)
        Finally
            con.Close()
        End Try
        DG.DataSource = T


        'fill totals

        T_Total_Stones_Cost_Price.Text = "0"
        T_Total_Carats.Text = "0"
        T_Total_Stones.Text = "0"
        T_Total_Estimate_Selling.Text = "0"

        T_Total_Stones_Cost_Price.Text = Format(T_Total_Stones_Cost_Price.Text, "Standard")
        T_Total_Estimate_Selling.Text = Format(T_Total_Estimate_Selling.Text, "Standard")


    End Sub

    ''' <summary>
    ''' Writes the grid to a new CSV named with a timestamp down to milliseconds.
    ''' Export_CSV_Directory is joined to the file name without a separator, so it must end with
    ''' one.
    ''' </summary>
    Private Sub B_Export_Report_Click(sender As Object, e As EventArgs) Handles B_Export_Report.Click
        Dim Export_Path As String = Frm_Main.Export_CSV_Directory
        If Not Directory.Exists(Export_Path) Then
            Directory.CreateDirectory(Export_Path)
        End If

        Dim CurrentDate As String
        Dim CurrentDateTime As String = Now()

        CurrentDate = Now.ToString("ddMMyyyyHHmmssfff")
        Dim SaveFiDLG_FILE_NAME As String = Export_Path & "Stock_Gems_Odoo_" & CurrentDate & ".csv"
        Try
            ' Removes any leftover file of the same name. A failed delete is ignored, and
            ' AppendText then adds to that file.
            IO.File.Delete(SaveFiDLG_FILE_NAME)
        Catch
        End Try
        Dim Txt As String = ""
        Dim SW As IO.StreamWriter = File.AppendText(SaveFiDLG_FILE_NAME)
        Try
        If File.Exists(SaveFiDLG_FILE_NAME) Then
            SW.Write("Entry Date,Item Code,Description,Carat,Carat Price USD,Carat Price LBP,Total Balance USD, Total Balance LBP")
            SW.Write(Environment.NewLine)
            Dim Row_Count As String = DG.RowCount - 1
            Dim i As Integer = 0
            ' Stops before the last grid row, treating it as the blank new-row entry.
            Do While i < DG.RowCount - 1
                ' Cells are read by column name, so the grid must hold the export load's columns.
                ' Otherwise this throws, and the Finally still closes the file.
                SW.Write(DG("Entry_Date", i).Value.ToString & ",")
                SW.Write(DG("Barcode", i).Value.ToString & ",")
                ' Only Description is quoted, with inner quotes doubled per CSV rules: 5" ring
                ' becomes "5"" ring".
                SW.Write("""" & DG("Description", i).Value.ToString.Replace("""", """""") & """,")
                SW.Write(DG("Carat", i).Value.ToString & ",")
                SW.Write(DG("Carat Price USD", i).Value.ToString & ",")
                SW.Write(DG("Carat Price LBP", i).Value.ToString & ",")
                SW.Write(DG("Total Balance USD", i).Value.ToString & ",")
                SW.Write(DG("Total Balance LBP", i).Value.ToString)
                SW.Write(Environment.NewLine)
                i += 1
            Loop
        End If
        Finally
            SW.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Export Successfully Done.")

        ' Process.Start on a folder path opens that folder in the shell's file browser.
        Process.Start(Frm_Main.Export_CSV_Directory)

    End Sub
    ''' <summary>
    ''' Resolves the chosen supplier name to its ID in S_ID, which both loaders use as a filter.
    ''' </summary>
    Private Sub CB_Supplier_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Supplier.SelectedIndexChanged
        Try
            sql = " Select ID FROM Suppliers where Name =@Name and delete_flag ='0'  "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", CB_Supplier.Text)
            adp = New SqlDataAdapter(cmd)
            Dim T As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(T)
            con.Close()
            DG_TEMP.DataSource = T
            ' Reads the first matching row; with no match this throws and the Catch below runs.
            S_ID = DG_TEMP.Item(0, 0).Value.ToString
        Catch
            ' On any failure the combo text and S_ID are cleared, so the next load runs without a
            ' supplier filter.
            con.Close()
            CB_Supplier.Text = ""
            S_ID = ""
        End Try
    End Sub

    ''' <summary>
    ''' Empties the three total boxes. Each loader calls it first, so old totals never sit beside
    ''' new rows.
    ''' </summary>
    Sub Clear_Fields()
        T_Total_Carats.Clear()
        T_Total_Estimate_Selling.Clear()
        T_Total_Stones_Cost_Price.Clear()
    End Sub

End Class
