' Stores on/off switches for cost, selling and appraisal display controls. Every click handler
' below picks '1' or '0' for one column of VELTENIX_Controls_Config and updates the row whose
' counter equals Frm_Main.Counter. It copies the same flag string into a matching Frm_Main field
' and then shows a localized confirmation. A toggle whose Checked is False when its Click handler
' runs is treated as being switched on, and True as being switched off. All handlers overwrite the
' shared fields sql, Result, cmd and con on each click, so they rely on running one at a time on
' the UI thread and on con being closed between clicks.
Imports System.Data.SqlClient

Partial Public Class Frm_VELTENIX_Controls_Config
    Inherits Form

#Region "----------------- Labor_Gram_A_Selling_Control ---------------------------"
    ''' <summary>
    ''' The one test on Checked drives three outputs together: the column value, the Frm_Main field
    ''' and the word in the message. Unchecked at click time gives '1', "1" and "Enabled"; checked
    ''' gives '0', "0" and "Disabled".
    ''' </summary>
    Private Sub TG_Labor_Gram_A_Selling_Click(sender As Object, e As EventArgs) Handles TG_Labor_Gram_A_Selling.Click
        If TG_Labor_Gram_A_Selling.Checked = False Then
            ' Only the SET value is a literal. The row key is supplied through the @counter
            ' parameter added below, so each handler's SQL text is always one of two fixed
            ' strings.
            sql = "Update VELTENIX_Controls_Config Set S_Labor_G_A='1' where counter=@counter "
            Result = "Enabled"
            ' Frm_Main is changed before the UPDATE runs. If the command or the connection fails,
            ' the in-memory flag already holds the new value while the stored column keeps the old
            ' one.
            Frm_Main.Labor_Gram_A_Selling_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set S_Labor_G_A='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Labor_Gram_A_Selling_Control = "0"
        End If
        ' A new SqlCommand is built on every click and stored in the shared cmd field, replacing
        ' whatever command an earlier handler left there.
        cmd = New SqlCommand(sql, con)
        ' AddWithValue infers the parameter's SQL type from the runtime type of Frm_Main.Counter.
        ' Every handler binds this same value, so all of them update the same configuration row.
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter)
        ' SqlConnection.Open throws if con is already open, so every handler must leave it closed.
        ' If ExecuteNonQuery throws, the Finally below still closes it and the exception leaves this
        ' handler before any message is shown.
        con.Open()
        Try
            ' ExecuteNonQuery returns the number of rows changed. When no row has this counter it
            ' returns 0 without raising an exception, and the confirmation below is still shown.
            Dim i As Integer = cmd.ExecuteNonQuery
        Finally
            con.Close()
        End Try
        ' Result is concatenated into the text, so an unchecked click produces
        ' "Labor_Gram_A_Selling_Control Enabled !".
        Cls_Other_Functions.LocalizedMsgBox("Labor_Gram_A_Selling_Control " + Result + " !")
    End Sub

#End Region

    ''' <summary>
    ''' For example, an unchecked Toggle1 writes External_Reference='1' and sets
    ''' Frm_Main.External_Reference_Control to "1". The message then reads
    ''' "External_Reference_Control Enabled !".
    ''' </summary>
    Private Sub Toggle1_Click(sender As Object, e As EventArgs) Handles Toggle1.Click
        If Toggle1.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set External_Reference='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.External_Reference_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set External_Reference='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.External_Reference_Control = "0"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter)
        ' Open sits outside the Try, so if it throws, the Finally is skipped and the Frm_Main
        ' field set above keeps its new value although nothing was written.
        con.Open()
        Try
            Dim i As Integer = cmd.ExecuteNonQuery
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("External_Reference_Control " + Result + " !")
    End Sub

    ''' <summary>
    ''' Toggle2 drives the External_URL column and Frm_Main.External_URL_Control. It is a separate
    ''' flag from External_Reference, and the two can be switched independently.
    ''' </summary>
    Private Sub Toggle2_Click(sender As Object, e As EventArgs) Handles Toggle2.Click
        If Toggle2.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set External_URL='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.External_URL_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set External_URL='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.External_URL_Control = "0"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter)
        con.Open()
        Try
            Dim i As Integer = cmd.ExecuteNonQuery
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("External_URL_Control " + Result + " !")
    End Sub

    ''' <summary>
    ''' The Remarks column and Frm_Main.Remarks_Control hold only the '1'/'0' switch written here,
    ''' not any remark text.
    ''' </summary>
    Private Sub Toggle3_Click(sender As Object, e As EventArgs) Handles Toggle3.Click
        If Toggle3.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Remarks='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Remarks_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Remarks='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Remarks_Control = "0"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter)
        con.Open()
        Try
            Dim i As Integer = cmd.ExecuteNonQuery
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Remarks_Control " + Result + " !")
    End Sub

    ''' <summary>
    ''' The pairing of control to column is fixed only by each Handles clause and the literal SQL.
    ''' Toggle49 writes Tagged_Weight_A and Toggle48 writes Tagged_Weight_B, so renaming controls in
    ''' the designer must keep these clauses in step.
    ''' </summary>
    Private Sub Toggle49_Click(sender As Object, e As EventArgs) Handles Toggle49.Click
        If Toggle49.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Tagged_Weight_A='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Tagged_Weight_A_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Tagged_Weight_A='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Tagged_Weight_A_Control = "0"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter)
        con.Open()
        Try
            Dim i As Integer = cmd.ExecuteNonQuery
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Tagged_Weight_A_Control " + Result + " !")
    End Sub

    ''' <summary>
    ''' Toggle48 mirrors Toggle49 but targets the Tagged_Weight_B column and
    ''' Frm_Main.Tagged_Weight_B_Control.
    ''' </summary>
    Private Sub Toggle48_Click(sender As Object, e As EventArgs) Handles Toggle48.Click
        If Toggle48.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Tagged_Weight_B='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Tagged_Weight_B_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Tagged_Weight_B='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Tagged_Weight_B_Control = "0"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter)
        con.Open()
        Try
            Dim i As Integer = cmd.ExecuteNonQuery
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Tagged_Weight_B_Control " + Result + " !")
    End Sub

    ''' <summary>
    ''' The column is Equiv_Gold_18K while the Frm_Main field and message use
    ''' Equivalent_Gold_18K_Control. Renaming either side does not rename the other.
    ''' </summary>
    Private Sub Toggle47_Click(sender As Object, e As EventArgs) Handles Toggle47.Click
        If Toggle47.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Equiv_Gold_18K='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Equivalent_Gold_18K_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Equiv_Gold_18K='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Equivalent_Gold_18K_Control = "0"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter)
        con.Open()
        Try
            Dim i As Integer = cmd.ExecuteNonQuery
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Equivalent_Gold_18K_Control " + Result + " !")
    End Sub

    ''' <summary>
    ''' The SQL names the column Equi_Silver_925, while the Frm_Main field and message use
    ''' Equivalent_Silver_952_Control. Both strings are used exactly as they stand, and changing one
    ''' without the other breaks the link between screen flag and stored flag.
    ''' </summary>
    Private Sub Toggle46_Click(sender As Object, e As EventArgs) Handles Toggle46.Click
        If Toggle46.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Equi_Silver_925='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Equivalent_Silver_952_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Equi_Silver_925='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Equivalent_Silver_952_Control = "0"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter)
        con.Open()
        Try
            Dim i As Integer = cmd.ExecuteNonQuery
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Equivalent_Silver_952_Control " + Result + " !")
    End Sub

    Private Sub Toggle45_Click(sender As Object, e As EventArgs) Handles Toggle45.Click
        If Toggle45.Checked = False Then
            ' The column name Equiv_Paltinum must match the table's column exactly as spelled
            ' here, or SQL Server rejects the UPDATE. The Frm_Main field uses the different name
            ' Equivalent_Platinum_Control.
            sql = "Update VELTENIX_Controls_Config Set Equiv_Paltinum='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Equivalent_Platinum_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Equiv_Paltinum='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Equivalent_Platinum_Control = "0"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter)
        con.Open()
        Try
            Dim i As Integer = cmd.ExecuteNonQuery
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Equivalent_Platinum_Control " + Result + " !")
    End Sub

    ''' <summary>
    ''' Toggle44 writes the Cost_Of_Raw_Mat column but sets Frm_Main.Cost_Raw_Material_Control. The
    ''' message uses the field name, not the column name.
    ''' </summary>
    Private Sub Toggle44_Click(sender As Object, e As EventArgs) Handles Toggle44.Click
        If Toggle44.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Cost_Of_Raw_Mat='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Cost_Raw_Material_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Cost_Of_Raw_Mat='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Cost_Raw_Material_Control = "0"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter)
        con.Open()
        Try
            Dim i As Integer = cmd.ExecuteNonQuery
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Cost_Raw_Material_Control " + Result + " !")
    End Sub

    ''' <summary>
    ''' The Stones column set here is distinct from Stones_Selling, which Toggle13 sets further
    ''' down. Each has its own Frm_Main field.
    ''' </summary>
    Private Sub Toggle43_Click(sender As Object, e As EventArgs) Handles Toggle43.Click
        If Toggle43.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Stones='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Stones_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Stones='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Stones_Control = "0"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter)
        con.Open()
        Try
            Dim i As Integer = cmd.ExecuteNonQuery
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Stones_Control " + Result + " !")
    End Sub

    ''' <summary>
    ''' The Polish column follows the same rule: an unchecked click gives '1' in the database and
    ''' "1" in Frm_Main.Polish_Control.
    ''' </summary>
    Private Sub Toggle42_Click(sender As Object, e As EventArgs) Handles Toggle42.Click
        If Toggle42.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Polish='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Polish_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Polish='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Polish_Control = "0"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter)
        con.Open()
        Try
            Dim i As Integer = cmd.ExecuteNonQuery
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Polish_Control " + Result + " !")
    End Sub

    ''' <summary>
    ''' Toggle41 switches the column literally named Settings, reflected in
    ''' Frm_Main.Settings_Control. It does not touch any other column in the row.
    ''' </summary>
    Private Sub Toggle41_Click(sender As Object, e As EventArgs) Handles Toggle41.Click
        If Toggle41.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Settings='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Settings_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Settings='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Settings_Control = "0"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter)
        con.Open()
        Try
            Dim i As Integer = cmd.ExecuteNonQuery
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Settings_Control " + Result + " !")
    End Sub

    ''' <summary>
    ''' Overall_Cost is the cost-side flag. Its selling-side counterpart, Overall_Selling, is
    ''' handled separately by Toggle15.
    ''' </summary>
    Private Sub Toggle40_Click(sender As Object, e As EventArgs) Handles Toggle40.Click
        If Toggle40.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Overall_Cost='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Overall_Cost_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Overall_Cost='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Overall_Cost_Control = "0"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter)
        con.Open()
        Try
            Dim i As Integer = cmd.ExecuteNonQuery
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Overall_Cost_Control " + Result + " !")
    End Sub

    ''' <summary>
    ''' Three labor-related flags are kept apart: Labor (here), Labor_Selling (Toggle14) and
    ''' S_Labor_G_A (TG_Labor_Gram_A_Selling). Each click changes only its own column.
    ''' </summary>
    Private Sub Toggle39_Click(sender As Object, e As EventArgs) Handles Toggle39.Click
        If Toggle39.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Labor='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Labor_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Labor='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Labor_Control = "0"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter)
        con.Open()
        Try
            Dim i As Integer = cmd.ExecuteNonQuery
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Labor_Control " + Result + " !")
    End Sub

    ''' <summary>
    ''' Toggles 38 down to 32 map to Other1 up to Other7, with the column index given by 39 minus
    ''' the toggle number. For example, Toggle35 gives 39 - 35 = 4, so it writes Other4.
    ''' </summary>
    Private Sub Toggle38_Click(sender As Object, e As EventArgs) Handles Toggle38.Click
        If Toggle38.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Other1='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Other1_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Other1='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Other1_Control = "0"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter)
        con.Open()
        Try
            Dim i As Integer = cmd.ExecuteNonQuery
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Other1_Control " + Result + " !")
    End Sub

    ''' <summary>
    ''' Toggle37 gives 39 - 37 = 2, so it writes the Other2 column and sets Frm_Main.Other2_Control.
    ''' </summary>
    Private Sub Toggle37_Click(sender As Object, e As EventArgs) Handles Toggle37.Click
        If Toggle37.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Other2='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Other2_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Other2='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Other2_Control = "0"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter)
        con.Open()
        Try
            Dim i As Integer = cmd.ExecuteNonQuery
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Other2_Control " + Result + " !")
    End Sub

    ''' <summary>
    ''' Toggle36 gives 39 - 36 = 3, so it writes Other3. Checked at click time stores '0' and
    ''' reports "Other3_Control Disabled !".
    ''' </summary>
    Private Sub Toggle36_Click(sender As Object, e As EventArgs) Handles Toggle36.Click
        If Toggle36.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Other3='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Other3_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Other3='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Other3_Control = "0"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter)
        con.Open()
        Try
            Dim i As Integer = cmd.ExecuteNonQuery
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Other3_Control " + Result + " !")
    End Sub

    ''' <summary>
    ''' Toggle35 writes Other4 and sets Frm_Main.Other4_Control, following the descending toggle,
    ''' ascending column pattern.
    ''' </summary>
    Private Sub Toggle35_Click(sender As Object, e As EventArgs) Handles Toggle35.Click
        If Toggle35.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Other4='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Other4_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Other4='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Other4_Control = "0"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter)
        con.Open()
        Try
            Dim i As Integer = cmd.ExecuteNonQuery
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Other4_Control " + Result + " !")
    End Sub

    ''' <summary>
    ''' Toggle34 gives 39 - 34 = 5, so it writes Other5 and mirrors it into Frm_Main.Other5_Control.
    ''' </summary>
    Private Sub Toggle34_Click(sender As Object, e As EventArgs) Handles Toggle34.Click
        If Toggle34.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Other5='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Other5_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Other5='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Other5_Control = "0"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter)
        con.Open()
        Try
            Dim i As Integer = cmd.ExecuteNonQuery
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Other5_Control " + Result + " !")
    End Sub

    ''' <summary>
    ''' Toggle33 gives 39 - 33 = 6, so it writes Other6 and mirrors it into Frm_Main.Other6_Control.
    ''' </summary>
    Private Sub Toggle33_Click(sender As Object, e As EventArgs) Handles Toggle33.Click
        If Toggle33.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Other6='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Other6_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Other6='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Other6_Control = "0"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter)
        con.Open()
        Try
            Dim i As Integer = cmd.ExecuteNonQuery
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Other6_Control " + Result + " !")
    End Sub

    ''' <summary>
    ''' Toggle32 is the last of the group: 39 - 32 = 7, so it writes Other7 and mirrors it into
    ''' Frm_Main.Other7_Control.
    ''' </summary>
    Private Sub Toggle32_Click(sender As Object, e As EventArgs) Handles Toggle32.Click
        If Toggle32.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Other7='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Other7_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Other7='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Other7_Control = "0"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter)
        con.Open()
        Try
            Dim i As Integer = cmd.ExecuteNonQuery
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Other7_Control " + Result + " !")
    End Sub


    ''' <summary>
    ''' The Shopify_Icon column and Frm_Main.Shopify_Icon_Control receive the same '1'/'0' flag. The
    ''' handler itself makes no call to any outside service.
    ''' </summary>
    Private Sub Toggle31_Click(sender As Object, e As EventArgs) Handles Toggle31.Click
        If Toggle31.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Shopify_Icon='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Shopify_Icon_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Shopify_Icon='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Shopify_Icon_Control = "0"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter)
        con.Open()
        Try
            Dim i As Integer = cmd.ExecuteNonQuery
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Shopify_Icon_Control " + Result + " !")
    End Sub

    ''' <summary>
    ''' Toggle30 controls the Image1 flag. The column, the Frm_Main field and the message name all
    ''' carry the Image1 name.
    ''' </summary>
    Private Sub Toggle30_Click(sender As Object, e As EventArgs) Handles Toggle30.Click
        If Toggle30.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Image1='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Image1_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Image1='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Image1_Control = "0"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter)
        con.Open()
        Try
            Dim i As Integer = cmd.ExecuteNonQuery
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Image1_Control " + Result + " !")
    End Sub

    ''' <summary>
    ''' Toggle29 sets the Technical_Image column. Like every handler here, it updates one column and
    ''' leaves the rest of the configuration row unchanged.
    ''' </summary>
    Private Sub Toggle29_Click(sender As Object, e As EventArgs) Handles Toggle29.Click
        If Toggle29.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Technical_Image='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Technical_Image_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Technical_Image='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Technical_Image_Control = "0"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter)
        con.Open()
        Try
            Dim i As Integer = cmd.ExecuteNonQuery
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Technical_Image_Control " + Result + " !")
    End Sub

#Region "----------------- Margin Percentage increase ---------------------------"
    Private Sub Toggle6_Click(sender As Object, e As EventArgs) Handles Toggle6.Click

        ' Margin_Percentage_Inc is stored only as a '1'/'0' switch here; no percentage value is
        ' read or written by this handler.
        If Toggle6.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Margin_Percentage_Inc='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Margin_Percentage_Inc_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Margin_Percentage_Inc='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Margin_Percentage_Inc_Control = "0"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter)
        con.Open()
        Try
            Dim i As Integer = cmd.ExecuteNonQuery
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Margin_Percentage_Inc_Control " + Result + " !")
    End Sub
#End Region

#Region "----------------- Default Disc ---------------------------"

    ''' <summary>
    ''' Default_Disc is switched the same way. An unchecked Toggle7 stores '1' and reports
    ''' "Default_Disc_Control Enabled !".
    ''' </summary>
    Private Sub Toggle7_Click(sender As Object, e As EventArgs) Handles Toggle7.Click
        If Toggle7.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Default_Disc='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Default_Disc_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Default_Disc='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Default_Disc_Control = "0"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter)
        con.Open()
        Try
            Dim i As Integer = cmd.ExecuteNonQuery
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Default_Disc_Control " + Result + " !")
    End Sub

#End Region

    ''' <summary>
    ''' The appraisal group starts here. Toggle10 writes the Appraisal_Valuation_Details column and
    ''' sets Frm_Main.Appraisal_Valuation_Details_Control.
    ''' </summary>
    Private Sub Toggle10_Click(sender As Object, e As EventArgs) Handles Toggle10.Click
        If Toggle10.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Appraisal_Valuation_Details='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Appraisal_Valuation_Details_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Appraisal_Valuation_Details='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Appraisal_Valuation_Details_Control = "0"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter)
        con.Open()
        Try
            Dim i As Integer = cmd.ExecuteNonQuery
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Appraisal_Valuation_Details_Control " + Result + " !")
    End Sub

    ''' <summary>
    ''' Toggle11 writes Purpose_For_Valuation_Remarks. It is independent of the Remarks flag that
    ''' Toggle3 writes.
    ''' </summary>
    Private Sub Toggle11_Click(sender As Object, e As EventArgs) Handles Toggle11.Click
        If Toggle11.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Purpose_For_Valuation_Remarks='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Purpose_For_Valuation_Remarks_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Purpose_For_Valuation_Remarks='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Purpose_For_Valuation_Remarks_Control = "0"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter)
        con.Open()
        Try
            Dim i As Integer = cmd.ExecuteNonQuery
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Purpose_For_Valuation_Remarks_Control " + Result + " !")
    End Sub

    ''' <summary>
    ''' Total_Carats is a display switch only: the handler stores '1' or '0' and computes no carat
    ''' total.
    ''' </summary>
    Private Sub Toggle12_Click(sender As Object, e As EventArgs) Handles Toggle12.Click
        If Toggle12.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Total_Carats='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Total_Carats_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Total_Carats='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Total_Carats_Control = "0"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter)
        con.Open()
        Try
            Dim i As Integer = cmd.ExecuteNonQuery
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Total_Carats_Control " + Result + " !")
    End Sub

    ''' <summary>
    ''' Stones_Selling is the selling-side counterpart of the Stones column that Toggle43 writes.
    ''' Switching one leaves the other as it was.
    ''' </summary>
    Private Sub Toggle13_Click(sender As Object, e As EventArgs) Handles Toggle13.Click
        If Toggle13.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Stones_Selling='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Stones_Selling_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Stones_Selling='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Stones_Selling_Control = "0"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter)
        con.Open()
        Try
            Dim i As Integer = cmd.ExecuteNonQuery
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Stones_Selling_Control " + Result + " !")
    End Sub

    ''' <summary>
    ''' Labor_Selling is separate from both the Labor and S_Labor_G_A columns. Only this column and
    ''' Frm_Main.Labor_Selling_Control change.
    ''' </summary>
    Private Sub Toggle14_Click(sender As Object, e As EventArgs) Handles Toggle14.Click
        If Toggle14.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Labor_Selling='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Labor_Selling_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Labor_Selling='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Labor_Selling_Control = "0"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter)
        con.Open()
        Try
            Dim i As Integer = cmd.ExecuteNonQuery
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Labor_Selling_Control " + Result + " !")
    End Sub

    ''' <summary>
    ''' Overall_Selling pairs with Overall_Cost from Toggle40. An unchecked click reports
    ''' "Overall_Selling_Control Enabled !" once the update has run.
    ''' </summary>
    Private Sub Toggle15_Click(sender As Object, e As EventArgs) Handles Toggle15.Click
        If Toggle15.Checked = False Then
            sql = "Update VELTENIX_Controls_Config Set Overall_Selling='1' where counter=@counter "
            Result = "Enabled"
            Frm_Main.Overall_Selling_Control = "1"
        Else
            sql = "Update VELTENIX_Controls_Config Set Overall_Selling='0' where counter=@counter "
            Result = "Disabled"
            Frm_Main.Overall_Selling_Control = "0"
        End If
        ' Like every handler, this one reuses the shared con. If the connection is still open from
        ' elsewhere, the Open call below throws before the Try and no update or message happens.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@counter", Frm_Main.Counter)
        con.Open()
        Try
            Dim i As Integer = cmd.ExecuteNonQuery
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Overall_Selling_Control " + Result + " !")
    End Sub

End Class
