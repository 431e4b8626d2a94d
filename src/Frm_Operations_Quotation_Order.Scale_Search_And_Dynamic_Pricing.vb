' Reads weights from a serial scale, searches the gem stock into the main grid, and handles
' several pricing inputs on the quotation form. Check_Scale_Connectivity opens and configures the
' port from Frm_Main settings and starts Timer_Scale only on success. Each tick then reads
' whatever has arrived, filters it into T_Weight and keeps the timer running. The search builds a
' parameterized query, binds the result to DG_Main, loads images and hides columns by position and
' name, and can add a single match automatically. Form-level fields such as comPort1, buffer, sql,
' cmd, adp and con carry state between these methods.
Imports Seagull.BarTender.Print
Imports Microsoft.Reporting.WinForms
Imports System.Data.SqlClient
Imports System.Web


Imports Newtonsoft.Json
Imports RestSharp
Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates
Partial Public Class Frm_Operations_Quotation_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every exception from a tick is swallowed, so a read or display failure never stops the form
    ''' or shows an error.
    ''' </summary>
    Private Sub Timer_Scale_Tick(sender As Object, e As EventArgs) Handles Timer_Scale.Tick
        Try
            Load_Balance_Connection_NEW()
        Catch
        End Try


    End Sub
    Sub Check_Scale_Connectivity()

        Try
            ' The port is opened before the settings below are applied. If opening or any setting
            ' throws, the catch reports the balance as not connected and the timer is never
            ' started.
            comPort1 = My.Computer.Ports.OpenSerialPort(Frm_Main.Com_Port)
            blOpen_C1 = comPort1.IsOpen
            blRtsEnabled_C1 = comPort1.RtsEnable

            comPort1.ReadTimeout = 90000
            comPort1.BaudRate = Frm_Main.BaudRate
            comPort1.DataBits = Frm_Main.DataBits
            ' Any parity text other than the four listed, including an empty string, falls through
            ' to Mark.
            If Frm_Main.Parity = "None" Then
                comPort1.Parity = IO.Ports.Parity.None
            ElseIf Frm_Main.Parity = "Even" Then
                comPort1.Parity = IO.Ports.Parity.Even
            ElseIf Frm_Main.Parity = "Odd" Then
                comPort1.Parity = IO.Ports.Parity.Odd
            ElseIf Frm_Main.Parity = "Space" Then
                comPort1.Parity = IO.Ports.Parity.Space
            Else
                comPort1.Parity = IO.Ports.Parity.Mark
            End If

            ' Unmatched StopBits or Handshake text leaves the port's current value.
            If Frm_Main.StopBits = "None" Then
                comPort1.StopBits = IO.Ports.StopBits.None
            ElseIf Frm_Main.StopBits = "One" Then
                comPort1.StopBits = IO.Ports.StopBits.One
            ElseIf Frm_Main.StopBits = "OnePointFive" Then
                comPort1.StopBits = IO.Ports.StopBits.OnePointFive
            ElseIf Frm_Main.StopBits = "Two" Then
                comPort1.StopBits = IO.Ports.StopBits.Two
            End If

            If Frm_Main.Handshake = "None" Then
                comPort1.Handshake = IO.Ports.Handshake.None
            ElseIf Frm_Main.Handshake = "RequestToSendXOnXOff" Then
                comPort1.Handshake = IO.Ports.Handshake.RequestToSendXOnXOff
            ElseIf Frm_Main.Handshake = "RequestToSend" Then
                comPort1.Handshake = IO.Ports.Handshake.RequestToSend
            ElseIf Frm_Main.Handshake = "XOnXOff" Then
                comPort1.Handshake = IO.Ports.Handshake.XOnXOff
            End If

            ' The status text and the timer start are reached only after every setting succeeded,
            ' so polling begins only on a configured port.
            Frm_Main.L_Connection.Text = "Balance Connected"
            Frm_Main.L_Connection.Visible = True
            Timer_Scale.Start()

        Catch ex As Exception
            ' A port left open by a failed configuration is closed, so a later call can open it
            ' again.
            If comPort1 IsNot Nothing AndAlso comPort1.IsOpen Then comPort1.Close()
            Frm_Main.L_Connection.Text = "Balance Not-Connected"
            Frm_Main.L_Connection.Visible = True
        End Try

    End Sub
    Sub Load_Balance_Connection_NEW()
        Try
            ' The buffer is reset first, so if comPort1 is Nothing or the read throws, it stays
            ' empty and nothing is displayed. ReadExisting returns only what is already waiting,
            ' so one tick may see a partial reading.
            buffer = ""
            buffer = buffer & comPort1.ReadExisting()
        Catch
        End Try


        Try
            ' Only a non-empty read replaces T_Weight, so the last weight stays on screen between
            ' readings. If Filter_Balance throws, the display is also left unchanged.
            If buffer <> "" Then
                T_Weight.Text = Cls_Filter_Balance_String.Filter_Balance(buffer)
            End If
        Catch
        End Try

        Timer_Scale.Enabled = True
        buffer = ""
    End Sub

    Public Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click

        ' When neither radio button is checked, no search runs, but the auto-add block at the end
        ' still executes.
        If RB_Jewelry_Inventory.Checked Then
            Search_Jewelry_Inventory()
        ElseIf RB_Gems_Inventory.Checked Then
            ' The first selected column is either the image blob or its file name. Later code
            ' addresses columns by position, so reordering this select shifts those indices.
            If Frm_Main.Images_Location = "DB" Then
                sql = " select   Image_DB, Image_File_Directory, "
            Else
                sql = " select   Image_File_Name, Image_File_Directory,  "
            End If

            sql = sql & " G.ID as [Stock_ID], Entry_Date, Barcode, Carat , Cut as [Shape], Clarity, Color,FL,
                    NoStones_Flag,Finish_Cut,Finish_Polish,Finish_Symmetry,Shades,
                C.Category, Description,  Stone_Size, Stones_Qty,
                  Purchase_Price_Carat_After_Discount, Selling_Price_Carat_After_Discount, 
                Certificate_Flag, Certificate_Type, 
            Certificate_Number, Cachette_Number,C.ID as [CT_ID],
            Secondary_Currency_Flag,Sell_Stone_Per_Piece,G.Warehouse,G.Parcel,' ' as Skip_Weight_Calculations
            From Stones_Inventory G, suppliers S, Setup_Category C  
            where S.Id = G.S_ID
            and  C.ID = G.CT_ID and g.delete_flag='0' and "
            ' Per-piece stones need a positive quantity and per-carat stones a positive carat
            ' weight; anything else is treated as out of stock.
            sql = sql & "      ( (Sell_Stone_Per_Piece ='1' and  Stones_Qty > 0 ) or 
                 (Sell_Stone_Per_Piece ='0' and   carat > 0)
          )
               "

            If CB_Warehouse.Text <> "" Then
                sql = sql & " And warehouse =@Warehouse "
            End If

            If T_Description_Search.Text <> "" Then
                ' The wildcards are added in SQL around the parameter, so the typed text is
                ' matched as a substring without being spliced into the query.
                sql = sql & " and description like '%' + @Description + '%' "
            End If

            If T_S_Barcode.Text <> "" Then
                sql = sql & " And Barcode=@Barcode "
            End If


            ' The category filter needs both the combo text and CT_ID to be non-empty.
            If CB_S_Category.Text <> "" And CT_ID <> "" Then
                sql = sql & " And  CT_ID=@CT_ID "

            End If

            ' Each parameter is added under the same condition that appended its placeholder
            ' above. The two blocks must stay in step, or the query will reference an undeclared
            ' parameter.
            cmd = New SqlCommand(sql, con)
            If CB_Warehouse.Text <> "" Then cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            If T_Description_Search.Text <> "" Then cmd.Parameters.AddWithValue("@Description", T_Description_Search.Text)
            If T_S_Barcode.Text <> "" Then cmd.Parameters.AddWithValue("@Barcode", T_S_Barcode.Text)
            If CB_S_Category.Text <> "" And CT_ID <> "" Then cmd.Parameters.AddWithValue("@CT_ID", CT_ID)
            adp = New SqlDataAdapter(cmd)
            cmd.CommandTimeout = 360
            Dim dt As New DataTable
            Try
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
            Finally
                ' The connection is closed even when the fill throws; the exception still
                ' propagates to the caller.
                con.Close()
            End Try
            ' Images held by the previous rows are disposed before the grid is rebound to the new
            ' table.
            Cls_Grid_Picture_Column.Dispose_Images(DG_Main)
            DG_Main.DataSource = dt
            If Frm_Main.Images_Location = "DB" Then Cls_Grid_Picture_Column.Add(DG_Main, "Image_DB")
            ds_Gems.Clear()
            ds_Gems = dt

            ' A count of 1 is treated as no results and 2 as one match, which matches a grid that
            ' shows a trailing new row.
            If DG_Main.RowCount <> 1 Then
                DG_Main.Rows(0).Selected = False
                Dim Column_Index As Integer
                ' The loop body runs before the test and stops at Count - 1, so every column
                ' except the last is made visible.
                Do
                    DG_Main.Columns(Column_Index).Visible = True
                    Column_Index = Column_Index + 1
                Loop Until Column_Index = DG_Main.Columns.Count - 1
                If Frm_Main.Images_Location = "DB" Then
                    DG_Main.Columns(1).Visible = False
                    CType(DG_Main.Columns(2), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
                Else
                    Try
                        DG_Main.Columns(2).Visible = False
                        Dim Row_Index As Integer
                        ' The row loop also stops one short of the row count. Each image load has
                        ' its own Try, so a missing file blanks only that cell, while the 90-pixel
                        ' height is still set.
                        Do
                            Try
                                If DG_Main.Item(2, Row_Index).Value.ToString = "Empty.jpg" Then
                                    ' A stored name of Empty.jpg is replaced by the fixed
                                    ' placeholder file rather than the row's path column.
                                    DG_Main.Rows(Row_Index).Cells(1).Value = Load_Image_Copy("C:\Backoffice\Gallery\Empty.jpg")
                                Else
                                    DG_Main.Rows(Row_Index).Cells(1).Value = Load_Image_Copy(DG_Main.Item(3, Row_Index).Value.ToString)
                                End If
                            Catch
                            End Try

                            DG_Main.Rows(Row_Index).Height = 90
                            Row_Index = Row_Index + 1
                        Loop Until Row_Index = DG_Main.Rows.Count - 1
                    Catch
                    End Try

                    CType(DG_Main.Columns(1), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
                End If
            End If
            DG_Main.Columns(3).Visible = False
            DG_Main.Columns(4).Visible = False
            DG_Main.Columns("NoStones_Flag").Visible = False
            DG_Main.Columns("Finish_Cut").Visible = False
            DG_Main.Columns("Finish_Polish").Visible = False
            DG_Main.Columns("Finish_Symmetry").Visible = False
            DG_Main.Columns("Shades").Visible = False
            DG_Main.Columns("FL").Visible = False
            DG_Main.Columns("Parcel").Visible = False

            If Frm_Main.Business_Name = "Sample Stones" Then
                DG_Main.Columns("Description").Visible = False
                DG_Main.Columns("Clarity").Visible = False
                DG_Main.Columns("Color").Visible = False
                DG_Main.Columns("Stone_Size").Visible = False
            End If

            If Frm_Main.Gen_Show_Cost_Price = "OFF" Then
                ' Column 21 is located by position in the select list, so adding or removing
                ' selected fields changes which column the cost setting hides.
                DG_Main.Columns(21).Visible = False
            End If


        End If

        ' With auto-add on and exactly one match, the row is selected and the cell-click handler
        ' is invoked directly, then the barcode is cleared for the next scan. With any other count
        ' the barcode text is kept. With auto-add off, it is always cleared and refocused.
        If Frm_Main.Sales_Order_Automatic_Add.Trim = "1" Then
            If DG_Main.RowCount = 2 Then
                DG_Main.Rows(0).Selected = True
                DG_Main_CellContentClick(Nothing, Nothing)
                T_S_Barcode.Clear()
            End If
        Else
            T_S_Barcode.Clear()
            T_S_Barcode.Focus()
        End If


    End Sub
    Private Sub T_Price_Secondary_TextChanged(sender As Object, e As EventArgs) Handles T_Price_Secondary.TextChanged

        ' Non-numeric input is ignored. For example, 100 at a rate of 1500 gives 150000 under
        ' Multiply, or 100 / 1500 rounded to 0.07 otherwise.
        If IsNumeric(T_Price_Secondary.Text) Then

            Dim V As String = Frm_Main.LBP_RATE_SELL
            If Frm_Main.Currency_Control = "Multiply" Then
                T_New_Price.Text = Math.Round(T_Price_Secondary.Text * Frm_Main.LBP_RATE_SELL, 2)
            Else
                T_New_Price.Text = Math.Round(T_Price_Secondary.Text / Frm_Main.LBP_RATE_SELL, 2)
            End If

        End If
    End Sub

    Private Sub B_ADMIN_ACCESS_Click(sender As Object, e As EventArgs) Handles B_ADMIN_ACCESS.Click
        Frm_POPUP_ADMIN_APPROVAL.Receiver = "Quotation"
        Frm_POPUP_ADMIN_APPROVAL.Show()
    End Sub

    Private Sub T_Gold_Price_Per_Gram_TextChanged(sender As Object, e As EventArgs) Handles T_Gold_Price_Per_Gram.TextChanged
        Try
            ' Each karat rate is the per-gram price scaled by fineness over the purity the price
            ' refers to. For example, 60 with a purity of 750 gives 18K = 60 and 14K = 60 * 585 /
            ' 750 = 46.8, rounded to 47. Buying rates use the same formulas as selling.
            If Lock_Selling_Price_Per_Gram_Change <> "1" Then
                Frm_Main.Gold_Selling_18K = Math.Round((T_Gold_Price_Per_Gram.Text * 750) / Frm_Main.Sales_Price_Gram_Purity)
                Frm_Main.Gold_Selling_14K = Math.Round((T_Gold_Price_Per_Gram.Text * 585) / Frm_Main.Sales_Price_Gram_Purity)
                Frm_Main.Gold_Selling_9K = Math.Round((T_Gold_Price_Per_Gram.Text * 375) / Frm_Main.Sales_Price_Gram_Purity)
                Frm_Main.Gold_Selling_21K = Math.Round((T_Gold_Price_Per_Gram.Text * 875) / Frm_Main.Sales_Price_Gram_Purity)
                Frm_Main.Gold_Selling_22K = Math.Round((T_Gold_Price_Per_Gram.Text * 917) / Frm_Main.Sales_Price_Gram_Purity)
                Frm_Main.Gold_Selling_24K = Math.Round((T_Gold_Price_Per_Gram.Text * 999.99) / Frm_Main.Sales_Price_Gram_Purity)
                Frm_Main.Gold_Buying_18K = Math.Round((T_Gold_Price_Per_Gram.Text * 750) / Frm_Main.Sales_Price_Gram_Purity)
                Frm_Main.Gold_Buying_14K = Math.Round((T_Gold_Price_Per_Gram.Text * 585) / Frm_Main.Sales_Price_Gram_Purity)
                Frm_Main.Gold_Buying_9K = Math.Round((T_Gold_Price_Per_Gram.Text * 375) / Frm_Main.Sales_Price_Gram_Purity)
                Frm_Main.Gold_Buying_21K = Math.Round((T_Gold_Price_Per_Gram.Text * 875) / Frm_Main.Sales_Price_Gram_Purity)
                Frm_Main.Gold_Buying_22K = Math.Round((T_Gold_Price_Per_Gram.Text * 917) / Frm_Main.Sales_Price_Gram_Purity)
                Frm_Main.Gold_Buying_24K = Math.Round((T_Gold_Price_Per_Gram.Text * 999.99) / Frm_Main.Sales_Price_Gram_Purity)
            End If
        Catch
            ' Any failure, such as non-numeric text in the price box, reloads the gold rates
            ' instead of keeping partly updated values.
            Frm_Main.Load_Gold_Rates()
        End Try

    End Sub

    Public Sub B_DO_Proceed_Click(sender As Object, e As EventArgs) Handles B_DO_Proceed.Click
        ' The checks run in order, and the first missing value shows its message and stops without
        ' selling.
        If T_DP_Description.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Description Is Mandatory")
            Exit Sub
        End If

        If T_DP_Selling_Price.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Selling Price Is Mandatory")
            Exit Sub
        End If

        If T_DP_Cost_Price.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Cost Price Is Mandatory")
            Exit Sub
        End If


        If CB_Source.Text = "" And Frm_Main.Sales_Source_Mandatory = "1" Then
            Cls_Other_Functions.LocalizedMsgBox("Sales Source is mandatory!")
            Exit Sub
        End If

        ' The panel values are copied into form-level fields before Sell_Service is called. VAT is
        ' forced to 0 only when the checkbox is ticked; otherwise VAT_Percentage keeps its current
        ' value.
        Warehouse = CB_Warehouse.Text
        Cost_Price = T_DP_Cost_Price.Text
        Price = T_DP_Selling_Price.Text
        Stock_Description = T_DP_Description.Text
        Stock_Purity = CB_Purity.Text
        Loss = T_DP_Loss.Text
        If CB_Stop_Sales_TAX.Checked = True Then
            VAT_Percentage = "0"
        End If

        Service_Item_Flag = "1"
        Sell_Service()
    End Sub

    ''' <summary>
    ''' Cancelling only clears the panel inputs and hides it. Fields set by an earlier proceed are
    ''' not reset.
    ''' </summary>
    Private Sub B_DP_CANCEL_Click(sender As Object, e As EventArgs) Handles B_DP_CANCEL.Click
        T_DP_Selling_Price.Clear()
        T_DP_Cost_Price.Clear()
        T_DP_Description.Clear()
        T_DP_Loss.Clear()
        P_Dynamic_Pricing.Visible = False
    End Sub

End Class
