' Loads one row of pricing settings (labor hour, CAD, setting sizes, gold, platinum and gram
' prices) from Setup_Sales_Simulation_Prices into text boxes and writes the edited values back. On
' load the form is translated and laid out, a connection is built from configuration, and
' Load_Grid fills the boxes. B_SAVE_Click turns blank boxes into "0", sends every box in one
' parameterized UPDATE, and closes the form. The connection and command fields are shared by both
' paths, so the connection must exist before either runs.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Setup_Sales_Simulation_Prices
    ''' <summary>
    ''' Form-level fields reused by Load_Grid and B_SAVE_Click; each call replaces cmd with a fresh
    ''' SqlCommand on the same connection.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Frm_Setup_Sales_Simulation_Prices_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call SwitchLanguage(Me, Frm_Main.Default_Language)

        ' ── Align every control on this form with Frm_Main's live layout ──────────
        ControlCustomizer.LayoutConfigFromMain(Me)

        Call ApplyHoverTranslations(Me)

        ' The connection must be built here, before Load_Grid, because both Load_Grid and
        ' B_SAVE_Click open it. Get(0) picks the first appSettings entry by position, not by key.
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        Load_Grid()
    End Sub
    Sub Load_Grid()

        ' There is no filter, so all rows come back. Only row 0 is shown, which means the table is
        ' expected to hold a single settings row.
        sql = "SELECT Labor_Hour, CAD_PRICE, Settings_007, Settings_020, Settings_050, 
Settings_1, Settings_15, Settings_20, Settings_A20, Gram_Price, Platinum_Price, Gold_9YG, Gold_9WG, Gold_9PRG, Gold_14YG, Gold_14WG, Gold_18YG, 
                  Gold_18WG, Gold_18PRG
FROM     Setup_Sales_Simulation_Prices"

        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        ' An empty table makes Rows(0) throw here, and the load fails. DBNull values become empty
        ' strings, which B_SAVE_Click later saves as "0".
        T_Labor_Hours.Text = dt.Rows(0).Item("Labor_Hour").ToString
        T_CAD.Text = dt.Rows(0).Item("CAD_Price").ToString
        ' Box names and column suffixes do not match. T_Setting_07 holds Settings_007,
        ' T_Setting_02 holds Settings_020, T_Setting_05 holds Settings_050 and T_Setting_10 holds
        ' Settings_1. B_SAVE_Click uses the same pairing, so change both places together.
        T_Setting_07.Text = dt.Rows(0).Item("Settings_007").ToString
        T_Setting_02.Text = dt.Rows(0).Item("Settings_020").ToString
        T_Setting_05.Text = dt.Rows(0).Item("Settings_050").ToString
        T_Setting_10.Text = dt.Rows(0).Item("Settings_1").ToString
        T_Setting_15.Text = dt.Rows(0).Item("Settings_15").ToString
        T_Setting_20.Text = dt.Rows(0).Item("Settings_20").ToString
        T_Setting_A20.Text = dt.Rows(0).Item("Settings_A20").ToString

        T_Gold_9YG.Text = dt.Rows(0).Item("Gold_9YG").ToString
        T_Gold_9WG.Text = dt.Rows(0).Item("Gold_9WG").ToString
        T_Gold_9PRG.Text = dt.Rows(0).Item("Gold_9PRG").ToString
        T_Gold_14YG.Text = dt.Rows(0).Item("Gold_14YG").ToString
        T_Gold_14WG.Text = dt.Rows(0).Item("Gold_14WG").ToString
        T_Gold_18YG.Text = dt.Rows(0).Item("Gold_18YG").ToString
        T_Gold_18WG.Text = dt.Rows(0).Item("Gold_18WG").ToString
        T_Gold_18PRG.Text = dt.Rows(0).Item("Gold_18PRG").ToString
        T_Gold_Platinum.Text = dt.Rows(0).Item("Platinum_Price").ToString
        T_Gold_Gram.Text = dt.Rows(0).Item("Gram_Price").ToString
    End Sub
    Private Sub B_SAVE_Click(sender As Object, e As EventArgs) Handles B_SAVE.Click
        ' Only boxes that are exactly empty become "0"; a box holding just spaces is sent
        ' unchanged. The "0" is written into the box itself, so the user sees the value that was
        ' saved.
        If T_Setting_02.Text = "" Then T_Setting_02.Text = "0"
        If T_Setting_05.Text = "" Then T_Setting_05.Text = "0"
        If T_Setting_07.Text = "" Then T_Setting_07.Text = "0"
        If T_Setting_10.Text = "" Then T_Setting_10.Text = "0"
        If T_Setting_15.Text = "" Then T_Setting_15.Text = "0"
        If T_Setting_20.Text = "" Then T_Setting_20.Text = "0"
        If T_Setting_A20.Text = "" Then T_Setting_A20.Text = "0"
        If T_Gold_14WG.Text = "" Then T_Gold_14WG.Text = "0"
        If T_Gold_18WG.Text = "" Then T_Gold_18WG.Text = "0"
        If T_Gold_9WG.Text = "" Then T_Gold_9WG.Text = "0"
        If T_Gold_14YG.Text = "" Then T_Gold_14YG.Text = "0"
        If T_Gold_18YG.Text = "" Then T_Gold_18YG.Text = "0"
        If T_Gold_9YG.Text = "" Then T_Gold_9YG.Text = "0"
        If T_Gold_18PRG.Text = "" Then T_Gold_18PRG.Text = "0"
        If T_Gold_9PRG.Text = "" Then T_Gold_9PRG.Text = "0"
        If T_Gold_Platinum.Text = "" Then T_Gold_Platinum.Text = "0"
        If T_Labor_Hours.Text = "" Then T_Labor_Hours.Text = "0"
        If T_CAD.Text = "" Then T_CAD.Text = "0"
        If T_Gold_Gram.Text = "" Then T_Gold_Gram.Text = "0"

        ' The UPDATE has no WHERE clause, so every row in the table receives these values. This
        ' matches the single row read by Load_Grid.
        sql = "Update Setup_Sales_Simulation_Prices set 
        Settings_007 =@Settings_007,
            Settings_020 =@Settings_020,
            Settings_050 =@Settings_050,           
            Settings_1 =@Settings_1,
            Settings_15 =@Settings_15,           
            Settings_20 =@Settings_20,            
            Settings_A20 =@Settings_A20,                      
            Gold_9YG =@Gold_9YG,          
            Gold_9PRG =@Gold_9PRG,         
            Gold_9WG =@Gold_9WG,            
            Gold_14YG =@Gold_14YG,           
            Gold_14WG =@Gold_14WG,           
            Gold_18YG =@Gold_18YG,          
            Gold_18WG =@Gold_18WG,
            Gold_18PRG =@Gold_18PRG,
            Platinum_Price =@Platinum_Price,
            Labor_Hour=@Labor_hour,
            CAD_Price=@CAD_Price,
            Gram_Price=@Gram_Price
"

        cmd = New SqlCommand(sql, con)
        ' Parameters are matched by name, so the order here need not follow the SQL. Each value is
        ' sent as raw VarChar text, and any conversion to the column's type happens on the server.
        ' Text the server cannot convert makes ExecuteNonQuery throw.
        cmd.Parameters.Add("@Labor_Hour", SqlDbType.VarChar).Value = T_Labor_Hours.Text
        cmd.Parameters.Add("@CAD_Price", SqlDbType.VarChar).Value = T_CAD.Text
        cmd.Parameters.Add("@Settings_007", SqlDbType.VarChar).Value = T_Setting_07.Text
        cmd.Parameters.Add("@Settings_020", SqlDbType.VarChar).Value = T_Setting_02.Text
        cmd.Parameters.Add("@Settings_050", SqlDbType.VarChar).Value = T_Setting_05.Text
        cmd.Parameters.Add("@Settings_1", SqlDbType.VarChar).Value = T_Setting_10.Text
        cmd.Parameters.Add("@Settings_15", SqlDbType.VarChar).Value = T_Setting_15.Text
        cmd.Parameters.Add("@Settings_20", SqlDbType.VarChar).Value = T_Setting_20.Text
        cmd.Parameters.Add("@Settings_A20", SqlDbType.VarChar).Value = T_Setting_A20.Text


        cmd.Parameters.Add("@Gold_9YG", SqlDbType.VarChar).Value = T_Gold_9YG.Text
        cmd.Parameters.Add("@Gold_9WG", SqlDbType.VarChar).Value = T_Gold_9WG.Text
        cmd.Parameters.Add("@Gold_9PRG", SqlDbType.VarChar).Value = T_Gold_9PRG.Text
        cmd.Parameters.Add("@Gold_14YG", SqlDbType.VarChar).Value = T_Gold_14YG.Text
        cmd.Parameters.Add("@Gold_14WG", SqlDbType.VarChar).Value = T_Gold_14WG.Text
        cmd.Parameters.Add("@Gold_18YG", SqlDbType.VarChar).Value = T_Gold_18YG.Text
        cmd.Parameters.Add("@Gold_18WG", SqlDbType.VarChar).Value = T_Gold_18WG.Text
        cmd.Parameters.Add("@Gold_18PRG", SqlDbType.VarChar).Value = T_Gold_18PRG.Text
        cmd.Parameters.Add("@Platinum_Price", SqlDbType.VarChar).Value = T_Gold_Platinum.Text
        cmd.Parameters.Add("@Gram_Price", SqlDbType.VarChar).Value = T_Gold_Gram.Text
        con.Open()
        ' Finally closes the connection even when the update throws. The exception still
        ' propagates, so neither the success message nor the form close is reached.
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        LocalizedMsgBox("Updated Successfully")

        Me.Close()
    End Sub


    ''' <summary>
    ''' Closes without writing anything, so any edits are discarded.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles B_Cancel.Click
        Me.Close()
    End Sub
End Class
