' Reports pending, undeleted consignment detail lines in the DG grid, then copies the grid into
' the Z_Inventory table before opening the print form. Each load handler builds its SELECT from a
' fixed base plus optional clauses chosen by the date checkbox, the client id, location, the
' returned-quantity checkbox and the barcode and description boxes. Add_Filter_Parameters binds
' every parameter those clauses may name. The form-level sql, cmd, adp and con are shared by all
' handlers, so each builds a fresh command and opens and closes the one connection around it.
' B_Load and Button5 also fill DS_RESULT and the TOTAL_QTY and TOTAL_AMOUNT strings, and only
' B_Load shows the print buttons.
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO

Public Class Frm_Reports_Consignment_Inventory
    ''' <summary>
    ''' Shared by every handler and reassigned on each query; a handler's text is complete only
    ''' after all its optional clauses are appended.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' Created in the Load handler; each handler opens and closes it around its own command, so it
    ''' is closed between clicks.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Receiver As String
    ''' <summary>
    ''' Client id filter. If it is never set it is Nothing, which VB compares equal to "", so no
    ''' client clause is added; Add_Filter_Parameters sends "" in that case.
    ''' </summary>
    Public C_ID As String

    Dim Barcode As String
    Dim Qty As String
    Dim Item_Discount As String

    Dim Final_Price As String
    Dim ID As String
    Dim Item_Type As String
    Dim Inventory_Type As String

    Dim Weight_Gold As String
    Dim Weight_Silver As String
    Dim Weight_Diamond_A As String
    Dim Weight_Diamond_B As String
    Dim Weight_OS As String
    ''' <summary>
    ''' Holds the sum rows from the last totals query: one row from Button5, two (non-stone then
    ''' stone) from B_Load.
    ''' </summary>
    Public DS_RESULT As New DataTable()
    ''' <summary>
    ''' Both totals are strings set from the first sum row, with the second row's number added when
    ''' it converts, e.g. sums 10 and 4 give "14".
    ''' </summary>
    Public TOTAL_QTY As String
    Public TOTAL_AMOUNT As String

    ''' <summary>
    ''' The pickers' dates are sent with the day's first and last second, so both whole days are
    ''' included. All six parameters are added every time, so any filter clause can be appended without adding its
    ''' own.
    ''' </summary>
    Private Sub Add_Filter_Parameters()
        cmd.Parameters.Add("@Date_From", SqlDbType.DateTime).Value = DTP_From.Value.Date
        cmd.Parameters.Add("@Date_To", SqlDbType.DateTime).Value = DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59))
        cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = If(C_ID, "")
        cmd.Parameters.Add("@Location", SqlDbType.NVarChar).Value = CB_Location.Text
        cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_Barcode_Filter.Text
        cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Description_Filter.Text
    End Sub

    ''' <summary>
    ''' Lists pending Stones lines from Stones_Inventory only and adds no location clause even when
    ''' a location is picked. It hides the print buttons because its columns lack qty_R, Image_DB
    ''' and Invoice_text, which Print_Report reads.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' Cost is the line cost times the ordered qty, while the totals below sum over the
        ' returned qty_R.
        sql = "select  od.ID as [Consignment#],C.Name,Od.Barcode,od.Description,
          O.O_Date as [Date],
            od.Weight_Diamond_A as [Carat],
            od.Unit_Price as [Price/CT],
            od.Total_Price, 
            od.Item_Discount,
            od.Final_Price, 
           od.Cost_price*od.qty  as [Cost]
                from Consignment_Main O, Consignment_Details OD,Clients C,Stones_Inventory I 
        where od.Status='Pending' and  C.ID=O.C_ID and  I.ID=OD.Stock_ID and
        OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.delete_Flag='0' and od.Inventory_Type ='Stones' "

        ' With All Dates unticked, Entry_Date is limited to the picker range; ticked, every date
        ' is kept.
        If CB_ALL_DATES.Checked = False Then
            sql = sql & " and Od.Entry_Date between @Date_From and @Date_To "
        End If

        If C_ID <> "" Then
            sql = sql & " and C.ID=@C_ID "
        End If

        ' Keeps only lines with some quantity still out, that is qty_R above zero.
        If CB_QTY.Checked = True Then
            sql = sql & "  and Qty_R > 0  "
        End If

        If T_Barcode_Filter.Text <> "" Then
            sql = sql & " And od.barcode = @Barcode "
        End If

        If T_Description_Filter.Text <> "" Then
            ' The % wildcards are added on the server, so the parameter carries the raw text and
            ' matches it anywhere in the description.
            sql = sql & " and od.description like '%' + @Description + '%' "
        End If

        cmd = New SqlCommand(sql, con)
        Add_Filter_Parameters()
        adp = New SqlDataAdapter(cmd)

        cmd.CommandTimeout = 460
        Dim DT As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)
        con.Close()
        B_Print_Image_Catalog.Visible = False
        B_Print_Report.Visible = False
        DG.DataSource = DT
        ' Clears the grid's default selection of the first row.
        DG.Rows(0).Selected = False

        ' The net amount is Price times qty_R less Item_Discount percent, e.g. 200 × 3 = 600, less
        ' 600 × 0.01 × 10 = 540 for a discount of 10. With no matching line both sums come back
        ' NULL.
        sql = "  select  Sum(od.qty_R),
            
       Sum(((od.Price  * od.qty_R) - (od.Price*od.Qty_R)*0.01*(od.item_discount)))
                from Consignment_Main O, Consignment_Details OD,Clients C,Stones_Inventory I 
        where od.Status='Pending' and  C.ID=O.C_ID and  I.ID=OD.Stock_ID and
        OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.delete_Flag='0' and od.Inventory_Type ='Stones' "

        If CB_ALL_DATES.Checked = False Then
            sql = sql & " and Od.Entry_Date between @Date_From and @Date_To "
        End If

        If C_ID <> "" Then
            sql = sql & " and C.ID=@C_ID "
        End If

        If CB_QTY.Checked = True Then
            sql = sql & "  and Qty_R > 0  "
        End If

        If T_Barcode_Filter.Text <> "" Then
            sql = sql & " And od.barcode = @Barcode "
        End If

        If T_Description_Filter.Text <> "" Then
            sql = sql & " and od.description like '%' + @Description + '%' "
        End If

        cmd = New SqlCommand(sql, con)
        Add_Filter_Parameters()
        adp = New SqlDataAdapter(cmd)
        ' DS_RESULT is public and reused, and Fill appends rows, so it is cleared first or the old
        ' sum rows would remain.
        DS_RESULT.Clear()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DS_RESULT)
        con.Close()

        ' Totals start at "0". A NULL sum makes the string assignment throw, and the empty Catch
        ' leaves "0".
        TOTAL_QTY = "0"
        TOTAL_AMOUNT = "0"
        Try
            TOTAL_QTY = DS_RESULT.Rows(0).ItemArray(0)
        Catch
        End Try
        Try
            TOTAL_AMOUNT = DS_RESULT.Rows(0).ItemArray(1)
        Catch
        End Try
        ' This query returns a single row, so Rows(1) throws and both totals keep the first row's
        ' values.
        Try
            TOTAL_QTY = CDbl(TOTAL_QTY) + CDbl(DS_RESULT.Rows(1).ItemArray(0))
        Catch
        End Try
        Try
            TOTAL_AMOUNT = CDbl(TOTAL_AMOUNT) + CDbl(DS_RESULT.Rows(1).ItemArray(1))
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Fills Z_Inventory first and opens the print form only if that succeeds. It sets the form's
    ''' receiver to "Images4" before Show, which the plain report button does not do.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles B_Print_Image_Catalog.Click
        If Not Print_Report() Then Exit Sub
        Frm_Print_Consignment_Inventory.receiver = "Images4"

        Frm_Print_Consignment_Inventory.Show()


    End Sub

    ''' <summary>
    ''' Leaves the print form's receiver as it is and only shows the form after a successful fill.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles B_Print_Report.Click
        If Not Print_Report() Then Exit Sub


        Frm_Print_Consignment_Inventory.Show()
    End Sub

    ''' <summary>
    ''' Rebuilds Z_Inventory from the grid with one insert per row. It returns False, after showing
    ''' the error, only when the grid holds data rows.
    ''' </summary>
    Function Print_Report() As Boolean
        Try

            ' Clears the old contents first; a failure here is ignored and the inserts still run.
            sql = " delete Z_Inventory"
            cmd = New SqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch

        End Try

        Try
            ' i walks the grid rows; stopping at Rows.Count - 1 skips the grid's trailing new row.
            Dim i As Int16 = 0
            Do
                sql = "insert into Z_Inventory (Name,Image_DB,  Barcode, Barcode1,Description,
                            Qty, Selling_Price,Selling_Price_WS, Specs)  values (@Name,@MyIM,@Barcode, @Barcode1,@Description,
               @Qty,@Selling_Price,@Selling_Price_WS,
                  @Specs) "

                cmd = New SqlCommand(sql, con)

                ' In DB mode the Image_DB cell's bytes are sent; a cell that is not a byte array,
                ' such as DBNull, fails the cast and NULL is sent instead. Other modes store no
                ' image.
                If Frm_Main.Images_Location = "DB" Then
                    Try
                        Dim MyIMG() As Byte = CType(DG.Item("Image_DB", i).Value, Byte())
                        Dim Mystr As MemoryStream
                        Mystr = New MemoryStream(MyIMG)
                        cmd.Parameters.Add("@MyIM", SqlDbType.Image).Value = Mystr.ToArray
                    Catch
                        cmd.Parameters.Add("@MyIM", SqlDbType.Image).Value = DBNull.Value
                    End Try
                Else
                    cmd.Parameters.Add("@MyIM", SqlDbType.NVarChar).Value = DBNull.Value
                End If

                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = DG.Item("Barcode", i).Value.ToString
                ' Barcode1 is the barcode wrapped in asterisks, e.g. A12 becomes *A12*.
                cmd.Parameters.Add("@Barcode1", SqlDbType.NVarChar).Value = "*" & DG.Item("Barcode", i).Value.ToString & "*"
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DG.Item("Description", i).Value.ToString
                cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = DG.Item("Name", i).Value.ToString
                ' Qty is the returned quantity qty_R, sent as text.
                cmd.Parameters.Add("@Qty", SqlDbType.NVarChar).Value = DG.Item("qty_R", i).Value.ToString


                ' Prices are rounded to 2 places and then converted with the exchange-rate box:
                ' divided by the rate when Currency_Control is "Multiply", and multiplied
                ' otherwise. E.g. Final_Price 150.456 rounds to 150.46, which at rate 2 gives
                ' 75.23 or 300.92. The converted value is not rounded again, and a non-numeric
                ' rate makes CDbl throw, which ends the loop in the Catch.
                If CB_Secondary_Currency.Checked Then
                    If Frm_Main.Currency_Control = "Multiply" Then
                        cmd.Parameters.Add("@Selling_Price_WS", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG.Item("Final_Price", i).Value.ToString), 2) / CDbl(T_EXCHANGE_RATE.Text))
                        cmd.Parameters.Add("@Selling_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG.Item("Total_Price", i).Value.ToString), 2) / CDbl(T_EXCHANGE_RATE.Text))
                    Else
                        cmd.Parameters.Add("@Selling_Price_WS", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG.Item("Final_Price", i).Value.ToString), 2) * CDbl(T_EXCHANGE_RATE.Text))
                        cmd.Parameters.Add("@Selling_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG.Item("Total_Price", i).Value.ToString), 2) * CDbl(T_EXCHANGE_RATE.Text))

                    End If

                Else
                    cmd.Parameters.Add("@Selling_Price_WS", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG.Item("Final_Price", i).Value.ToString), 2))
                    cmd.Parameters.Add("@Selling_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG.Item("Total_Price", i).Value.ToString), 2))

                End If

                cmd.Parameters.Add("@Specs", SqlDbType.NVarChar).Value = DG.Item("Invoice_text", i).Value.ToString
                ' Each insert opens and closes the connection on its own, so rows already inserted
                ' stay in the table when a later row fails.
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                i = i + 1
            Loop Until i = DG.Rows.Count - 1

        Catch ex As Exception
            ' The failing row may have left the connection open, so it is closed before the error
            ' is reported.
            Try
                con.Close()
            Catch
            End Try
            ' With no data rows the loop always stops on the blank new row, which is expected.
            If DG.Rows.Count > 1 Then
                MsgBox(ex.Message)
                Return False
            End If
        End Try
        Return True
    End Function


    ''' <summary>
    ''' Image list of pending lines from Inventory, with no Inventory_Type clause, shown with tall
    ''' rows for pictures. The print buttons are hidden because this grid lacks the Name,
    ''' Final_Price and Total_Price columns that Print_Report reads.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        B_Print_Image_Catalog.Visible = False
        B_Print_Report.Visible = False
        sql = "select  Od.Barcode, od.Description,od.qty_R as [QTY], ((od.Price  * od.qty_R) - (od.Price*od.Qty_R)*0.01*(od.item_discount)) As [PRICE],
          Od.Invoice_text,I.Image_DB   
                from Consignment_Main O, Consignment_Details OD,Clients C,Inventory I 
        where od.Status='Pending' and  C.ID=O.C_ID and  I.ID=OD.Stock_ID and
        OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.delete_Flag='0' "

        If CB_ALL_DATES.Checked = False Then
            sql = sql & " and Od.Entry_Date between @Date_From and @Date_To "
        End If

        If C_ID <> "" Then
            sql = sql & " and C.ID=@C_ID "
        End If
        ' Location is a column of the Inventory row, so this clause appears only in queries that
        ' join Inventory.
        If CB_Location.Text <> "" Then
            sql = sql & "  And i.Location =@Location "
        End If

        If CB_QTY.Checked = True Then
            sql = sql & "  and Qty_R > 0  "
        End If

        If T_Barcode_Filter.Text <> "" Then
            sql = sql & " And od.barcode = @Barcode "
        End If

        If T_Description_Filter.Text <> "" Then
            sql = sql & " and od.description like '%' + @Description + '%' "
        End If

        cmd = New SqlCommand(sql, con)
        Add_Filter_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim DT As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)
        con.Close()
        DG.DataSource = DT
        ' A row height of 85 gives the picture cells room.
        DG.RowTemplate.Height = 85
        ' Mono's grid makes no column for a byte() field (Windows makes an image column last): add it empty.
        Cls_Grid_Picture_Column.Add(DG, "Image_DB")
        ' Index 5 is Image_DB, the sixth selected column after Barcode, Description, QTY, PRICE
        ' and Invoice_text; the cast to an image column depends on that order.
        DG.Columns(5).Width = 150
        CType(DG.Columns(5), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
    End Sub

    ''' <summary>
    ''' Opens the lookup form with its Receiver set to this report's name.
    ''' </summary>
    Private Sub B_Load_Client_Click(sender As Object, e As EventArgs) Handles BP_Load_Client.Click
        Frm_LookUp.Receiver = "Consignment Inventory Report"
        Frm_LookUp.Show()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()


    End Sub

    Private Sub T_Barcode_Filter_TextChanged(sender As Object, e As EventArgs) Handles T_Barcode_Filter.TextChanged

    End Sub

    ''' <summary>
    ''' Applies language and layout, then builds the connection, fills the location list and sets up
    ''' the exchange-rate controls. Every query handler relies on con being created here.
    ''' </summary>
    Private Sub Frm_Reports_Consignment_Inventory_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection()
        ' The connection string is taken from the first appSettings entry by position, not by key.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        CB_Location.Items.Clear()
        sql = " select Location FROM Setup_Location where delete_Flag='0' Order by Location asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)
        con.Close()
        ' The locations pass through the DG_TEMP grid and are read back cell by cell, and
        ' Rows.Count - 1 skips its new row. With no locations, the first read hits that new row's
        ' empty cell, ToString throws, and the Catch leaves the list empty.
        DG_TEMP.DataSource = DT
        Try
            Dim i As Int32 = 0
            Do

                CB_Location.Items.Add(DG_TEMP.Item(0, i).Value.ToString)

                i = i + 1
            Loop Until i = DG_TEMP.Rows.Count - 1
        Catch
        End Try

        ' The rate box, its label and the secondary-currency checkbox appear only when the feature
        ' flag is "1", and the box starts with Frm_Main.LBP_RATE_SELL.
        If Frm_Main.Secondary_Currency_Feature = "1" Then
            T_EXCHANGE_RATE.Visible = True
            L_EXCHANGE_RATE.Visible = True
            CB_Secondary_Currency.Visible = True
            T_EXCHANGE_RATE.Text = Frm_Main.LBP_RATE_SELL
        Else
            T_EXCHANGE_RATE.Visible = False
            L_EXCHANGE_RATE.Visible = False
            CB_Secondary_Currency.Visible = False
        End If


    End Sub

    Private Sub T_Description_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Description_Filter.KeyPress
        ' Character code 39 is the apostrophe; typing it into the description filter is dropped.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub


    ''' <summary>
    ''' Main report: a UNION ALL of non-stone lines joined to Inventory and stone lines from
    ''' Stones_Inventory, followed by a matching two-part totals query. It is the only handler that
    ''' shows the print buttons.
    ''' </summary>
    Private Sub B_Load_Click(sender As Object, e As EventArgs) Handles B_Load.Click
        ' Columns 0 to 2 (ID, Item_Type, Inventory_Type) are hidden by index after binding, so
        ' they must stay first here.
        sql = "select  od.ID,od.Item_Type,od.Inventory_Type,Od.Barcode,C.Name,
            o.I_ID as [Consignment#],O.O_Date as [Date],o.O_ID as [Order#],
                od.Description, "
        ' Cost multiplies by qty only for Piece items; other item types take cost_price as the
        ' line's cost.
        sql = sql & " od.Price, 
        od.Qty,od.qty_R, 
            od.Total_Price, 
            od.Item_Discount,
            od.Final_Price, 
        ((od.Price  * od.qty_R) - (od.Price*od.Qty_R)*0.01*(od.item_discount)) As [Final Price After Return],
            case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END as [Cost]
"
        ' StoneWeights sums carats per INV_ST_MID and splits White Diamond from every other stone
        ' type. Blank carat text counts as 0, e.g. White Diamond carats '0.5' and '' give 0.5.
        ' Items with no detail rows get 0 through COALESCE.
        sql = sql & " ,od.Stock_Type,od.Weight_Gold,od.Weight_Silver,
od.Weight_Diamond_A as [Total_Stone_Weight],COALESCE(Diamond_Weight, 0) AS Diamond_Weight, 
              COALESCE(Non_Diamond_Weight, 0) AS Non_Diamond_Weight,o.Counter,
o.Employee,Od.Invoice_text,I.Image_DB   
               FROM Consignment_Main O
       JOIN Consignment_Details OD ON OD.Entry_Date = O.O_Date and OD.O_ID = O.O_ID
       JOIN Clients C ON C.ID = O.C_ID
       JOIN Inventory I ON I.ID = OD.Stock_ID

       -- Subquery to get Diamond_Weight and Non_Diamond_Weight
       LEFT JOIN (
           SELECT isd.INV_ST_MID, 
                  SUM(CASE WHEN isd.Stone_Type = 'White Diamond' 
                           THEN CAST(ISNULL(NULLIF(isd.carat, ''), '0') AS FLOAT)
                           ELSE 0 END) AS Diamond_Weight,
                  SUM(CASE WHEN isd.Stone_Type <> 'White Diamond' 
                           THEN CAST(ISNULL(NULLIF(isd.carat, ''), '0') AS FLOAT)
                           ELSE 0 END) AS Non_Diamond_Weight
           FROM inventory_stone_details isd
           WHERE isd.delete_flag = '0'
           GROUP BY isd.INV_ST_MID
       ) AS StoneWeights ON StoneWeights.INV_ST_MID = I.INV_ST_MID

       WHERE od.Status = 'Pending' 
         AND C.ID = O.C_ID 
         AND I.ID = OD.Stock_ID 
         AND OD.Entry_Date = O.O_Date 
         AND od.delete_Flag = '0' 
         AND od.Inventory_Type <> 'Stones' "



        If CB_ALL_DATES.Checked = False Then
            sql = sql & " and Od.Entry_Date between @Date_From and @Date_To "
        End If

        If C_ID <> "" Then
            sql = sql & " and C.ID=@C_ID "
        End If

        ' The location clause is added only to this Inventory part; the stone part below ignores
        ' it.
        If CB_Location.Text <> "" Then
            sql = sql & "  And i.Location =@Location "
        End If

        If CB_QTY.Checked = True Then
            sql = sql & "  and Qty_R > 0  "
        End If

        If T_Barcode_Filter.Text <> "" Then
            sql = sql & " And od.barcode = @Barcode "
        End If

        If T_Description_Filter.Text <> "" Then
            sql = sql & " and od.description like '%' + @Description + '%' "
        End If

        ' The second SELECT must keep the first part's column count and order. Column names come
        ' from the first part, so literal '0' values fill the two stone-weight columns.
        sql = sql & " Union All select  od.ID,od.Item_Type,od.Inventory_Type,Od.Barcode,C.Name,
            o.I_ID ,O.O_Date,o.O_ID ,
                od.Description, "
        sql = sql & " od.Price, 
        od.Qty,od.qty_R, 
            od.Total_Price, 
            od.Item_Discount,
            od.Final_Price, 
        ((od.Price  * od.qty_R) - (od.Price*od.Qty_R)*0.01*(od.item_discount)) As [Final Price After Return],
            case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END as [Cost]
"
        sql = sql & " ,od.Stock_Type,od.Weight_Gold,od.Weight_Silver,
od.Weight_Diamond_A,'0','0',o.Counter,
o.Employee,Od.Invoice_text,I.Image_DB   
                from Consignment_Main O, Consignment_Details OD,Clients C,Stones_Inventory I 
        where od.Status='Pending' and  C.ID=O.C_ID and  I.ID=OD.Stock_ID and
        OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.delete_Flag='0' and od.Inventory_Type ='Stones' "
        If CB_ALL_DATES.Checked = False Then
            sql = sql & " and Od.Entry_Date between @Date_From and @Date_To "
        End If

        If C_ID <> "" Then
            sql = sql & " and C.ID=@C_ID "
        End If

        If CB_QTY.Checked = True Then
            sql = sql & "  and Qty_R > 0  "
        End If

        If T_Barcode_Filter.Text <> "" Then
            sql = sql & " And od.barcode = @Barcode "
        End If

        If T_Description_Filter.Text <> "" Then
            sql = sql & " and od.description like '%' + @Description + '%' "
        End If

        cmd = New SqlCommand(sql, con)
        ' Both parts share one command, so a parameter used in both parts is bound only once.
        Add_Filter_Parameters()
        adp = New SqlDataAdapter(cmd)
        cmd.CommandTimeout = 460
        Dim DT As New DataTable
        con.Open()
        ' Finally closes the connection even when the query fails, before the error propagates.
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
        Finally
            con.Close()
        End Try
        DG.DataSource = DT
        DG.Rows(0).Selected = False
        DG.Columns(0).Visible = False
        DG.Columns(1).Visible = False
        DG.Columns(2).Visible = False

        ' These names exist only as aliases from the first SELECT; N2 shows two decimals.
        DG.Columns("Diamond_Weight").DefaultCellStyle.Format = "N2"
        DG.Columns("Non_Diamond_Weight").DefaultCellStyle.Format = "N2"


        ' Two sum rows, non-stone first and stone second, each using the same filters as its grid
        ' part, so the totals cover the lines shown.
        sql = "select  Sum(od.qty_R), 
               Sum( ((od.Price  * od.qty_R) - (od.Price*od.Qty_R)*0.01*(od.item_discount)) )
                         from Consignment_Main O, Consignment_Details OD,Clients C,Inventory I 
        where od.Status='Pending' and  C.ID=O.C_ID and  I.ID=OD.Stock_ID and
        OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.delete_Flag='0' and od.Inventory_Type <>'Stones' "

        If CB_ALL_DATES.Checked = False Then
            sql = sql & " and Od.Entry_Date between @Date_From and @Date_To "
        End If

        If C_ID <> "" Then
            sql = sql & " and C.ID=@C_ID "
        End If

        If CB_Location.Text <> "" Then
            sql = sql & "  And i.Location =@Location "
        End If

        If CB_QTY.Checked = True Then
            sql = sql & "  and Qty_R > 0  "
        End If

        If T_Barcode_Filter.Text <> "" Then
            sql = sql & " And od.barcode = @Barcode "
        End If

        If T_Description_Filter.Text <> "" Then
            sql = sql & " and od.description like '%' + @Description + '%' "
        End If

        sql = sql & " Union All select  Sum(od.qty_R),
            
       Sum(((od.Price  * od.qty_R) - (od.Price*od.Qty_R)*0.01*(od.item_discount)))
                from Consignment_Main O, Consignment_Details OD,Clients C,Stones_Inventory I 
        where od.Status='Pending' and  C.ID=O.C_ID and  I.ID=OD.Stock_ID and
        OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.delete_Flag='0' and od.Inventory_Type ='Stones' "

        If CB_ALL_DATES.Checked = False Then
            sql = sql & " and Od.Entry_Date between @Date_From and @Date_To "
        End If

        If C_ID <> "" Then
            sql = sql & " and C.ID=@C_ID "
        End If

        If CB_QTY.Checked = True Then
            sql = sql & "  and Qty_R > 0  "
        End If

        If T_Barcode_Filter.Text <> "" Then
            sql = sql & " And od.barcode = @Barcode "
        End If

        If T_Description_Filter.Text <> "" Then
            sql = sql & " and od.description like '%' + @Description + '%' "
        End If

        cmd = New SqlCommand(sql, con)
        Add_Filter_Parameters()
        adp = New SqlDataAdapter(cmd)
        DS_RESULT.Clear()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DS_RESULT)
        con.Close()
        TOTAL_QTY = "0"
        TOTAL_AMOUNT = "0"
        ' Each aggregate part without GROUP BY always yields one row, so two rows come back; each
        ' Try absorbs one NULL sum, so a side with no lines adds nothing.
        If DS_RESULT.Rows.Count > 0 Then
            Try

                TOTAL_QTY = DS_RESULT.Rows(0).ItemArray(0)
            Catch

            End Try
            Try
                TOTAL_AMOUNT = DS_RESULT.Rows(0).ItemArray(1)
            Catch
            End Try
            Try
                TOTAL_QTY = CDbl(TOTAL_QTY) + CDbl(DS_RESULT.Rows(1).ItemArray(0))
            Catch
            End Try
            Try
                TOTAL_AMOUNT = CDbl(TOTAL_AMOUNT) + CDbl(DS_RESULT.Rows(1).ItemArray(1))
            Catch
            End Try
        End If

        ' Shown only here, because this grid has every column that Print_Report reads.
        B_Print_Image_Catalog.Visible = True
        B_Print_Report.Visible = True


    End Sub
    Private Sub T_Barcode_Filter_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Barcode_Filter.KeyPress
        ' As with the description filter, a typed apostrophe is dropped from the barcode box.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
End Class
