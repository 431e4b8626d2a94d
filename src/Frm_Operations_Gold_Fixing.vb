' Loads sales, sales-return and gold-purchase rows into three grids, then stamps every loaded row
' with one fixed ounce price and a computed value difference. B_Load_Click builds three queries
' that share the same date and pending filters, fills the three form-level tables and binds each
' grid to a fresh view of its table. Button1_Click reads those same tables back, so it updates
' only the rows from the most recent load. It writes all three detail tables in one transaction on
' the shared connection and reloads the grids when nothing failed.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Operations_Gold_Fixing
    ''' <summary>
    ''' The query text, connection, command and adapter are shared by every query and update in the
    ''' form and are overwritten one after another; the connection itself is created in the Load
    ''' handler.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Filled by B_Load_Click and read row by row by Button1_Click; each table is cleared before
    ''' its refill, so it holds only the latest load's rows and is empty until the first load.
    ''' </summary>
    Dim dsSalesReturns As New DataTable
    Dim dsSales As New DataTable
    Dim dsGoldPurchases As New DataTable
    ''' <summary>
    ''' Begun in Button1_Click only when the connection was closed; committed or rolled back there.
    ''' </summary>
    Dim transaction As SqlTransaction = Nothing
    ''' <summary>
    ''' "0" means the last save succeeded and "1" means it failed; it decides whether the grids are
    ''' reloaded afterwards.
    ''' </summary>
    Dim Transaction_Failed As String = "0"
    Private Sub B_Load_Click(sender As Object, e As EventArgs) Handles B_Load.Click
      
        ' For Piece items, Cost multiplies the unit cost by the quantity; otherwise cost_price is
        ' taken as the line total, and Revenue is the final price minus that cost. Weight 18K
        ' scales Weight_Gold by the stock type's configured value, e.g. 10 grams with a value of
        ' 875 gives 10*875/750 = 11.67, and unknown types give 0.
        sql = " select  Od.ID,Od.Barcode,C.Name,o.I_ID as [Inv/Ret#],O.O_Date as [Date],I.Category," & vbNewLine _
            & "        od.Qty, od.Final_Price," & vbNewLine _
            & "           case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END as [Cost] ," & vbNewLine _
            & "od.Final_Price - ( case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END) as [Revenue]," & vbNewLine _
            & "           case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750) when '18K'" & vbNewLine _
            & "           then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/750) when '14K' " & vbNewLine _
            & "           then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ")" & vbNewLine _
            & "           when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750) when '22K'" & vbNewLine _
            & "           then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750) when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750)" & vbNewLine _
            & "           Else '0' End as [Weight 18K], OD.Gold_Ounce,  Fixed_Ounce_Price, Gold_Value_Delta" & vbNewLine _
            & "             from Order_Main O, Order_Details OD,Clients C, Inventory I where  I.ID= od.Stock_ID and C.ID=O.C_ID " & vbNewLine _
            & "        and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and od.Inventory_Type <>'Stones'" & vbNewLine _
            & "               and od.delete_Flag='0'  "
        ' When All Dates is checked, no date condition is appended, and the date parameters added
        ' below go unused.
        If CB_ALL_DATES.Checked = False Then
            sql &= "  and Od.Entry_Date between @From_Date and @To_Date  "
        End If
        ' Pending rows are those whose Fixed_Ounce_Price is still 0, meaning no fix has been
        ' written to them yet.
        If CB_Pending_Items.Checked = True Then
            sql &= " and Fixed_Ounce_Price =0 "
        End If
        cmd = New SqlCommand(sql, con)
        ' The time suffixes widen the range to whole days, from the first second of the From date
        ' to the last second of the To date; the server must parse the pickers' text form as a
        ' date.
        cmd.Parameters.AddWithValue("@From_Date", DTP_From.Text & " 00:00:00 AM")
        cmd.Parameters.AddWithValue("@To_Date", DTP_TO.Text & " 11:59:59 PM")
        adp = New SqlDataAdapter(cmd)
        ' Allows up to 360 seconds for the query instead of the default command timeout.
        cmd.CommandTimeout = 360
        dsSales.Clear()

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dsSales)
        con.Close()
        ' A view of its own each time: Mono's grid does not follow a bound table that is cleared and refilled.
        DG_Sales.DataSource = New DataView(dsSales)
        ' The ID column is hidden but must stay in the table because Button1_Click uses it as the
        ' update key.
        DG_Sales.Columns("ID").Visible = False
        DG_Sales.Columns("Weight 18K").DefaultCellStyle.Format = "N2"

        ' Returns are shown with negated price, cost and revenue so they offset sales. The weight
        ' comes from the original order detail, while ID, Gold_Ounce and the fix columns belong to
        ' the return detail row.
        sql = " select  ord.ID, Od.Barcode,C.Name,ord.Return_Number,Orr.Entry_Date as [Date],
I.Category,
    ord.Qty ,ord.Final_Price*(-1) as [Return Price], 
         ord.total_Cost*(-1) as [Cost],(ord.Final_Price- ord.total_Cost) * (-1) as [Revenue],
   case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750) when '18K'
           then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/750) when '14K' 
           then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ")
           when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750) when '22K'
           then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750) when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750)
           Else '0' End as [Weight 18K], ORD.Gold_Ounce,  ORD.Fixed_Ounce_Price, ORD.Gold_Value_Delta
       from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I
                    where  I.ID= od.Stock_ID and ord.OD_ID=od.ID       and ord.Entry_Date=orr.Entry_Date 
               and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID and ord.OD_ID=od.ID 
               and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.Inventory_Type <>'Stones'
          "
        If CB_ALL_DATES.Checked = False Then
            sql &= "  and Ord.Entry_Date between @From_Date and @To_Date  "
        End If
        If CB_Pending_Items.Checked = True Then
            sql &= " and ord.Fixed_Ounce_Price =0 "
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From_Date", DTP_From.Text & " 00:00:00 AM")
        cmd.Parameters.AddWithValue("@To_Date", DTP_TO.Text & " 11:59:59 PM")
        adp = New SqlDataAdapter(cmd)
        cmd.CommandTimeout = 360
        dsSalesReturns.Clear()

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dsSalesReturns)
        con.Close()
        DG_Sales_Returns.DataSource = New DataView(dsSalesReturns)
        DG_Sales_Returns.Columns("ID").Visible = False
        DG_Sales_Returns.Columns("Weight 18K").DefaultCellStyle.Format = "N2"

        ' Gold purchases take their weight from the purchase detail itself, and a row shows only
        ' when both the purchase header and the detail are not flagged as deleted.
        sql = "  Select  GPP.ID,GPP.Entry_Date,  C.Name,  GPP.Stock_Type,GPP.Weight," & vbNewLine _
            & " case GPP.Stock_Type when '9K' then (GPP.Weight*" & Frm_Main.Stock_Type_9K_Value & "/750) when '18K'" & vbNewLine _
            & "           then (GPP.Weight*" & Frm_Main.Stock_Type_18K_Value & "/750) when '14K' " & vbNewLine _
            & "           then (GPP.Weight*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ")" & vbNewLine _
            & "           when '21K' then (GPP.Weight*" & Frm_Main.Stock_Type_21K_Value & "/750) when '22K'" & vbNewLine _
            & "           then (GPP.Weight*" & Frm_Main.Stock_Type_22K_Value & "/750) when '24K' " & vbNewLine _
            & "           then (GPP.Weight*" & Frm_Main.Stock_Type_24K_Value & "/750)" & vbNewLine _
            & "           Else '0' End as [Weight 18K]," & vbNewLine _
            & "            GPP.Buying_Price_Grams_Real,GPP.Buying_Price_Grams, " & vbNewLine _
            & "           GPP.Revenue," & vbNewLine _
            & "            GPP.Gold_Ounce,  GPP.Fixed_Ounce_Price, GPP.Gold_Value_Delta" & vbNewLine _
            & "      FROM Clients C, " & vbNewLine _
            & "                Gold_Purchase_Details GPP ,Gold_Purchase GP" & vbNewLine _
            & "    where 1=1 and GPP.C_ID = C.ID and GP.ID=GPP.GP_ID and GP.Delete_Flag='0' " & vbNewLine _
            & "                  and  gpp.delete_flag='0'"

        If CB_ALL_DATES.Checked = False Then
            sql &= "  and GPP.Entry_Date between @From_Date and @To_Date  "
        End If
        If CB_Pending_Items.Checked = True Then
            sql &= " and GPP.Fixed_Ounce_Price = 0 "
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From_Date", DTP_From.Text & " 00:00:00 AM")
        cmd.Parameters.AddWithValue("@To_Date", DTP_TO.Text & " 11:59:59 PM")
        adp = New SqlDataAdapter(cmd)
        cmd.CommandTimeout = 360
        dsGoldPurchases.Clear()

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dsGoldPurchases)
        con.Close()
        DG_Gold_Purchases.DataSource = New DataView(dsGoldPurchases)
        DG_Gold_Purchases.Columns("ID").Visible = False
        DG_Gold_Purchases.Columns("Weight 18K").DefaultCellStyle.Format = "N2"
    End Sub

    Private Sub Frm_Operations_Gold_Fixing_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Language, layout and hover translations are applied first; the connection is created
        ' last and is only ready after Load has run.
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        ' The connection string is the first entry of appSettings, so that entry's position in the
        ' config file matters.
        con = New SqlConnection With {
            .ConnectionString = ConfigurationManager.AppSettings.Get(0)
        }
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub CB_Pending_Items_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Pending_Items.CheckedChanged
        ' Unchecking Pending also unchecks All Dates, so a non-pending load always falls back to
        ' the date range.
        If CB_Pending_Items.Checked = False Then
            CB_ALL_DATES.Checked = False
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Only emptiness is checked here; non-numeric text fails at CDbl inside the Try, which
        ' rolls back the transaction and reports failure.
        If T_Fixed_Ounce.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Gold Ounce is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        Try
            ' The transaction is started only together with opening the connection, so all three
            ' update loops share it.
            If con.State = ConnectionState.Closed Then
                con.Open()
                transaction = con.BeginTransaction
            End If

            Transaction_Failed = "0"
            Dim ID As String
            Dim weight18 As String
            Dim Gold_Ounce As String
            Dim Delta_Ounce As String
            Dim Revenue_Delta As String
            ' Every row of the last loaded sales table is fixed, not just selected ones.
            If dsSales.Rows.Count > 0 Then
                For c As Integer = 0 To dsSales.Rows.Count - 1
                    ID = dsSales.Rows(c).Item("ID")
                    weight18 = dsSales.Rows(c).Item("Weight 18K")
                    Gold_Ounce = dsSales.Rows(c).Item("Gold_Ounce")
                    ' Both ounce prices are rounded to two decimals before subtracting, e.g.
                    ' 2000.456 and 1950.1 give 2000.46 - 1950.10 = 50.36.
                    Delta_Ounce = Math.Round(CDbl(Gold_Ounce), 2) - Math.Round(CDbl(T_Fixed_Ounce.Text), 2)

                    ' With a delta of 50, Gold_OZ 40 and an 18K value of 750, this gives
                    ' 50*40*750/1000000 = 1.50. A negative result appears when the fixed price
                    ' exceeds the row's own ounce price.
                    Revenue_Delta = Math.Round(CDbl(Delta_Ounce) * CDbl(Frm_Main.Gold_OZ) * CDbl(Frm_Main.Stock_Type_18K_Value) / 1000000, 2)

                    sql = " Update Order_Details Set Fixed_Ounce_Price=@Fixed_Ounce_Price, 
                            Gold_Value_Delta =@Gold_Value_Delta
                              Where ID =@ID"
                    cmd = New SqlCommand(sql, con)
                    ' The fixed price is passed as the text typed in the box, so the same value
                    ' goes to all three tables.
                    cmd.Parameters.AddWithValue("@Fixed_Ounce_Price", T_Fixed_Ounce.Text)
                    cmd.Parameters.AddWithValue("@Gold_Value_Delta", Revenue_Delta)
                    cmd.Parameters.AddWithValue("@ID", ID)
                    ' Each update is enlisted in the shared transaction; without this, the command
                    ' would fail on a connection that has an open transaction.
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                Next
            End If
            ' Gold purchases use the same delta formula, based on each purchase row's own
            ' Gold_Ounce.
            If dsGoldPurchases.Rows.Count > 0 Then
                For c As Integer = 0 To dsGoldPurchases.Rows.Count - 1
                    ID = dsGoldPurchases.Rows(c).Item("ID")
                    weight18 = dsGoldPurchases.Rows(c).Item("Weight 18K")
                    Gold_Ounce = dsGoldPurchases.Rows(c).Item("Gold_Ounce")
                    Delta_Ounce = Math.Round(CDbl(Gold_Ounce), 2) - Math.Round(CDbl(T_Fixed_Ounce.Text), 2)

                    Revenue_Delta = Math.Round(CDbl(Delta_Ounce) * CDbl(Frm_Main.Gold_OZ) * CDbl(Frm_Main.Stock_Type_18K_Value) / 1000000, 2)

                    sql = " Update Gold_Purchase_Details Set Fixed_Ounce_Price=@Fixed_Ounce_Price, 
                            Gold_Value_Delta =@Gold_Value_Delta
                              Where ID =@ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Fixed_Ounce_Price", T_Fixed_Ounce.Text)
                    cmd.Parameters.AddWithValue("@Gold_Value_Delta", Revenue_Delta)
                    cmd.Parameters.AddWithValue("@ID", ID)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                Next
            End If

            ' Return rows are keyed by their return-detail ID and use the return row's own
            ' Gold_Ounce.
            If dsSalesReturns.Rows.Count > 0 Then
                For c As Integer = 0 To dsSalesReturns.Rows.Count - 1
                    ID = dsSalesReturns.Rows(c).Item("ID")
                    weight18 = dsSalesReturns.Rows(c).Item("Weight 18K")
                    Gold_Ounce = dsSalesReturns.Rows(c).Item("Gold_Ounce")
                    Delta_Ounce = Math.Round(CDbl(Gold_Ounce), 2) - Math.Round(CDbl(T_Fixed_Ounce.Text), 2)

                    Revenue_Delta = Math.Round(CDbl(Delta_Ounce) * CDbl(Frm_Main.Gold_OZ) * CDbl(Frm_Main.Stock_Type_18K_Value) / 1000000, 2)

                    sql = " Update ORder_return_details Set Fixed_Ounce_Price=@Fixed_Ounce_Price, 
                            Gold_Value_Delta =@Gold_Value_Delta
                              Where ID =@ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Fixed_Ounce_Price", T_Fixed_Ounce.Text)
                    cmd.Parameters.AddWithValue("@Gold_Value_Delta", Revenue_Delta)
                    cmd.Parameters.AddWithValue("@ID", ID)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                Next
            End If
            ' One commit covers the updates to all three tables, so they are applied together or
            ' not at all.
            transaction.Commit()
        Catch ex As Exception
            ' Any exception in any of the three loops undoes every update already made in this
            ' save.
            If transaction IsNot Nothing Then transaction.Rollback()
            If con.State = ConnectionState.Open Then con.Close()
            Transaction_Failed = "1"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
        Finally
            ' Ensures that the connection is closed on both the success and failure paths, so the
            ' next save or load can reopen it.
            If con.State = ConnectionState.Open Then con.Close()

        End Try
        ' After a successful save, the grids are reloaded with the same filters so they show the
        ' new fixed prices; with Pending checked, the fixed rows drop out.
        If Transaction_Failed = "0" Then
            B_Load_Click(Nothing, Nothing)
        End If


    End Sub
End Class
