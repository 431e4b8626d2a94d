' A supplier statement screen loads one supplier's ledger rows for a date range from
' Supplier_STATEMENT into a grid and totals the money and gram columns. Two gold-conversion
' searches rescale the gram columns by a ratio built from Frm_Main.Main_Gold_Fund_Type. Users can
' flag rows as hidden or visible again, which reruns the plain search. The print buttons copy the
' header text boxes and the grid rows into the staging tables Z_Statement and Z_Statement_DETAILS,
' then open a print form. All handlers share one connection and command, so Load must run before
' any of them.
Imports System.Data.SqlClient
Imports System.Configuration

''' <summary>
''' The code reads grid columns by position: 1 to 12 as the statement values, 13 as the Hide flag
''' and 14 as the row ID, so the select lists and these indices must change together.
''' </summary>
Public Class Frm_Accounts_Supplier_Statement

    ''' <summary>
    ''' Shared by every handler; each one rebuilds it from scratch before running it.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' Created once in Load and opened and closed around every single command, so it is never left
    ''' open between handlers unless a command throws.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim sender As Integer

    ''' <summary>
    ''' Localization and layout are applied before the connection is created, so the form is laid
    ''' out even if the configuration read fails.
    ''' </summary>
    Private Sub Frm_Accounts_Supplier_Statement_Load(sender As Object, e As EventArgs) Handles Me.Load


        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Call Cls_Other_Functions.ApplyHoverTranslations(Me)


        con = New SqlConnection
        ' Uses the first appSettings entry by position, so the order of entries in the
        ' configuration file decides which database is used.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

        ' Converting to the fund's own type would give a ratio of 1 (for "750" the 18K search
        ' would multiply by 750/750), so only the other conversion button stays visible.
        If Frm_Main.Main_Gold_Fund_Type = "750" Then
            B_Search_18K.Visible = False
        ElseIf Frm_Main.Main_Gold_Fund_Type = "875" Then
            B_Search_21K.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Setting Handled discards every typed character, so a total box can only be changed by code.
    ''' </summary>
    Private Sub T_Total_Debit_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.Handled = True
    End Sub
    Private Sub T_Total_Credit_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.Handled = True
    End Sub
    Private Sub T_Total_Balance_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.Handled = True
    End Sub

    Private Sub B_Close1_Click(sender As Object, e As EventArgs)
        Me.Close()

    End Sub





    ''' <summary>
    ''' Rebuilds the print staging data from what is on screen, so a search must have filled the
    ''' grid and totals first.
    ''' </summary>
    Private Sub B_END_DAY_Click(sender As Object, e As EventArgs) Handles B_END_DAY.Click
        Dim I As Short

        Try
            ' Both staging tables are emptied first, so they only ever hold the latest statement;
            ' the thermal print button shares the same tables.
            sql = " Truncate table Z_Statement "
            cmd = New SqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            sql = " Truncate table Z_Statement_DETAILS "
            cmd = New SqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Header values are sent as the raw text-box strings, so whatever formatting the
            ' search applied, such as "1,234.50", is what gets stored.
            sql = "insert into Z_Statement (Client_ID,NAME,Account_Balance,Balance,Account_Balance_Gold,Balance_g,date_from,date_to) values (@Client_ID,@NAME,@Account_Balance,@Balance,@Account_Balance_Gold,@Balance_g,@date_from,@date_to)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Client_ID", T_S_ID.Text)
            cmd.Parameters.AddWithValue("@NAME", T_NAME.Text.ToString)
            cmd.Parameters.AddWithValue("@Account_Balance", T_Account.Text)
            cmd.Parameters.AddWithValue("@Balance", T_Total_Balance.Text)
            cmd.Parameters.AddWithValue("@Account_Balance_Gold", T_Account_Gold.Text)
            cmd.Parameters.AddWithValue("@Balance_g", T_Total_Balance_g.Text)
            ' Dates go in as the pickers' display text, so the stored form depends on the picker
            ' format.
            cmd.Parameters.AddWithValue("@date_from", DTP_From.Text)
            cmd.Parameters.AddWithValue("@date_to", DTP_TO.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Writes grid rows 0 to Rows.Count - 2, one INSERT and one open and close each; the
            ' last grid row is not written.
            I = 0
            Do
                sql = "insert into Z_Statement_DETAILS (Entry_Date,INV_REC,Debit,Credit,balance_before,balance_after,Debit_G,Credit_G,balance_before_G,balance_after_G,Notes) values (@Entry_Date, @INV_REC,
                    @Debit,@Credit,
                    @Balance_Before,@Balance_After,
                    @Debit_G,@Credit_G,
                    @Balance_Before_G,@Balance_After_G,
                    @Notes)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Entry_Date", DG.Item(1, I).Value.ToString)
                ' Column 2 and column 3 are joined with " / ", so values "INV" and "42" are stored
                ' as "INV / 42".
                cmd.Parameters.AddWithValue("@INV_REC", DG.Item(2, I).Value.ToString & " / " & DG.Item(3, I).Value.ToString)
                ' Each numeric cell goes through Format with the Standard style before insert, so
                ' a cell holding 1234.5 is written as "1,234.50"; Notes receives the same
                ' treatment.
                cmd.Parameters.AddWithValue("@Debit", Format(DG.Item(4, I).Value.ToString, "Standard"))
                cmd.Parameters.AddWithValue("@Credit", Format(DG.Item(5, I).Value.ToString, "Standard"))
                cmd.Parameters.AddWithValue("@Balance_Before", Format(DG.Item(6, I).Value.ToString, "Standard"))
                cmd.Parameters.AddWithValue("@Balance_After", Format(DG.Item(7, I).Value.ToString, "Standard"))
                cmd.Parameters.AddWithValue("@Debit_G", Format(DG.Item(8, I).Value.ToString, "Standard"))
                cmd.Parameters.AddWithValue("@Credit_G", Format(DG.Item(9, I).Value.ToString, "Standard"))
                cmd.Parameters.AddWithValue("@Balance_Before_G", Format(DG.Item(10, I).Value.ToString, "Standard"))
                cmd.Parameters.AddWithValue("@Balance_After_G", Format(DG.Item(11, I).Value.ToString, "Standard"))
                cmd.Parameters.AddWithValue("@Notes", Format(DG.Item(12, I).Value.ToString, "Standard"))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' Any exception, such as a null cell or a failed insert, jumps to the empty Catch;
                ' rows already inserted stay, and the print form still opens.
                I = I + 1
            Loop Until I = DG.Rows.Count - 1

        Catch
        End Try

        'Print Statements sheet
        Frm_Print_Supplier_Statement.Show()

    End Sub

    ''' <summary>
    ''' Same staging work as B_END_DAY_Click, step for step, but opens the thermal print form at the
    ''' end.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim I As Short

        Try
            sql = " Truncate table Z_Statement "
            cmd = New SqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            sql = " Truncate table Z_Statement_DETAILS "
            cmd = New SqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' Header row built from the same text boxes as the A4 print path; the embedded line
            ' breaks in the SQL text are harmless whitespace.
            sql = "insert into Z_Statement (Client_ID,NAME,Account_Balance,Balance,Account_Balance_Gold,Balance_g,date_from,date_to) values (@Client_ID,@NAME,@Account_Balance
                    ,@Balance,@Account_Balance_Gold
                    ,@Balance_g,@date_from,@date_to)"

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Client_ID", T_S_ID.Text)
            cmd.Parameters.AddWithValue("@NAME", T_NAME.Text.ToString)
            cmd.Parameters.AddWithValue("@Account_Balance", T_Account.Text)
            cmd.Parameters.AddWithValue("@Balance", T_Total_Balance.Text)
            cmd.Parameters.AddWithValue("@Account_Balance_Gold", T_Account_Gold.Text)
            cmd.Parameters.AddWithValue("@Balance_g", T_Total_Balance_g.Text)
            cmd.Parameters.AddWithValue("@date_from", DTP_From.Text)
            cmd.Parameters.AddWithValue("@date_to", DTP_TO.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Same row loop as the other print path, so it also stops before the last grid row and
            ' a mid-loop error leaves a partial detail table.
            I = 0
            Do
                sql = "insert into Z_Statement_DETAILS (Entry_Date,INV_REC,Debit,Credit,balance_before,balance_after,Debit_G,Credit_G,balance_before_G,balance_after_G,Notes) values (@Entry_Date, @INV_REC,
                    @Debit,@Credit,
                    @Balance_Before,@Balance_After,
                    @Debit_G,@Credit_G,
                    @Balance_Before_G,@Balance_After_G,
                    @Notes)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Entry_Date", DG.Item(1, I).Value.ToString)
                cmd.Parameters.AddWithValue("@INV_REC", DG.Item(2, I).Value.ToString & " / " & DG.Item(3, I).Value.ToString)
                cmd.Parameters.AddWithValue("@Debit", Format(DG.Item(4, I).Value.ToString, "Standard"))
                cmd.Parameters.AddWithValue("@Credit", Format(DG.Item(5, I).Value.ToString, "Standard"))
                cmd.Parameters.AddWithValue("@Balance_Before", Format(DG.Item(6, I).Value.ToString, "Standard"))
                cmd.Parameters.AddWithValue("@Balance_After", Format(DG.Item(7, I).Value.ToString, "Standard"))
                cmd.Parameters.AddWithValue("@Debit_G", Format(DG.Item(8, I).Value.ToString, "Standard"))
                cmd.Parameters.AddWithValue("@Credit_G", Format(DG.Item(9, I).Value.ToString, "Standard"))
                cmd.Parameters.AddWithValue("@Balance_Before_G", Format(DG.Item(10, I).Value.ToString, "Standard"))
                cmd.Parameters.AddWithValue("@Balance_After_G", Format(DG.Item(11, I).Value.ToString, "Standard"))
                cmd.Parameters.AddWithValue("@Notes", Format(DG.Item(12, I).Value.ToString, "Standard"))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                I = I + 1
            Loop Until I = DG.Rows.Count - 1
        Catch
        End Try

        'Print Statements sheet
        Frm_Print_Supplier_Statement_Thermal.Show()
    End Sub

    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Plain search; the hide and show actions call it directly with Nothing arguments, so it must
    ''' not rely on sender or e.
    ''' </summary>
    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click

        ' Gram columns come back unconverted here, unlike the 18K and 21K searches.
        sql = " select  Entry_date ,Reference,R_ID as [REF#],DEBIT_DOLLAR as [DEBIT MONEY],
CREDIT_DOLLAR as [CREDIT MONEY],BALANCE_BEFORE_DOLLAR as [BALANCE BEFORE MONEY],BALANCE_AFTER_DOLLAR as [BALANCE AFTER MONEY],
DEBIT_GRAMS,CREDIT_GRAMS,BALANCE_BEFORE_GRAMS,BALANCE_AFTER_GRAMS,Remarks, Hide,ID  
from Supplier_STATEMENT where  S_id = @S_ID

and Entry_DATE between @DateFrom and @DateTo "

        ' This filter is appended twice, which only repeats the same condition and leaves the
        ' result unchanged.
        If CB_EXCLUDE.Checked = True Then
            sql = sql & " and (Hide <> '1' Or Hide is null) "
        End If

        If CB_EXCLUDE.Checked = True Then
            sql = sql & " and (Hide <> '1' Or Hide is null) "
        End If

        ' The contains match adds wildcards on the server side, so typing "rent" matches "Monthly
        ' rent paid"; @Remarks is always supplied even when this clause is absent.
        If T_Remarks.Text <> "" Then
            sql = sql & "and Remarks like '%' + @Remarks + '%'"
        End If

        sql = sql & " ORDER BY id ASC "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@S_ID", T_S_ID.Text)
        ' The added times stretch the range over whole days, so picking the same date in both
        ' boxes still returns that day's rows; the server must be able to parse the picker text.
        cmd.Parameters.AddWithValue("@DateFrom", DTP_From.Text & " 00:00:00 AM")
        cmd.Parameters.AddWithValue("@DateTo", DTP_TO.Text & " 11:59:59 PM")
        cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        ' Binding replaces the previous result, including any yellow row colors left by an earlier
        ' search.
        DG.DataSource = dt

        ' Hides the flag and ID columns that the hide and show actions still read by index.
        DG.Columns(13).Visible = False
        DG.Columns(14).Visible = False

        DG.Rows(0).Selected = False
        DG.Visible = True
        ' Totals are reset to "0" because each loop step adds to the text box's current value.
        T_Total_Debit.Text = "0"
        T_Total_Credit.Text = "0"
        T_Total_Balance.Text = "0"
        T_Total_Debit_g.Text = "0"
        T_Total_Credit_g.Text = "0"
        T_Total_Balance_g.Text = "0"

        Dim i As Integer


        ' Sums rows 0 to Rows.Count - 2; a cell that CDbl cannot parse, such as an empty one, ends
        ' the loop early through the empty Catch, leaving partial totals.
        Try
            i = 0
            Do
                T_Total_Debit.Text = CDbl(T_Total_Debit.Text) + CDbl(DG.Item(4, i).Value.ToString)
                T_Total_Credit.Text = CDbl(T_Total_Credit.Text) + CDbl(DG.Item(5, i).Value.ToString)
                T_Total_Debit_g.Text = CDbl(T_Total_Debit_g.Text) + CDbl(DG.Item(8, i).Value.ToString)
                T_Total_Credit_g.Text = CDbl(T_Total_Credit_g.Text) + CDbl(DG.Item(9, i).Value.ToString)

                ' Rows flagged "1" are only highlighted when CB_EXCLUDE is unchecked, since
                ' otherwise the query has already dropped them.
                If DG.Item(13, i).Value.ToString.Trim() = "1" Then
                    DG.Rows(i).DefaultCellStyle.BackColor = Color.Yellow
                    DG.Rows(i).DefaultCellStyle.ForeColor = Color.Black

                End If

                i = i + 1
            Loop Until i = DG.Rows.Count - 1
        Catch
        End Try
        ' The balance is debits minus credits: debits 500 and 200 with credit 300 give 400, shown
        ' as "400.00" after the Standard format.
        T_Total_Balance.Text = CDbl(T_Total_Debit.Text) - CDbl(T_Total_Credit.Text)
        T_Total_Balance.Text = Format(T_Total_Balance.Text, "Standard")
        T_Account.Text = Format(T_Account.Text, "Standard")

        T_Total_Balance_g.Text = CDbl(T_Total_Debit_g.Text) - CDbl(T_Total_Credit_g.Text)
        T_Total_Balance_g.Text = Format(T_Total_Balance_g.Text, "Standard")
        T_Total_Debit_g.Text = Format(T_Total_Debit_g.Text, "Standard")
        T_Total_Credit_g.Text = Format(T_Total_Credit_g.Text, "Standard")
        T_Account_Gold.Text = Format(T_Account_Gold.Text, "Standard")

    End Sub

    ''' <summary>
    ''' Converts each gram column by multiplying by the fund type and dividing by 750; with a fund
    ''' type of "875", 30 grams shows as 30 × 875 / 750 = 35.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles B_Search_18K.Click

        ' An empty fund type falls back to a fixed multiplier of 995 in place of the configured
        ' value.
        If Frm_Main.Main_Gold_Fund_Type <> "" Then
            ' The fund type is placed straight into the SQL text as a number, so it must be plain
            ' numeric text or the query will not parse.
            sql = " select  Entry_date ,Reference,R_ID as [REF#],DEBIT_DOLLAR,CREDIT_DOLLAR,BALANCE_BEFORE_DOLLAR,BALANCE_AFTER_DOLLAR,
            DEBIT_GRAMS*" & Frm_Main.Main_Gold_Fund_Type & "/750 as [DR GOLD],CREDIT_GRAMS*" & Frm_Main.Main_Gold_Fund_Type & "/750 as [CR GOLD],
            BALANCE_BEFORE_GRAMS*" & Frm_Main.Main_Gold_Fund_Type & "/750 as [Balance Before GOLD],BALANCE_AFTER_GRAMS*" & Frm_Main.Main_Gold_Fund_Type & "/750 as [Balance After GOLD],
            Remarks, Hide,ID  
            from Supplier_STATEMENT where  S_id = @S_ID and Entry_DATE between @DateFrom and @DateTo "



            If CB_EXCLUDE.Checked = True Then
                sql = sql & " and (Hide <> '1' Or Hide is null) "
            End If

            sql = sql & " ORDER BY id ASC "

        Else

            sql = " select  Entry_date ,Reference,R_ID as [REF#],DEBIT_DOLLAR,CREDIT_DOLLAR,BALANCE_BEFORE_DOLLAR,BALANCE_AFTER_DOLLAR,
            DEBIT_GRAMS*995/750 as [DR GOLD],CREDIT_GRAMS*995/750 as [CR GOLD],
            BALANCE_BEFORE_GRAMS*995/750 as [Balance Before GOLD],BALANCE_AFTER_GRAMS*995/750 as [Balance After GOLD],
            Remarks, Hide,ID    from Supplier_STATEMENT where  S_id = @S_ID and Entry_DATE between @DateFrom and @DateTo "


            If CB_EXCLUDE.Checked = True Then
                sql = sql & " and (Hide <> '1' Or Hide is null) "
            End If

            sql = sql & " ORDER BY id ASC "
        End If

        ' Unlike the plain search, no Remarks filter is applied here.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@S_ID", T_S_ID.Text)
        cmd.Parameters.AddWithValue("@DateFrom", DTP_From.Text & " 00:00:00 AM")
        cmd.Parameters.AddWithValue("@DateTo", DTP_TO.Text & " 11:59:59 PM")
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        DG.DataSource = dt

        DG.Rows(0).Selected = False
        DG.Visible = True
        T_Total_Debit.Text = "0"
        T_Total_Credit.Text = "0"
        T_Total_Balance.Text = "0"
        T_Total_Debit_g.Text = "0"
        T_Total_Credit_g.Text = "0"
        T_Total_Balance_g.Text = "0"

        ' The N2 format shows two decimals with grouping; it only changes display, while the
        ' totals below still read the raw cell values.
        DG.Columns(11).DefaultCellStyle.Format = "N2"
        DG.Columns(10).DefaultCellStyle.Format = "N2"

        DG.Columns(7).DefaultCellStyle.Format = "N2"
        DG.Columns(8).DefaultCellStyle.Format = "N2"
        DG.Columns(9).DefaultCellStyle.Format = "N2"

        DG.Columns(13).Visible = False
        DG.Columns(14).Visible = False


        Dim i As Integer
        Try

            i = 0
            Do
                ' Totals read the same positions as the plain search, so the gram totals here are
                ' in converted units.
                T_Total_Debit.Text = CDbl(T_Total_Debit.Text) + CDbl(DG.Item(4, i).Value.ToString)
                T_Total_Credit.Text = CDbl(T_Total_Credit.Text) + CDbl(DG.Item(5, i).Value.ToString)

                T_Total_Debit_g.Text = CDbl(T_Total_Debit_g.Text) + CDbl(DG.Item(8, i).Value.ToString)
                T_Total_Credit_g.Text = CDbl(T_Total_Credit_g.Text) + CDbl(DG.Item(9, i).Value.ToString)

                If DG.Item(13, i).Value.ToString.Trim() = "1" Then
                    DG.Rows(i).DefaultCellStyle.BackColor = Color.Yellow
                    DG.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                End If

                i = i + 1
            Loop Until i = DG.Rows.Count - 1
        Catch
        End Try
        ' Unlike the plain search, the money debit and credit totals are also Standard-formatted
        ' here.
        T_Total_Balance.Text = CDbl(T_Total_Debit.Text) - CDbl(T_Total_Credit.Text)
        T_Total_Balance.Text = Format(T_Total_Balance.Text, "Standard")
        T_Total_Debit.Text = Format(T_Total_Debit.Text, "Standard")
        T_Total_Credit.Text = Format(T_Total_Credit.Text, "Standard")

        T_Account.Text = Format(T_Account.Text, "Standard")

        T_Total_Balance_g.Text = CDbl(T_Total_Debit_g.Text) - CDbl(T_Total_Credit_g.Text)
        T_Total_Balance_g.Text = Format(T_Total_Balance_g.Text, "Standard")
        T_Total_Debit_g.Text = Format(T_Total_Debit_g.Text, "Standard")
        T_Total_Credit_g.Text = Format(T_Total_Credit_g.Text, "Standard")
        T_Account_Gold.Text = Format(T_Account_Gold.Text, "Standard")

    End Sub

    ''' <summary>
    ''' Mirror of the 18K search with 875 as the divisor: a fund type of "750" turns 35 grams into
    ''' 35 × 750 / 875 = 30.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles B_Search_21K.Click

        If Frm_Main.Main_Gold_Fund_Type <> "" Then
            sql = " select  Entry_date ,Reference,R_ID as [REF#],DEBIT_DOLLAR,CREDIT_DOLLAR,BALANCE_BEFORE_DOLLAR,BALANCE_AFTER_DOLLAR,
            DEBIT_GRAMS*" & Frm_Main.Main_Gold_Fund_Type & "/875 as [DR GOLD],CREDIT_GRAMS*" & Frm_Main.Main_Gold_Fund_Type & "/875 as [CR GOLD],
            BALANCE_BEFORE_GRAMS*" & Frm_Main.Main_Gold_Fund_Type & "/875 as [Balance Before GOLD],BALANCE_AFTER_GRAMS*" & Frm_Main.Main_Gold_Fund_Type & "/875 as [Balance After GOLD],
            Remarks, Hide,ID    from Supplier_STATEMENT where  S_id = @S_ID and Entry_DATE between @DateFrom and @DateTo "

            If CB_EXCLUDE.Checked = True Then
                sql = sql & " and (Hide <> '1' Or Hide is null) "
            End If

            sql = sql & " ORDER BY id ASC "

        Else

            ' Fallback multiplier of 995 when no fund type is set, as in the 18K search.
            sql = " select  Entry_date ,Reference,R_ID as [REF#],DEBIT_DOLLAR,CREDIT_DOLLAR,BALANCE_BEFORE_DOLLAR,BALANCE_AFTER_DOLLAR,
            DEBIT_GRAMS*995/875 as [DR GOLD],CREDIT_GRAMS*995/875 as [CR GOLD],
            BALANCE_BEFORE_GRAMS*995/875 as [Balance Before GOLD],BALANCE_AFTER_GRAMS*995/875 as [Balance After GOLD],
            Remarks, Hide,ID    from Supplier_STATEMENT where  S_id = @S_ID and Entry_DATE between @DateFrom and @DateTo "


            If CB_EXCLUDE.Checked = True Then
                sql = sql & " and (Hide <> '1' Or Hide is null) "
            End If

            sql = sql & " ORDER BY id ASC "
        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@S_ID", T_S_ID.Text)
        cmd.Parameters.AddWithValue("@DateFrom", DTP_From.Text & " 00:00:00 AM")
        cmd.Parameters.AddWithValue("@DateTo", DTP_TO.Text & " 11:59:59 PM")
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        DG.DataSource = dt

        DG.Rows(0).Selected = False
        DG.Visible = True
        T_Total_Debit.Text = "0"
        T_Total_Credit.Text = "0"
        T_Total_Balance.Text = "0"

        T_Total_Debit_g.Text = "0"
        T_Total_Credit_g.Text = "0"
        T_Total_Balance_g.Text = "0"

        ' Column 11 is not given the N2 format here, unlike the 18K search.
        DG.Columns(10).DefaultCellStyle.Format = "N2"
        DG.Columns(7).DefaultCellStyle.Format = "N2"
        DG.Columns(8).DefaultCellStyle.Format = "N2"
        DG.Columns(9).DefaultCellStyle.Format = "N2"
        DG.Columns(13).Visible = False
        DG.Columns(14).Visible = False

        Dim i As Integer
        Try

            i = 0
            Do
                T_Total_Debit.Text = CDbl(T_Total_Debit.Text) + CDbl(DG.Item(4, i).Value.ToString)
                T_Total_Credit.Text = CDbl(T_Total_Credit.Text) + CDbl(DG.Item(5, i).Value.ToString)

                T_Total_Debit_g.Text = CDbl(T_Total_Debit_g.Text) + CDbl(DG.Item(8, i).Value.ToString)
                T_Total_Credit_g.Text = CDbl(T_Total_Credit_g.Text) + CDbl(DG.Item(9, i).Value.ToString)

                If DG.Item(13, i).Value.ToString.Trim() = "1" Then
                    DG.Rows(i).DefaultCellStyle.BackColor = Color.Yellow
                    DG.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                End If
                i = i + 1
            Loop Until i = DG.Rows.Count - 1
        Catch
        End Try
        T_Total_Balance.Text = CDbl(T_Total_Debit.Text) - CDbl(T_Total_Credit.Text)
        T_Total_Balance.Text = Format(T_Total_Balance.Text, "Standard")
        T_Total_Debit.Text = Format(T_Total_Debit.Text, "Standard")
        T_Total_Credit.Text = Format(T_Total_Credit.Text, "Standard")

        T_Account.Text = Format(T_Account.Text, "Standard")

        T_Total_Balance_g.Text = CDbl(T_Total_Debit_g.Text) - CDbl(T_Total_Credit_g.Text)
        T_Total_Balance_g.Text = Format(T_Total_Balance_g.Text, "Standard")
        T_Total_Debit_g.Text = Format(T_Total_Debit_g.Text, "Standard")
        T_Total_Credit_g.Text = Format(T_Total_Credit_g.Text, "Standard")
        T_Account_Gold.Text = Format(T_Account_Gold.Text, "Standard")

    End Sub

    ''' <summary>
    ''' Uses the selected row, not the clicked cell's row, so the grid's selection must already
    ''' point at the clicked row.
    ''' </summary>
    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        B_Hide_Row.Visible = True
        ' The button caption stores the chosen action; B_Hide_Row_Click branches on this exact
        ' text, so both places must spell it identically.
        If DG.Item(13, DG.SelectedRows(0).Index).Value.ToString.Trim <> "1" Then
            B_Hide_Row.Text = "HIDE TRANSACTION"
        Else
            B_Hide_Row.Text = "SHOW TRANSACTION"
        End If

    End Sub

    ''' <summary>
    ''' Flips the Hide flag of the selected row after a confirmation that defaults to No.
    ''' </summary>
    Private Sub B_Hide_Row_Click(sender As Object, e As EventArgs) Handles B_Hide_Row.Click
        If B_Hide_Row.Text = "HIDE TRANSACTION" Then
            If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to hide this transaction ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm !") = MsgBoxResult.Yes Then
                sql = " Update Supplier_Statement Set Hide=1 where id =  @ID  "
                cmd = New SqlCommand(sql, con)
                ' The row ID is read from grid column 14, the position the searches bind ID to.
                cmd.Parameters.AddWithValue("@ID", DG.Item(14, DG.SelectedRows(0).Index).Value.ToString.Trim)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' Reloads with the plain search, so a grid shown through the 18K or 21K conversion
                ' comes back unconverted after hiding or showing a row.
                B_Search_Click(Nothing, Nothing)
            End If
        Else
            If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Show this transaction ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm !") = MsgBoxResult.Yes Then
                sql = "Update Supplier_Statement Set Hide=0 where id =  @ID  "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", DG.Item(14, DG.SelectedRows(0).Index).Value.ToString.Trim)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                B_Search_Click(Nothing, Nothing)
            End If

        End If

    End Sub
End Class
