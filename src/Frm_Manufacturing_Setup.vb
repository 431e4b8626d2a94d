' Maintains the Setup_Manufacturing_Items list on a form. Items are loaded into the grid DG and
' picked by clicking a row. They are added, edited or soft-deleted from the text boxes and the
' three type radio buttons. One connection, built at load from the first app setting, is shared
' through the class fields and is opened and closed around each command. Every save or delete ends
' with load_grid, which requeries the undeleted rows and resets the inputs, while update and
' delete act on the selected row's ID from grid column 1.
Imports System.Data.Sql
Imports System.Data.SqlClient
Public Class Frm_Manufacturing_Setup
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Carats_Flag is "1" only while Stones is selected; T_Carats_TextChanged checks it so that
    ''' carats changes under other types leave the weight alone.
    ''' </summary>
    Dim Carats_Flag As String

    ''' <summary>
    ''' load_grid needs the connection built in the two lines before it, so the call must stay last.
    ''' </summary>
    Private Sub Frm_Manufacturing_Setup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        load_grid()
    End Sub

    ''' <summary>
    ''' Refreshes the grid and returns the inputs to a blank Gold entry; it is called at load and
    ''' after each add, update or delete.
    ''' </summary>
    Sub load_grid()

        ' Rows whose delete_flag is not '0' are left out, so soft-deleted items vanish from the
        ' grid.
        sql = " select ID,Description,Group_Name,Type,Carats,Weight FROM Setup_Manufacturing_Items where delete_flag='0'  order by Description,Group_Name ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        T_Description.Clear()
        T_Group_Name.Clear()
        RB_Gold.Checked = True
        T_Weight.Clear()
        T_Description.Focus()
        ' Checking RB_Gold raises no CheckedChanged when it is already checked, so the flag is
        ' reset here directly rather than through Check_RB.
        Carats_Flag = "0"
        RB_Gold.Checked = True

        ' The grid's data columns start at index 1, so this hides ID; the handlers still read the
        ' hidden ID from column 1 and Description through Weight from columns 2 to 6.
        DG.Columns(1).Visible = False
    End Sub

    ''' <summary>
    ''' Description, group and weight must be non-empty, but carats may be empty, as it is for Gold
    ''' and Other because Check_RB clears it.
    ''' </summary>
    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        If T_Description.Text = "" Then
            Call Cls_Other_Functions.LocalizedMsgBox("Description is mandatory", vbInformation, "")

            Exit Sub
        End If
        If T_Group_Name.Text = "" Then
            Call Cls_Other_Functions.LocalizedMsgBox("Group is mandatory", vbInformation, "")

            Exit Sub
        End If
        If T_Weight.Text = "" Then
            Call Cls_Other_Functions.LocalizedMsgBox("Weight is mandatory", vbInformation, "")

            Exit Sub
        End If
        Dim Type As String

        ' The radio choice is stored as text; DG_CellContentClick maps it back, treating any value
        ' other than Gold or Precious Stones as Other.
        If RB_Gold.Checked = True Then
            Type = "Gold"
        ElseIf RB_Stones.Checked = True Then
            Type = "Precious Stones"
        Else
            Type = "Other"
        End If
        ' New rows start with Delete_Flag '0' so that load_grid lists them.
        sql = "insert into Setup_Manufacturing_Items (Description,Group_Name,Type,Carats,Weight,Delete_Flag,Last_Modified) values 
                (@Description,@Group_Name,@Type,@Carats,@Weight,'0',@Last_Modified)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        cmd.Parameters.AddWithValue("@Group_Name", T_Group_Name.Text)
        cmd.Parameters.AddWithValue("@Type", Type)
        cmd.Parameters.AddWithValue("@Carats", T_Carats.Text)
        cmd.Parameters.AddWithValue("@Weight", T_Weight.Text)
        cmd.Parameters.AddWithValue("@Last_Modified", Now)
        ' Finally closes the shared connection even when the insert throws, so the next Open does
        ' not meet a connection that is already open.
        Try
            con.Open()
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Call Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", vbInformation, "")

        load_grid()

    End Sub

    ''' <summary>
    ''' Confirmation comes first and validation only after a yes; an empty field then aborts with
    ''' nothing written.
    ''' </summary>
    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Dim ANS = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update  ?", 276, "Confirm Update !")
        If ANS = vbYes Then

            If T_Description.Text = "" Then
                Call Cls_Other_Functions.LocalizedMsgBox("Description is mandatory", vbInformation, "")

                Exit Sub
            End If
            If T_Group_Name.Text = "" Then
                Call Cls_Other_Functions.LocalizedMsgBox("Group is mandatory", vbInformation, "")

                Exit Sub
            End If
            If T_Weight.Text = "" Then
                Call Cls_Other_Functions.LocalizedMsgBox("Weight is mandatory", vbInformation, "")

                Exit Sub
            End If
            Dim Type As String

            If RB_Gold.Checked = True Then
                Type = "Gold"
            ElseIf RB_Stones.Checked = True Then
                Type = "Precious Stones"
            Else
                Type = "Other"
            End If

            sql = "Update Setup_Manufacturing_Items set Description =@Description 
            ,Group_Name =@Group_Name
            ,Type=@Type
            ,Carats=@Carats
                        ,Weight=@Weight
            ,Last_Modified=@Last_Modified
                where id  = @ID 
"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Description", T_Description.Text)
            cmd.Parameters.AddWithValue("@Group_Name", T_Group_Name.Text)
            cmd.Parameters.AddWithValue("@Type", Type)
            cmd.Parameters.AddWithValue("@Carats", T_Carats.Text)
            cmd.Parameters.AddWithValue("@Weight", T_Weight.Text)
            cmd.Parameters.AddWithValue("@Last_Modified", Now)
            ' The update is keyed to the ID in hidden column 1 of the first selected row, so only
            ' that item changes.
            cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
            Try
                con.Open()
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
            Call Cls_Other_Functions.LocalizedMsgBox("Entry successfully Updated ", vbInformation, "")

            load_grid()

        End If

    End Sub

    ''' <summary>
    ''' Soft delete: the row stays in the table with Delete_Flag '1' and the login form's user name
    ''' in upper case, and load_grid then drops it from view.
    ''' </summary>
    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Dim ANS = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete  ?", 276, "Confirm Delete !")
        If ANS = vbYes Then

            sql = "Update Setup_Manufacturing_Items set Delete_Flag='1' 
            ,Delete_User =@Delete_User
                     where id  = @ID 
"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Call Cls_Other_Functions.LocalizedMsgBox("Entry successfully Deleted ", vbInformation, "")

            load_grid()

        End If

    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies the selected row into the inputs and shows the update and delete buttons; clicks that
    ''' leave the grid's last row selected are ignored.
    ''' </summary>
    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then
            Exit Sub
        End If
        B_Delete.Visible = True
        B_Update.Visible = True
        T_Description.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
        T_Group_Name.Text = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString


        If DG.Item(4, DG.SelectedRows(0).Index).Value.ToString = "Gold" Then
            RB_Gold.Checked = "True"
        ElseIf DG.Item(4, DG.SelectedRows(0).Index).Value.ToString = "Precious Stones" Then
            RB_Stones.Checked = True
        Else
            RB_Other.Checked = True
        End If
        ' Carats is filled after the type is set, because checking a non-Stones button runs
        ' Check_RB, which clears T_Carats; for Stones the TextChanged handler recomputes the
        ' weight, and the next line then overwrites it with the stored weight.
        T_Carats.Text = DG.Item(5, DG.SelectedRows(0).Index).Value.ToString

        T_Weight.Text = DG.Item(6, DG.SelectedRows(0).Index).Value.ToString


    End Sub

    Private Sub RB_Gold_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Gold.CheckedChanged
        Check_RB()
    End Sub
    Private Sub RB_Stones_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Stones.CheckedChanged
        Check_RB()
    End Sub
    Private Sub RB_Other_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Other.CheckedChanged
        Check_RB()
    End Sub

    ''' <summary>
    ''' Shared by the three radio handlers; only Stones shows the carats box and its label.
    ''' </summary>
    Sub Check_RB()
        If RB_Stones.Checked Then
            T_Carats.Visible = True
            L_Carats.Visible = True
            Carats_Flag = "1"
        Else
            T_Carats.Visible = False
            L_Carats.Visible = False
            ' The flag becomes "0" before T_Carats.Clear, so the TextChanged event raised by the
            ' clear does not touch the weight.
            Carats_Flag = "0"
            T_Carats.Clear()
        End If
    End Sub

    Private Sub T_Carats_TextChanged(sender As Object, e As EventArgs) Handles T_Carats.TextChanged
        If Carats_Flag = "1" Then
            If T_Carats.Text <> "" Then
                ' Weight for stones is carats divided by 5, rounded to two places; for example
                ' 12.34 ct gives 2.468, which becomes 2.47. This runs only while Stones is
                ' selected, and text that is not a number is skipped.
                Dim Carats As Double
                If Double.TryParse(T_Carats.Text, Carats) Then
                    T_Weight.Text = Math.Round(Carats / 5, 2)
                End If
            End If

        End If
    End Sub
End Class
