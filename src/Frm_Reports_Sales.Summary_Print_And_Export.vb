' Loads sales data from SQL Server into the grid DG, sums it into text boxes, writes it to CSV
' files and stages it in a table for printing. The load handlers fill DG and set the shared Export
' or Receiver strings. The export and print handlers later branch on those strings, so the grid's
' columns must match the layout each branch reads. Database work uses the shared sql, cmd, adp and
' con members, with the connection opened and closed around each command.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Data
Imports QRCoder
Imports DevExpress.Utils
Imports System.Drawing.Imaging
Imports System.Windows.Forms

Partial Public Class Frm_Reports_Sales
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes DG to a new CSV whose layout depends on Export: cells by position for "Export", cells
    ''' by column name for "Sales Details". With any other value the file is created but left empty.
    ''' Afterwards it shows the message and opens the folder.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles B_Export.Click


        Dim Export_DIR As String = Frm_Main.Export_CSV_Directory

        If Not System.IO.Directory.Exists(Export_DIR) Then
            System.IO.Directory.CreateDirectory(Export_DIR)
        End If

        Dim Flag As String
        Dim Time_Now As String = Now


        ' A timestamp down to milliseconds in the name gives each click its own file, so earlier
        ' exports are kept.
        Flag = Now.ToString("ddMMyyyyHHmmssfff")


        Dim Path As String
        ' Export_DIR is joined to the file name with no separator, so the configured directory
        ' must end with one for the file to land inside it.
        Path = Export_DIR & "Sold_Jewelry_" & Flag & ".csv"

        'check 1st if the file is exist so delete them


        Try
            ' Deleting a file that is not there raises no error, and the empty Catch hides any
            ' other failure.
            File.Delete(Path)
        Catch

        End Try

        Dim myline1 As String = ""

        ' AppendText creates the file, so once this line succeeds the File.Exists checks below are
        ' true.
        Dim objWriterx As StreamWriter = File.AppendText(Path)
        ' This branch reads cells by position, so it depends on the column order of the query in
        ' B_Load_Export.
        If Export = "Export" Then

            If File.Exists(Path) Then

                objWriterx.Write("Invoice#,Date,Client,Barcode,Description,Price,Subtotal,VAT_AMOUNT,Total Invoice,Payment Method")

                objWriterx.Write(Environment.NewLine)

                Dim x As String
                Dim index As Integer
                ' Rows 0 to RowCount - 2 are written and the last grid row is left out. Do...Loop
                ' Until tests after the body, so row 0 is always attempted: with RowCount 4, rows
                ' 0, 1 and 2 are written.
                x = DG.RowCount - 1
                index = 0
                Do

                    ' Positions 0 to 9 must follow the header order. The client and the
                    ' description are quoted when they hold a comma, a quote or a line break.
                    objWriterx.Write(DG(0, index).Value.ToString() & ",")


                    objWriterx.Write(DG(1, index).Value.ToString() & ",")


                    objWriterx.Write(Csv_Field(DG(2, index).Value.ToString()) & ",")


                    objWriterx.Write(DG(3, index).Value.ToString() & ",")


                    objWriterx.Write(Csv_Field(DG(4, index).Value.ToString()) & ",")


                    objWriterx.Write(DG(5, index).Value.ToString() & ",")

                    objWriterx.Write(DG(6, index).Value.ToString() & ",")

                    objWriterx.Write(DG(7, index).Value.ToString() & ",")

                    objWriterx.Write(DG(8, index).Value.ToString() & ",")

                    ' The last field has no trailing comma, so each line holds ten fields, one per
                    ' header name.
                    objWriterx.Write(DG(9, index).Value.ToString())

                    objWriterx.Write(Environment.NewLine)

                    index = index + 1
                Loop Until index = DG.RowCount - 1

            End If
            objWriterx.Close()


        ElseIf Export = "Sales Details" Then

            If File.Exists(Path) Then

                ' Twenty-three header names, matched in order by the twenty-three values each row
                ' writes below. Cells are read by name, so the grid's own column order does not
                ' matter here.
                objWriterx.Write("Barcode, Client_Name,Date, Invoice_Return#, Category, Description, Cost_Price, Selling_Price, Qty, Price_Before_Discount, Discount%,Discount_Amount, Vat_Percentage, Vat_Amount, Stock_Type,Weight18K, Carat, Source, Warehouse, Counter, Payment_Type,Mixed_Payment_Cash,Mixed_Payment_Credit_Card")

                objWriterx.Write(Environment.NewLine)
                Dim Discount_Item_Amount As String

                Dim x As String
                Dim index As Integer
                x = DG.RowCount - 1
                index = 0
                Do
                    ' Final_Price minus Total_Price: 1200 and 1000 give 200. CDbl parses with the
                    ' current culture, and a non-numeric cell throws out of the handler.
                    Discount_Item_Amount = CDbl(DG("Final_Price", index).Value.ToString()) - CDbl(DG("Total_Price", index).Value.ToString())

                    objWriterx.Write(DG("Barcode", index).Value.ToString() & ",")

                    objWriterx.Write(Csv_Field(DG("Name", index).Value.ToString()) & ",")


                    objWriterx.Write(DG("Date", index).Value.ToString() & ",")


                    objWriterx.Write(DG("Inv/Ret#", index).Value.ToString() & ",")


                    objWriterx.Write(Csv_Field(DG("Category", index).Value.ToString()) & ",")


                    objWriterx.Write(Csv_Field(DG("Description", index).Value.ToString()) & ",")

                    objWriterx.Write(DG("Cost", index).Value.ToString() & ",")


                    objWriterx.Write(DG("Final_Price", index).Value.ToString() & ",")


                    objWriterx.Write(DG("Qty", index).Value.ToString() & ",")


                    objWriterx.Write(DG("Total_Price", index).Value.ToString() & ",")


                    objWriterx.Write(DG("Item_Discount", index).Value.ToString() & ",")

                    objWriterx.Write(Discount_Item_Amount & ",")

                    objWriterx.Write(DG("Vat_Percentage", index).Value.ToString() & ",")

                    objWriterx.Write(DG("Vat_Amount", index).Value.ToString() & ",")

                    objWriterx.Write(DG("Stock_Type", index).Value.ToString() & ",")


                    objWriterx.Write(DG("Weight 18K", index).Value.ToString() & ",")


                    objWriterx.Write(DG("Carat", index).Value.ToString() & ",")


                    objWriterx.Write(DG("Source", index).Value.ToString() & ",")


                    objWriterx.Write(DG("Warehouse", index).Value.ToString() & ",")

                    objWriterx.Write(DG("Counter", index).Value.ToString() & ",")


                    objWriterx.Write(DG("Payment_Type", index).Value.ToString() & ",")


                    objWriterx.Write(DG("Mixed_Payment_Cash", index).Value.ToString() & ",")


                    objWriterx.Write(DG("Mixed_Payment_Credit_Card", index).Value.ToString())

                    objWriterx.Write(Environment.NewLine)
                    index = index + 1
                Loop Until index = DG.RowCount - 1

            End If
            objWriterx.Close()


        End If
        ' The message appears after either branch, and also when Export matched neither.
        Cls_Other_Functions.LocalizedMsgBox("Export Successfully Done.")
        ' Process.Start on a folder path opens it in the Windows shell, where the new file can be
        ' found.
        System.Diagnostics.Process.Start(Frm_Main.Export_CSV_Directory)
    End Sub

    ''' <summary>
    ''' Loads every invoice and return in the date range, optionally for one warehouse, then sums
    ''' the results into the text boxes. Receiver "Sales Summary" makes B_Print take its summary
    ''' insert.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Clear_Fields()
        Receiver = "Sales Summary"
        B_Print.Visible = False

        ' The first SELECT's aliases name the result columns. Return numbers from the second half
        ' therefore appear under [Invoice/Return#], and the print handler reads them by these
        ' names.
        sql = "select  C.Name,o.I_ID as [Invoice/Return#],O.O_Date as [Date], o.Total,'Invoice' as [INV/RETURN],
o.Counter,o.Employee,O.State_Tax as [Total Tax],o.Total_After_Tax,O.Remarks  
from Order_Main O,Clients C where   C.ID=O.C_ID  and O.O_Date between @Date_From and @Date_To "
        If CB_Warehouse.Text <> "" Then
            sql += " and o.warehouse=@Warehouse "
        End If
        ' Return total, tax and total with tax are negated so that they subtract in the sums: an
        ' invoice of 500 and a return of 200 give 300. Both halves must keep ten columns in the
        ' same order.
        sql += " Union ALl select  C.Name,orr.Return_Number as [Invoice#],Orr.Entry_Date as [Date],orr.Total*(-1),
'Return',orr.Counter,orr.Employee ,orr.Total_Tax*(-1),orr.Total_TTC*(-1)  ,''
from  Clients C, Order_Return Orr  where   C.ID=ORR.C_ID   and Orr.Entry_Date between @Date_From and @Date_To "

        ' The filter is added to each half, so it limits both invoices and returns. @Warehouse is
        ' bound below even when the SQL does not use it.
        If CB_Warehouse.Text <> "" Then
            sql += " and orr.warehouse=@Warehouse "
        End If
        ' ORDER BY follows the whole UNION ALL, so it sorts the combined rows.
        sql += "order by O.I_ID asc"


        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Date_From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
        adp = New SqlDataAdapter(cmd)

        ' 360 seconds, so a long range may run up to six minutes before timing out.
        cmd.CommandTimeout = 360
        Dim dt As DataTable = New DataTable()
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            ' Finally closes the connection whether or not the query fails, and an error still
            ' leaves the handler.
            con.Close()
        End Try
        DG.DataSource = dt

        Try


            ' Totals restart at "0" because each pass below reads the running sum back out of the
            ' text box.
            T_Total_Sales.Text = "0"

            ' T_Total_Costs is only reset here; the loop adds nothing to it.
            T_Total_Costs.Text = "0"
            T_Total_Tax.Text = "0"

            Dim index As Integer

            index = 0

            Do

                ' Positions 3 and 7 are Total and Total Tax in the query's column order. Each pass
                ' converts the text box and the cell with CDbl, adds them and stores the result as
                ' text.
                T_Total_Sales.Text = CDbl(T_Total_Sales.Text) + CDbl(DG(3, index).Value.ToString)
                T_Total_Tax.Text = CDbl(T_Total_Tax.Text) + CDbl(DG(7, index).Value.ToString)

                ' As in the export, the last grid row is not summed. An empty grid or a
                ' non-numeric cell throws, and the empty Catch keeps whatever was summed so far.
                index = index + 1
            Loop Until index = DG.Rows.Count - 1
        Catch

        End Try
        ' Only the sales total gets the Standard format; the tax total stays as the raw sum.
        T_Total_Sales.Text = Format(T_Total_Sales.Text, "Standard")

        P_Details.Visible = False


    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick

    End Sub

    ''' <summary>
    ''' Stages the grid for a report: empties Z_Sales_Report, inserts one row per grid row, then
    ''' opens the print form chosen by Receiver. "Gold Sales" skips the staging and passes
    ''' Report_SQL to its own form.
    ''' </summary>
    Private Sub B_Print_Click(sender As Object, e As EventArgs) Handles B_Print.Click

        If Receiver = "Gold Sales" Then
            Frm_Print_Gold_Sales.Report_Sql = Report_SQL
            Frm_Print_Gold_Sales.Show()
            Exit Sub
        End If

        'DELETE FIRST 
        Try
            ' Removes the previous print's rows. A failure here is ignored and the inserts still
            ' run.
            sql = " delete Z_Sales_Report"
            cmd = New SqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch

        End Try

        Try
            ' Int16 caps the counter at 32767; the increment past it throws, and the outer Catch
            ' ends staging there.
            Dim index As Int16

            index = 0

            Do
                If Receiver = "Sales Details" Then
                    sql = "insert into Z_Sales_Report ( Gold_Ounce,Money_Price,Date_From,Date_To,Total_Sales,Total_Cost,Revenue,Total_Gold, Total_Qty,Name,I_ID, Date,Barcode, Description,  Qty,  Final_Price,  Type,Image_DB,Cost_Price,Details) values 
                    ( @Gold_Ounce,@Money_Price,@Date_From,@Date_To,@Total_Sales,@Total_Cost,@Revenue,@Total_Gold, @Total_Qty,@Name,@I_ID, @Date,@Barcode, @Description,  @Qty,  @Final_Price,  @Type,@MyIM,@Cost_Price,@Details) "

                    cmd = New SqlCommand(sql, con)
                    con.Open()
                    cmd.Parameters.Add("@Date_From", SqlDbType.DateTime).Value = DTP_From.Value.Date
                    cmd.Parameters.Add("@Date_To", SqlDbType.DateTime).Value = DTP_TO.Value.Date

                    ' Summary figures are copied as text from the text boxes into every staged
                    ' row, so each row carries the same totals.
                    cmd.Parameters.Add("@Total_Sales", SqlDbType.NVarChar).Value = T_Total_Sales.Text
                    cmd.Parameters.Add("@Total_Cost", SqlDbType.NVarChar).Value = T_Total_Costs.Text
                    cmd.Parameters.Add("@Revenue", SqlDbType.NVarChar).Value = T_Total_Revenue.Text
                    cmd.Parameters.Add("@Total_Gold", SqlDbType.NVarChar).Value = T_Total_Gold.Text
                    cmd.Parameters.Add("@Total_Qty", SqlDbType.NVarChar).Value = T_Total_Qty.Text

                    cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = DG("Name", index).Value.ToString()

                    ' The grid must hold each name read here, including "Inv/Ret#",
                    ' "Inventory_Type", "Invoice_Text", "Gold_Ounce" and "Money_Selling_Price". A
                    ' missing one throws and stops the loop.
                    cmd.Parameters.Add("@I_ID", SqlDbType.NVarChar).Value = DG("Inv/Ret#", index).Value.ToString()
                    cmd.Parameters.Add("@Date", SqlDbType.NVarChar).Value = DG("Date", index).Value.ToString()
                    cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = DG("Barcode", index).Value.ToString()


                    cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DG("Description", index).Value.ToString()

                    cmd.Parameters.Add("@Qty", SqlDbType.NVarChar).Value = DG("Qty", index).Value.ToString()

                    cmd.Parameters.Add("@Final_Price", SqlDbType.NVarChar).Value = DG("Final_Price", index).Value.ToString()

                    cmd.Parameters.Add("@Type", SqlDbType.NVarChar).Value = DG("Inventory_Type", index).Value.ToString()

                    cmd.Parameters.Add("@Cost_Price", SqlDbType.NVarChar).Value = DG("Cost", index).Value.ToString()

                    cmd.Parameters.Add("@Details", SqlDbType.NVarChar).Value = DG("Invoice_Text", index).Value.ToString()
                    cmd.Parameters.Add("@Gold_Ounce", SqlDbType.NVarChar).Value = DG("Gold_Ounce", index).Value.ToString()
                    cmd.Parameters.Add("@Money_Price", SqlDbType.NVarChar).Value = DG("Money_Selling_Price", index).Value.ToString()
                    ' Images are staged only when the configured location is "DB"; otherwise @MyIM
                    ' is null.
                    If Frm_Main.Images_Location = "DB" Then
                        Try


                            Dim ImageBytes As Byte()
                            If RB_GOLD.Checked = True Then
                                ImageBytes = CType(DG("Image_DB", index).Value, Byte())
                            ElseIf RB_Gems.Checked = True Then
                                ImageBytes = CType(DG("Image_DB", index).Value, Byte())
                            Else
                                ImageBytes = CType(DG("Image_DB", index).Value, Byte())
                            End If
                            ' If the cell is DBNull or not a byte array, the cast throws before
                            ' the parameter is added, so the Catch adds it once as null.
                            Dim myMemoryStream As New MemoryStream(ImageBytes)
                            cmd.Parameters.Add("@MyIM", SqlDbType.Image).Value = myMemoryStream.ToArray()

                        Catch
                            cmd.Parameters.Add("@MyIM", SqlDbType.Image).Value = DBNull.Value
                        End Try
                    Else

                        cmd.Parameters.Add("@MyIM", SqlDbType.NVarChar).Value = DBNull.Value
                    End If

                    ' If this insert throws, the connection stays open until the outer Catch
                    ' closes it. Rows already inserted remain, and later rows are skipped.
                    cmd.ExecuteNonQuery()
                    con.Close()

                ElseIf Receiver = "Sales Summary" Then
                    sql = "insert into Z_Sales_Report (Total_Sales, Date_From,Date_To,I_ID,Date,Final_Price,Type) values (@Total_Sales,@Date_From,@Date_To,@I_ID,
                                           @Date,
                                           @Final_Price,@Type)"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Total_Sales", SqlDbType.NVarChar).Value = T_Total_Sales.Text
                    cmd.Parameters.Add("@Date_From", SqlDbType.DateTime).Value = DTP_From.Value.Date
                    cmd.Parameters.Add("@Date_To", SqlDbType.DateTime).Value = DTP_TO.Value.Date
                    ' These are the aliases from the summary query, so this branch needs a grid
                    ' loaded by Button2.
                    cmd.Parameters.Add("@I_ID", SqlDbType.NVarChar).Value = DG("Invoice/Return#", index).Value.ToString()
                    cmd.Parameters.Add("@Date", SqlDbType.NVarChar).Value = DG("Date", index).Value.ToString()
                    cmd.Parameters.Add("@Final_Price", SqlDbType.NVarChar).Value = DG("Total", index).Value.ToString()
                    cmd.Parameters.Add("@Type", SqlDbType.NVarChar).Value = DG("INV/RETURN", index).Value.ToString()


                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                End If

                ' As elsewhere, the loop stops before the last grid row.
                index = index + 1
            Loop Until index = DG.Rows.Count - 1

        Catch
            Try
                ' Closes the connection a failed insert left open; errors from the close are
                ' ignored too.
                con.Close()
            Catch

            End Try

        End Try


        If Receiver = "Sales Details" Then
            ' When this setting is "1", the check boxes below are not read.
            If Frm_Main.Dynamic_Print_Layouts.Trim = "1" Then
                If Send_Email_Flag = "True" Then Frm_Print_Sales_Dynamic.Send_Email_Flag = "True"
                Frm_Print_Sales_Dynamic.Show()
            Else
                ' receiver is assigned in order, so CB_COST_PRICE overrides the image choice. With
                ' images, revenues and cost all checked, receiver ends as "Cost". With none
                ' checked, it is not set here.
                If CB_With_Images.Checked = True Then
                    If CB_Revenues.Checked = True Then
                        Frm_Print_Sales_Details.receiver = "Images"
                    Else
                        Frm_Print_Sales_Details.receiver = "Images No Revenue"
                    End If
                End If
                If Send_Email_Flag = "True" Then
                    Frm_Print_Sales_Details.Send_Email_Flag = "True"
                End If
                If CB_COST_PRICE.Checked = True Then
                    Frm_Print_Sales_Details.receiver = "Cost"
                End If
                Frm_Print_Sales_Details.Show()
            End If
        ElseIf Receiver = "Sales Summary" Then
        End If


    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Looks up the ID of the selected, non-deleted category and keeps it in CT_ID. With no match,
    ''' Rows(0) throws and the Catch sets CT_ID to ""; with several matches, the first row returned
    ''' is used.
    ''' </summary>
    Private Sub CB_S_Category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_S_Category.SelectedIndexChanged


        Try
            sql = " select ID FROM Setup_Category where delete_flag='0' and category=@Category  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Category", SqlDbType.NVarChar).Value = CB_S_Category.Text
            adp = New SqlDataAdapter(cmd)
            cmd.CommandTimeout = 360
            Dim dt4 As DataTable = New DataTable()
            con.Open()
            Try
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt4)
            Finally
                con.Close()
            End Try
            CT_ID = dt4.Rows(0)("ID").ToString
        Catch
            CT_ID = ""
        End Try

    End Sub

    ''' <summary>
    ''' Loads item-level sales for the CSV export and sets Export so that B_Export takes its
    ''' positional branch. Gold reads non-stone lines from Inventory, Gems reads stone lines from
    ''' Stones_Inventory, and the third choice combines both with service lines.
    ''' </summary>
    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles B_Load_Export.Click


        Export = "Export"

        ' Tax_On_Net_Profit picks the VAT rule. With '0', VAT is inside the price: 1150 at 15%
        ' gives 1150 / 1.15 * 0.15 = 150. With '1', only the margin is taxed: price 1150 and cost
        ' 950 give 200 * 0.15 = 30. Any other value gives 0. Detail lines join their order on O_ID
        ' and on identical entry date, and Subtotal is always '0'.
        If RB_GOLD.Checked = True Then
            'Gold
            sql = "select  o.I_ID as [Invoice#],O.O_Date as [Date],C.Name,Od.Barcode,od.Description, od.Final_Price,'0' as [Subtotal],
        Sc.VAT as [VAT%],o.Total,o.Payment_Type,   CASE 
        WHEN SC.Tax_On_Net_Profit = '0' THEN (od.Final_Price / (1 + Sc.VAT * 0.01)) * Sc.VAT * 0.01
        WHEN SC.Tax_On_Net_Profit = '1' THEN (od.Final_Price - od.Cost_Price) * 0.01 * Sc.VAT
        ELSE 0
    END AS [VAT_Amount]
        from Order_Main O, Order_Details OD,Clients C , Inventory I, Setup_Category SC
        where I.CT_ID=sc.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and od.Inventory_Type <>'Stones' 
        and O.O_ID = OD.O_ID  and Od.Entry_Date between @Date_From and @Date_To
        and od.delete_Flag='0' "
            If Not CB_Warehouse.Text = "" Then
                sql += "and od.warehouse=@Warehouse"
            End If

            sql += " order by I_ID asc "
        ElseIf RB_Gems.Checked = True Then
            'GEMS

            sql = "select  o.I_ID as [Invoice#],O.O_Date as [Date],C.Name,Od.Barcode,od.Description, od.Final_Price,'0' as [Subtotal],
        Sc.VAT as [VAT%],o.Total,o.Payment_Type ,  CASE 
        WHEN SC.Tax_On_Net_Profit = '0' THEN (od.Final_Price / (1 + Sc.VAT * 0.01)) * Sc.VAT * 0.01
        WHEN SC.Tax_On_Net_Profit = '1' THEN (od.Final_Price - od.Cost_Price) * 0.01 * Sc.VAT
        ELSE 0
    END AS [VAT_Amount]
        from Order_Main O, Order_Details OD,Clients C , Stones_Inventory I, Setup_Category SC
        where I.CT_ID=sc.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and od.Inventory_Type = 'Stones' 
        and O.O_ID = OD.O_ID  and Od.Entry_Date between @Date_From and @Date_To
        and od.delete_Flag='0'  "
            If Not CB_Warehouse.Text = "" Then
                sql += "and od.warehouse=@Warehouse"

            End If
            sql += " order by I_ID asc "
        Else
            'Both
            sql = "select  o.I_ID as [Invoice#],O.O_Date as [Date],C.Name,Od.Barcode,od.Description, od.Final_Price,'0' as [Subtotal],
        Sc.VAT as [VAT%],o.Total,o.Payment_Type  ,   CASE 
        WHEN SC.Tax_On_Net_Profit = '0' THEN (od.Final_Price / (1 + Sc.VAT * 0.01)) * Sc.VAT * 0.01
        WHEN SC.Tax_On_Net_Profit = '1' THEN (od.Final_Price - od.Cost_Price) * 0.01 * Sc.VAT
        ELSE 0
    END AS [VAT_Amount]
        from Order_Main O, Order_Details OD,Clients C , Inventory I, Setup_Category SC
        where I.CT_ID=sc.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and od.Inventory_Type <>'Stones' and Od.Inventory_Type <>'Service' 
        and O.O_ID = OD.O_ID  and Od.Entry_Date between @Date_From and @Date_To
        and od.delete_Flag='0'  "
            If Not CB_Warehouse.Text = "" Then
                sql += "and od.warehouse=@Warehouse"
            End If
            ' UNION ALL keeps duplicate rows and lines columns up by position with the first
            ' SELECT, whose aliases name them.
            sql += " Union all select  o.I_ID as [Invoice#],O.O_Date as [Date],C.Name,Od.Barcode,od.Description, 
                od.Final_Price,'0' as [Subtotal],
        Sc.VAT as [VAT%],o.Total,o.Payment_Type  ,  CASE 
        WHEN SC.Tax_On_Net_Profit = '0' THEN (od.Final_Price / (1 + Sc.VAT * 0.01)) * Sc.VAT * 0.01
        WHEN SC.Tax_On_Net_Profit = '1' THEN (od.Final_Price - od.Cost_Price) * 0.01 * Sc.VAT
        ELSE 0
    END AS [VAT_Amount]
        from Order_Main O, Order_Details OD,Clients C , Stones_Inventory I, Setup_Category SC
        where I.CT_ID=sc.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and od.Inventory_Type = 'Stones' 
        and O.O_ID = OD.O_ID  and Od.Entry_Date between @Date_From and @Date_To
        and od.delete_Flag='0'  "
            If Not CB_Warehouse.Text = "" Then
                sql += "and od.warehouse=@Warehouse"
            End If

            'Services Should take into Sum
            'GET THE SUM OF THE VAT AMOUNT AS PER SERVICE AMOUNT

            sql += " Union all select  o.I_ID as [Invoice#],O.O_Date as [Date],C.Name,Od.Barcode,Od.Description, 
                od.Final_Price,'0' as [Subtotal],
        OD.Vat_Percentage as [VAT%],o.Total,o.Payment_Type  ,  od.VAT_Amount as [VAT_Amount]
        from Order_Main O, Order_Details OD,Clients C 
        where   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and od.Inventory_Type = 'Service' 
        and O.O_ID = OD.O_ID  and Od.Entry_Date between @Date_From and @Date_To
        and od.delete_Flag='0'  "
            ' Service lines use the VAT percentage and amount stored on the detail line instead of
            ' the category rule. Like the other parts, they get their own warehouse filter.
            If Not CB_Warehouse.Text = "" Then
                sql += "and od.warehouse=@Warehouse"
            End If
            sql += " order by I_ID asc"

        End If
        ' Detaching the old table clears the grid before the new query runs.
        DG.DataSource = Nothing
        cmd = New SqlCommand(sql, con)
        ' Dates are sent as dates with whole-day times, so the range runs from midnight on the
        ' first day to 11:59:59 PM on the last.
        cmd.Parameters.AddWithValue("@Date_From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
        adp = New SqlDataAdapter(cmd)
        cmd.CommandTimeout = 360
        cmd.CommandTimeout = 360
        Dim dt As DataTable = New DataTable()
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt
        ' N2 shows VAT_Amount with two decimals and group separators; under an English culture,
        ' 1234.5 appears as 1,234.50.
        DG.Columns("VAT_Amount").DefaultCellStyle.Format = "N2"

        ' Removes the highlight the grid puts on its first row after binding.
        DG.Rows(0).Selected = False

    End Sub
End Class
