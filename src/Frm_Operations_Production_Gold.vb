' Adds one metal line (gold karats, silver or platinum) to a production order and, when saving,
' credits the supplier for the metal and labour. On load it disables any of the four print-line
' checkboxes already used by a live detail of the order, and seeds the "before" weight from the
' newest detail. The weight can be typed in, read from a scale on a timer, or pulled from
' inventory by barcode through Import_Gold. Cal_Loss keeps the loss-adjusted weights in step on
' every edit. Save then runs Supplier_Balance_Update, inserts the Production_Details row and
' refreshes the parent order form. All queries share one connection and the module-level sql, cmd
' and adp, and the flags Import_Flag, Loss_Lock and Save_Flag tie the steps together.
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_Operations_Production_Gold
    ''' <summary>
    ''' Set by the opening form before Show. Load seeds T_Weight_Before only when this is not "View"
    ''' and Edited is not "1".
    ''' </summary>
    Public Receiver As String
    ''' <summary>
    ''' Written as the Type column of the new Production_Details row.
    ''' </summary>
    Public Type As String
    ''' <summary>
    ''' The order key. It filters every Production_Details query, and it is stored as R_ID in the
    ''' supplier statement and as SO_ID in the order audit.
    ''' </summary>
    Public PO_ID As String
    ''' <summary>
    ''' Supplier key. Save refuses to run while it is empty, Supplier_Balance_Update skips "" and
    ''' "0", and Import_Gold overwrites it with the inventory item's supplier.
    ''' </summary>
    Public S_ID As String
    ''' <summary>
    ''' sql, cmd and adp are reassigned by every query in the class, so no value in them survives
    ''' from one call to the next.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection, cmd As SqlCommand
    ''' <summary>
    ''' Line3 to Line6 hold "1" or "0" for the insert. A disabled checkbox always yields "0".
    ''' </summary>
    Dim Line3 As String
    Dim Line4 As String
    Dim Line5 As String
    Dim Line6 As String
    ''' <summary>
    ''' Starts as "" on load. Import_Gold fills it from the inventory row, and "Bulk" changes how
    ''' much stock that import takes.
    ''' </summary>
    Dim Item_Type As String
    ''' <summary>
    ''' "0" until Import_Gold finishes, then "1". At "1", Save skips the supplier credit and the
    ''' form cannot be closed until a save.
    ''' </summary>
    Dim Import_Flag As String
    ''' <summary>
    ''' The balance fields are computed with CDbl in Supplier_Balance_Update and stored back as text
    ''' before they are sent to the database.
    ''' </summary>
    Dim Supplier_Balance_Before As String
    Dim Supplier_Balance_Before_Gold As String
    Dim Supplier_Gold As String
    Dim Supplier_USD As String
    Dim Supplier_Balance_After_Gold As String
    Dim Supplier_Balance_After As String
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Weight995 and Weight18 are recomputed twice during a save. Weight18 is what goes into
    ''' Weight_After18K.
    ''' </summary>
    Dim Weight995 As String
    Dim Weight18 As String
    Dim Weight_Silver As String
    Dim Weight_Platinum As String
    ''' <summary>
    ''' "1" or "0", taken from CB_Show_Production_Sheet at save time.
    ''' </summary>
    Dim Show_Prod_Sheet As String
    ''' <summary>
    ''' Read from the supplier row. "1" makes the gold credit use the loss-adjusted weight instead
    ''' of the raw weight.
    ''' </summary>
    Public Prod_Loss_Benefit As String
    ''' <summary>
    ''' When "1", Load leaves T_Weight_Before as the caller set it.
    ''' </summary>
    Public Edited As String
    ''' <summary>
    ''' Snapshots written to the inventory audit log after an import.
    ''' </summary>
    Dim Remaining_Weight As String
    Dim Remaining_Qty As String
    ''' <summary>
    ''' Set to "1" by double-clicking T_Weight_After. This stops Cal_Loss from overwriting that box
    ''' until the form loads again.
    ''' </summary>
    Dim Loss_Lock As String
    ''' <summary>
    ''' Set to "1" only after a successful insert. FormClosing checks it.
    ''' </summary>
    Dim Save_Flag As String

    Public Old_Weight As String
    Public Old_Loss As String
    Public Old_Weight_After As String
    Public Old_Labor_Price_Per_Gram As String
    Public Old_Labor_Price_Fixed As String

    ''' <summary>
    ''' Turns a Nothing value into "". Every parameter is passed as a string, so the database
    ''' converts it to the column's type.
    ''' </summary>
    Private Sub Add_Parameter(command As SqlCommand, name As String, value As String)
        command.Parameters.AddWithValue(name, If(value, ""))
    End Sub

    Private Sub CB_Stock_Type_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Stock_Type.SelectedIndexChanged

    End Sub


    ''' <summary>
    ''' Runs before the user can enter anything. The line checks and the weight seeding both depend
    ''' on PO_ID being set before Show.
    ''' </summary>
    Private Sub Frm_Operations_Production_Product_Details_Gold_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        con = New SqlConnection()
        ' The connection string is the first entry in appSettings, read by position rather than by
        ' key.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        ' Resets the import and lock state so a reopened form starts fresh.
        Item_Type = ""
        Import_Flag = "0"
        Loss_Lock = "0"

        If Frm_Main.Production_Loss_Selling.Trim = "1" Then
            P_Production_Loss_Selling.Visible = True
        Else
            P_Production_Loss_Selling.Visible = False
        End If

        sql = "select sum(line3) from Production_Details where PO_ID=@PO_ID and delete_Flag='0' "
        cmd = New SqlCommand(sql, con)
        Add_Parameter(cmd, "@PO_ID", PO_ID)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' DG_Temp serves as a scratch grid, and results are read from it by column and row index.
        DG_Temp.DataSource = dt
        ' If the sum cell can't be read or compared, for example when the order has no details
        ' yet, the Catch leaves the box enabled.
        Try
            If DG_Temp.Item(0, 0).Value > 0 Then
                CB_Line3.Enabled = False
            Else
                CB_Line3.Enabled = True
            End If
        Catch ex As Exception
            CB_Line3.Enabled = True
        End Try
        sql = "select sum(line4) from Production_Details where PO_ID=@PO_ID and delete_Flag='0' "
        cmd = New SqlCommand(sql, con)
        Add_Parameter(cmd, "@PO_ID", PO_ID)
        adp = New SqlDataAdapter(cmd)
        Dim dt1 As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt1)
        con.Close()
        DG_Temp.DataSource = dt1
        Try
            If DG_Temp.Item(0, 0).Value > 0 Then
                CB_Line4.Enabled = False
            Else
                CB_Line4.Enabled = True
            End If
        Catch ex As Exception
            CB_Line4.Enabled = True
        End Try
        sql = "select sum(line5) from Production_Details where PO_ID=@PO_ID and delete_Flag='0' "
        cmd = New SqlCommand(sql, con)
        Add_Parameter(cmd, "@PO_ID", PO_ID)
        adp = New SqlDataAdapter(cmd)
        Dim dt2 As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        DG_Temp.DataSource = dt2
        Try
            If DG_Temp.Item(0, 0).Value > 0 Then
                CB_Line5.Enabled = False
            Else
                CB_Line5.Enabled = True
            End If
        Catch ex As Exception
            CB_Line5.Enabled = True
        End Try
        sql = "select sum(line6) from Production_Details where PO_ID=@PO_ID and delete_Flag='0' "
        cmd = New SqlCommand(sql, con)
        Add_Parameter(cmd, "@PO_ID", PO_ID)
        adp = New SqlDataAdapter(cmd)
        Dim dt3 As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt3)
        con.Close()
        DG_Temp.DataSource = dt3
        Try
            If DG_Temp.Item(0, 0).Value > 0 Then
                CB_Line6.Enabled = False
            Else
                CB_Line6.Enabled = True
            End If
        Catch ex As Exception
            CB_Line6.Enabled = True
        End Try

        ' For a new detail, the newest live detail (highest id) supplies the running weight. Its
        ' Weight is used when its Type is 'Gold/Silver', and its Weight_After otherwise. For
        ' example, if the newest row is 'Gold/Silver/Platinum' with Weight_After 20.25, the box
        ' shows 20.25.
        If Receiver <> "View" And Edited <> "1" Then
            sql = " Select Case Type When 'Gold/Silver/Platinum' then Weight_after When 'Gold/Silver' then Weight Else Weight_After End 
                from Production_Details
            where PO_ID =@PO_ID and delete_Flag='0' order by id desc "

            cmd = New SqlCommand(sql, con)
            Add_Parameter(cmd, "@PO_ID", PO_ID)
            adp = New SqlDataAdapter(cmd)
            Dim dt4 As New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt4)
            con.Close()
            If dt4.Rows.Count > 0 Then
                T_Weight_Before.Text = dt4.Rows(0).ItemArray(0).ToString
            Else
                ' With no earlier detail, the running weight starts at "0".
                T_Weight_Before.Text = "0"
            End If
        End If

        If Frm_Main.Production_Loss_Selling.Trim = "1" Then
            P_Production_Loss_Selling.Visible = True
        Else
            P_Production_Loss_Selling.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Validates, fills defaults, credits the supplier unless the metal came from inventory,
    ''' inserts the detail and closes. Each check in the If/ElseIf chain stops the save on its own,
    ''' including the stock-type message that has no Exit Sub.
    ''' </summary>
    Private Sub B_Save_Click(sender As Object, e As EventArgs) Handles B_Save.Click
        If S_ID = "" Then
            Call Cls_Other_Functions.LocalizedMsgBox("Supplier is mandatory")
            Exit Sub
        ElseIf T_Weight.Text = "" Or T_Weight_Gold_After.Text = "" Then
            Call Cls_Other_Functions.LocalizedMsgBox("Weight of Gold is mandatory", vbInformation, "")
            Exit Sub
        ElseIf CB_Stock_Type.Text = "" Then
            Call Cls_Other_Functions.LocalizedMsgBox("Stock Type is mandatory", vbInformation, "")
        Else

            ' Empty labour fields become "0" so the CDbl calls later in the save don't fail.
            If T_Labor_Cost_Price_Usd.Text = "" Then
                T_Labor_Cost_Price_Usd.Text = "0"
            End If
            If T_Labor_Cost_Price_Usd_Fixed.Text = "" Then
                T_Labor_Cost_Price_Usd_Fixed.Text = "0"
            End If
            ' Selling prices copy the cost prices only when both selling fields are empty. For
            ' example, cost 5 per gram with an empty fixed cost gives selling 5 and "0". If only
            ' one selling field was typed, the other becomes "0".
            If T_Labor_Selling_Price_Usd.Text = "" And T_Labor_Selling_Price_Usd_Fixed.Text = "" Then
                T_Labor_Selling_Price_Usd.Text = T_Labor_Cost_Price_Usd.Text
                T_Labor_Selling_Price_Usd_Fixed.Text = T_Labor_Cost_Price_Usd_Fixed.Text
            End If
            If T_Labor_Selling_Price_Usd.Text = "" Then
                T_Labor_Selling_Price_Usd.Text = "0"
            End If
            If T_Labor_Selling_Price_Usd_Fixed.Text = "" Then
                T_Labor_Selling_Price_Usd_Fixed.Text = "0"
            End If

            If CB_Show_Production_Sheet.Checked = True Then
                Show_Prod_Sheet = "1"
            Else
                Show_Prod_Sheet = "0"
            End If
            ' T_Loss must be numeric before Cal_Loss and the insert run.
            If T_Loss.Text = "" Then
                T_Loss.Text = "0"
            End If
            ' A checked, enabled line also writes "Wt:<weight> <stock type>" into the matching box
            ' on the order form. For example, 10.5 g of 18K gives "Wt:10.5 18K".
            If CB_Line3.Enabled = False Then
                Line3 = "0"
            Else
                If CB_Line3.Checked = True Then
                    Line3 = "1"
                    Frm_Operations_Production_Order.T_Line3.Text = "Wt:" & T_Weight.Text & " " & CB_Stock_Type.Text
                Else
                    Line3 = "0"
                End If
            End If
            If CB_Line4.Enabled = False Then
                Line4 = "0"
            Else
                If CB_Line4.Checked = True Then
                    Line4 = "1"
                    Frm_Operations_Production_Order.T_Line4.Text = "Wt:" & T_Weight.Text & " " & CB_Stock_Type.Text
                Else
                    Line4 = "0"
                End If
            End If
            If CB_Line5.Enabled = False Then
                Line5 = "0"
            Else
                If CB_Line5.Checked = True Then
                    Line5 = "1"
                    Frm_Operations_Production_Order.T_Line5.Text = "Wt:" & T_Weight.Text & " " & CB_Stock_Type.Text
                Else
                    Line5 = "0"
                End If
            End If
            If CB_Line6.Enabled = False Then
                Line6 = "0"
            Else
                If CB_Line6.Checked = True Then
                    Line6 = "1"
                    Frm_Operations_Production_Order.T_Line6.Text = "Wt:" & T_Weight.Text & " " & CB_Stock_Type.Text
                Else
                    Line6 = "0"
                End If
            End If
            If CB_Status.Text = "" Then
                CB_Status.Text = "Pending"
            End If
            ' KPI starts as "995" and is replaced by Frm_Main.Main_Gold_Fund_Type when that is
            ' set. It serves as the divisor below and as the multiplier for Weight18.
            Dim KPI As String = CStr(995)
            If Frm_Main.Main_Gold_Fund_Type <> "" Then
                KPI = Frm_Main.Main_Gold_Fund_Type
            End If
            ' With no selling loss given, the selling side uses the cost loss.
            If T_Loss_Selling.Text = "" Then
                T_Loss_Selling.Text = T_Loss.Text
            End If

            ' First pass, based on the cost-loss weight: Weight995 = weight after loss × the
            ' stock-type value from Frm_Main ÷ KPI. For example, 10 g with a value of 600 and a
            ' KPI of 1000 gives 6.
            If CB_Stock_Type.Text = "18K" Then
                Weight995 = CDbl(T_Weight_Gold_After.Text) * Frm_Main.Stock_Type_18K_Value / KPI
                Weight_Silver = "0"
                Weight_Platinum = "0"
            ElseIf CB_Stock_Type.Text = "9K" Then
                Weight995 = CDbl(T_Weight_Gold_After.Text) * Frm_Main.Stock_Type_9K_Value / KPI
                Weight_Silver = "0"
                Weight_Platinum = "0"
            ElseIf CB_Stock_Type.Text = "14K" Then
                Weight995 = CDbl(T_Weight_Gold_After.Text) * Frm_Main.Stock_Type_14K_Value / KPI
                Weight_Silver = "0"
                Weight_Platinum = "0"
            ElseIf CB_Stock_Type.Text = "21K" Then
                Weight995 = CDbl(T_Weight_Gold_After.Text) * Frm_Main.Stock_Type_21K_Value / KPI
                Weight_Silver = "0"
                Weight_Platinum = "0"
            ElseIf CB_Stock_Type.Text = "22K" Then
                Weight995 = CDbl(T_Weight_Gold_After.Text) * Frm_Main.Stock_Type_22K_Value / KPI
                Weight_Silver = "0"
                Weight_Platinum = "0"
            ElseIf CB_Stock_Type.Text = "24K" Then
                Weight995 = CDbl(T_Weight_Gold_After.Text) * Frm_Main.Stock_Type_24K_Value / KPI
                Weight_Silver = "0"
                Weight_Platinum = "0"
            ElseIf CB_Stock_Type.Text = "Silver" Then
                Weight_Silver = T_Weight_Gold_After.Text
                Weight_Platinum = "0"
            ElseIf CB_Stock_Type.Text = "Platinum" Then
                Weight_Platinum = T_Weight_Gold_After.Text
                Weight995 = "0"
                Weight_Silver = "0"
            End If
            ' Weight18 = Weight995 × KPI ÷ 750, rounded to 2 places. For example, 6 × 1000 ÷ 750 =
            ' 8.
            Weight18 = Math.Round(CDbl(Weight995) * KPI / 750, 2)
            ' Brings the derived boxes up to date before the supplier is credited from them.
            Cal_Loss()
            Dim Multi_QTY As String = Frm_Main.Production_Multiple_QTY_Handling
            ' Only metal that did not come from inventory is credited to the supplier. When
            ' multiple-quantity handling is "1" and the order quantity is above 1, the supplier is
            ' credited once per unit; a quantity of 3 gives three statement rows.
            If Import_Flag = "0" Then
                If (Frm_Operations_Production_Order.T_QTY.Text = "1" Or Frm_Operations_Production_Order.T_QTY.Text = "") Or Frm_Main.Production_Multiple_QTY_Handling <> "1" Then
                    Supplier_Balance_Update()
                Else
                    Dim Int_QTY As Integer = 0
                    ' The body runs once before the test, so a QTY of 0 or less credits once.
                    Do
                        Supplier_Balance_Update()
                        Int_QTY += 1
                    Loop Until Int_QTY >= CInt(Frm_Operations_Production_Order.T_QTY.Text)
                End If
            End If

            ' Second pass: T_Weight_Gold_After is replaced by the selling-loss weight, and
            ' Weight995 and Weight18 are recomputed from it. The stored Weight_After18K therefore
            ' reflects the selling loss.
            If T_Weight_Gold_After_Selling.Text = "" Then
                T_Weight_Gold_After_Selling.Text = T_Weight_Gold_After.Text
            End If
            T_Weight_Gold_After.Text = T_Weight_Gold_After_Selling.Text
            If CB_Stock_Type.Text = "18K" Then
                Weight995 = CDbl(T_Weight_Gold_After.Text) * Frm_Main.Stock_Type_18K_Value / KPI
                Weight_Silver = "0"
                Weight_Platinum = "0"
            ElseIf CB_Stock_Type.Text = "9K" Then
                Weight995 = CDbl(T_Weight_Gold_After.Text) * Frm_Main.Stock_Type_9K_Value / KPI
                Weight_Silver = "0"
                Weight_Platinum = "0"
            ElseIf CB_Stock_Type.Text = "14K" Then
                Weight995 = CDbl(T_Weight_Gold_After.Text) * Frm_Main.Stock_Type_14K_Value / KPI
                Weight_Silver = "0"
                Weight_Platinum = "0"
            ElseIf CB_Stock_Type.Text = "21K" Then
                Weight995 = CDbl(T_Weight_Gold_After.Text) * Frm_Main.Stock_Type_21K_Value / KPI
                Weight_Silver = "0"
                Weight_Platinum = "0"
            ElseIf CB_Stock_Type.Text = "22K" Then
                Weight995 = CDbl(T_Weight_Gold_After.Text) * Frm_Main.Stock_Type_22K_Value / KPI
                Weight_Silver = "0"
                Weight_Platinum = "0"
            ElseIf CB_Stock_Type.Text = "24K" Then
                Weight995 = CDbl(T_Weight_Gold_After.Text) * Frm_Main.Stock_Type_24K_Value / KPI
                Weight_Silver = "0"
                Weight_Platinum = "0"
            ElseIf CB_Stock_Type.Text = "Silver" Then
                Weight_Silver = T_Weight_Gold_After.Text
                Weight_Platinum = "0"
            ElseIf CB_Stock_Type.Text = "Platinum" Then
                Weight_Platinum = T_Weight_Gold_After.Text
                Weight995 = "0"
                Weight_Silver = "0"
            End If
            Weight18 = Math.Round(CDbl(Weight995) * KPI / 750, 2)
            ' Cal_Loss rewrites T_Weight_Gold_After from T_Loss again. T_Weight_After, unless
            ' locked, is based on the cost loss, while Weight18 keeps the selling figure.
            Cal_Loss()
            If T_Weight_Before.Text = "" Then
                T_Weight_Before.Text = "0"
            End If

            ' Delete_Flag is hard-coded to '0'. Entry_Date is the local date-time formatted as
            ' text in the current culture.
            sql = "Insert into Production_Details ( Show_Prod_Sheet,PO_ID, Entry_Date, Modified_By, Delete_Flag ,Type,Import_Flag,Ref_Number,Item_Type,S_ID, Stock_Type,Color,Size,Weight,Loss,Loss_Selling,Weight_Before,Weight_After,Weight_After_Selling,Weight_After18K,Weight_After_Silver,Weight_After_Platinum,Labor_Cost_Gram,Labor_Cost_Fixed,Labor_Selling_Gram,Labor_Selling_Fixed, Line3,Line4,Line5,Line6,Status ) " &
            "Values (  @Show_Prod_Sheet,@PO_ID,@Entry_Date,@Modified_By,'0',@Type,@Import_Flag,@Ref_Number,@Item_Type,  @S_ID,@Stock_Type,@Color," &
                        "@Size,  @Weight,@Loss,@Loss_Selling,@Weight_Before,@Weight_After,@Weight_After_Selling,@Weight_After18K,@Weight_After_Silver,@Weight_After_Platinum,  @Labor_Cost_Gram,@Labor_Cost_Fixed," &
                  "@Labor_Selling_Gram,@Labor_Selling_Fixed,  @Line3,@Line4,@Line5,@Line6,@Status) "
            cmd = New SqlCommand(sql, con)
            Add_Parameter(cmd, "@Show_Prod_Sheet", Show_Prod_Sheet)
            Add_Parameter(cmd, "@PO_ID", PO_ID)
            Add_Parameter(cmd, "@Entry_Date", CStr(Now))
            Add_Parameter(cmd, "@Modified_By", Frm_Login.T_USER.Text.ToUpper)
            Add_Parameter(cmd, "@Type", Type)
            Add_Parameter(cmd, "@Import_Flag", Import_Flag)
            Add_Parameter(cmd, "@Ref_Number", T_Barcode_Existing.Text)
            Add_Parameter(cmd, "@Item_Type", Item_Type)
            Add_Parameter(cmd, "@S_ID", S_ID)
            Add_Parameter(cmd, "@Stock_Type", CB_Stock_Type.Text)
            Add_Parameter(cmd, "@Color", CB_COLOR.Text)
            Add_Parameter(cmd, "@Size", T_Size.Text)
            Add_Parameter(cmd, "@Weight", T_Weight.Text)
            Add_Parameter(cmd, "@Loss", T_Loss.Text)
            Add_Parameter(cmd, "@Loss_Selling", T_Loss_Selling.Text)
            Add_Parameter(cmd, "@Weight_Before", T_Weight_Before.Text)
            Add_Parameter(cmd, "@Weight_After", T_Weight_After.Text)
            Add_Parameter(cmd, "@Weight_After_Selling", T_Weight_Gold_After_Selling.Text)
            Add_Parameter(cmd, "@Weight_After18K", Weight18)
            Add_Parameter(cmd, "@Weight_After_Silver", Weight_Silver)
            Add_Parameter(cmd, "@Weight_After_Platinum", Weight_Platinum)
            Add_Parameter(cmd, "@Labor_Cost_Gram", T_Labor_Cost_Price_Usd.Text)
            Add_Parameter(cmd, "@Labor_Cost_Fixed", T_Labor_Cost_Price_Usd_Fixed.Text)
            Add_Parameter(cmd, "@Labor_Selling_Gram", T_Labor_Selling_Price_Usd.Text)
            Add_Parameter(cmd, "@Labor_Selling_Fixed", T_Labor_Selling_Price_Usd_Fixed.Text)
            Add_Parameter(cmd, "@Line3", Line3)
            Add_Parameter(cmd, "@Line4", Line4)
            Add_Parameter(cmd, "@Line5", Line5)
            Add_Parameter(cmd, "@Line6", Line6)
            Add_Parameter(cmd, "@Status", CB_Status.Text)
            ' Finally closes the shared connection even when the insert throws, but the exception
            ' still leaves this method.
            Try
                con.Open()
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
            ' Refreshes the parent order's detail list before this form closes.
            Call Frm_Operations_Production_Order.Load_PO_Details()
            ' Lets FormClosing allow the close even after an import.
            Save_Flag = "1"
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Reads the supplier's dollar balance, gold balance and loss-benefit flag, adds this line's
    ''' credit, and writes both the new balances and a statement row. Save may call it several times
    ''' in a row, and each call re-reads the balances it wrote before.
    ''' </summary>
    Public Sub Supplier_Balance_Update()
        If S_ID <> "" And S_ID <> "0" Then
            sql = "Select Account_Balance,Account_Balance_Gold,Production_Loss_Benefit from suppliers where ID=@S_ID"
            cmd = New SqlCommand(sql, con)
            Add_Parameter(cmd, "@S_ID", S_ID)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_Temp.DataSource = dt
            ' Columns are read by position, so they must match the order of the select list: 0
            ' dollars, 1 gold, 2 loss-benefit flag.
            Supplier_Balance_Before = DG_Temp.Item(0, 0).Value.ToString
            Supplier_Balance_Before_Gold = DG_Temp.Item(1, 0).Value.ToString
            Prod_Loss_Benefit = DG_Temp.Item(2, 0).Value.ToString
            Supplier_Gold = T_Weight_Gold_After.Text
            ' Labour charge = raw weight × cost per gram + fixed cost. For example, 10 g × 2 + 5 =
            ' 25.
            Supplier_USD = CDbl(T_Weight.Text) * CDbl(T_Labor_Cost_Price_Usd.Text) + CDbl(T_Labor_Cost_Price_Usd_Fixed.Text)
            ' Silver adds its metal value (weight after loss × Frm_Main.Silver_925_Buying) to the
            ' dollar balance. For example, balance 100, labour 25 and 10.5 g at 1 give 135.5.
            If CB_Stock_Type.Text = "Silver" Then

                Dim Silver_925_Value As String = CDbl(Supplier_Gold) * CDbl(Frm_Main.Silver_925_Buying)
                Supplier_Balance_After = CDbl(Supplier_Balance_Before) + CDbl(Supplier_USD) + CDbl(Silver_925_Value)
            Else
                Supplier_Balance_After = CDbl(Supplier_Balance_Before) + CDbl(Supplier_USD)
            End If

            Dim Platinum_Value As String
            ' Platinum adds weight × Frm_Main.Platinum_Buying. Gold karats get the labour charge
            ' only, so for them this repeats the result of the branch above.
            If CB_Stock_Type.Text = "Platinum" Then
                Platinum_Value = CDbl(Supplier_Gold) * CDbl(Frm_Main.Platinum_Buying)
                Supplier_Balance_After = CDbl(Supplier_Balance_Before) + CDbl(Supplier_USD) + CDbl(Platinum_Value)
            ElseIf CB_Stock_Type.Text <> "Silver" Then
                Supplier_Balance_After = CDbl(Supplier_Balance_Before) + CDbl(Supplier_USD)
            End If
            Supplier_Balance_Before_Gold = DG_Temp.Item(1, 0).Value.ToString
            ' With the benefit flag "1", the gold credit is based on T_Weight_Gold_After.
            ' Otherwise the raw T_Weight is used. Either weight is scaled by the stock type's
            ' factor and divided by the fund type, or by 995 when none is set. For example, 18K at
            ' 10.5 g with no fund type gives 10.5 × 750 ÷ 995 ≈ 7.915.
            If Prod_Loss_Benefit.Trim = "1" Then
                If CB_Stock_Type.Text = "18K" Then
                    If Frm_Main.Main_Gold_Fund_Type <> "" Then
                        Supplier_Gold = CDbl(T_Weight_Gold_After.Text) * 750 / Frm_Main.Main_Gold_Fund_Type
                    Else
                        Supplier_Gold = CDbl(T_Weight_Gold_After.Text) * 750 / 995
                    End If
                    Supplier_Balance_After_Gold = CDbl(Supplier_Balance_Before_Gold) + CDbl(Supplier_Gold)
                ElseIf CB_Stock_Type.Text = "9K" Then
                    If Frm_Main.Main_Gold_Fund_Type <> "" Then
                        Supplier_Gold = CDbl(T_Weight_Gold_After.Text) * 375 / Frm_Main.Main_Gold_Fund_Type
                    Else
                        Supplier_Gold = CDbl(T_Weight_Gold_After.Text) * 375 / 995
                    End If
                    Supplier_Balance_After_Gold = CDbl(Supplier_Balance_Before_Gold) + CDbl(Supplier_Gold)
                ElseIf CB_Stock_Type.Text = "14K" Then
                    If Frm_Main.Main_Gold_Fund_Type <> "" Then
                        Supplier_Gold = CDbl(T_Weight_Gold_After.Text) * 585 / Frm_Main.Main_Gold_Fund_Type
                    Else
                        Supplier_Gold = CDbl(T_Weight_Gold_After.Text) * 585 / 995
                    End If
                    Supplier_Balance_After_Gold = CDbl(Supplier_Balance_Before_Gold) + CDbl(Supplier_Gold)
                ElseIf CB_Stock_Type.Text = "21K" Then
                    If Frm_Main.Main_Gold_Fund_Type <> "" Then
                        Supplier_Gold = CDbl(T_Weight_Gold_After.Text) * 875 / Frm_Main.Main_Gold_Fund_Type
                    Else
                        Supplier_Gold = CDbl(T_Weight_Gold_After.Text) * 875 / 995
                    End If
                    Supplier_Balance_After_Gold = CDbl(Supplier_Balance_Before_Gold) + CDbl(Supplier_Gold)
                ElseIf CB_Stock_Type.Text = "22K" Then
                    If Frm_Main.Main_Gold_Fund_Type <> "" Then
                        Supplier_Gold = CDbl(T_Weight_Gold_After.Text) * 916 / Frm_Main.Main_Gold_Fund_Type
                    Else
                        Supplier_Gold = CDbl(T_Weight_Gold_After.Text) * 916 / 995
                    End If
                    Supplier_Balance_After_Gold = CDbl(Supplier_Balance_Before_Gold) + CDbl(Supplier_Gold)
                ElseIf CB_Stock_Type.Text = "24K" Then
                    If Frm_Main.Main_Gold_Fund_Type <> "" Then
                        Supplier_Gold = CDbl(T_Weight_Gold_After.Text) * 999.99 / Frm_Main.Main_Gold_Fund_Type
                    Else
                        Supplier_Gold = CDbl(T_Weight_Gold_After.Text) * 999.99 / 995
                    End If

                    Supplier_Balance_After_Gold = CDbl(Supplier_Balance_Before_Gold) + CDbl(Supplier_Gold)
                ElseIf CB_Stock_Type.Text = "Silver" Then
                    Supplier_Balance_After_Gold = Supplier_Balance_Before_Gold
                ElseIf CB_Stock_Type.Text = "Platinum" Then
                    Supplier_Balance_After_Gold = Supplier_Balance_Before_Gold
                End If
            Else
                ' Same factors as above, but applied to the weight before loss. For example, 18K
                ' at 10 g gives 10 × 750 ÷ 995 ≈ 7.538.
                If CB_Stock_Type.Text = "18K" Then
                    If Frm_Main.Main_Gold_Fund_Type <> "" Then
                        Supplier_Gold = CDbl(T_Weight.Text) * 750 / Frm_Main.Main_Gold_Fund_Type
                    Else
                        Supplier_Gold = CDbl(T_Weight.Text) * 750 / 995
                    End If
                    Supplier_Balance_After_Gold = CDbl(Supplier_Balance_Before_Gold) + CDbl(Supplier_Gold)
                ElseIf CB_Stock_Type.Text = "9K" Then
                    If Frm_Main.Main_Gold_Fund_Type <> "" Then
                        Supplier_Gold = CDbl(T_Weight.Text) * 375 / Frm_Main.Main_Gold_Fund_Type
                    Else
                        Supplier_Gold = CDbl(T_Weight.Text) * 375 / 995
                    End If
                    Supplier_Balance_After_Gold = CDbl(Supplier_Balance_Before_Gold) + CDbl(Supplier_Gold)
                ElseIf CB_Stock_Type.Text = "14K" Then
                    If Frm_Main.Main_Gold_Fund_Type <> "" Then
                        Supplier_Gold = CDbl(T_Weight.Text) * 585 / Frm_Main.Main_Gold_Fund_Type
                    Else
                        Supplier_Gold = CDbl(T_Weight.Text) * 585 / 995
                    End If
                    Supplier_Balance_After_Gold = CDbl(Supplier_Balance_Before_Gold) + CDbl(Supplier_Gold)
                ElseIf CB_Stock_Type.Text = "21K" Then
                    If Frm_Main.Main_Gold_Fund_Type <> "" Then
                        Supplier_Gold = CDbl(T_Weight.Text) * 875 / Frm_Main.Main_Gold_Fund_Type
                    Else
                        Supplier_Gold = CDbl(T_Weight.Text) * 875 / 995
                    End If
                    Supplier_Balance_After_Gold = CDbl(Supplier_Balance_Before_Gold) + CDbl(Supplier_Gold)
                ElseIf CB_Stock_Type.Text = "22K" Then
                    If Frm_Main.Main_Gold_Fund_Type <> "" Then
                        Supplier_Gold = CDbl(T_Weight.Text) * 916 / Frm_Main.Main_Gold_Fund_Type
                    Else
                        Supplier_Gold = CDbl(T_Weight.Text) * 916 / 995
                    End If
                    Supplier_Balance_After_Gold = CDbl(Supplier_Balance_Before_Gold) + CDbl(Supplier_Gold)
                ElseIf CB_Stock_Type.Text = "24K" Then
                    If Frm_Main.Main_Gold_Fund_Type <> "" Then
                        Supplier_Gold = CDbl(T_Weight.Text) * 999.99 / Frm_Main.Main_Gold_Fund_Type
                    Else
                        Supplier_Gold = CDbl(T_Weight.Text) * 999.99 / 995
                    End If

                    Supplier_Balance_After_Gold = CDbl(Supplier_Balance_Before_Gold) + CDbl(Supplier_Gold)
                ElseIf CB_Stock_Type.Text = "Silver" Then
                    Supplier_Balance_After_Gold = Supplier_Balance_Before_Gold
                ElseIf CB_Stock_Type.Text = "Platinum" Then
                    Supplier_Balance_After_Gold = Supplier_Balance_Before_Gold
                End If
            End If
            ' Falls back to the before balance when the after value is empty or holds the text
            ' "Nothing".
            If Supplier_Balance_After_Gold = "" Or Supplier_Balance_After_Gold = "Nothing" Then
                Supplier_Balance_After_Gold = Supplier_Balance_Before_Gold
            End If
            If Supplier_Balance_After = "" Or Supplier_Balance_After = "Nothing" Then
                Supplier_Balance_After = Supplier_Balance_Before
            End If
            ' The supplier update and the statement insert run as two separate commands, each
            ' opening and closing the connection.
            sql = " Update Suppliers set Account_Balance = @Account_Balance,Account_Balance_Gold = @Account_Balance_Gold where ID=@S_ID"
            cmd = New SqlCommand(sql, con)
            Add_Parameter(cmd, "@Account_Balance", Supplier_Balance_After)
            Add_Parameter(cmd, "@Account_Balance_Gold", Supplier_Balance_After_Gold)
            Add_Parameter(cmd, "@S_ID", S_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' The statement row records only credits: both debits are '0', the reference is 'PO'
            ' and the priority is '2', with before and after snapshots of both balances.
            sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_date,'0',@Credit_Dollar,@Balance_Before_Dollar,@Balance_After_Dollar,'0',@Credit_Grams,@Balance_Before_Grams,@Balance_After_Grams,'PO',@S_ID,@R_ID,'2')"
            cmd = New SqlCommand(sql, con)
            Add_Parameter(cmd, "@Entry_date", CStr(Now))
            Add_Parameter(cmd, "@Credit_Dollar", Supplier_USD)
            Add_Parameter(cmd, "@Balance_Before_Dollar", Supplier_Balance_Before)
            Add_Parameter(cmd, "@Balance_After_Dollar", Supplier_Balance_After)
            Add_Parameter(cmd, "@Credit_Grams", Supplier_Gold)
            Add_Parameter(cmd, "@Balance_Before_Grams", Supplier_Balance_Before_Gold)
            Add_Parameter(cmd, "@Balance_After_Grams", Supplier_Balance_After_Gold)
            Add_Parameter(cmd, "@S_ID", S_ID)
            Add_Parameter(cmd, "@R_ID", PO_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

        End If

    End Sub

    ''' <summary>
    ''' Any edit to the loss percentage recomputes the derived weights.
    ''' </summary>
    Private Sub T_Loss_TextChanged(sender As Object, e As EventArgs) Handles T_Loss.TextChanged
        Cal_Loss()
    End Sub

    ''' <summary>
    ''' Derives the loss-adjusted weights from T_Weight, T_Loss and T_Loss_Selling, and the running
    ''' total from T_Weight_Before. It runs on every edit of those three boxes and twice during a
    ''' save.
    ''' </summary>
    Public Sub Cal_Loss()
        ' Leaves everything untouched while any filled input is not numeric, so half-typed or
        ' pasted text cannot make CDbl throw.
        If (T_Weight.Text <> "" And Not IsNumeric(T_Weight.Text)) Or (T_Loss.Text <> "" And Not IsNumeric(T_Loss.Text)) Or (T_Loss_Selling.Text <> "" And Not IsNumeric(T_Loss_Selling.Text)) Then
            Exit Sub
        End If

        If T_Weight.Text <> "" Then
            If T_Loss.Text = "" Then
                T_Weight_Gold_After.Text = T_Weight.Text
            Else
                ' Weight after loss = W + W × 0.01 × loss, rounded to 2 places. For example, 10 g
                ' at 5 % gives 10.5.
                T_Weight_Gold_After.Text = Math.Round((CDbl(T_Weight.Text) + (CDbl(T_Weight.Text) * 0.01 * CDbl(T_Loss.Text))), 2)
            End If
        End If
        ' Calculating Weight_After
        If Loss_Lock <> "1" Then
            ' Running total = weight before + this line's weight after loss. For example, 20.25 +
            ' 10.5 = 30.75. This is skipped once T_Weight_After has been locked.
            If T_Weight_Before.Text <> "" And IsNumeric(T_Weight_Gold_After.Text) Then
                T_Weight_After.Text = Math.Round(CDbl(T_Weight_Before.Text) + CDbl(T_Weight_Gold_After.Text), 2)
            End If
        End If
        ''Calculating Selling Loss
        If T_Weight.Text <> "" Then
            If T_Loss_Selling.Text = "" Then
                T_Weight_Gold_After_Selling.Text = T_Weight.Text
            Else
                ' Same formula with the selling loss. For example, 10 g at 3 % gives 10.3.
                T_Weight_Gold_After_Selling.Text = Math.Round((CDbl(T_Weight.Text) + (CDbl(T_Weight.Text) * 0.01 * CDbl(T_Loss_Selling.Text))), 2)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only backspace (ASCII 8) gets through, so every typed character is rejected and the stock
    ''' type has to be picked from the list.
    ''' </summary>
    Private Sub CB_Stock_Type_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Stock_Type.KeyPress
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub


    Private Sub T_Weight_Gold18K_After_TextChanged(sender As Object, e As EventArgs) Handles T_Weight_Gold_After.TextChanged

    End Sub

    ''' <summary>
    ''' Allows digits, backspace and a single decimal point. Only keystrokes are filtered, and
    ''' Cal_Loss's IsNumeric check covers any other text.
    ''' </summary>
    Private Sub T_Weight_18K_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Weight.KeyPress
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Weight.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If

    End Sub

    Private Sub T_Labor_Cost_Price_Usd_TextChanged(sender As Object, e As EventArgs) Handles T_Labor_Cost_Price_Usd.TextChanged

    End Sub

    Private Sub T_Labor_Cost_Price_Usd_Fixed_TextChanged(sender As Object, e As EventArgs) Handles T_Labor_Cost_Price_Usd_Fixed.TextChanged

    End Sub

    ''' <summary>
    ''' Same digit and single-point filter as T_Weight.
    ''' </summary>
    Private Sub T_Loss_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Loss.KeyPress
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Loss.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit and single-point filter as T_Weight.
    ''' </summary>
    Private Sub T_Weight_Gold18K_After_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Weight_Gold_After.KeyPress
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Weight_Gold_After.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit and single-point filter as T_Weight.
    ''' </summary>
    Private Sub T_Labor_Cost_Price_Usd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Labor_Cost_Price_Usd.KeyPress
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Labor_Cost_Price_Usd.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same digit and single-point filter as T_Weight.
    ''' </summary>
    Private Sub T_Labor_Cost_Price_Usd_Fixed_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Labor_Cost_Price_Usd_Fixed.KeyPress
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Labor_Cost_Price_Usd_Fixed.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub CB_COLOR_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_COLOR.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Same digit and single-point filter as T_Weight.
    ''' </summary>
    Private Sub T_Labor_Selling_Price_Usd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Labor_Selling_Price_Usd.KeyPress
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Labor_Selling_Price_Usd.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' A change in the selling loss updates only the selling weight in practice, but the whole
    ''' calculation runs again.
    ''' </summary>
    Private Sub T_Loss_Selling_TextChanged(sender As Object, e As EventArgs) Handles T_Loss_Selling.TextChanged
        Cal_Loss()
    End Sub

    Private Sub CB_SIZE_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Polls the scale. Any error, including one from reading the port, is swallowed so the timer
    ''' keeps the form usable.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Try
            Load_Balance_Connection()
        Catch

        End Try
    End Sub

    Private Sub T_Weight_After_TextChanged(sender As Object, e As EventArgs) Handles T_Weight_After.TextChanged

    End Sub
    ''' <summary>
    ''' Takes whatever text is buffered on Frm_Main.comPort1 and passes it through
    ''' Cls_Filter_Balance_String.Filter_Balance into T_Weight. That assignment fires Cal_Loss
    ''' through TextChanged.
    ''' </summary>
    Public Sub Load_Balance_Connection()
        Dim str As String = ""
        str = str & Frm_Main.comPort1.ReadExisting()

        Try
            ' An empty read leaves the current weight in place, so a silent scale does not clear
            ' it.
            If str = "" Then

            Else
                T_Weight.Text = Cls_Filter_Balance_String.Filter_Balance(str)
            End If
        Catch

        End Try
        ' Keeps the timer running after each read.
        Timer2.Enabled = True
        str = ""
    End Sub

    ''' <summary>
    ''' Copies both cost prices into the selling prices, but only if the user answers Yes.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim Message, Title, Default_Value
        Dim MyValue
        Message = "Are you sure you want to Copy the Cost Prices to the Selling Prices?"    ' Set prompt.
        Title = "Confirm Import !"     ' Set title.
        Default_Value = 276
        MyValue = Cls_Other_Functions.LocalizedMsgBox(Message, Default_Value, Title)    ' Get user input.
        If MyValue = vbYes Then
            T_Labor_Selling_Price_Usd.Text = T_Labor_Cost_Price_Usd.Text
            T_Labor_Selling_Price_Usd_Fixed.Text = T_Labor_Cost_Price_Usd_Fixed.Text
        End If
    End Sub

    Private Sub T_Weight_Import1_TextChanged(sender As Object, e As EventArgs) Handles T_Weight_Import1.TextChanged

    End Sub
    ''' <summary>
    ''' Same digit and single-point filter as T_Weight.
    ''' </summary>
    Private Sub T_Labor_Selling_Price_Usd_Fixed_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Labor_Selling_Price_Usd_Fixed.KeyPress
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Labor_Selling_Price_Usd_Fixed.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Typing, scale reads and imports all update the weight here, and each of them recomputes the
    ''' derived weights.
    ''' </summary>
    Private Sub T_Weight_TextChanged(sender As Object, e As EventArgs) Handles T_Weight.TextChanged
        Cal_Loss()
    End Sub

    Private Sub T_Barcode_Existing_TextChanged(sender As Object, e As EventArgs) Handles T_Barcode_Existing.TextChanged

    End Sub

    ''' <summary>
    ''' After a Yes, imports once, or once per unit when multiple-quantity handling is "1" and the
    ''' order quantity is above 1. Each call re-queries the item and takes one more unit from stock;
    ''' a quantity of 3 lowers Qty by 3 and writes three audit rows of each kind.
    ''' </summary>
    Private Sub B_Import_Item_Click(sender As Object, e As EventArgs) Handles BP_Import_Item.Click
        Dim Message, Title, Default_Value
        Dim MyValue
        Message = "Are you sure you want to proceed with the import ?"    ' Set prompt.
        Title = "Confirm Import !"     ' Set title.
        Default_Value = 276
        MyValue = Cls_Other_Functions.LocalizedMsgBox(Message, Default_Value, Title)    ' Get user input.
        If MyValue = vbYes Then
            If (Frm_Operations_Production_Order.T_QTY.Text = "1" Or Frm_Operations_Production_Order.T_QTY.Text = "") Or Frm_Main.Production_Multiple_QTY_Handling <> "1" Then
                Import_Gold()
            Else
                Dim Int_QTY As Integer = 0
                Do
                    Import_Gold()
                    Int_QTY += 1
                Loop Until Int_QTY >= CInt(Frm_Operations_Production_Order.T_QTY.Text)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Loads an inventory item by barcode into the form, takes it from stock, writes the inventory
    ''' and order audit rows, then locks the import controls. Save later stores the detail without
    ''' crediting the supplier.
    ''' </summary>
    Public Sub Import_Gold()
        sql = "select G_Weight_Gold,G_Stock_Type,G_Labor_Cost_Price,G_Labor_Cost_Fixed,G_Color,G_Size,S_ID,Qty,G_Loss,
                G_Item_Type,G_Labor_Selling_Price,G_Labor_Selling_Fixed,Inventory_Type,T_Equivalent_Gold_18K   from Inventory  where Barcode=@Barcode 
               and  ( ( G_Item_Type <>'Bulk' and Qty>0 ) or G_Item_Type ='Bulk')
            and delete_flag='0' "

        ' A non-Bulk item must still have Qty above 0, while a Bulk item qualifies at any Qty.
        ' Deleted rows never match.
        cmd = New SqlCommand(sql, con)
        Add_Parameter(cmd, "@Barcode", T_Barcode_Existing.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt
        If dt.Rows.Count = 0 Then
            Call Cls_Other_Functions.LocalizedMsgBox(("Item doesnt exist in Stock, or has no remaining Qty"))
            Exit Sub
        End If

        ' Read before any other use of the row, because it decides which of the three fill paths
        ' runs.
        Dim InventoryType As String = dt.Rows(0)("Inventory_Type").ToString

        If DG_Temp.RowCount = 1 Then
            Call Cls_Other_Functions.LocalizedMsgBox(("Item doesn't exist"), vbInformation, "")
            Exit Sub
        End If

        ' Grid indexes follow the select list: 0 weight, 1 stock type, 2 and 3 labour cost, 4
        ' color, 5 size, 6 supplier, 7 Qty, 8 loss, 9 item type, 10 and 11 selling labour.
        ' Reordering the columns breaks every index below.
        Item_Type = DG_Temp.Item(9, 0).Value.ToString
        ' A Bulk item gives up only part of its weight, so the user has to say how much.
        If Item_Type = "Bulk" And T_Weight_Import1.Text = "" Then
            Call Cls_Other_Functions.LocalizedMsgBox(("Weight to Import is mandatory as item is of type Bulk"), vbInformation, "")
            Exit Sub
        End If
        ' The button is hidden once the checks above have passed.
        BP_Import_Item.Visible = False
        ' Bulk takes the typed weight out of the stock weight. For example, 50 g in stock with
        ' 12.5 imported leaves 37.5. The loss then applies to the 12.5 g.
        If Item_Type = "Bulk" Then
            T_Weight.Text = T_Weight_Import1.Text
            Remaining_Weight = DG_Temp.Item(0, 0).Value.ToString
            Remaining_Weight = CDbl(Remaining_Weight) - CDbl(T_Weight_Import1.Text)

            Remaining_Qty = CDbl(dt.Rows(0)("QTY")) - 1
            CB_Stock_Type.Text = DG_Temp.Item(1, 0).Value.ToString
            T_Labor_Cost_Price_Usd.Text = DG_Temp.Item(2, 0).Value.ToString
            T_Labor_Cost_Price_Usd_Fixed.Text = DG_Temp.Item(3, 0).Value.ToString
            CB_COLOR.Text = DG_Temp.Item(4, 0).Value.ToString
            T_Size.Text = DG_Temp.Item(5, 0).Value.ToString
            S_ID = DG_Temp.Item(6, 0).Value.ToString
            T_Loss.Text = DG_Temp.Item(8, 0).Value.ToString
            T_Weight_Gold_After.Text = CDbl(T_Weight.Text) + ((CDbl(T_Loss.Text) * 0.01) * CDbl(T_Weight.Text))
            T_Labor_Selling_Price_Usd.Text = DG_Temp.Item(10, 0).Value.ToString
            T_Labor_Selling_Price_Usd_Fixed.Text = DG_Temp.Item(11, 0).Value.ToString
        Else
            ' A Production-type item comes in as 18K at its T_Equivalent_Gold_18K weight, with
            ' zero labour and loss and no color or size.
            If InventoryType = "Production" Then   ' IF the item is Production Type 
                Remaining_Weight = dt.Rows(0)("T_Equivalent_Gold_18K").ToString
                Remaining_Qty = CDbl(dt.Rows(0)("QTY")) - 1
                T_Weight.Text = dt.Rows(0)("T_Equivalent_Gold_18K").ToString
                T_Weight_Import1.Text = T_Weight.Text
                CB_Stock_Type.Text = "18K"
                T_Labor_Cost_Price_Usd.Text = "0"
                T_Labor_Cost_Price_Usd_Fixed.Text = "0"
                CB_COLOR.Text = ""
                T_Size.Text = ""
                S_ID = DG_Temp.Item(6, 0).Value.ToString
                T_Loss.Text = "0"
                T_Weight_Gold_After.Text = CDbl(T_Weight.Text) + ((CDbl(T_Loss.Text) * 0.01) * CDbl(T_Weight.Text))
                T_Labor_Selling_Price_Usd.Text = "0"
                T_Labor_Selling_Price_Usd_Fixed.Text = "0"
            Else
                ' Any other item is taken whole, at its full stock weight and stored loss and
                ' labour.
                Remaining_Weight = DG_Temp.Item(0, 0).Value.ToString
                Remaining_Qty = CDbl(dt.Rows(0)("QTY")) - 1
                T_Weight.Text = DG_Temp.Item(0, 0).Value.ToString
                T_Weight_Import1.Text = T_Weight.Text
                CB_Stock_Type.Text = DG_Temp.Item(1, 0).Value.ToString
                T_Labor_Cost_Price_Usd.Text = DG_Temp.Item(2, 0).Value.ToString
                T_Labor_Cost_Price_Usd_Fixed.Text = DG_Temp.Item(3, 0).Value.ToString
                CB_COLOR.Text = DG_Temp.Item(4, 0).Value.ToString
                T_Size.Text = DG_Temp.Item(5, 0).Value.ToString
                S_ID = DG_Temp.Item(6, 0).Value.ToString
                T_Loss.Text = DG_Temp.Item(8, 0).Value.ToString
                T_Weight_Gold_After.Text = CDbl(T_Weight.Text) + ((CDbl(T_Loss.Text) * 0.01) * CDbl(T_Weight.Text))
                T_Labor_Selling_Price_Usd.Text = DG_Temp.Item(10, 0).Value.ToString
                T_Labor_Selling_Price_Usd_Fixed.Text = DG_Temp.Item(11, 0).Value.ToString
            End If
        End If
        ' Stock quantity drops by one per call. For example, Qty 4 becomes 3. For Bulk the stock
        ' weight also drops by the imported weight, which is parsed with the invariant culture so
        ' a "." decimal works in any locale.
        Dim Table_Qty As String = DG_Temp.Item(7, 0).Value.ToString
        Table_Qty = CInt(Table_Qty) - 1
        If Item_Type = "Bulk" Then
            sql = "Update  Inventory set Qty= @Qty, G_Weight_Gold=G_Weight_Gold-@Weight_Import where Barcode=@Barcode   and delete_flag='0'"
        Else
            sql = "Update  Inventory set Qty= @Qty where Barcode=@Barcode   and delete_flag='0'"
        End If
        cmd = New SqlCommand(sql, con)
        Add_Parameter(cmd, "@Qty", Table_Qty)
        Add_Parameter(cmd, "@Barcode", T_Barcode_Existing.Text)
        If Item_Type = "Bulk" Then
            cmd.Parameters.AddWithValue("@Weight_Import", Double.Parse(T_Weight_Import1.Text, System.Globalization.CultureInfo.InvariantCulture))
        End If
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' The log entry records a deduction of one unit and the negated imported weight, plus the
        ' remaining weight and quantity computed above.
        sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description, Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values " &
        "(  @Warehouse,@Employee,@Remarks,@Barcode,'','-1',@G_Weight_Gold,@Entry_Date,'Inventory Deduct',@Weight_Gold,@Stock_Qty )"
        cmd = New SqlCommand(sql, con)
        Add_Parameter(cmd, "@Warehouse", Frm_Operations_Production_Order.CB_Warehouse.Text)
        Add_Parameter(cmd, "@Employee", Frm_Login.T_USER.Text)
        Add_Parameter(cmd, "@Remarks", "Production Import - PO:" & PO_ID)
        Add_Parameter(cmd, "@Barcode", T_Barcode_Existing.Text)
        Add_Parameter(cmd, "@G_Weight_Gold", "-" & T_Weight_Import1.Text)
        Add_Parameter(cmd, "@Entry_Date", CStr(Now))
        Add_Parameter(cmd, "@Weight_Gold", Remaining_Weight)
        Add_Parameter(cmd, "@Stock_Qty", Remaining_Qty)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()


        ' Shows the supplier's name. If the lookup fails, for example because no supplier row
        ' exists, the current name is left as it is.
        Try
            sql = "Select Name from suppliers where id=@S_ID"
            cmd = New SqlCommand(sql, con)
            Add_Parameter(cmd, "@S_ID", S_ID)
            adp = New SqlDataAdapter(cmd)
            Dim dt1 As New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt1)
            con.Close()
            DG_Temp.DataSource = dt1
            T_Supplier_Name.Text = DG_Temp.Item(0, 0).Value.ToString
        Catch

        End Try
        ' Records in the order's audit that gold for this order came from inventory, with the
        ' barcode and the user.
        sql = "Insert into Production_Order_Audit(SO_ID,Entry_Date,Phase,Inventory_Type,Barcode,Modified_By) values (@SO_ID,@Entry_Date,'Gold','Inventory',@Barcode,@Modified_By)"
        cmd = New SqlCommand(sql, con)
        Add_Parameter(cmd, "@SO_ID", PO_ID)
        Add_Parameter(cmd, "@Entry_Date", CStr(Now))
        Add_Parameter(cmd, "@Barcode", T_Barcode_Existing.Text)
        Add_Parameter(cmd, "@Modified_By", Frm_Login.T_USER.Text.ToUpper)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' Locks the barcode, weight, supplier and cost fields so the imported values go to Save
        ' unchanged.
        T_Barcode_Existing.Enabled = False
        T_Weight_Import1.Enabled = False
        BP_Import_Item.Enabled = False
        BP_Load_Supplier_Gold.Enabled = False
        T_Labor_Cost_Price_Usd.Enabled = False
        T_Labor_Cost_Price_Usd_Fixed.Enabled = False
        Import_Flag = "1"
    End Sub


    Private Sub T_Weight_Import1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Weight_Import1.KeyPress
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Weight_Import1.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Closing still goes through FormClosing, which blocks it after an unsaved import.
    ''' </summary>
    Private Sub B_Cancel_Click(sender As Object, e As EventArgs) Handles B_Cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the lookup form with Receiver set to "PO Gold".
    ''' </summary>
    Private Sub B_Load_Supplier_Gold_Click(sender As Object, e As EventArgs) Handles BP_Load_Supplier_Gold.Click

        Frm_LookUp.Receiver = "PO Gold"
        Frm_LookUp.Show()

    End Sub

    Private Sub T_Size_TextChanged(sender As Object, e As EventArgs) Handles T_Size.TextChanged

    End Sub

    ''' <summary>
    ''' Rejects the apostrophe (ASCII 39) and lets every other key through. The barcode and size
    ''' boxes below do the same.
    ''' </summary>
    Private Sub CB_COLOR_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_COLOR.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub CB_SIZE_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Barcode_Existing_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Barcode_Existing.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Size_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Size.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' A double-click copies the per-gram cost into the selling price.
    ''' </summary>
    Private Sub T_Labor_Cost_Price_Usd_DoubleClick(sender As Object, e As EventArgs) Handles T_Labor_Cost_Price_Usd.DoubleClick
        T_Labor_Selling_Price_Usd.Text = T_Labor_Cost_Price_Usd.Text
    End Sub

    ''' <summary>
    ''' A double-click copies the fixed cost into the selling fixed price.
    ''' </summary>
    Private Sub T_Labor_Cost_Price_Usd_Fixed_DoubleClick(sender As Object, e As EventArgs) Handles T_Labor_Cost_Price_Usd_Fixed.DoubleClick
        T_Labor_Selling_Price_Usd_Fixed.Text = T_Labor_Cost_Price_Usd_Fixed.Text
    End Sub

    Private Sub T_Weight_Gold_After_DoubleClick(sender As Object, e As EventArgs) Handles T_Weight_Gold_After.DoubleClick

    End Sub

    ''' <summary>
    ''' Lets the user set the running total directly. The lock keeps Cal_Loss from overwriting it,
    ''' and T_Weight is back-computed as after − before; for example, 30.75 − 20.25 gives 10.5. That
    ''' change fires Cal_Loss, which updates the loss weights only.
    ''' </summary>
    Private Sub T_Weight_After_DoubleClick(sender As Object, e As EventArgs) Handles T_Weight_After.DoubleClick
        Loss_Lock = "1"
        T_Weight.Text = Math.Round(CDbl(T_Weight_After.Text) - CDbl(T_Weight_Before.Text), 2)
    End Sub

    ''' <summary>
    ''' After an import, the form cannot be closed until the detail has been saved, because stock
    ''' has already been taken.
    ''' </summary>
    Private Sub Frm_Operations_Production_Gold_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Save_Flag <> "1" And Import_Flag = "1" Then
            Call Cls_Other_Functions.LocalizedMsgBox("You need to save the order first as you have imported Gold from Inventory")
            e.Cancel = True
        End If
    End Sub
End Class
