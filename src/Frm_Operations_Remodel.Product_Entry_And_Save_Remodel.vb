' Runs the remodel-order form's product entry: picking a client and an image, switching between
' the summary and detail tabs, proposing the next reference number, adding gem and service detail
' rows, soft-deleting a product and confirming a save. Every database write uses the form-level
' con, cmd, sql and transaction objects in the same way. It closes any open connection, begins a
' fresh transaction and sets Transaction_Failed to "0", which the Catch turns to "1". The code
' after each Try reads that flag to decide whether to refresh and clear the inputs. Saving passes
' through B_Save_Close_Click's client checks, then Save_Remodel's validation, then Update_Product.
Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms
Imports System.IO
Partial Public Class Frm_Operations_Remodel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The lookup form's Receiver is set to "Client Remodel" before Show(), so the value is already
    ''' in place when that form becomes visible.
    ''' </summary>
    Private Sub B_Load_Client_Click(sender As Object, e As EventArgs) Handles BP_Load_Client.Click
        Frm_LookUp.Receiver = "Client Remodel"
        Frm_LookUp.Show()
    End Sub

    ''' <summary>
    ''' The filter accepts any file. Any exception inside the Try, such as one from a cancelled
    ''' dialog or an unreadable file, is dropped by the empty Catch, and the picture box keeps what
    ''' it already showed.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles BP_Import.Click
        OpenFileDialog1.Filter = "Image (*.*) |*.*"
        OpenFileDialog1.ShowDialog()

        Try

            Directory = OpenFileDialog1.FileName
            File_Name = OpenFileDialog1.SafeFileName
            ' The old image is kept aside and disposed only after the new one is assigned, so the
            ' picture box never holds a disposed image while its GDI resources are released.
            Dim Old_Image As Image = PB_Gallery1.BackgroundImage
            PB_Gallery1.BackgroundImage = Load_Image_Copy(Directory)
            If Old_Image IsNot Nothing Then
                Old_Image.Dispose()
            End If
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Receiver is set to "Remodel Order" before the capture form is shown, so it is present when
    ''' that form opens.
    ''' </summary>
    Private Sub B_Capture_Image_Click(sender As Object, e As EventArgs) Handles BP_Capture_Image.Click
        Frm_Capture_Image.Receiver = "Remodel Order"
        Frm_Capture_Image.Show()
    End Sub

    ''' <summary>
    ''' The summary page is added before the details page is removed, so the tab control always
    ''' holds at least one page. B_Delete_Product_Click also calls this handler with Nothing
    ''' arguments after a successful delete.
    ''' </summary>
    Private Sub B_Back_Click(sender As Object, e As EventArgs) Handles B_Back.Click
        P_Product.Visible = False
        B_Create_Product.Visible = True
        TC_Production.Controls.Add(TP_Summary)
        TP_Summary.Show()
        Load_Details()
        TC_Production.Controls.Remove(TP_Details)
        TC_Production.SelectTab(TP_Summary)
        Search_Pending_Orders_Query()
    End Sub

    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click
        Me.Close()
    End Sub

    Private Sub T_Name_Mobile_TextChanged(sender As Object, e As EventArgs) Handles T_Name_Mobile.TextChanged

    End Sub

    ''' <summary>
    ''' Clear_Boxes resets Prefix to "", so Prefix = "RM" must come after it and before
    ''' Load_Next_Ref. If the order were swapped, Load_Next_Ref would see an empty prefix and
    ''' propose no reference.
    ''' </summary>
    Private Sub B_New_REMODEL_Click(sender As Object, e As EventArgs) Handles B_New_REMODEL.Click
        Receiver = "New"
        TC_Production.Controls.Add(TP_Details)
        TP_Details.Show()
        Clear_Boxes()
        TC_Production.Controls.Remove(TP_Summary)
        TC_Production.SelectTab(TP_Details)
        Prefix = "RM"
        P_Details.Enabled = True
        Load_Next_Ref()

    End Sub

    Private Sub T_MO_Reference_TextChanged(sender As Object, e As EventArgs) Handles T_MO_Reference.TextChanged


    End Sub
    ''' <summary>
    ''' Resets the detail page for a new order. C_ID, SC_ID, P_ID, Client_Id and Prefix all become
    ''' "", so a later reference lookup needs Prefix set again. The client box gets the "Select
    ''' Client" placeholder, and the delete button is hidden while no product is loaded.
    ''' </summary>
    Sub Clear_Boxes()
        T_Description_Job.Clear()
        T_Serial_Number.Clear()


        B_Create_Product.Text = "CREATE ORDER"
        C_ID = ""
        SC_ID = ""
        P_ID = ""
        T_Ref_Number.Clear()
        Client_Id = ""
        Prefix = ""
        PB_Gallery1.Image = Nothing
        PB_Gallery1.BackgroundImage = Nothing

        T_Client_Name.Clear()
        C_ID = ""
        T_Client_Name.Text = "Select Client"

        B_Delete_Product.Visible = False
    End Sub


    Private Sub T_MO_Serial_TextChanged(sender As Object, e As EventArgs) Handles T_MO_Serial.TextChanged

    End Sub
    ''' <summary>
    ''' Does nothing when Prefix is empty. Otherwise it reads the highest ref stored for that prefix
    ''' and proposes the next one, and it enables the detail panel only after a reference has been
    ''' produced.
    ''' </summary>
    Sub Load_Next_Ref()


        If Prefix <> "" Then
            Try

                sql = " select Max(ref) FROM Product where Prefix=@Prefix "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Prefix", SqlDbType.NVarChar).Value = Prefix
                adp = New SqlDataAdapter(cmd)
                Dim DTM As DataTable = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DTM)
                con.Close()
                ' The one-row result is bound to DG_Temp, and the value is read back from that
                ' grid's first cell rather than from DTM.
                DG_Temp.DataSource = DTM
                ' The single cell holds Max(ref). It is NULL when no product has this prefix yet,
                ' and the first reference for a prefix is then 101.
                If IsDBNull(DG_Temp.Item(0, 0).Value) Then
                    Next_Ref = "101"
                Else
                    ' The cell text is converted with CInt and incremented. For example, a
                    ' Max(ref) of 245 gives Next_Ref 246, and with prefix "RM" the box shows
                    ' "RM246".
                    Next_Ref = CInt(DG_Temp.Item(0, 0).Value.ToString) + 1
                End If

            Catch
                ' A failed lookup proposes no reference.
                con.Close()
                T_Ref_Number.Clear()
                Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
                Exit Sub
            End Try

            ' Prefix and number are joined as text. An empty table for "RM" gives "RM101".
            T_Ref_Number.Text = Prefix + Next_Ref
            P_Details.Enabled = True
        End If



    End Sub


    ''' <summary>
    ''' The delete is soft: the Product row stays, with delete_Flag set to '1', the user name in
    ''' upper case and the current time as text. DefaultButton2 makes No the default answer. A
    ''' Nothing P_ID is sent as an empty string.
    ''' </summary>
    Private Sub B_Delete_Product_Click(sender As Object, e As EventArgs) Handles B_Delete_Product.Click
        Dim RES = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Product along with its details ?",
                            MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm Delete !")
        If RES = vbYes Then


            Try
                ' SqlConnection.Open throws on a connection that is already open, so the shared
                ' connection is closed first. Resetting transaction to Nothing keeps the Catch
                ' from rolling back an earlier, finished transaction if Open fails.
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
                transaction = Nothing
                con.Open()
                transaction = con.BeginTransaction()
                Transaction_Failed = "0"


                sql = " update Product set delete_Flag='1',delete_user=@Delete_User,delete_date=@Delete_Date  where id= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Delete_User", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@Delete_Date", SqlDbType.NVarChar).Value = CStr(Now)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = If(P_ID, "")


                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
                transaction.Commit()

            Catch ex As Exception
                ' A rollback happens only when BeginTransaction got as far as creating a
                ' transaction.
                If transaction IsNot Nothing Then
                    transaction.Rollback()
                End If
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
                Transaction_Failed = "1"
                Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")

            Finally

                ' The Finally block closes the connection on the success path as well.
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
            End Try

            ' Only a committed delete returns to the summary tab. After a failure the form stays
            ' on the details page.
            If Transaction_Failed = "0" Then
                B_Back_Click(Nothing, Nothing)

            End If


        End If


    End Sub

    ''' <summary>
    ''' Switching the selection raises CheckedChanged on both radio buttons, so Row_Material_Check
    ''' runs twice, with the same result each time.
    ''' </summary>
    Private Sub RB_G_Own_Material_CheckedChanged(sender As Object, e As EventArgs) Handles RB_G_Own_Material.CheckedChanged
        Row_Material_Check()

    End Sub

    Private Sub RB_G_Stock_Material_CheckedChanged(sender As Object, e As EventArgs) Handles RB_G_Stock_Material.CheckedChanged
        Row_Material_Check()

    End Sub
    ''' <summary>
    ''' Own material zeroes both gold prices and hides the gold import button. Any other choice
    ''' shows the button and leaves the prices as they are.
    ''' </summary>
    Sub Row_Material_Check()
        If RB_G_Own_Material.Checked = True Then
            T_Cost_Price_Gold.Text = "0"
            T_Selling_Price_Gold.Text = "0"
            BP_Gold_Import.Visible = False
        Else
            BP_Gold_Import.Visible = True
        End If

    End Sub
    Private Sub RB_ST_Own_Material_CheckedChanged(sender As Object, e As EventArgs) Handles RB_ST_Own_Material.CheckedChanged
        Gems_Check()
    End Sub

    Private Sub RB_ST_Stock_Material_CheckedChanged(sender As Object, e As EventArgs) Handles RB_ST_Stock_Material.CheckedChanged
        Gems_Check()
    End Sub
    ''' <summary>
    ''' Works like Row_Material_Check for the stone options: own stones zero the stone prices and
    ''' hide BP_Gems_Import.
    ''' </summary>
    Sub Gems_Check()
        If RB_ST_Own_Material.Checked = True Then
            T_Cost_Price_Stones.Text = "0"
            T_Selling_Price_Stones.Text = "0"
            BP_Gems_Import.Visible = False
        Else

            BP_Gems_Import.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Inserts one gem row into Remodel_Details, linked through RM_ID to P_ID, with Type and Source
    ''' both set to "Gems". An empty Import_Flag_Gems becomes "0", and blank stone prices become
    ''' "0", so neither is stored blank.
    ''' </summary>
    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        Dim Type_Of_Material As String = ""
        If RB_G_Own_Material.Checked = True Then
            Type_Of_Material = "Own Material"
        Else
            Type_Of_Material = "Stock Material"
        End If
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
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            transaction = Nothing
            con.Open()
            transaction = con.BeginTransaction()
            Transaction_Failed = "0"

            sql = " Insert into  Remodel_Details (Type,RM_ID, Entry_Date, Modified_By,
                Carat, Cut, Clarity, Color, Stones, Stone_Type, Dimensions, Certificate_Number,  
                  Approximate_Weight,Cost_Price,Selling_Price,Delete_Flag,Import_Flag,Source,Import_From )
                    Values (@Type,@RM_ID, @Entry_Date, @Modified_By, 
               @Carat,
                @Cut, @Clarity, @Color, @Stones, @Stone_Type, @Dimensions, @Certificate_Number,
              @Approximate_Weight, @Cost_Price,@Selling_Price,
                   @Delete_Flag,@Import_Flag,@Source,@Import_From )
    
                "
            cmd = New SqlCommand(sql, con)

            cmd.Parameters.Add("@RM_ID", SqlDbType.NVarChar).Value = P_ID
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)

            cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
            cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = T_Carat.Text
            cmd.Parameters.Add("@Type", SqlDbType.NVarChar).Value = "Gems"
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
            cmd.Parameters.Add("@Source", SqlDbType.NVarChar).Value = "Gems"

            ' The approximate-weight check box is stored as the text "1" or "0".
            If CB_Approximate_Weight.Checked = True Then
                cmd.Parameters.Add("@Approximate_Weight", SqlDbType.NVarChar).Value = "1"
            Else
                cmd.Parameters.Add("@Approximate_Weight", SqlDbType.NVarChar).Value = "0"
            End If
            cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"

            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            transaction.Commit()


        Catch ex As Exception
            If transaction IsNot Nothing Then
                transaction.Rollback()
            End If
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            Transaction_Failed = "1"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")

        Finally

            If con.State = ConnectionState.Open Then
                con.Close()
            End If

        End Try

        ' After a commit the details are reloaded and the gem inputs and import state are cleared,
        ' so the next row starts empty. After a failure the typed values stay for a retry.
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

        End If

    End Sub
    ''' <summary>
    ''' Inserts one service row into Remodel_details for P_ID, with Type "Other Services" and Source
    ''' "Services". Blank prices are written as "0" first.
    ''' </summary>
    Private Sub B_Services_Add_Click(sender As Object, e As EventArgs) Handles B_Services_Add.Click
        If T_Cost_Price_Services.Text = "" Then
            T_Cost_Price_Services.Text = "0"
        End If
        If T_Selling_Price_Services.Text = "" Then
            T_Selling_Price_Services.Text = "0"
        End If

        Dim Source As String = "Services"

        Try
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            transaction = Nothing
            con.Open()
            transaction = con.BeginTransaction()
            Transaction_Failed = "0"

            sql = " Insert into  Remodel_details (Type,RM_ID, Entry_Date, Modified_By,
              Delete_Flag,Service_Type,Service_Description,Cost_Price,Selling_Price,Source )
                    Values (@Type,@RM_ID, @Entry_Date, @Modified_By,
              @Delete_Flag,@Service_Type,@Service_Description,@Cost_Price,@Selling_Price,@Source)
    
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

            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            transaction.Commit()

        Catch ex As Exception
            If transaction IsNot Nothing Then
                transaction.Rollback()
            End If
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            Transaction_Failed = "1"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")

        Finally

            If con.State = ConnectionState.Open Then
                con.Close()
            End If

        End Try
        ' The service inputs are cleared and the details reloaded only when the insert committed.
        If Transaction_Failed = "0" Then
            CB_Type_Of_Service.Text = ""
            T_Cost_Price_Services.Clear()
            T_Selling_Price_Services.Clear()
            T_Services_Description.Clear()
            Load_Details()
        End If

    End Sub

    ''' <summary>
    ''' Passes PD_ID and the receiver "Manufacturing Gold" to the import popup. It relabels the
    ''' popup's weight field and hides its quantity field before showing it.
    ''' </summary>
    Private Sub B_Gold_Import_Click(sender As Object, e As EventArgs) Handles BP_Gold_Import.Click
        Frm_Popup_Import_Stock.PD_ID = PD_ID
        Frm_Popup_Import_Stock.Receiver = "Manufacturing Gold"
        Frm_Popup_Import_Stock.L_Weight.Text = "Weight"
        Frm_Popup_Import_Stock.L_QTY.Visible = False
        Frm_Popup_Import_Stock.T_QTY.Visible = False
        Frm_Popup_Import_Stock.Show()
    End Sub

    ''' <summary>
    ''' VAT is computed as selling price × 0.01 × VAT_Percentage, and the total is price plus VAT,
    ''' each rounded to 2 places. For example, 200 at 11 gives VAT 22 and TTC 222. Empty text leaves
    ''' both boxes unchanged.
    ''' </summary>
    Private Sub T_Total_Selling_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Total_Selling_Price.TextChanged
        If T_Total_Selling_Price.Text <> "" Then
            T_Total_VAT.Text = Math.Round(CDbl(T_Total_Selling_Price.Text) * 0.01 * VAT_Percentage, 2)
            T_Total_TTC.Text = Math.Round(CDbl(T_Total_Selling_Price.Text) + CDbl(T_Total_VAT.Text), 2)
        End If
    End Sub

    ''' <summary>
    ''' "Pending" unchecks and hides every notification option. "Finished" shows them and P_SMS, and
    ''' pre-checks SMS only when Frm_Main.Repair_SMS_Automatic is "1". Any other status changes
    ''' nothing here.
    ''' </summary>
    Private Sub CB_Product_Status_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Product_Status.SelectedIndexChanged

        If CB_Product_Status.Text = "Pending" Then
            CB_Send_SMS.Checked = False
            CB_Send_EMAIL.Checked = False
            CB_Send_Whatsapp.Checked = False

            CB_Send_EMAIL.Visible = False
            CB_Send_SMS.Visible = False
            CB_Send_Whatsapp.Visible = False
            P_SMS.Visible = False
        ElseIf CB_Product_Status.Text = "Finished" Then
            If Frm_Main.Repair_SMS_Automatic = "1" Then
                CB_Send_SMS.Checked = True
                P_SMS.Visible = True
            End If
            P_SMS.Visible = True

            CB_Send_SMS.Visible = True
            CB_Send_EMAIL.Visible = True
            CB_Send_Whatsapp.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' A pending order asks for one extra confirmation, and No stops the save. For other statuses,
    ''' the save is blocked when an open Sales Order form or Appraisal form holds a C_ID different
    ''' from this form's Client_Id. That happens when repair billing is on ("1") for Sales Order, or
    ''' when valuation is checked for Appraisal.
    ''' </summary>
    Private Sub B_Save_Close_Click(sender As Object, e As EventArgs) Handles B_Save_Close.Click
        If CB_Product_Status.Text = "Pending" Then
            Dim RES_2 As MsgBoxResult = Cls_Other_Functions.LocalizedMsgBox("Remodel will not be billed, as the status is pending. Proceeding will just save the order and not the bill, Are you sure you want to proceed ?",
                                MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm !")
            If RES_2 = vbYes Then
                Save_Remodel()
            Else
                Exit Sub
            End If
        Else

            If Frm_Main.Bill_Repairs = "1" And (Application.OpenForms.OfType(Of Frm_Operations_Sales_Order).Any()) And Frm_Operations_Sales_Order.C_ID <> Client_Id Then
                Cls_Other_Functions.LocalizedMsgBox("Sales Order is open for a different Client, Need to close before proceeding with Push to Sales", MsgBoxStyle.Information, "")
            Else
                If CB_Valuation.Checked = "True" And (Application.OpenForms.OfType(Of Frm_Operations_Appraisal).Any()) And Frm_Operations_Appraisal.C_ID <> Client_Id Then
                    Cls_Other_Functions.LocalizedMsgBox("Please Close the Appraisal Order first", MsgBoxStyle.Information, "")
                Else

                    Save_Remodel()
                End If


            End If


        End If
    End Sub
    ''' <summary>
    ''' A pending save therefore shows two confirmations in a row. Only a Yes here leads to the
    ''' mandatory-field checks and to Update_Product.
    ''' </summary>
    Sub Save_Remodel()

        Dim RES = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update the Product Entry ?",
                                 MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm Update !")
        If RES = vbYes Then
            If T_Ref_Number.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Ref Number Is Mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            If CB_Product_Status.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Product Status Is Mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            ' Writing "0" into T_Total_Selling_Price raises its TextChanged handler, which sets
            ' VAT and TTC to 0 before Update_Product runs.
            If T_Total_Cost_Price.Text = "" Then
                T_Total_Cost_Price.Text = "0"
            End If
            If T_Total_Selling_Price.Text = "" Then
                T_Total_Selling_Price.Text = "0"
            End If

            Update_Product()
        End If

    End Sub
End Class
