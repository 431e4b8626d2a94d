' Edits and removes the gold, gem and service rows of a remodel, which are stored in table
' Remodel_Details and shown in grids DG_GOLD, DG_Gems and DG_Other. Clicking a gem row copies its
' values into the editor controls. The Update buttons write the editor controls back to the
' selected row's ID, and the Delete buttons set the row's delete flag instead of removing it.
' Every write uses the form-wide con, transaction, cmd and sql fields in the same order: close,
' open, begin a transaction, execute, commit, and on any exception roll back, close and show a
' failure message. The string field Transaction_Failed passes the outcome to the code after the
' Try, which calls Load_Details only when the field is "0".
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Remodel
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills the gem editor from the selected row, and chooses which of the gem Update and Delete
    ''' buttons to show.
    ''' </summary>
    Private Sub DG_Gems_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Gems.CellContentClick
        ' SelectedRows(0) throws when no row is selected. The empty Catch then ends the handler
        ' without a message, and any controls filled before the failing line keep their new
        ' values.
        Try

            ' When Import_Flag is "1", only Delete is shown and the editor is not filled. Such a
            ' row can be removed here but cannot be edited through B_Update_Gems.
            If DG_Gems("Import_Flag", DG_Gems.SelectedRows(0).Index).Value.ToString().Trim() = "1" Then
                B_Update_Gems.Visible = False
                B_Delete_Gems.Visible = True
            Else
                B_Update_Gems.Visible = True
                B_Delete_Gems.Visible = True
                ' Each cell is copied through ToString, so a DBNull cell becomes an empty string
                ' in its control.
                T_Carat.Text = DG_Gems("Carat", DG_Gems.SelectedRows(0).Index).Value.ToString()
                CB_Cut.Text = DG_Gems("Cut", DG_Gems.SelectedRows(0).Index).Value.ToString()
                CB_Clarity.Text = DG_Gems("Clarity", DG_Gems.SelectedRows(0).Index).Value.ToString()
                CB_Color.Text = DG_Gems("Color", DG_Gems.SelectedRows(0).Index).Value.ToString()
                T_Stones_Count.Text = DG_Gems("Stones", DG_Gems.SelectedRows(0).Index).Value.ToString()
                CB_Stone_Name.Text = DG_Gems("Stone_Type", DG_Gems.SelectedRows(0).Index).Value.ToString()
                T_Dimensions.Text = DG_Gems("Dimensions", DG_Gems.SelectedRows(0).Index).Value.ToString()
                T_Certificate_Number.Text = DG_Gems("Certificate_Number", DG_Gems.SelectedRows(0).Index).Value.ToString()
                ' Approximate_Weight is stored as the text "1" or "0". B_Update_Gems_Click writes
                ' it back in the same form from the check box.
                If DG_Gems("Approximate_Weight", DG_Gems.SelectedRows(0).Index).Value.ToString().Trim() = "1" Then
                    CB_Approximate_Weight.Checked = True

                Else
                    CB_Approximate_Weight.Checked = False
                End If
                T_Cost_Price_Stones.Text = DG_Gems("Cost_Price", DG_Gems.SelectedRows(0).Index).Value.ToString()
                T_Selling_Price_Stones.Text = DG_Gems("Selling_Price", DG_Gems.SelectedRows(0).Index).Value.ToString()


            End If

        Catch
        End Try

    End Sub
    ''' <summary>
    ''' Soft-deletes the selected gold row by setting delete_Flag to "1" and recording the deleting
    ''' user and time, then resets the gold editor.
    ''' </summary>
    Private Sub B_DELETE_ROW_Click(sender As Object, e As EventArgs) Handles B_DELETE_ROW.Click
        ' vbDefaultButton2 makes No the default button, so pressing Enter on the prompt does not
        ' delete the row.
        Dim ckk = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Selected Entry ?", vbYesNo + vbCritical + vbDefaultButton2, "Confirm Delete !")
        If ckk = vbYes Then
            Try
                ' Open throws on a connection that is already open, so a connection left open by
                ' earlier code is closed first.
                If con.State = ConnectionState.Open Then con.Close()
                ' The field is cleared before Open so that, if Open or BeginTransaction throws,
                ' the Catch sees Nothing and does not roll back a transaction left over from an
                ' earlier call.
                transaction = Nothing
                con.Open()
                transaction = con.BeginTransaction
                ' This is reset to "0" on each attempt, because a "1" from an earlier failure
                ' would otherwise block the refresh below.
                Transaction_Failed = "0"
                Dim ID As String = DG_GOLD(1, DG_GOLD.SelectedRows(0).Index).Value.ToString()
                sql = " update Remodel_Details set delete_Flag='1',delete_user=@delete_user,
            delete_date=@delete_date  where id= @id"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@delete_user", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                ' The delete time is stored as text, formatted by CStr with the current culture's
                ' date and time settings.
                cmd.Parameters.Add("@delete_date", SqlDbType.NVarChar).Value = CStr(Now)
                ' Column index 1 of DG_GOLD is read as the row's ID.
                cmd.Parameters.Add("@id", SqlDbType.NVarChar).Value = DG_GOLD(1, DG_GOLD.SelectedRows(0).Index).Value.ToString()
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
                transaction.Commit()

            Catch ex As Exception
                ' If Open or BeginTransaction threw, transaction is still Nothing, so there is
                ' nothing to roll back.
                If transaction IsNot Nothing Then
                    transaction.Rollback()
                End If
                If con.State = ConnectionState.Open Then con.Close()
                Transaction_Failed = "1"
                LocalizedMsgBox("Operation Failed.")
            Finally
                ' Runs on success and failure alike. On failure the Catch has already closed the
                ' connection, and the State check keeps this second close from repeating it.
                If con.State = ConnectionState.Open Then con.Close()
            End Try
            ' The grid and editor are refreshed only after a commit, so after a failure the user's
            ' entries and the selection remain for another try.
            If Transaction_Failed = "0" Then

                Load_Details()
                T_Weight.Clear()
                T_Cost_Price_Gold.Clear()
                T_Selling_Price_Gold.Clear()
                ' The gold import fields are cleared so the next gold update does not carry this
                ' row's Import_Flag and Import_From values.
                Import_Flag_Gold = ""
                Import_From_Gold = ""
                B_DELETE_ROW.Visible = False
                B_UPDATE_ROW.Visible = False

            End If
        End If

    End Sub
    ''' <summary>
    ''' Writes the gold editor's stock type, weight and prices back to the selected DG_GOLD row.
    ''' </summary>
    Private Sub B_UPDATE_ROW_Click(sender As Object, e As EventArgs) Handles B_UPDATE_ROW.Click
        ' Blank numeric boxes are set to "0" in the control itself before being sent. For example,
        ' an empty cost price box shows "0" afterward and "0" is stored.
        If T_Weight.Text = "" Then
            T_Weight.Text = "0"

        End If
        If T_Cost_Price_Gold.Text = "" Then
            T_Cost_Price_Gold.Text = "0"

        End If

        If T_Selling_Price_Gold.Text = "" Then
            T_Selling_Price_Gold.Text = "0"
        End If
        ' An unset import flag is sent as "0". Import_From_Gold is sent as it stands, even when
        ' empty.
        If Import_Flag_Gold = "" Then
            Import_Flag_Gold = "0"
        End If
        Try
            If con.State = ConnectionState.Open Then con.Close()
            transaction = Nothing
            con.Open()
            transaction = con.BeginTransaction
            Transaction_Failed = "0"
            sql = "Update Remodel_details set  Modified_By=@Modified_By,
             Stock_Type=@Stock_Type,Weight=@Weight,Cost_Price=@Cost_Price,Selling_Price=@Selling_Price
            ,Import_Flag=@Import_Flag,Import_From=@Import_From 
                  Where ID=@ID
                "
            cmd = New SqlCommand(sql, con)

            ' Unlike delete_user in the delete handlers, Modified_By is stored as typed, without
            ' upper-casing.
            cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
            cmd.Parameters.Add("@Stock_Type", SqlDbType.NVarChar).Value = CB_Stock_Type.Text
            cmd.Parameters.Add("@Weight", SqlDbType.NVarChar).Value = T_Weight.Text
            cmd.Parameters.Add("@Cost_Price", SqlDbType.NVarChar).Value = T_Cost_Price_Gold.Text
            cmd.Parameters.Add("@Selling_Price", SqlDbType.NVarChar).Value = T_Selling_Price_Gold.Text
            cmd.Parameters.Add("@Import_Flag", SqlDbType.NVarChar).Value = Import_Flag_Gold
            cmd.Parameters.Add("@Import_From", SqlDbType.NVarChar).Value = Import_From_Gold
            cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
            ' The row to update is found by the ID in column index 1 of the selected DG_GOLD row.
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG_GOLD(1, DG_GOLD.SelectedRows(0).Index).Value.ToString()
            cmd.Transaction = transaction

            cmd.ExecuteNonQuery()
            transaction.Commit()


        Catch ex As Exception
            If transaction IsNot Nothing Then
                transaction.Rollback()
            End If
            If con.State = ConnectionState.Open Then con.Close()
            Transaction_Failed = "1"
            LocalizedMsgBox("Operation Failed.")
        Finally
            If con.State = ConnectionState.Open Then con.Close()
        End Try

        ' After success the editor and import fields are cleared before Load_Details runs, and
        ' both row buttons are hidden until another row is chosen.
        If Transaction_Failed = "0" Then

            T_Weight.Clear()
            T_Cost_Price_Gold.Clear()
            T_Selling_Price_Gold.Clear()
            Import_Flag_Gold = ""
            Import_From_Gold = ""
            Load_Details()
            B_UPDATE_ROW.Visible = False
            B_DELETE_ROW.Visible = False
        End If
  
    End Sub
    ''' <summary>
    ''' Soft-deletes the selected gem row. If the row has Import_Flag "1", it also passes the row's
    ''' carat, stone count and Import_From value to Return_To_Stock inside the same Try.
    ''' </summary>
    Private Sub B_Delete_Gems_Click(sender As Object, e As EventArgs) Handles B_Delete_Gems.Click

        Dim ckk = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Selected Entry ?", vbYesNo + vbCritical + vbDefaultButton2, "Confirm Delete !")
        If ckk = vbYes Then
            Try
                If con.State = ConnectionState.Open Then con.Close()
                transaction = Nothing
                con.Open()
                transaction = con.BeginTransaction
                Transaction_Failed = "0"
                sql = " update Remodel_Details set delete_Flag='1',delete_user=@delete_user,
            delete_date=@delete_date  where id= @id"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@delete_user", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@delete_date", SqlDbType.NVarChar).Value = CStr(Now)
                ' Column index 1 of DG_Gems supplies the ID. B_Update_Gems_Click looks up the same
                ' value by the column name "ID".
                cmd.Parameters.Add("@id", SqlDbType.NVarChar).Value = DG_Gems(1, DG_Gems.SelectedRows(0).Index).Value.ToString()
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                sql = " Select ID,Source,Entry_Date,
               Carat, Cut, Clarity, Color, Stones, Stone_Type, Dimensions, Certificate_Number,  
                  Approximate_Weight,Cost_Price,Selling_Price,Import_Flag,Import_From, Modified_By
                From Remodel_Details where Delete_Flag='0' and RM_ID='" & P_ID & "' and Type= 'Gems' "

                ' These values are read from the grid after the UPDATE has run. Load_Details has
                ' not run yet, so the grid still shows the deleted row.
                Import_Carat_Flag = DG_Gems("Import_Flag", DG_Gems.SelectedRows(0).Index).Value.ToString().Trim()
                If Import_Carat_Flag = "1" Then
                    ' Return_To_Stock takes no arguments, so the carat, stone count and barcode
                    ' are placed in form fields before it is called.
                    Imported_Carat = DG_Gems("Carat", DG_Gems.SelectedRows(0).Index).Value.ToString()
                    Imported_Stone_Count = DG_Gems("Stones", DG_Gems.SelectedRows(0).Index).Value.ToString()
                    Import_Barcode = DG_Gems("Import_From", DG_Gems.SelectedRows(0).Index).Value.ToString()
                    ' This call comes before Commit, so an exception from it goes to the Catch,
                    ' which rolls back the soft delete as well.
                    Return_To_Stock()
                End If


                transaction.Commit()
            Catch ex As Exception
                If transaction IsNot Nothing Then
                    transaction.Rollback()
                End If
                If con.State = ConnectionState.Open Then con.Close()
                Transaction_Failed = "1"
                LocalizedMsgBox("Operation Failed.")
            Finally
                If con.State = ConnectionState.Open Then con.Close()
            End Try
            If Transaction_Failed = "0" Then
                Load_Details()
            End If
        End If
        ' This reset sits outside the confirmation check. It runs when the user answers No and
        ' also when the delete fails, so the gem editor is always emptied and both gem buttons are
        ' hidden.
        T_Carat.Clear()
        CB_Clarity.Text = ""
        CB_Cut.Text = ""
        CB_Color.Text = ""
        T_Stones_Count.Clear()
        CB_Stone_Name.Text = ""
        T_Dimensions.Clear()
        T_Certificate_Number.Clear()
        T_Cost_Price_Stones.Clear()
        T_Selling_Price_Stones.Clear()
        CB_Approximate_Weight.Checked = False
        ' The gem import fields are cleared so B_Update_Gems_Click does not send a value taken
        ' from an earlier row.
        Import_Flag_Gems = ""
        Import_From_Gems = ""
        B_Delete_Gems.Visible = False
        B_Update_Gems.Visible = False

    End Sub
    ''' <summary>
    ''' Writes every gem editor field back to the selected DG_Gems row, then clears the editor after
    ''' a successful commit.
    ''' </summary>
    Private Sub B_Update_Gems_Click(sender As Object, e As EventArgs) Handles B_Update_Gems.Click

        ' Carat is the only gem field that stops the save when empty. The price boxes are set to
        ' "0" instead, and the other text fields are sent even when empty.
        If T_Carat.Text = "" Then
            LocalizedMsgBox("Carat is mandatory")
            Exit Sub
        End If
        ' An unset gem import flag is sent as "0". Import_From_Gems is sent as it stands.
        If Import_Flag_Gems = "" Then
            Import_Flag_Gems = "0"
        End If

        If T_Cost_Price_Stones.Text = "" Then
            T_Cost_Price_Stones.Text = "0"
        End If
        If T_Selling_Price_Stones.Text = "" Then
            T_Selling_Price_Stones.Text = "0"
        End If

        Try
            If con.State = ConnectionState.Open Then con.Close()
            transaction = Nothing
            con.Open()
            transaction = con.BeginTransaction
            Transaction_Failed = "0"
            sql = " Update Remodel_Details set Modified_By=@Modified_By,
                Carat=@Carat, Cut=@Cut, Clarity=@Clarity, Color=@Color, Stones=@Stones,
                Stone_Type=@Stone_Type, Dimensions=@Dimensions, Certificate_Number=@Certificate_Number,  
                  Approximate_Weight=@Approximate_Weight,Cost_Price=@Cost_Price,
                Selling_Price=@Selling_Price,Import_Flag=@Import_Flag,Import_From=@Import_From
                   Where ID=@ID
                    "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@RM_ID", SqlDbType.NVarChar).Value = P_ID
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
            cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
            cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = T_Carat.Text
            cmd.Parameters.Add("@Cut", SqlDbType.NVarChar).Value = CB_Cut.Text
            cmd.Parameters.Add("@Clarity", SqlDbType.NVarChar).Value = CB_Clarity.Text
            cmd.Parameters.Add("@Color", SqlDbType.NVarChar).Value = CB_Color.Text
            cmd.Parameters.Add("@Stones", SqlDbType.NVarChar).Value = T_Stones_Count.Text
            cmd.Parameters.Add("@Stone_Type", SqlDbType.NVarChar).Value = CB_Stone_Name.Text
            cmd.Parameters.Add("@Dimensions", SqlDbType.NVarChar).Value = T_Dimensions.Text
            cmd.Parameters.Add("@Certificate_Number", SqlDbType.NVarChar).Value = T_Certificate_Number.Text
            cmd.Parameters.Add("@Cost_Price", SqlDbType.NVarChar).Value = T_Cost_Price_Stones.Text
            cmd.Parameters.Add("@Selling_Price", SqlDbType.NVarChar).Value = T_Selling_Price_Stones.Text
            cmd.Parameters.Add("@Import_Flag", SqlDbType.NVarChar).Value = Import_Flag_Gems
            cmd.Parameters.Add("@Import_From", SqlDbType.NVarChar).Value = Import_From_Gems

            ' The check box is stored as the text "1" or "0", matching how
            ' DG_Gems_CellContentClick reads it back.
            If CB_Approximate_Weight.Checked = True Then
                cmd.Parameters.Add("@Approximate_Weight", SqlDbType.NVarChar).Value = "1"
            Else
                cmd.Parameters.Add("@Approximate_Weight", SqlDbType.NVarChar).Value = "0"
            End If

            cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
            ' The ID is trimmed before use, so padding in the grid cell does not stop the WHERE
            ' clause from matching.
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG_Gems("ID", DG_Gems.SelectedRows(0).Index).Value.ToString().Trim()
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()
            transaction.Commit()
        Catch ex As Exception
            If transaction IsNot Nothing Then
                transaction.Rollback()
            End If
            If con.State = ConnectionState.Open Then con.Close()
            Transaction_Failed = "1"
            LocalizedMsgBox("Operation Failed.")
        Finally
            If con.State = ConnectionState.Open Then con.Close()
        End Try
        ' The gem editor is cleared only after a commit. After a failure the values stay for
        ' another try.
        If Transaction_Failed = "0" Then
            Load_Details()
            T_Carat.Clear()
            CB_Clarity.Text = ""
            CB_Cut.Text = ""
            CB_Color.Text = ""
            T_Stones_Count.Clear()
            CB_Stone_Name.Text = ""
            T_Dimensions.Clear()
            T_Certificate_Number.Clear()
            T_Cost_Price_Stones.Clear()
            T_Selling_Price_Stones.Clear()
            CB_Approximate_Weight.Checked = False
            Import_Flag_Gems = ""
            Import_From_Gems = ""
            B_Delete_Gems.Visible = False
            B_Update_Gems.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Soft-deletes the selected DG_Other row, using the same delete_Flag, delete_user and
    ''' delete_date columns as the gold and gem deletes.
    ''' </summary>
    Private Sub B_Delete_Other_Click(sender As Object, e As EventArgs) Handles B_Delete_Other.Click
        Dim ckk = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Selected Entry ?", vbYesNo + vbCritical + vbDefaultButton2, "Confirm Delete !")
        If ckk = vbYes Then
            Try
                If con.State = ConnectionState.Open Then con.Close()
                transaction = Nothing
                con.Open()
                transaction = con.BeginTransaction
                Transaction_Failed = "0"

                sql = " update Remodel_Details set delete_Flag='1',delete_user=@delete_user,
            delete_date=@delete_date  where id= @id"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@delete_user", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@delete_date", SqlDbType.NVarChar).Value = CStr(Now)
                ' The ID is read from the column named "ID" of the selected DG_Other row.
                cmd.Parameters.Add("@id", SqlDbType.NVarChar).Value = DG_Other("ID", DG_Other.SelectedRows(0).Index).Value.ToString()
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
                transaction.Commit()
            Catch ex As Exception
                If transaction IsNot Nothing Then
                    transaction.Rollback()
                End If
                If con.State = ConnectionState.Open Then con.Close()
                Transaction_Failed = "1"
                LocalizedMsgBox("Operation Failed.")
            Finally
                If con.State = ConnectionState.Open Then con.Close()
            End Try
            ' Only the grid refresh depends on success. The service editor below is cleared in
            ' every case.
            If Transaction_Failed = "0" Then
                Load_Details()
            End If
        End If
        ' Runs after No, success or failure alike, so the service fields are emptied and both
        ' service buttons are hidden whatever the outcome.
        CB_Type_Of_Service.Text = ""
        T_Cost_Price_Services.Clear()
        T_Selling_Price_Services.Clear()
        T_Services_Description.Clear()
        B_Delete_Other.Visible = False
        B_Update_Other.Visible = False
    End Sub
    ''' <summary>
    ''' Writes the service type, description and prices from the service editor back to the selected
    ''' DG_Other row.
    ''' </summary>
    Private Sub B_Update_Other_Click(sender As Object, e As EventArgs) Handles B_Update_Other.Click
        ' Blank price boxes become "0" both on screen and in the saved row, so the prices are
        ' never sent as empty text.
        If T_Cost_Price_Services.Text = "" Then
            T_Cost_Price_Services.Text = "0"
        End If
        If T_Selling_Price_Services.Text = "" Then
            T_Selling_Price_Services.Text = "0"
        End If
        Dim Source As String = "Services"
        Try

            If con.State = ConnectionState.Open Then con.Close()
            transaction = Nothing
            con.Open()
            transaction = con.BeginTransaction
            Transaction_Failed = "0"
            ' Only Modified_By, the two service fields and the two prices appear in this
            ' statement, so any other columns of the row keep their stored values.
            sql = " Update Remodel_details set Modified_By=@Modified_By,
          Service_Type=@Service_Type,Service_Description=@Service_Description
        ,Cost_Price=@Cost_Price,Selling_Price=@Selling_Price
        Where ID=@ID
    
                "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@RM_ID", SqlDbType.NVarChar).Value = P_ID
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
            cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
            cmd.Parameters.Add("@Type", SqlDbType.NVarChar).Value = "Other Services"
            cmd.Parameters.Add("@Service_Type", SqlDbType.NVarChar).Value = CB_Type_Of_Service.Text
            cmd.Parameters.Add("@Service_Description", SqlDbType.NVarChar).Value = T_Services_Description.Text
            cmd.Parameters.Add("@Cost_Price", SqlDbType.NVarChar).Value = T_Cost_Price_Services.Text
            cmd.Parameters.Add("@Selling_Price", SqlDbType.NVarChar).Value = T_Selling_Price_Services.Text
            cmd.Parameters.Add("@Source", SqlDbType.NVarChar).Value = Source
            cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
            ' The row is matched by the "ID" column of the selected DG_Other row. With no
            ' selection, SelectedRows(0) throws, and the Catch reports "Operation Failed."
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG_Other("ID", DG_Other.SelectedRows(0).Index).Value.ToString()
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()
            transaction.Commit()
        Catch ex As Exception
            If transaction IsNot Nothing Then
                transaction.Rollback()
            End If
            If con.State = ConnectionState.Open Then con.Close()
            Transaction_Failed = "1"
            LocalizedMsgBox("Operation Failed.")
        Finally
            If con.State = ConnectionState.Open Then con.Close()
        End Try
        ' After a commit the grid is reloaded, the service editor is emptied, and both service
        ' buttons are hidden until another row is chosen.
        If Transaction_Failed = "0" Then
            Load_Details()
            CB_Type_Of_Service.Text = ""
            T_Cost_Price_Services.Clear()
            T_Selling_Price_Services.Clear()
            T_Services_Description.Clear()
            B_Delete_Other.Visible = False
            B_Update_Other.Visible = False
        End If
    End Sub

End Class
