' Supports a sales report form in four ways: the user builds a list of categories to exclude, the
' list becomes a SQL NOT IN clause, a price-range summary of sales net of returns is run, and the
' rows of the grid DG are exported to a CSV file with invoice-style columns. The exclusion grid
' DG_Sales_Category is bound to dsEX, so adding goes through that table while removal acts on grid
' rows. Filter_My_Categories reads whatever rows remain when it is called. The range query fills
' DG, while the export reads DG by column names such as Inv/Ret#, Name and Final_Price, so the
' export needs DG to hold a result with those columns.
Imports System.Data.SqlClient
Imports System.IO

Partial Public Class Frm_Reports_Sales
    Inherits System.Windows.Forms.Form

    Private Sub B_Add_Multiple_Categories_Click(sender As Object, e As EventArgs) Handles BP_Add_Multiple_Categories.Click
        ' Reads the ID and Category columns of the item behind the combo box and trims the name. A
        ' selection is required, since with none SelectedItem gives Nothing and the lookup fails.
        ' Duplicates are not checked, so adding a category twice repeats its ID in the later NOT
        ' IN list.
        dsEX.Rows.Add(CB_Category_Filter.SelectedItem("ID"), CB_Category_Filter.SelectedItem("Category").trim)
        ' Binding dsEX here makes the grid show the table, including the row just added.
        DG_Sales_Category.DataSource = dsEX
        ' Clearing the text and returning focus lets the user type the next category straight
        ' away.
        CB_Category_Filter.Text = ""
        CB_Category_Filter.Focus()
    End Sub

    ''' <summary>
    ''' Turns the IDs in the exclusion grid into a clause kept in MyCategoryFilter. It must run once
    ''' the list is final, because it reads the grid at the time of the call.
    ''' </summary>
    Sub Filter_My_Categories()
        Dim MyPattern As String = ","
        Dim MyPattern2 As String = "'"
        Dim MyCategories As String = ""

        For Each row As DataGridViewRow In DG_Sales_Category.Rows
            If Not row.IsNewRow Then
                ' Each ID is wrapped in single quotes and followed by a comma, so IDs 5 and 7 give
                ' '5','7', with a trailing comma.
                MyCategories &= MyPattern2 & DG_Sales_Category.Item("ID", row.Index).Value.ToString() & MyPattern2 & MyPattern
            End If
        Next
        Try
            ' Drops the first quote and the last quote-and-comma, because the clause below
            ' supplies them. For example, '5','7', (8 characters) becomes 5','7 through
            ' Substring(1, 5). With no rows the string is empty, Substring throws, the empty Catch
            ' swallows it, and the list stays empty.
            MyCategories = MyCategories.Substring(1, MyCategories.Length - 3)
        Catch : End Try

        ' With 5 and 7 the clause reads and OD.CT_Id not in ( '5','7'). With an empty grid it
        ' becomes not in ( ''), which compares against a single empty string.
        MyCategoryFilter = " and OD.CT_Id not in ( '" & MyCategories & "') "
    End Sub

    ''' <summary>
    ''' Clicking any cell content removes the first selected row, which is not necessarily the row
    ''' that was clicked. Removing the uncommitted new row raises an exception, which the empty
    ''' Catch swallows.
    ''' </summary>
    Private Sub DG_Sales_Category_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Sales_Category.CellContentClick
        Try
            If DG_Sales_Category.SelectedRows.Count > 0 Then
                Dim SelectedRow As DataGridViewRow = DG_Sales_Category.SelectedRows(0)
                DG_Sales_Category.Rows.Remove(SelectedRow)
            End If
        Catch : End Try
    End Sub

    Private Sub B_Export2_Click(sender As Object, e As EventArgs) Handles B_Export2.Click
        '----open the export Directory
        Dim ExportDirectory As String = Frm_Main.Export_CSV_Directory
        ' The directory is created on first use. The file name is appended to it with no separator
        ' added, so the directory path must already end with one.
        If Not IO.Directory.Exists(ExportDirectory) Then
            IO.Directory.CreateDirectory(ExportDirectory)
        End If

        '----add the time to the file name
        Dim now1 As String = Now
        Dim date_after_replacing As String
        ' The stamp is 17 digits: day, month, four-digit year, 24-hour hour, minutes, seconds and
        ' milliseconds. Two exports in the same millisecond would therefore share a name.
        date_after_replacing = Now.ToString("ddMMyyyyHHmmssfff")
        Dim ExportFile As String = ExportDirectory + "Sold_Jewelry_" + date_after_replacing + ".csv"

        '----delete the current file
        Try
            ' A newly stamped name rarely exists already. If it does, it is removed so that
            ' AppendText starts an empty file; a failed delete is ignored and the rows are then
            ' appended.
            File.Delete(ExportFile)
        Catch : End Try

        ' Declared outside the Try so the Finally can close the writer if any write throws.
        ' Closing it again after the normal Close has no further effect.
        Dim exportWriter As System.IO.StreamWriter = Nothing
        Try

            Dim norow As String = ""
            Dim file As System.IO.StreamWriter
            ' AppendText creates the file when it is missing, so the Exists check below holds
            ' whenever this line succeeds.
            file = IO.File.AppendText(ExportFile)
            exportWriter = file

            If (IO.File.Exists(ExportFile)) Then
                ' There are 13 header columns, and each row writes 13 fields, leaving Terms, Memo
                ' and ItemRate empty. The customer, item and description are quoted when they hold
                ' a comma, a quote or a line break.
                file.Write("InvoiceNo,Customer,InvoiceDate,DueDate,Terms,Location,Memo,Item(Product/Service),ItemDescription,ItemQuantity,ItemRate,ItemAmount,Service Date")
                file.Write(Environment.NewLine)
                Dim TotalR As String = DG.RowCount - 1
                Dim i As Integer = 0
                ' The bound RowCount - 1 leaves out the last grid row, which is the blank new-row
                ' line when the grid allows adding rows.
                Do While i < DG.RowCount - 1
                    ' Fields that are not passed through Csv_Field are written as they stand. A
                    ' DBNull cell prints as an empty field, and dates take the format of the
                    ' current culture.
                    file.Write(DG.Item("Inv/Ret#", i).Value.ToString + ",")
                    file.Write(Csv_Field(DG.Item("Name", i).Value.ToString) + ",")
                    file.Write(DG.Item("Date", i).Value.ToString + ",")
                    ' The same Date value fills both InvoiceDate and DueDate.
                    file.Write(DG.Item("Date", i).Value.ToString + ",")
                    file.Write(",")
                    file.Write(DG.Item("Warehouse", i).Value.ToString + ",")
                    file.Write(",")
                    ' The Item column joins Category and Description with a space before quoting,
                    ' so the space ends up inside the quotes.
                    file.Write(Csv_Field(DG.Item("Category", i).Value.ToString + " " + DG.Item("Description", i).Value.ToString) + ",")
                    file.Write(Csv_Field(DG.Item("Description", i).Value.ToString) + ",")
                    file.Write(DG.Item("Qty", i).Value.ToString + ",")
                    file.Write(",") 'Rate
                    file.Write(DG.Item("Final_Price", i).Value.ToString + ",")
                    file.Write(DG.Item("Date", i).Value.ToString)
                    file.Write(Environment.NewLine)
                    i += 1
                Loop

            End If
            ' Closing here flushes the rows to disk before the success message is shown; the
            ' Finally closes the same writer again.
            file.Close()

            Cls_Other_Functions.LocalizedMsgBox("Export Successfully Done.")
            ' Failing to open the folder is no export error and stays silent.
            Try
                Process.Start(Frm_Main.Export_CSV_Directory)
            Catch : End Try
        Catch ex As Exception
            ' Any failure while opening or writing shows its message, and the partly written file
            ' stays in place.
            Cls_Other_Functions.LocalizedMsgBox(ex.Message)
        Finally
            If exportWriter IsNot Nothing Then exportWriter.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Builds one of three price-range summaries, chosen by the radio buttons, then runs it and
    ''' binds the result to DG. Each variant sums the sales lines within the dates and the returned
    ''' lines as negated sums. The outer query then adds both parts for each Range, so every row is
    ''' a net figure.
    ''' </summary>
    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click

        Clear_Fields()

        If RB_GOLD.Checked = True Then

            ' Gold variant: covers items other than Stones, from Inventory. Each detail line joins
            ' every price range whose from_value to to_value span contains its Final_Price, so a
            ' price on a shared boundary counts in both ranges. Piece items cost Cost_price times
            ' Qty; other items take Cost_price as is. Equiv_Weight scales Weight_Gold by the karat
            ' value over Main_Gold_Fund_Type, both pasted in as text: a weight of 10 with a karat
            ' value of 3 and a fund value of 4 gives 7.5. Unlisted stock types give 0.
            sql = "Select Temp.Range,sum(temp.Total) as [Total], sum(temp.Total_Sales) as [Total_Sales],sum(temp.Total_Cost) as [Total_Cost],sum(temp.Equiv_Weight) as [Equiv_Weight] from(
Select  S.Range,Sum(od.Qty) As [Total],Sum(od.Final_Price) As [Total_Sales], Sum(case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END ) as [Total_Cost],
Sum(case od.Stock_Type when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ")  when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) as [Equiv_Weight]  
            from Order_Main O, Order_Details OD,Clients C , Inventory I, Setup_Price_Range S
            where I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type<> 'Stones'
            and Od.Entry_Date between @FromDate and @ToDate
            and od.delete_Flag='0'  And od.Final_Price BETWEEN s.from_value  and  s.to_value  "
            ' The warehouse condition goes into each part's WHERE before its Group by, so sales
            ' and returns are filtered alike. An empty box leaves all warehouses in.
            If CB_Warehouse.Text <> "" Then
                sql += "  And od.warehouse=@Warehouse"
            End If
            sql += " Group by  S.Range  "
            ' Returns part: rows are picked by the return's Entry_Date rather than the sale date,
            ' and the original line's Final_Price picks the range. Quantity, price and cost come
            ' from the return rows and are negated, while the weight uses the original line's full
            ' Weight_Gold. UNION ALL matches columns by position, so they follow the order of the
            ' sales part.
            sql += "  UNION ALL Select  S.Range,sum(ord.Qty)*(-1), Sum(ord.Final_Price)*(-1), sum(ord.total_Cost)*(-1),
            Sum (Case od.Stock_Type When '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ")   when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ")when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) *(-1)   
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I , Setup_Price_Range S
        where I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type<> 'Stones'
             and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
        and Orr.Entry_Date between @FromDate and @ToDate and od.delete_Flag='0' 
        And od.Final_Price BETWEEN s.from_value  and  s.to_value "
            If CB_Warehouse.Text <> "" Then
                sql += "  And od.warehouse=@Warehouse"
            End If
            ' The outer select adds the sales and return rows of each Range into one net row. A
            ' range with returns but no sales therefore shows negative totals.
            sql += " Group by  S.Range ) as Temp Group by Temp.range "
        ElseIf RB_Gems.Checked = True Then
            ' Gems variant: takes only Stones lines from Stones_Inventory, sums cost plainly and
            ' has no weight column. The outer select renames the inner column names that contain
            ' spaces.
            sql = "Select Temp.Range,sum(temp.Total) as [Total], sum(temp.[Total Sales]) as [Total_Sales],sum(temp.[Total Cost]) as [Total_Cost] from(
select  S.Range,Sum(od.Qty) as [Total],Sum(od.Final_Price) as [Total Sales], sum(od.cost_price) as [Total Cost]
            from Order_Main O, Order_Details OD,Clients C , Stones_Inventory I, Setup_Price_Range S
            where  I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type= 'Stones'
            and Od.Entry_Date between @FromDate and @ToDate
            and od.delete_Flag='0' And od.Final_Price BETWEEN s.from_value  and  s.to_value  "
            If CB_Warehouse.Text <> "" Then
                sql += "  And od.warehouse=@Warehouse"
            End If
            sql += " Group by  S.Range  "
            sql += "  UNION ALL Select  S.Range,sum(ord.Qty)*(-1), Sum(ord.Final_Price)*(-1), sum(ord.total_Cost)*(-1)
           
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Stones_Inventory I , Setup_Price_Range S
        where  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type = 'Stones'
 and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
        and Orr.Entry_Date between @FromDate and @ToDate and od.delete_Flag='0' 
And od.Final_Price BETWEEN s.from_value  and  s.to_value "
            If CB_Warehouse.Text <> "" Then
                sql += "  And od.warehouse=@Warehouse"
            End If
            sql += " Group by S.Range ) as Temp Group by Temp.range "

        Else
            ' Combined variant: four parts (gold sales, gold returns, stone sales and stone
            ' returns), all netted per Range. Here Equiv_Weight comes before Total_Cost, and the
            ' outer select takes column names from the first part only.
            sql = "Select Temp.Range,sum(temp.Total) as [Total], sum(temp.Total_Sales) as [Total_Sales],sum(temp.Total_Cost) as [Total_Cost],sum(temp.Equiv_Weight) as [Equiv_Weight] from(
select  S.Range,Sum(od.Qty) as [Total],Sum(od.Final_Price) as [Total_Sales],
Sum(case od.Stock_Type when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) as [Equiv_Weight] ,
 Sum(case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END ) as [Total_Cost]
            from Order_Main O, Order_Details OD,Clients C , Inventory I, Setup_Price_Range S
            where  I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type<> 'Stones'
            and Od.Entry_Date between @FromDate and @ToDate
            and od.delete_Flag='0' And od.Final_Price BETWEEN s.from_value  and  s.to_value  "
            If CB_Warehouse.Text <> "" Then
                sql += "  And od.warehouse=@Warehouse"
            End If
            sql += " Group by  S.Range  "
            ' Every later part must keep the first part's column order (Range, quantity, sales,
            ' weight, cost), since UNION ALL matches columns by position.
            sql += "  UNION ALL Select  S.Range,sum(ord.Qty)*(-1), Sum(ord.Final_Price)*(-1),
            Sum (Case od.Stock_Type When '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) *(-1)   ,
             sum( ord.total_Cost)*(-1)
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I , Setup_Price_Range S
        where  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type<> 'Stones'
             and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
        and Orr.Entry_Date between @FromDate and @ToDate and od.delete_Flag='0'
And od.Final_Price BETWEEN s.from_value  and  s.to_value "
            If CB_Warehouse.Text <> "" Then
                sql += "  And od.warehouse=@Warehouse"
            End If
            sql += " Group by  S.Range  "
            ' Stone sales also get the weight formula, so a Stones line with a listed Stock_Type
            ' adds to Equiv_Weight. Its cost is plain cost_price.
            sql += " Union ALl select  S.Range,Sum(od.Qty) as [Total],Sum(od.Final_Price) as [Total Sales],
Sum(case od.Stock_Type when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) as [Equiv Weight]  ,
   sum(od.cost_price) 
from Order_Main O, Order_Details OD,Clients C , Stones_Inventory I, Setup_Price_Range S
            where I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type= 'Stones'
            and Od.Entry_Date between @FromDate and @ToDate
            and od.delete_Flag='0' And od.Final_Price BETWEEN s.from_value  and  s.to_value  "
            If CB_Warehouse.Text <> "" Then
                sql += "  And od.warehouse=@Warehouse"
            End If
            sql += " Group by  S.Range  "
            sql += "  UNION ALL Select  S.Range,sum(ord.Qty)*(-1), Sum(ord.Final_Price)*(-1),
            Sum (Case od.Stock_Type When '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) *(-1)   ,
             sum(ord.total_Cost)*(-1) 
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Stones_Inventory I , Setup_Price_Range S
        where I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type= 'Stones'
             and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
        and Orr.Entry_Date between @FromDate and @ToDate and od.delete_Flag='0' And od.Final_Price BETWEEN s.from_value  and  s.to_value  "
            If CB_Warehouse.Text <> "" Then
                sql += "  And od.warehouse=@Warehouse"
            End If
            sql += " Group by  S.Range ) as Temp Group by Temp.range "
        End If


        ' The karat and fund values are already in the query text; only the dates and the
        ' warehouse are sent as parameters.
        cmd = New SqlCommand(sql, con)
        ' The dates go to the server as dates, not as text. With BETWEEN, the range covers the
        ' whole of both the start day and the end day.
        cmd.Parameters.AddWithValue("@FromDate", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@ToDate", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        ' Added even when the box is empty. In that case the query text has no @Warehouse and the
        ' extra parameter is not used.
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        adp = New SqlDataAdapter(cmd)
        cmd.CommandTimeout = 360
        cmd.CommandTimeout = 360

        Dim ds As DataTable = New DataTable
        ' Opened before Fill, so Fill leaves the connection open; the Finally closes it even if
        ' the query fails.
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds)
        Finally
            con.Close()
        End Try

        ' DG now holds the range columns, replacing any earlier result.
        DG.DataSource = ds
        ' Removes the default selection of the first row.
        DG.Rows(0).Selected = False
        ' The totals boxes are emptied because they belong to an earlier result, not to this
        ' summary.
        T_Total_Revenue.Clear()
        T_Total_Sales.Clear()
        T_Total_Gold.Clear()
        T_Total_Costs.Clear()
        T_TOTAL_SALES_AFTER_RETURNS.Clear()
        T_Total_Revenue.Clear()
    End Sub

    Private Sub CB_Group_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Group.SelectedIndexChanged
    End Sub
End Class
