' Sets up the diamond purchase-order item form when it loads and links it to a serial-port
' balance. The Load handler reads configuration values held on Frm_Main to decide which controls
' show, their captions, default checkbox states and where some panels sit. It also computes two
' 18K gold prices from the ounce value and fills the group, origin and location lists from setup
' tables through the shared DG_Temp grid. It resets Certificate_Flag, Entry_Date and Save_Flag
' before Load_PO_Number, load_drop_down_lists and Load_Controls run. When the main form already
' reports the balance as connected, Check_Scale_Connectivity reopens and configures comPort1 and
' starts Timer_Scale, and Load_Balance_Connection_NEW then reads whatever the port has buffered
' and writes the filtered weight into a weight box.
Imports System.Data.SqlClient
Imports System.IO.Ports

Partial Public Class Frm_Operations_PO_Diamond_Item
    Inherits System.Windows.Forms.Form

    Private Sub Frm_Operations_PO_Diamond_Item_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        ' The connection string is the first appSettings entry by position, so the order of
        ' entries in the config file decides which database the form uses.
        con = New SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

        ' Each Other caption comes from Frm_Main; an empty caption hides both input and label,
        ' while a non-empty one sets the label text and leaves the label's visibility at its
        ' designer value. Other4 uses a text box rather than a combo box.
        If Frm_Main.Other1 <> "" Then
            CB_Other1.Visible = True
            L_Other1.Text = Frm_Main.Other1
        Else
            CB_Other1.Visible = False
            L_Other1.Visible = False
        End If
        If Frm_Main.Other2 <> "" Then
            CB_Other2.Visible = True
            L_Other2.Text = Frm_Main.Other2
        Else
            CB_Other2.Visible = False
            L_Other2.Visible = False
        End If
        If Frm_Main.Other3 <> "" Then
            CB_Other3.Visible = True
            L_Other3.Text = Frm_Main.Other3
        Else
            CB_Other3.Visible = False
            L_Other3.Visible = False
        End If
        If Frm_Main.Other4 <> "" Then
            T_Other4.Visible = True
            L_Other4.Text = Frm_Main.Other4
        Else
            T_Other4.Visible = False
            L_Other4.Visible = False
        End If
        'Define folder operations 
        PO_Directory = Frm_Main.PO_Directory
        Monture_Directory = Frm_Main.Monture_Directory
        ' Reset on every load so no earlier external gold calculation state carries into a new
        ' entry.
        Gold_External_Calculation = "0"
        L_O1.Text = Frm_Main.Diamond_PO_Other1.ToUpper
        L_O2.Text = Frm_Main.Diamond_PO_Other2.ToUpper
        L_O3.Text = Frm_Main.Diamond_PO_Other3.ToUpper
        L_O4.Text = Frm_Main.Diamond_PO_Other4.ToUpper
        L_O5.Text = Frm_Main.Diamond_PO_Other5.ToUpper
        L_O6.Text = Frm_Main.Diamond_PO_Other6.ToUpper
        L_O7.Text = Frm_Main.Diamond_PO_Other7.ToUpper

        CB_Stock_Type_A.Text = Frm_Main.Default_Stock_Type_PO_Gold
        L_Default_Discount.Text = Frm_Main.Inventory_Discount_Type
        T_GOLD_OUNCE.Text = Frm_Main.Gold_Ounce

        ' T_GOLD_OUNCE.Text is multiplied through implicit conversion, so non-numeric text throws
        ' here and Load has no handler around it. Example: ounce 2000, Gold_OZ 10 and 18K value
        ' 750 give 2000*10*750/1000000 = 15.00.
        Gold_Buying_18K_Real = Math.Round(T_GOLD_OUNCE.Text * Frm_Main.Gold_OZ * Frm_Main.Stock_Type_18K_Value / 1000000, 2)
        ' Same formula with Gold_Ounce_Uplift added to the ounce first and
        ' Gold_Ounce_Selling_Uplift added after the division. Example: with the numbers above,
        ' uplift 100 and selling uplift 5 give 2100*10*750/1000000 + 5 = 20.75.
        Gold_Selling_18K = Math.Round(((CDbl(T_GOLD_OUNCE.Text) + CDbl(Frm_Main.Gold_Ounce_Uplift)) * Frm_Main.Gold_OZ * Frm_Main.Stock_Type_18K_Value / 1000000) + Frm_Main.Gold_Ounce_Selling_Uplift, 2)

        ' Only the exact value "Percentage" selects the percentage captions; any other value gets
        ' the plain increase captions.
        If Frm_Main.Diamond_PO_COST_Inc_Type = "Percentage" Then

            L_Margin_Increase.Text = "MARGIN % INC"
            L_WS_Margin.Text = "WS MARGIN % INC"

        Else
            L_Margin_Increase.Text = "MARGIN INC"
            L_WS_Margin.Text = "WS MARGIN INC"

        End If

        ' The weight-before-loss and production-loss fields appear only when this setting is
        ' exactly "1".
        If Frm_Main.Weight_Before_Production_Loss_Control = "1" Then
            T_WEIGHT_BEFORE_LOSS_A.Visible = True
            L_WEIGHT_BEFORE_LOSS.Visible = True
            T_LOSS_PROD_A.Visible = True
            L_LOSS_PROD_A.Visible = True
        Else
            T_WEIGHT_BEFORE_LOSS_A.Visible = False
            L_WEIGHT_BEFORE_LOSS.Visible = False
            T_LOSS_PROD_A.Visible = False
            L_LOSS_PROD_A.Visible = False
        End If

        ' Only "0" hides the whole B weight column; the panels below are then moved and resized to
        ' fill the freed space, and any other value keeps the designer layout.
        If Frm_Main.Show_Diamond_PO_Weight_B = "0" Then
            L_Weight_Gold_B.Visible = False
            T_Weight_Gold_B.Visible = False
            L_Stock_Type_B.Visible = False
            CB_Stock_Type_B.Visible = False
            L_Loss_Percentage_B.Visible = False
            T_Loss_Percentage_B.Visible = False
            L_Labor_Gram_B.Visible = False
            T_Labor_Gram_B.Visible = False
            L_Labor_Gram_B_Selling.Visible = False
            T_Labor_Gram_B_Selling.Visible = False
            L_Tagged_Weight_B.Visible = False
            T_Tagged_Weight_B.Visible = False
            BP_Import_Weight_B.Visible = False
            P_Loss.Size = New Point(266, 57)

            P_External.Location = New Point(11, 145)
            P_External.Width = 494
            P_External.Height = 50
            L_External_Ref_Number.Location = New Point(0, 1)
            T_External_Ref_Number.Location = New Point(0, 20)
            T_External_Ref_Number.Width = 200
            T_External_URL.Location = New Point(270, 20)
            L_External_URL.Location = New Point(270, 1)
            T_External_URL.Width = 185

            P_Remarks.Location = New Point(600, 97)
            P_Remarks.Width = 385
            P_Remarks.Height = 110
            T_Remarks.Width = 365
            T_Remarks.Height = 80

        End If

        If Frm_Main.PO_Cost_To_Supplier = "1" Then

            CB_Add_Cost_To_Supplier.Checked = True
        Else

            CB_Add_Cost_To_Supplier.Checked = False
        End If

        ' When the secondary currency option is off, the checkbox is both hidden and unchecked, so
        ' later price logic cannot see it as checked.
        If Frm_Main.Inventory_PO_Secondary_Currency = "1" Then


            CB_Prices_Secondary_Currency.Visible = True


            If Frm_Main.Secondary_Currency_PO_Auto_Check.Trim = "1" Then
                CB_Prices_Secondary_Currency.Checked = True
            Else
                CB_Prices_Secondary_Currency.Checked = False

            End If
            CB_Prices_Secondary_Currency.Text = "Prices in " + Frm_Main.Secondary_Currency_Label


        Else
            CB_Prices_Secondary_Currency.Visible = False
            CB_Prices_Secondary_Currency.Checked = False

        End If
        Dim Simple_Inventory = Frm_Main.Simplified_Inventory_View.Trim

        If Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "1" Then
            P_Valuation.Visible = True
        Else
            ' Both branches leave P_Valuation visible; without the flag it is only moved to a
            ' fixed location.
            P_Valuation.Location = New Point(1785, 450)
            P_Valuation.Visible = True
        End If

        ' The branches are tried in order and only the first match applies: the stone details flag
        ' wins over a "Gold" receiver, which wins over the simplified inventory view.
        If Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "1" Then

            P_S1.Visible = False
            P_S2.Visible = False
            P_S3.Visible = False

            Panel3.Location = New Point(5, 210)
            B_Stone_Details.Visible = True

            B_Gold_Details.Visible = True

            P_Valuation.Visible = True

        ElseIf Receiver = "Gold" Then
            P_S1.Visible = False
            P_S2.Visible = False
            P_S3.Visible = False
            B_Gold_Details.Visible = True
            ' A Gold receiver clears and hides the secondary currency checkbox even if the setting
            ' above showed and checked it.
            CB_Prices_Secondary_Currency.Checked = False
            CB_Prices_Secondary_Currency.Visible = False
            Panel3.Location = New Point(5, 210)
            Panel2.Location = New Point(570, 210)
            Panel8.Location = New Point(830, 210)

        ElseIf Frm_Main.Simplified_Inventory_View.Trim = "1" Then
            P_Loss.Visible = False
            Panel3.Visible = False
            P_S3.Visible = False
            Panel2.Location = New Point(395, 220)
            Panel8.Location = New Point(830, 220)
            P_Website_Integration.Visible = False
            PB_Shopify.Visible = False
            P_Remarks.Visible = False
            P_External.Location = New Point(250, 106)

        End If

        If Frm_Main.WholeSale_Pricing.Trim = "1" Then

            L_WS_Margin.Visible = True

            T_P_Margin_Profit_WS.Visible = True

            L_WS_SELLING.Visible = True

            T_P_Selling_Price_WS.Visible = True

        Else


            L_WS_Margin.Visible = False

            T_P_Margin_Profit_WS.Visible = False

            L_WS_SELLING.Visible = False

            T_P_Selling_Price_WS.Visible = False


        End If

        ' Any value other than "1" hides the website integration panel and its Shopify picture
        ' box.
        If Frm_Main.Website_Integration <> "1" Then
            P_Website_Integration.Visible = False
            PB_Shopify.Visible = False
        Else
            P_Website_Integration.Visible = True
            PB_Shopify.Visible = True
        End If

        If Frm_Main.Fixed_Cost_Default.Trim = "1" Then

            CB_Fixed_Cost_Price.Checked = True

        Else

            CB_Fixed_Cost_Price.Checked = False

        End If

        If Frm_Main.Fixed_Selling_Default.Trim = "1" Then

            CB_Fixed_Selling_Price.Checked = True

        Else

            CB_Fixed_Selling_Price.Checked = False

        End If

        ' Values other than "Multiplier" and "Percentage" leave the designer caption unchanged.
        If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
            L_MarginProfit.Text = "Profit Multiplier".ToUpper
        ElseIf Frm_Main.Conf_Margin_Profit = "Percentage" Then
            L_MarginProfit.Text = "% Margin Profit".ToUpper
        End If


        If Frm_Main.Skip_Price_Calculation.Trim = "1" Then

            CB_Skip.Visible = True

        Else

            CB_Skip.Visible = False

        End If

        ' Set before the warehouse list is bound; it is set again after binding below.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

        If Frm_Main.Inventory_Warehouses = "1" Then

            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False

            L_Warehouse.Visible = False

        End If
        ' "OFF" freezes the warehouse choice at the default; any other value lets the user change
        ' it.
        If Frm_Main.Gen_Update_Warehouse = "OFF" Then

            CB_Warehouse.Enabled = False

        Else


            CB_Warehouse.Enabled = True
        End If


        CB_Group.Items.Clear()
        sql = " select Item_Group FROM Setup_Item_Group where delete_Flag='0' Order by Item_Group asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()

        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt

        ' The loop stops when i reaches Rows.Count - 1, so the grid's final row is not added; with
        ' 4 grid rows, rows 0 to 2 become items. Any exception during the loop is swallowed and
        ' ends the filling early.
        Try
            Dim i = 0
            Do
                CB_Group.Items.Add(DG_Temp.Item(0, i).Value.ToString())
                i += 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch ex As Exception

        End Try


        ' Clearing the items first leaves the combo box with only the bound warehouse rows.
        CB_Warehouse.Items.Clear()

        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        ' Reapplied after binding, because setting DataSource moves the selection to the first
        ' bound row.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        ' These flags and the entry time are reset before the PO number and controls load, so
        ' those calls start from a fresh unsaved entry.
        Certificate_Flag = "0"
        Entry_Date = Now
        Save_Flag = "0"
        Load_PO_Number()
        load_drop_down_lists()
        Load_Controls()

        ' Check the connectivity to the device when the form loads

        If Frm_Main.L_Connection.Text = "Balance Connected" Or Frm_Main.L_Connection.Text = "Balance Connected".ToUpper Then Check_Scale_Connectivity()
        ' Applied after CB_Skip's visibility was chosen, so the box can end up checked even while
        ' it is hidden.
        If Frm_Main.Automatic_Skip_Calculations.Trim = "1" Then
            CB_Skip.Checked = True
        Else
            CB_Skip.Checked = False
        End If

        If Frm_Main.Diamond_PO_Virtual_Cost = "1" Then
            P_Diamond_PO_Virtual_Cost.Visible = True
            T_Virtual_Cost_Price_Increase.Text = Frm_Main.Diamond_PO_Virtual_Cost_Percentage


        Else
            P_Diamond_PO_Virtual_Cost.Visible = False
        End If
        ' For one specific business name this overrides every earlier choice for the secondary
        ' currency checkbox: unchecked for a Gold receiver, checked otherwise, even if the
        ' checkbox was hidden above.
        If Receiver = "Gold" And Frm_Main.Business_Name = "Fenlatec Jewelry" Then
            CB_Prices_Secondary_Currency.Checked = False
        ElseIf Frm_Main.Business_Name = "Fenlatec Jewelry" Then

            CB_Prices_Secondary_Currency.Checked = True
        End If

        ' Only the Admin profile gets an editable total cost; every other profile keeps the
        ' designer's ReadOnly setting.
        If Frm_Main.User_Profile = "Admin" Then

            T_Total_Cost.ReadOnly = False
        End If

        ' A non-blank default fills both the retail and the wholesale margin boxes.
        If Frm_Main.Diamond_PO_Margin_Profit_Default.Trim <> "" Then

            T_P_Margin_Profit.Text = Frm_Main.Diamond_PO_Margin_Profit_Default
            T_P_Margin_Profit_WS.Text = Frm_Main.Diamond_PO_Margin_Profit_Default

        End If

        CB_Origin.Items.Clear()
        sql = " select Origin FROM Setup_Origin where delete_Flag='0' Order by Origin asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt7 As New DataTable
        con.Open()

        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt7)
        con.Close()
        DG_Temp.DataSource = dt7

        ' Same loop as for groups: the final grid row is skipped and errors end the filling
        ' silently.
        Try
            Dim i = 0
            Do
                CB_Origin.Items.Add(DG_Temp.Item(0, i).Value.ToString())
                i += 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch ex As Exception

        End Try

        CB_LOCATION.Items.Clear()
        sql = " select Location FROM Setup_Location where delete_Flag='0' Order by Location asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt8 As New DataTable
        con.Open()

        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt8)
        con.Close()
        DG_Temp.DataSource = dt8

        ' Same loop again for locations, sharing the DG_Temp grid, which keeps this last table as
        ' its data source.
        Try
            Dim i = 0
            Do
                CB_LOCATION.Items.Add(DG_Temp.Item(0, i).Value.ToString())
                i += 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Called from Load only when the main form's label already reads "Balance Connected" in either
    ''' casing; on success it writes that text back, and on failure it switches the label to
    ''' not-connected.
    ''' </summary>
    Sub Check_Scale_Connectivity() 'Initialize the connectivity to the device
        ' Holds the port as soon as it opens, so the Catch can close it if any of the settings
        ' below throws.
        Dim Opened_Port As SerialPort = Nothing
        Try

            ' The port is opened first and then configured, so each setting below is applied to a
            ' port that is already open.
            comPort1 = My.Computer.Ports.OpenSerialPort(Frm_Main.Com_Port)
            Opened_Port = comPort1

            blOpen_C1 = comPort1.IsOpen
            blRtsEnabled_C1 = comPort1.RtsEnable
            comPort1.ReadTimeout = 90000
            comPort1.BaudRate = Frm_Main.BaudRate
            comPort1.DataBits = Frm_Main.DataBits

            ' Any parity text not matched here falls through to Mark parity.
            If Frm_Main.Parity = "None" Then
                comPort1.Parity = Parity.None
            ElseIf Frm_Main.Parity = "Even" Then
                comPort1.Parity = Parity.Even
            ElseIf Frm_Main.Parity = "Odd" Then
                comPort1.Parity = Parity.Odd
            ElseIf Frm_Main.Parity = "Space" Then
                comPort1.Parity = Parity.Space
            Else : comPort1.Parity = Parity.Mark
            End If

            ' Unrecognized values keep the port's current stop bits.
            If Frm_Main.StopBits = "None" Then
                comPort1.StopBits = StopBits.None
            ElseIf Frm_Main.StopBits = "One" Then
                comPort1.StopBits = StopBits.One
            ElseIf Frm_Main.StopBits = "OnePointFive" Then
                comPort1.StopBits = StopBits.OnePointFive
            ElseIf Frm_Main.StopBits = "Two" Then
                comPort1.StopBits = StopBits.Two
            End If

            ' A handshake text not matched here keeps the port's current handshake.
            If Frm_Main.Handshake = "None" Then
                comPort1.Handshake = Handshake.None
            ElseIf Frm_Main.Handshake = "RequestToSendXOnXOff" Then
                comPort1.Handshake = Handshake.RequestToSendXOnXOff
            ElseIf Frm_Main.Handshake = "RequestToSend" Then
                comPort1.Handshake = Handshake.RequestToSend
            ElseIf Frm_Main.Handshake = "XOnXOff" Then
                comPort1.Handshake = Handshake.XOnXOff
            End If
            Frm_Main.L_Connection.Text = "Balance Connected" 'Connection to Balance
            Frm_Main.L_Connection.Visible = True
            ' The timer starts only after every setting succeeded, so a failed connection never
            ' starts polling.
            Timer_Scale.Start()

        Catch

            If Opened_Port IsNot Nothing Then Opened_Port.Close()
            Frm_Main.L_Connection.Text = "Balance Not-Connected" 'Connection to Balance
            Frm_Main.L_Connection.Visible = True


        End Try
    End Sub

    ''' <summary>
    ''' Reads without waiting: ReadExisting returns only what the port has already buffered, so each
    ''' timer call takes one chunk.
    ''' </summary>
    Sub Load_Balance_Connection_NEW() 'Load the weight from the live connection to the device
        Try

            ' Cleared first so that a failed read below leaves the buffer empty and nothing is
            ' written to the weight boxes.
            buffer = ""

            buffer = buffer + comPort1.ReadExisting()


        Catch
        End Try

        Try
            If buffer <> "" Then
                ' For two specific business names the weight goes into the tagged weight box; for
                ' every other business it goes into gold weight A.
                If Frm_Main.Business_Name = "Tornelix Jewelry" Or Frm_Main.Business_Name = "Sysafen Jewelry" Then

                    T_Tagged_Weight_A.Text = Cls_Filter_Balance_String.Filter_Balance(CStr(buffer))
                Else

                    T_Weight_Gold_A.Text = Cls_Filter_Balance_String.Filter_Balance(CStr(buffer))

                End If
            End If


        Catch
        End Try
        ' The timer is re-enabled even after a failed read or filter, so polling continues.
        Timer_Scale.Enabled = True
        ' Cleared so the next call starts from an empty buffer.
        buffer = ""

    End Sub

End Class
