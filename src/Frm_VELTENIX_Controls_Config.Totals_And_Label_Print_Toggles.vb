' Handles clicks on numbered Toggle switches for totals, fixed prices, stone details, gold,
' labels, data sheet, stock type and import icon, each mapped by hand to one setting. A handler
' turns the switch's Checked value into '1' or '0' and stores it in the matching Frm_Main flag. It
' then writes the value to one column of the config row chosen by Frm_Main.Counter through the
' shared con, and shows a localized message naming the flag. The fields con, sql, cmd and Result
' are shared with Load and the other handlers of the class, so Load must have created con before
' any click.
Imports System.Data.SqlClient
Partial Public Class Frm_VELTENIX_Controls_Config
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' All fifteen handlers follow this shape: pick the value from Checked, set the Frm_Main flag,
    ''' update this counter's row, then tell the user. To add a setting, copy the whole handler and
    ''' keep column, flag and message name in step.
    ''' </summary>
    Private Sub Toggle16_Click(sender As Object, e As EventArgs) Handles Toggle16.Click

        ' The stored value is the opposite of Checked as read here. False writes '1' and reports
        ' "Enabled", while True writes '0' and reports "Disabled".
        If Toggle16.Checked = False Then


            ' The column is written as the text '1' or '0', the same string placed in the Frm_Main
            ' flag, so the database and the in-memory setting hold identical values.
            sql = "Update VELTENIX_Controls_Config Set Total_Cost='1' where counter=@counter "
            Result = "Enabled"

            ' The flag changes before the update runs, so the rest of the program sees the new
            ' setting immediately, whether or not the row is then written.
            Frm_Main.Total_Cost_Control = "1"

        Else

            ' With Checked True the Else branch writes '0', and the message becomes
            ' "Total_Cost_Control Disabled !".
            sql = "Update VELTENIX_Controls_Config Set Total_Cost='0' where counter=@counter "
            Result = "Disabled"

            Frm_Main.Total_Cost_Control = "0"

        End If

        cmd = New SqlCommand(sql, con)
        ' Appending "" makes the value a String, so AddWithValue sends the counter as text
        ' whatever type Frm_Main.Counter has.
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter & "")
        ' Open sits outside Try, so if it fails the Finally never runs. The exception leaves the
        ' handler, and Total_Cost_Control keeps the value already set above with no message shown.
        con.Open()
        Try
            ' Only the row whose counter matches is changed. If no such row exists, zero rows are
            ' affected, nothing is inserted, and the message below still reports the change.
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        ' The message starts with the Frm_Main flag name so the user can tell which setting
        ' changed. For example, Toggle16 with Checked False shows "Total_Cost_Control Enabled !".
        Cls_Other_Functions.LocalizedMsgBox("Total_Cost_Control " & Result & " !")

    End Sub

    ''' <summary>
    ''' Load sets Toggle17 from Total_Stones_Control, the flag written here together with column
    ''' Total_Stones.
    ''' </summary>
    Private Sub Toggle17_Click(sender As Object, e As EventArgs) Handles Toggle17.Click

        If Toggle17.Checked = False Then


            ' A switch that was off writes Total_Stones as '1'. Load shows the switch on next time
            ' because the flag now holds "1".
            sql = "Update VELTENIX_Controls_Config Set Total_Stones='1' where counter=@counter "
            Result = "Enabled"

            Frm_Main.Total_Stones_Control = "1"

        Else

            sql = "Update VELTENIX_Controls_Config Set Total_Stones='0' where counter=@counter "
            Result = "Disabled"

            Frm_Main.Total_Stones_Control = "0"

        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter & "")
        ' If Open throws, the dispose in Finally is skipped too, since Open sits outside the Try.
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
            ' This is the only handler here that also disposes the command. cmd is rebuilt at the
            ' start of every click, so the disposed object is never executed again.
            cmd.Dispose()
        End Try

        Cls_Other_Functions.LocalizedMsgBox("Total_Stones_Control " & Result & " !")

    End Sub

    ''' <summary>
    ''' Toggle18 pairs with flag Total_Services_Control and column Total_Services, the same flag
    ''' Load uses to set Toggle18.
    ''' </summary>
    Private Sub Toggle18_Click(sender As Object, e As EventArgs) Handles Toggle18.Click

        If Toggle18.Checked = False Then


            sql = "Update VELTENIX_Controls_Config Set Total_Services='1' where counter=@counter "
            Result = "Enabled"

            Frm_Main.Total_Services_Control = "1"

        Else

            sql = "Update VELTENIX_Controls_Config Set Total_Services='0' where counter=@counter "
            Result = "Disabled"

            Frm_Main.Total_Services_Control = "0"

        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter & "")
        con.Open()
        Try
            ' The row count returned by ExecuteNonQuery is discarded, so the handler cannot tell
            ' whether the counter matched a row.
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        Cls_Other_Functions.LocalizedMsgBox("Total_Services_Control " & Result & " !")

    End Sub

    ''' <summary>
    ''' Column T_Selling and flag T_Selling_Control keep the short T_ stem, so turning the switch on
    ''' shows "T_Selling_Control Enabled !".
    ''' </summary>
    Private Sub Toggle19_Click(sender As Object, e As EventArgs) Handles Toggle19.Click

        If Toggle19.Checked = False Then


            sql = "Update VELTENIX_Controls_Config Set T_Selling='1' where counter=@counter "
            Result = "Enabled"

            Frm_Main.T_Selling_Control = "1"

        Else

            sql = "Update VELTENIX_Controls_Config Set T_Selling='0' where counter=@counter "
            ' Toggle19 with Checked True sets T_Selling to '0' and the flag to "0" before the
            ' statement runs.
            Result = "Disabled"

            Frm_Main.T_Selling_Control = "0"

        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        Cls_Other_Functions.LocalizedMsgBox("T_Selling_Control " & Result & " !")

    End Sub

    ''' <summary>
    ''' Column Total_Qty and flag Total_Qty_Control, read by Load into Toggle20.
    ''' </summary>
    Private Sub Toggle20_Click(sender As Object, e As EventArgs) Handles Toggle20.Click

        If Toggle20.Checked = False Then


            ' With a switch that was off, the statement sets Total_Qty='1' and the message reads
            ' "Total_Qty_Control Enabled !".
            sql = "Update VELTENIX_Controls_Config Set Total_Qty='1' where counter=@counter "
            Result = "Enabled"

            Frm_Main.Total_Qty_Control = "1"

        Else

            sql = "Update VELTENIX_Controls_Config Set Total_Qty='0' where counter=@counter "
            Result = "Disabled"

            Frm_Main.Total_Qty_Control = "0"

        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        Cls_Other_Functions.LocalizedMsgBox("Total_Qty_Control " & Result & " !")

    End Sub

    ''' <summary>
    ''' Toggle21 stores column Fixed_Cost_Price and flag Fixed_Cost_Price_Control. Toggle22 below
    ''' does the same for the selling price, and the two switches are set and saved independently.
    ''' </summary>
    Private Sub Toggle21_Click(sender As Object, e As EventArgs) Handles Toggle21.Click

        If Toggle21.Checked = False Then


            sql = "Update VELTENIX_Controls_Config Set Fixed_Cost_Price='1' where counter=@counter "
            Result = "Enabled"

            Frm_Main.Fixed_Cost_Price_Control = "1"

        Else

            sql = "Update VELTENIX_Controls_Config Set Fixed_Cost_Price='0' where counter=@counter "
            Result = "Disabled"

            Frm_Main.Fixed_Cost_Price_Control = "0"

        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        Cls_Other_Functions.LocalizedMsgBox("Fixed_Cost_Price_Control " & Result & " !")

    End Sub

    Private Sub Toggle22_Click(sender As Object, e As EventArgs) Handles Toggle22.Click

        If Toggle22.Checked = False Then


            sql = "Update VELTENIX_Controls_Config Set Fixed_Selling_Price='1' where counter=@counter "
            Result = "Enabled"

            ' Fixed_Selling_Price_Control is set to "1" here even if the update below then finds
            ' no row.
            Frm_Main.Fixed_Selling_Price_Control = "1"

        Else

            sql = "Update VELTENIX_Controls_Config Set Fixed_Selling_Price='0' where counter=@counter "
            Result = "Disabled"

            Frm_Main.Fixed_Selling_Price_Control = "0"

        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        Cls_Other_Functions.LocalizedMsgBox("Fixed_Selling_Price_Control " & Result & " !")

    End Sub

    ''' <summary>
    ''' Column Stone_Other_Details and flag Stone_Other_Details_Control, read by Load into Toggle23.
    ''' </summary>
    Private Sub Toggle23_Click(sender As Object, e As EventArgs) Handles Toggle23.Click

        If Toggle23.Checked = False Then


            sql = "Update VELTENIX_Controls_Config Set Stone_Other_Details='1' where counter=@counter "
            Result = "Enabled"

            Frm_Main.Stone_Other_Details_Control = "1"

        Else

            sql = "Update VELTENIX_Controls_Config Set Stone_Other_Details='0' where counter=@counter "
            Result = "Disabled"

            Frm_Main.Stone_Other_Details_Control = "0"

        End If

        ' Each click builds its own SqlCommand, but all share con, which is closed after every use
        ' so that the next handler's Open succeeds.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        Cls_Other_Functions.LocalizedMsgBox("Stone_Other_Details_Control " & Result & " !")

    End Sub

    ''' <summary>
    ''' Column Gold and flag Gold_Control are separate from Gold_Ounce and Gold_Ounce_Control, which
    ''' TG_Gold_Ounce handles, so the two switches never change each other.
    ''' </summary>
    Private Sub Toggle24_Click(sender As Object, e As EventArgs) Handles Toggle24.Click

        If Toggle24.Checked = False Then


            sql = "Update VELTENIX_Controls_Config Set Gold='1' where counter=@counter "
            Result = "Enabled"

            Frm_Main.Gold_Control = "1"

        Else

            sql = "Update VELTENIX_Controls_Config Set Gold='0' where counter=@counter "
            Result = "Disabled"

            Frm_Main.Gold_Control = "0"

        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        Cls_Other_Functions.LocalizedMsgBox("Gold_Control " & Result & " !")

    End Sub

    ''' <summary>
    ''' Column Hide_Weight_Gold_On_Label and flag Hide_Weight_Gold_On_Label_Control, read by Load
    ''' into Toggle25. Turning the switch off shows "Hide_Weight_Gold_On_Label_Control Disabled !".
    ''' </summary>
    Private Sub Toggle25_Click(sender As Object, e As EventArgs) Handles Toggle25.Click

        If Toggle25.Checked = False Then


            sql = "Update VELTENIX_Controls_Config Set Hide_Weight_Gold_On_Label='1' where counter=@counter "
            Result = "Enabled"

            Frm_Main.Hide_Weight_Gold_On_Label_Control = "1"

        Else

            sql = "Update VELTENIX_Controls_Config Set Hide_Weight_Gold_On_Label='0' where counter=@counter "
            Result = "Disabled"

            Frm_Main.Hide_Weight_Gold_On_Label_Control = "0"

        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        Cls_Other_Functions.LocalizedMsgBox("Hide_Weight_Gold_On_Label_Control " & Result & " !")

    End Sub

    ''' <summary>
    ''' Column Hide_Price_On_Label and flag Hide_Price_On_Label_Control, read by Load into Toggle26.
    ''' </summary>
    Private Sub Toggle26_Click(sender As Object, e As EventArgs) Handles Toggle26.Click

        If Toggle26.Checked = False Then


            sql = "Update VELTENIX_Controls_Config Set Hide_Price_On_Label='1' where counter=@counter "
            Result = "Enabled"

            Frm_Main.Hide_Price_On_Label_Control = "1"

        Else

            sql = "Update VELTENIX_Controls_Config Set Hide_Price_On_Label='0' where counter=@counter "
            Result = "Disabled"

            Frm_Main.Hide_Price_On_Label_Control = "0"

        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        Cls_Other_Functions.LocalizedMsgBox("Hide_Price_On_Label_Control " & Result & " !")

    End Sub

    ''' <summary>
    ''' Column Label_Template2 and flag Label_Template2_Control, read by Load into Toggle27.
    ''' </summary>
    Private Sub Toggle27_Click(sender As Object, e As EventArgs) Handles Toggle27.Click

        If Toggle27.Checked = False Then


            sql = "Update VELTENIX_Controls_Config Set Label_Template2='1' where counter=@counter "
            Result = "Enabled"

            Frm_Main.Label_Template2_Control = "1"

        Else

            sql = "Update VELTENIX_Controls_Config Set Label_Template2='0' where counter=@counter "
            Result = "Disabled"

            Frm_Main.Label_Template2_Control = "0"

        End If

        ' sql, Result and cmd keep this handler's values after it returns, until the next click of
        ' any switch replaces them.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        Cls_Other_Functions.LocalizedMsgBox("Label_Template2_Control " & Result & " !")

    End Sub

    ''' <summary>
    ''' Column Print_Data_Sheet and flag Print_Data_Sheet_Control, read by Load into Toggle28.
    ''' </summary>
    Private Sub Toggle28_Click(sender As Object, e As EventArgs) Handles Toggle28.Click

        If Toggle28.Checked = False Then


            sql = "Update VELTENIX_Controls_Config Set Print_Data_Sheet='1' where counter=@counter "
            Result = "Enabled"

            ' Unlike the gold ounce switch, this flag is set before the update, so reopening the
            ' form shows the new state even if no row matched the counter.
            Frm_Main.Print_Data_Sheet_Control = "1"

        Else

            sql = "Update VELTENIX_Controls_Config Set Print_Data_Sheet='0' where counter=@counter "
            Result = "Disabled"

            Frm_Main.Print_Data_Sheet_Control = "0"

        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        Cls_Other_Functions.LocalizedMsgBox("Print_Data_Sheet_Control " & Result & " !")

    End Sub

    ''' <summary>
    ''' Same pattern for the stock_type column and stock_type_Control flag.
    ''' </summary>
    Private Sub Toggle5_Click(sender As Object, e As EventArgs) Handles Toggle5.Click

        If Toggle5.Checked = False Then


            ' The column and flag names are lower case, stock_type and stock_type_Control, and
            ' Load reads the same flag into Toggle5.
            sql = "Update VELTENIX_Controls_Config Set stock_type='1' where counter=@counter "
            Result = "Enabled"

            Frm_Main.stock_type_Control = "1"

        Else

            sql = "Update VELTENIX_Controls_Config Set stock_type='0' where counter=@counter "
            Result = "Disabled"

            Frm_Main.stock_type_Control = "0"

        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter & "")
        ' If the update fails on the server, ExecuteNonQuery throws inside Try. Finally closes the
        ' connection, the flag set above stays changed and no message is shown.
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        Cls_Other_Functions.LocalizedMsgBox("stock_type_Control " & Result & " !")

    End Sub

    ''' <summary>
    ''' Same pattern for the import_icon column and import_icon_Control flag.
    ''' </summary>
    Private Sub Toggle4_Click(sender As Object, e As EventArgs) Handles Toggle4.Click

        If Toggle4.Checked = False Then


            ' Toggle4 is the last switch Load sets, from import_icon_Control, the flag this
            ' handler writes with column import_icon.
            sql = "Update VELTENIX_Controls_Config Set import_icon='1' where counter=@counter "
            Result = "Enabled"

            ' Setting the flag before the write means a failing update still leaves
            ' import_icon_Control changed in memory for the rest of the session.
            Frm_Main.import_icon_Control = "1"

        Else

            sql = "Update VELTENIX_Controls_Config Set import_icon='0' where counter=@counter "
            Result = "Disabled"

            Frm_Main.import_icon_Control = "0"

        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        ' As in every handler here, the message is shown only after the update returned without
        ' throwing and the connection was closed.
        Cls_Other_Functions.LocalizedMsgBox("import_icon_Control " & Result & " !")

    End Sub
End Class
