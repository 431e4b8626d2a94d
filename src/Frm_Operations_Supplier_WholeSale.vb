' Records a wholesale purchase or return session with a supplier: each added item line becomes a
' detail row, and saving posts the session totals to the supplier's cash and gold balances. Every
' detail row written while the form is open carries the Entry_Date captured on load, which acts as
' the session key for listing, totalling, linking and discarding rows. Edits to stock type,
' factor, loss, labor, carat, unit price and the purchase/return choice all funnel into
' Check_Weight, which recomputes the converted weight and money totals. When the main form reports
' a connected scale, a serial port is opened and a timer polls it, writing readings into the
' weight box. Closing without saving, once confirmed, soft-deletes the session's rows; saving
' inserts a header row, links the details to it, writes a statement entry, updates the supplier
' and opens the print form.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Operations_Supplier_WholeSale
    ''' <summary>
    ''' Shared by every database routine in the form; each routine builds a new command and adapter
    ''' before use, so nothing from one query carries into the next.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' Created once in the Load handler; every routine opens it just before a command and closes it
    ''' right after, so it is closed between calls.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Public Mobile As String
    Public Address As String
    ''' <summary>
    ''' Supplier ID; B_Add and Button4 refuse to proceed while it is empty, and Button1 reads and
    ''' updates the supplier with it. It is public and not assigned anywhere in this form.
    ''' </summary>
    Public S_ID As String
    Public C_ID_BC As String
    Public GP_ID_BC As String
    Public GPD_ID As String
    Public Receiver As String
    ''' <summary>
    ''' Filled by Button1 from the supplier's current cash balance just before saving.
    ''' </summary>
    Public Balance_Before_Dollar As String
    ''' <summary>
    ''' Set on load to the current date and time as text; every detail row inserted this session
    ''' carries it, and Load_Details, the save link step and the close-time cleanup all select rows
    ''' by this exact string, so it must not change while the form is open.
    ''' </summary>
    Public Entry_Date As String
    Dim Balance_Before_Gold As String
    Dim Balance_after_Gold As String
    ''' <summary>
    ''' Identity of the WholeSale_Main row created by Button1; detail rows are inserted with 0 and
    ''' get this value only when the session is saved.
    ''' </summary>
    Dim WS_ID As String
    Dim blOpen_C, blOpen_C1 As Boolean
    Dim blRtsEnabled_C, blRtsEnabled_C1 As Boolean
    ''' <summary>
    ''' Opened by Check_Scale_Connectivity, read on each scale timer tick, and closed on form close
    ''' or when port configuration fails.
    ''' </summary>
    Public comPort1 As System.IO.Ports.SerialPort
    ''' <summary>
    ''' Holds one poll's worth of scale text; cleared before and after each read.
    ''' </summary>
    Dim Buffer As String


    Dim Buying_Price_Per_Gram_Real As String
    Dim Safe_Gold_Balance_995 As String
    Dim Safe_Gold_Balance_22K As String
    Dim Safe_Gold_Balance_24K As String
    Dim Safe_Cheques_Balance As String
    Dim Cashier_Balance_Cheques As String
    Dim Safe_Gold_Balance_After_18K As String
    Dim Safe_Gold_Balance_After_21K As String
    Dim Safe_Gold_Balance_After_14K As String
    Dim Safe_Gold_Balance_After_24K As String
    Dim Safe_Gold_Balance_After_22K As String
    Dim Safe_Gold_Balance_After_995 As String
    Dim GP_995 As String
    Dim GP_22K As String
    Dim GP_24K As String
    Dim GP_18K As String
    Dim GP_14K As String
    Dim GP_21K As String
    Dim GP_ID As String
    Dim Balance_After_Dollar As String
    Dim Safe_Gold As String
    Dim Safe_Usd_Balance As String
    Dim Safe_Gold_Balance_18K As String
    Dim Safe_Gold_Balance_21K As String
    Dim Safe_Gold_Balance_14K As String
    Dim Cashier_Balance_USD As String
    ''' <summary>
    ''' 0 until Button1 completes; 1 tells FormClosing to close without asking and without
    ''' discarding the session's detail rows.
    ''' </summary>
    Dim Save_Flag As Integer

    Private Sub CB_Stock_Type_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Stock_Type.SelectedIndexChanged

        ' Factor first, so the weight recalculation uses the newly selected stock type.
        Check_Gold_Factor()
        Check_Weight()
    End Sub
    ''' <summary>
    ''' Maps the selected stock type to a gold factor, and under one business name also to a
    ''' conversion rate; Check_Weight divides the factor by the rate. Setting these boxes fires
    ''' their TextChanged handlers, so Check_Weight reruns on each change. An unrecognized or empty
    ''' stock type leaves both boxes unchanged.
    ''' </summary>
    Sub Check_Gold_Factor()
        ' Under this business name every listed type also fixes T_Conversion_Rate, so the rate
        ' follows the stock type until a purchase/return radio change overwrites it.
        If Frm_Main.Business_Name = "GalviRix Jewelry" Then
            If CB_Stock_Type.Text = "21K" Then
                T_Gold_Factor.Text = "885"
                T_Conversion_Rate.Text = "1000"
            ElseIf CB_Stock_Type.Text = "14K" Then
                T_Gold_Factor.Text = "595"
                T_Conversion_Rate.Text = "1000"
            ElseIf CB_Stock_Type.Text = "24K" Then
                T_Gold_Factor.Text = "1000"
                T_Conversion_Rate.Text = "1000"
            ElseIf CB_Stock_Type.Text = "995" Then
                T_Gold_Factor.Text = "995"
                T_Conversion_Rate.Text = "995"
            ElseIf CB_Stock_Type.Text = "18K" Then
                T_Gold_Factor.Text = "750"
                T_Conversion_Rate.Text = "995"
            ElseIf CB_Stock_Type.Text = "22K" Then
                T_Gold_Factor.Text = "916"
                T_Conversion_Rate.Text = "995"
            ElseIf CB_Stock_Type.Text = "Silver" Then
                T_Gold_Factor.Text = "925"
                T_Conversion_Rate.Text = "1000"
            ElseIf CB_Stock_Type.Text = "Other" Then
                ' Other has no factor; weight is forced to 0, which fires T_Weight_TextChanged and
                ' so Check_Weight.
                T_Gold_Factor.Text = ""
                T_Weight.Text = "0"
            End If
        Else
            ' In this branch only 995 fixes its rate; the other types keep whatever
            ' Check_Conversion_Rate last wrote, or the 995 default in Check_Weight.
            If CB_Stock_Type.Text = "995" Then
                T_Gold_Factor.Text = "995"
                T_Conversion_Rate.Text = "995"
            ElseIf CB_Stock_Type.Text = "18K" Then
                T_Gold_Factor.Text = "750"
            ElseIf CB_Stock_Type.Text = "14K" Then
                T_Gold_Factor.Text = "585"
            ElseIf CB_Stock_Type.Text = "21K" Then
                T_Gold_Factor.Text = "875"
            ElseIf CB_Stock_Type.Text = "22K" Then
                T_Gold_Factor.Text = "916"
            ElseIf CB_Stock_Type.Text = "24K" Then
                T_Gold_Factor.Text = "999.99"
            ElseIf CB_Stock_Type.Text = "Silver" Then
                T_Gold_Factor.Text = "925"
            ElseIf CB_Stock_Type.Text = "Other" Then
                T_Gold_Factor.Text = ""
                T_Weight.Text = "0"
            End If

        End If


    End Sub
    Private Sub T_Weight_TextChanged(sender As Object, e As EventArgs) Handles T_Weight.TextChanged
        Check_Weight()

    End Sub
    ''' <summary>
    ''' Recomputes T_Weight_995 as weight times factor over conversion rate plus the loss
    ''' percentage, then T_Total_Labor and T_Total_Money from labor, carat and unit price. Any
    ''' conversion error, such as a blank or non-numeric box, is swallowed by the empty Catch and
    ''' leaves the remaining boxes as they were. Example: 10 g of 18K at rate 995 gives 10 * 750 /
    ''' 995 = 7.54, and a 2 percent loss makes it 7.54 + 0.1508 = 7.69.
    ''' </summary>
    Sub Check_Weight()
        Try
            If T_Weight.Text <> "" Then
                ' A blank factor is refilled from the current stock type before it is parsed
                ' below.
                If T_Gold_Factor.Text = "" Then
                    Check_Gold_Factor()
                End If
                ' Falls back to 995 when no rate has been written; the String variable holds the
                ' text "995" and is parsed again by CDbl.
                Dim CR As String = 995
                If T_Conversion_Rate.Text <> "" Then
                    CR = T_Conversion_Rate.Text
                End If
                ' All six gold types use the same formula; e.g. 5 g of 22K at rate 1000 gives 5 *
                ' 916 / 1000 = 4.58.
                If CB_Stock_Type.Text = "995" Then
                    T_Weight_995.Text = Math.Round(CDbl(T_Weight.Text * (CDbl(T_Gold_Factor.Text) / CDbl(CR))), 2)
                ElseIf CB_Stock_Type.Text = "18K" Then
                    T_Weight_995.Text = Math.Round(CDbl(T_Weight.Text * (CDbl(T_Gold_Factor.Text) / CDbl(CR))), 2)
                ElseIf CB_Stock_Type.Text = "14K" Then
                    T_Weight_995.Text = Math.Round(CDbl(T_Weight.Text * (CDbl(T_Gold_Factor.Text) / CDbl(CR))), 2)
                ElseIf CB_Stock_Type.Text = "21K" Then
                    T_Weight_995.Text = Math.Round(CDbl(T_Weight.Text * (CDbl(T_Gold_Factor.Text) / CDbl(CR))), 2)
                ElseIf CB_Stock_Type.Text = "22K" Then
                    T_Weight_995.Text = Math.Round(CDbl(T_Weight.Text * (CDbl(T_Gold_Factor.Text) / CDbl(CR))), 2)
                ElseIf CB_Stock_Type.Text = "24K" Then
                    T_Weight_995.Text = Math.Round(CDbl(T_Weight.Text * (CDbl(T_Gold_Factor.Text) / CDbl(CR))), 2)
                ElseIf CB_Stock_Type.Text = "Silver" Or CB_Stock_Type.Text = "Other" Then
                    T_Weight_995.Text = "0"
                End If

            End If
            ' Loss is a percentage of the converted weight; it runs even when T_Weight is blank,
            ' reusing whatever T_Weight_995 already shows.
            If T_Loss.Text <> "" Then
                T_Weight_995.Text = Math.Round(CDbl(T_Weight_995.Text) + (CDbl(T_Weight_995.Text) * 0.01 * CDbl(T_Loss.Text)), 2)
            End If
            Dim Labor_Text As String
            ' Assigning 0 fires T_Carat_TextChanged, which reruns this method before the current
            ' call continues.
            If T_Carat.Text = "" Then
                T_Carat.Text = "0"
            End If
            If T_Weight.Text <> "" And T_Labor.Text <> "" Then
                ' Silver adds the metal's value at the main form's silver selling price per gram;
                ' e.g. 10 g at labor 2 and price 1.5 gives 20 + 15 = 35.
                If CB_Stock_Type.Text = "Silver" Then
                    Labor_Text = Math.Round(CDbl(T_Weight.Text) * CDbl(T_Labor.Text) + (CDbl(T_Weight.Text) * CDbl(Frm_Main.Silver_925_Selling)), 2)
                ElseIf CB_Stock_Type.Text = "Other" Then
                    ' For Other the labor box is taken as a flat total rather than a per-gram
                    ' rate.
                    Labor_Text = T_Labor.Text
                Else
                    ' Gold labor is a per-gram rate: 10 g at labor 3 gives 30.
                    Labor_Text = Math.Round(CDbl(T_Weight.Text) * CDbl(T_Labor.Text), 2)
                End If

                T_Total_Labor.Text = Labor_Text
                ' A nonzero carat multiplies the unit price; otherwise the unit price is added
                ' once as a flat amount. E.g. labor 30, carat 2, unit price 50 gives 30 + 100 =
                ' 130; with carat 0 it gives 30 + 50 = 80.
                If T_Carat.Text <> "0" And T_Carat.Text <> "" Then
                    T_Total_Money.Text = Math.Round(CDbl(Labor_Text) + CDbl(T_Carat.Text) * CDbl(T_Unit_Price.Text), 2)

                Else
                    T_Total_Money.Text = Math.Round(CDbl(Labor_Text) + CDbl(T_Unit_Price.Text), 2)

                End If

                Exit Sub

            Else
                ' Without both weight and labor, the total is carat times unit price, or the unit
                ' price alone.
                If T_Carat.Text <> "0" And T_Carat.Text <> "" Then
                    T_Total_Money.Text = Math.Round(CDbl(T_Carat.Text) * CDbl(T_Unit_Price.Text), 2)
                Else
                    T_Total_Money.Text = Math.Round(CDbl(T_Unit_Price.Text), 2)
                End If

            End If
        Catch
        End Try

    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Closing goes through FormClosing, which may ask for confirmation and discard unsaved
        ' detail rows.
        Me.Close()
    End Sub
    Private Sub T_Gold_Factor_TextChanged(sender As Object, e As EventArgs) Handles T_Gold_Factor.TextChanged
        Check_Weight()

    End Sub
    Private Sub T_Loss_TextChanged(sender As Object, e As EventArgs) Handles T_Loss.TextChanged
        Check_Weight()
    End Sub

    ''' <summary>
    ''' Called on each scale timer tick: takes whatever text the port has buffered, passes it
    ''' through Cls_Filter_Balance_String.Filter_Balance and writes the result to T_Weight, which
    ''' triggers Check_Weight. Read and filter errors are swallowed separately, so a failed read
    ''' still reaches the timer line below.
    ''' </summary>
    Sub Load_Balance_Connection_NEW()
        Try
            Buffer = ""
            Buffer = Buffer + comPort1.ReadExisting()
        Catch
        End Try


        Try
            If Buffer <> "" Then
                T_Weight.Text = Cls_Filter_Balance_String.Filter_Balance(Buffer)
            End If
        Catch
        End Try

        ' Re-enabled on every call whatever the read outcome, so polling continues.
        Timer_Scale.Enabled = True
        Buffer = ""
    End Sub
    ''' <summary>
    ''' Return entries divide by 1000 and purchases by 995: 10 g of 18K converts to 7.5 on a return
    ''' and 7.54 on a purchase.
    ''' </summary>
    Sub Check_Conversion_Rate()
        If RB_Return.Checked = True Then
            T_Conversion_Rate.Text = "1000"
        Else
            T_Conversion_Rate.Text = "995"
        End If
    End Sub
    Private Sub Frm_Operations_Supplier_WholeSale_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)

        SyriLix.ControlCustomizer.LayoutConfigFromMain(Me)

        Cls_Other_Functions.ApplyHoverTranslations(Me)


        con = New SqlConnection()
        ' The connection string is the first appSettings entry, taken by position rather than by
        ' key.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Save_Flag = 0
        ' Now() is stored as text; this string is the session key matched by Load_Details, Button1
        ' and FormClosing.
        Entry_Date = Now()
        Try
            CB_Product.Items.Clear()
            sql = " select Product FROM Setup_Products order by product asc "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_Temp.DataSource = dt
            Try
                ' Product names are read back from DG_Temp one row at a time until Rows.Count; if
                ' a cell read fails, the inner Catch ends the loop and keeps the items already
                ' added.
                Dim i As Integer = 0
                Do
                    CB_Product.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                    i = i + 1
                Loop Until i = DG_Temp.Rows.Count
            Catch
            End Try


        Catch
        End Try

        CB_Warehouse.Text() = Frm_Main.Default_Warehouse.ToString()
        ' The warehouse picker is shown only when the main form enables warehouses, and is
        ' editable unless warehouse changes are switched OFF.
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If
        If Frm_Main.Gen_Update_Warehouse = "OFF" Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If
        CB_Warehouse.Items.Clear()
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString()
        ' Reapplied after binding, since assigning DataSource moves the selection to the first
        ' warehouse in the list.
        CB_Warehouse.Text() = Frm_Main.Default_Warehouse.ToString()


        ' Matches the label text as written or in upper case.
        If Frm_Main.L_Connection.Text = "Balance Connected" Or Frm_Main.L_Connection.Text = "Balance Connected".ToUpper Then
            Check_Scale_Connectivity()
        End If

    End Sub
    ''' <summary>
    ''' Only runs when the main form already shows the scale as connected. Any failure while opening
    ''' or configuring the port marks it as not connected, closes a port that opened, and the timer
    ''' is not started.
    ''' </summary>
    Sub Check_Scale_Connectivity()

        Try
            ' The port is opened first; the settings below are applied to the already-open port.
            comPort1 = My.Computer.Ports.OpenSerialPort(Frm_Main.Com_Port)
            blOpen_C1 = comPort1.IsOpen
            blRtsEnabled_C1 = comPort1.RtsEnable
            comPort1.ReadTimeout = 90000
            comPort1.BaudRate = Frm_Main.BaudRate
            comPort1.DataBits = Frm_Main.DataBits
            ' Any parity text not listed falls through to Mark.
            If Frm_Main.Parity = "None" Then
                comPort1.Parity = System.IO.Ports.Parity.None
            ElseIf Frm_Main.Parity = "Even" Then
                comPort1.Parity = System.IO.Ports.Parity.Even
            ElseIf Frm_Main.Parity = "Odd" Then
                comPort1.Parity = System.IO.Ports.Parity.Odd
            ElseIf Frm_Main.Parity = "Space" Then
                comPort1.Parity = System.IO.Ports.Parity.Space
            Else
                comPort1.Parity = System.IO.Ports.Parity.Mark
            End If

            ' Unrecognized stop-bit or handshake text leaves the port's current setting.
            If Frm_Main.StopBits = "None" Then
                comPort1.StopBits = System.IO.Ports.StopBits.None
            ElseIf Frm_Main.StopBits = "One" Then
                comPort1.StopBits = System.IO.Ports.StopBits.One
            ElseIf Frm_Main.StopBits = "OnePointFive" Then
                comPort1.StopBits = System.IO.Ports.StopBits.OnePointFive
            ElseIf Frm_Main.StopBits = "Two" Then
                comPort1.StopBits = System.IO.Ports.StopBits.Two
            End If

            If Frm_Main.Handshake = "None" Then
                comPort1.Handshake = System.IO.Ports.Handshake.None
            ElseIf Frm_Main.Handshake = "RequestToSendXOnXOff" Then
                comPort1.Handshake = System.IO.Ports.Handshake.RequestToSendXOnXOff
            ElseIf Frm_Main.Handshake = "RequestToSend" Then
                comPort1.Handshake = System.IO.Ports.Handshake.RequestToSend
            ElseIf Frm_Main.Handshake = "XOnXOff" Then
                comPort1.Handshake = System.IO.Ports.Handshake.XOnXOff
            End If
            ' Reached only when every step above succeeded; the timer then polls through
            ' Timer_Scale_Tick.
            Frm_Main.L_Connection.Text = "Balance Connected"
            Frm_Main.L_Connection.Visible = True
            Timer_Scale.Start()
        Catch
            If comPort1 IsNot Nothing AndAlso comPort1.IsOpen Then comPort1.Close()
            Frm_Main.L_Connection.Text = "Balance Not-Connected"
            Frm_Main.L_Connection.Visible = True
        End Try
    End Sub

    Private Sub DG_Details_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Details.CellContentClick
        ' Fires on a click on any cell content; after confirmation the entry is flagged deleted
        ' with the current user and time rather than removed, then the grid and totals are
        ' reloaded. The ID comes from column index 1 of the first selected row, not from the
        ' clicked cell's row.
        If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Stock Entry ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "Confirm Delete !") = MsgBoxResult.Yes Then
            sql = " update WholeSale_Details set delete_Flag='1',
                delete_user=@Delete_User,delete_date=@Delete_Date  
                where id= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Delete_User", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper()
            cmd.Parameters.Add("@Delete_Date", SqlDbType.NVarChar).Value = CStr(Now())
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG_Details(1, DG_Details.SelectedRows(0).Index).Value.ToString
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox("Entry Successfully Deleted.", MsgBoxStyle.Information, "")
            Load_Details()
        Else
        End If
    End Sub

    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        ' Rules are checked in this order and only the first failure is shown; a stock type is
        ' needed only when a weight was typed, and price is met by either labor or a total.
        If CB_Stock_Type.Text = "" And T_Weight.Text <> "" Then
            Cls_Other_Functions.LocalizedMsgBox("Stock Type is mandatory", MsgBoxStyle.Information, "")
        ElseIf T_Description.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Description is mandatory", MsgBoxStyle.Information, "")
        ElseIf T_Carat.Text = "" Then
            T_Carat.Text = "0"
        ElseIf (T_Weight.Text = "" Or T_Weight_995.Text = "") And CB_Stock_Type.Text <> "" Then
            Cls_Other_Functions.LocalizedMsgBox("Weight is mandatory", MsgBoxStyle.Information, "")
        ElseIf T_Labor.Text = "" And T_Total_Money.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Price is mandatory", MsgBoxStyle.Information, "")
        ElseIf S_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Supplier Selection is mandatory", MsgBoxStyle.Information, "")
        Else
            ' An item with no stock type is saved as Other.
            If CB_Stock_Type.Text = "" Then
                CB_Stock_Type.Text = "Other"
            End If
            Dim Trans_Type As String
            ' RB_Sales selects a purchase; anything else is recorded as a return.
            If RB_Sales.Checked = True Then
                Trans_Type = "Supplier Purchase"
            Else
                Trans_Type = "Supplier Return"
            End If
            ' Blank numeric boxes become 0 so the CDbl negation and the later sums have values;
            ' each assignment that changes text also reruns Check_Weight through its TextChanged
            ' handler.
            If T_Gold_Factor.Text = "" Then
                T_Gold_Factor.Text = "0"
            End If
            If T_Loss.Text = "" Then
                T_Loss.Text = "0"
            End If
            If T_Unit_Price.Text = "" Then
                T_Unit_Price.Text = "0"
            End If
            If T_Labor.Text = "" Then
                T_Labor.Text = "0"
            End If
            If T_Weight.Text = "" Then
                T_Weight.Text = "0"
            End If
            If T_Weight_995.Text = "" Then
                T_Weight_995.Text = "0"
            End If
            sql = "Insert into WholeSale_Details (Warehouse,Operation_Day,Operation_Day_Order_ID,Shift_ID,Counter,
            WS_ID,Entry_Date,Value_Date,C_ID,Description,Stock_Type,Weight,Weight_995,Labor,Total_Labor,
Delete_Flag,Transaction_Type,Gold_Factor,Loss,Carat, Unit_Price) 
            Values ( @Warehouse,@Operation_Day,@Operation_Day_Order_ID,@Shift_ID,@Counter,
            @WS_ID,@Entry_Date,@Value_Date,@C_ID,@Description,@Stock_Type,@Weight,@Weight_995,@Labor,
                @Total_Labor,@Delete_Flag,@Transaction_Type,@Gold_Factor,@Loss,@Carat, @Unit_Price)
            "

            cmd = New SqlCommand(sql, con)
            con.Open()
            cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
            cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day
            cmd.Parameters.Add("@Operation_Day_Order_ID", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day_Order_ID
            cmd.Parameters.Add("@Shift_ID", SqlDbType.NVarChar).Value = Frm_Main.Shift_Id
            cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
            ' Stays 0 until Button1 creates the WholeSale_Main row and links every row with this
            ' Entry_Date to it.
            cmd.Parameters.Add("@WS_ID", SqlDbType.NVarChar).Value = "0"
            ' Entry_Date is the session key; Value_Date is the date chosen in the picker.
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_Date
            cmd.Parameters.Add("@Value_Date", SqlDbType.NVarChar).Value = DTP_Entry_Date.Text
            cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = S_ID
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Description.Text
            cmd.Parameters.Add("@Stock_Type", SqlDbType.NVarChar).Value = CB_Stock_Type.Text
            ' Returns store every quantity and amount negated, so the sums in Load_Details and the
            ' balance update in Button1 subtract them; e.g. a 10 g return converted to 7.5 is
            ' saved as -10 and -7.5.
            If Trans_Type = "Supplier Return" Then
                cmd.Parameters.Add("@Weight", SqlDbType.NVarChar).Value = CStr(CDbl(T_Weight.Text) * -1)
                cmd.Parameters.Add("@Weight_995", SqlDbType.NVarChar).Value = CStr(CDbl(T_Weight_995.Text) * -1)
                cmd.Parameters.Add("@Labor", SqlDbType.NVarChar).Value = CStr(CDbl(T_Labor.Text) * -1)
                ' The Total_Labor column receives T_Total_Money, labor plus the carat or
                ' unit-price amount; this is the figure summed as the session's money total.
                cmd.Parameters.Add("@Total_Labor", SqlDbType.NVarChar).Value = CStr(CDbl(T_Total_Money.Text) * -1)
                cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = CStr(CDbl(T_Carat.Text) * -1)
                cmd.Parameters.Add("@Unit_Price", SqlDbType.NVarChar).Value = CStr(CDbl(T_Unit_Price.Text) * -1)
            Else
                cmd.Parameters.Add("@Weight", SqlDbType.NVarChar).Value = T_Weight.Text
                cmd.Parameters.Add("@Weight_995", SqlDbType.NVarChar).Value = T_Weight_995.Text
                cmd.Parameters.Add("@Labor", SqlDbType.NVarChar).Value = T_Labor.Text
                cmd.Parameters.Add("@Total_Labor", SqlDbType.NVarChar).Value = T_Total_Money.Text
                cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = T_Carat.Text
                cmd.Parameters.Add("@Unit_Price", SqlDbType.NVarChar).Value = T_Unit_Price.Text
            End If

            cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@Transaction_Type", SqlDbType.NVarChar).Value = Trans_Type
            cmd.Parameters.Add("@Gold_Factor", SqlDbType.NVarChar).Value = T_Gold_Factor.Text
            cmd.Parameters.Add("@Loss", SqlDbType.NVarChar).Value = T_Loss.Text
            cmd.ExecuteNonQuery()

            con.Close()
            ' Reload grid and totals, then clear the inputs for the next line; each cleared box
            ' whose text changes reruns Check_Weight.
            Load_Details()
            CB_Stock_Type.Text = ""
            T_Description.Clear()
            T_Labor.Clear()
            T_Carat.Clear()
            T_Unit_Price.Clear()
            T_Total_Money.Clear()
            T_Weight.Clear()
            T_Weight_995.Clear()
            T_Total_Labor.Clear()
            CB_Stock_Type.Focus()

        End If

    End Sub
    ''' <summary>
    ''' Lists this session's non-deleted detail rows, newest first, and fills the two operation
    ''' totals from their sums. Those totals are exactly what Button1 adds to the supplier's
    ''' balances.
    ''' </summary>
    Sub Load_Details()
        sql = " Select ID, Transaction_Type,Description,Stock_Type,Gold_Factor,Weight,Loss,Weight_995,
            Labor,Carat, Unit_Price,Total_Labor AS Total From WholeSale_Details  where delete_Flag='0' and entry_Date=@Entry_Date order by id desc "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_Date
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Details.DataSource = dt
        DG_Details.Columns(1).Visible = False
        Try
            ' With no remaining rows SUM returns NULL; assigning that to Text throws, the Catch
            ' swallows it, and the total boxes keep their previous values.
            sql = "Select Sum(Weight_995), Sum(Total_Labor) From WholeSale_Details 
            where delete_Flag='0' and entry_Date=@Entry_Date "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_Date
            adp = New SqlDataAdapter(cmd)
            Dim dt2 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt2)
            con.Close()
            If dt2.Rows.Count > 0 Then
                T_Total_Operation_Gold.Text = dt2.Rows(0).ItemArray(0)
                T_Total_Operation_Labor.Text = dt2.Rows(0).ItemArray(1)
            End If


        Catch
        End Try


    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles BP_Button2.Click
        Frm_LookUp.Receiver = "Supplier WholeSale"

        Frm_LookUp.Show()
    End Sub

    Private Sub Frm_Operations_Gold_WholeSale_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' After a save the form closes with no prompt. Otherwise No cancels the close, and Yes
        ' flags this session's listed detail rows deleted so no unsaved entries stay active.
        If Save_Flag = 1 Then

        Else
            If System.Windows.Forms.MessageBox.Show("Are you Sure you want to Close?", "Close Confirmaiton", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                ' IDs come from column index 1 for rows 0 through RowCount - 2, so the last grid
                ' row is never read and a one-row grid deletes nothing.
                If Save_Flag = 0 And Not DG_Details.RowCount = 1 Then
                    Dim i As Integer = 0
                    Do
                        sql = " update WholeSale_Details set delete_Flag='1',delete_user=@Delete_User,delete_date=@Delete_Date  where id= @ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@Delete_User", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper()
                        cmd.Parameters.Add("@Delete_Date", SqlDbType.NVarChar).Value = CStr(Now())
                        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG_Details(1, i).Value.ToString
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                        i = i + 1
                    Loop Until i = DG_Details.RowCount - 1

                End If
            Else
                e.Cancel = True

            End If
        End If


    End Sub

    Private Sub Frm_Operations_Supplier_WholeSale_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the scale port whether or not the session was saved.
        If comPort1 IsNot Nothing AndAlso comPort1.IsOpen Then comPort1.Close()
    End Sub


    Private Sub RB_Sales_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Sales.CheckedChanged

        ' Switching the radio pair fires both handlers; each sets the rate from RB_Return before
        ' recalculating, so the new rate is used, and this replaces any per-type rate set by
        ' Check_Gold_Factor.
        Check_Conversion_Rate()
        Check_Weight()
    End Sub

    Private Sub RB_Return_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Return.CheckedChanged
        Check_Conversion_Rate()
        Check_Weight()
    End Sub

    Private Sub CB_Product_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Product.SelectedIndexChanged
        ' Picking a product copies its name into the description, which B_Add requires.
        T_Description.Text = CB_Product.Text
    End Sub

    Private Sub CB_Money_Only_CheckedChanged(sender As Object, e As EventArgs)
        Check_Weight()
    End Sub

    Private Sub T_GOLD_OUNCE_TextChanged(sender As Object, e As EventArgs)
        Check_Weight()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If S_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("You need to save your Supplier first")
        Else
            ' The statement form is given the supplier's cash and gold balances as currently
            ' stored, read fresh rather than taken from this form's totals.
            sql = "Select Account_Balance, Account_balance_Gold From Suppliers where id=@S_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID
            adp = New SqlDataAdapter(cmd)
            Dim dt_Statment As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_Statment)
            con.Close()
            Dim AB As String = dt_Statment.Rows(0).ItemArray(0)
            Dim ABG As String = dt_Statment.Rows(0).ItemArray(1)
            Frm_Accounts_Supplier_Statement.T_S_ID.Text = S_ID
            Frm_Accounts_Supplier_Statement.T_NAME.Text = T_Name.Text
            Frm_Accounts_Supplier_Statement.T_Account.Text = AB
            Frm_Accounts_Supplier_Statement.T_Account_Gold.Text = ABG
            Frm_Accounts_Supplier_Statement.Show()

        End If

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' Presets the report for suppliers and this supplier's name, shows it, then calls its load
        ' handler directly so it opens already filled.
        Frm_Reports_Wholesale_Transcations_Details.Receiver = "Supplier WholeSale"
        Frm_Reports_Wholesale_Transcations_Details.RB_Suppliers.Checked = True
        Frm_Reports_Wholesale_Transcations_Details.T_Client.Text = T_Name.Text
        Frm_Reports_Wholesale_Transcations_Details.Show()
        Frm_Reports_Wholesale_Transcations_Details.B_Load_Report_Click(Nothing, Nothing)
    End Sub

    Private Sub Timer_Scale_Tick(sender As Object, e As EventArgs) Handles Timer_Scale.Tick
        Try
            ' Each tick polls the port once; Load_Balance_Connection_NEW re-enables the timer
            ' itself.
            Load_Balance_Connection_NEW()
        Catch
        End Try

    End Sub

    Private Sub T_Labor_TextChanged(sender As Object, e As EventArgs) Handles T_Labor.TextChanged
        ' Labor, carat and unit price edits all recompute the totals through Check_Weight.
        Check_Weight()
    End Sub

    Private Sub T_Carat_TextChanged(sender As Object, e As EventArgs) Handles T_Carat.TextChanged
        Check_Weight()
    End Sub

    Private Sub T_Unit_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Unit_Price.TextChanged
        Check_Weight()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Posts the session: reads the supplier's balances, inserts a WholeSale_Main header,
        ' stamps its identity on this session's detail rows, writes a Supplier_Statement credit
        ' and updates the supplier, then marks the form saved and opens the print form. The totals
        ' come from T_Total_Operation_Labor and T_Total_Operation_Gold as last filled by
        ' Load_Details.
        If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to save ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "Confirm !") = MsgBoxResult.Yes Then
            sql = "Select Account_balance,Account_balance_Gold from Suppliers where id=@S_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID
            adp = New SqlDataAdapter(cmd)
            Dim dt_WholeSale As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_WholeSale)
            con.Close()
            DG_Temp.DataSource = dt_WholeSale
            Balance_Before_Dollar = DG_Temp(0, 0).Value.ToString
            Balance_Before_Gold = DG_Temp(1, 0).Value.ToString
            ' New balances add the signed session totals: cash 1000 with a labor total of 250
            ' gives 1250, and gold 50 with 7.54 g gives 57.54; sessions of negated return rows
            ' lower them instead.
            Balance_After_Dollar = CDbl(Balance_Before_Dollar) + CDbl(T_Total_Operation_Labor.Text)

            Balance_after_Gold = CDbl(Balance_Before_Gold) + CDbl(T_Total_Operation_Gold.Text)

            sql = "Insert into WholeSale_Main (
    Balance_Before,Balance_Before_Gold,Balance_After,Balance_After_Gold,
    Warehouse,Operation_Day,Operation_Day_Order_ID,Shift_ID,Counter,Entry_Date,Value_Date,C_ID,Total_Labor,Total_Weight,Delete_Flag,Modified_By) Values (
    @Balance_Before,  @Balance_Before_Gold,  @Balance_After,  @Balance_After_Gold,
    @Warehouse, @Operation_Day,@Operation_Day_Order_ID,@Shift_ID,@Counter,@Entry_Date,@Value_Date,@C_ID,@Total_Labor
    ,@Total_Weight,'0',@Modified_By)      ; SELECT SCOPE_IDENTITY()"

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Balance_Before", SqlDbType.NVarChar).Value = Balance_Before_Dollar
            cmd.Parameters.Add("@Balance_Before_Gold", SqlDbType.NVarChar).Value = Balance_Before_Gold
            cmd.Parameters.Add("@Balance_After", SqlDbType.NVarChar).Value = Balance_After_Dollar
            cmd.Parameters.Add("@Balance_After_Gold", SqlDbType.NVarChar).Value = Balance_after_Gold
            cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
            cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day
            cmd.Parameters.Add("@Operation_Day_Order_ID", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day_Order_ID
            cmd.Parameters.Add("@Shift_ID", SqlDbType.NVarChar).Value = Frm_Main.Shift_Id
            cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_Date
            cmd.Parameters.Add("@Value_Date", SqlDbType.NVarChar).Value = DTP_Entry_Date.Text
            cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = S_ID
            cmd.Parameters.Add("@Total_Labor", SqlDbType.NVarChar).Value = T_Total_Operation_Labor.Text
            cmd.Parameters.Add("@Total_Weight", SqlDbType.NVarChar).Value = T_Total_Operation_Gold.Text
            cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper()
            con.Open()
            ' SCOPE_IDENTITY() in the same batch returns the new header's identity, which
            ' ExecuteScalar reads.
            WS_ID = cmd.ExecuteScalar
            con.Close()
            ' Links by Entry_Date alone, so every detail row of this session, including ones
            ' flagged deleted, receives the header ID.
            sql = "Update WholeSale_Details set WS_ID=@WS_ID where entry_date =@Entry_Date "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@WS_ID", SqlDbType.NVarChar).Value = WS_ID
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_Date
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' The statement row records the session totals as credits with zero debits, priority 3
            ' and the header ID as reference, with the same before and after balances as the
            ' header; its date is the picker's value date, not the session Entry_Date.
            sql = " Insert Into Supplier_Statement (  Entry_date,Debit_Dollar,Credit_dollar,balance_before_dollar,balance_after_dollar,Reference,
            s_ID,R_ID,Priority,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams) values (@Entry_date,'0',@Credit_dollar,@balance_before_dollar,
         @balance_after_dollar,'Whole Sale Operation',
         @s_ID,@R_ID,'3','0',@Credit_Grams,@balance_before_Grams,@balance_after_Grams)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Entry_date", SqlDbType.NVarChar).Value = DTP_Entry_Date.Text
            cmd.Parameters.Add("@Credit_dollar", SqlDbType.NVarChar).Value = T_Total_Operation_Labor.Text
            cmd.Parameters.Add("@balance_before_dollar", SqlDbType.NVarChar).Value = Balance_Before_Dollar
            cmd.Parameters.Add("@balance_after_dollar", SqlDbType.NVarChar).Value = Balance_After_Dollar
            cmd.Parameters.Add("@s_ID", SqlDbType.NVarChar).Value = S_ID
            cmd.Parameters.Add("@R_ID", SqlDbType.NVarChar).Value = WS_ID
            cmd.Parameters.Add("@Credit_Grams", SqlDbType.NVarChar).Value = T_Total_Operation_Gold.Text
            cmd.Parameters.Add("@balance_before_Grams", SqlDbType.NVarChar).Value = Balance_Before_Gold
            cmd.Parameters.Add("@balance_after_Grams", SqlDbType.NVarChar).Value = Balance_after_Gold
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' The supplier's stored balances become the after values written above, keeping the
            ' statement and the account in step.
            sql = "Update Suppliers set account_balance =@Balance_After,account_balance_Gold =@Balance_After_Gold  where id= @S_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Balance_After", SqlDbType.NVarChar).Value = Balance_After_Dollar
            cmd.Parameters.Add("@Balance_After_Gold", SqlDbType.NVarChar).Value = Balance_after_Gold
            cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' Set before closing so FormClosing skips the prompt and keeps the saved detail rows.
            Save_Flag = 1
            Frm_Print_Supplier_WholeSale.WS_ID = WS_ID
            Frm_Print_Supplier_WholeSale.Show()
            Me.Close()
        Else
            Exit Sub
        End If

    End Sub
End Class
