' Loads per-installation settings from SQL Server into fields of the main form and checks whether
' an update should be offered. Load_VELTENIX_Controls_Config reads one row keyed by Counter into
' string fields. Load_VELTENIX_Layout_Config reads font and colour settings keyed by
' Layout_Template_ID, or uses built-in defaults when no row matches, and then passes the form to
' ControlCustomizer.LayoutConfigFromMain. Refresh_Layout reapplies the stored layout without a
' query. Each method reuses the shared sql, cmd, adp and con fields and opens con itself, so con
' must be closed when any of them is called, and their calls must not overlap.
Imports Microsoft.VisualBasic.Logging
Imports System.ComponentModel
Imports System.Web
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports System.DateTime

Partial Public Class Frm_Main
    Inherits Form

    '''''''''' Variables used for Controls Configuration





    Public Sub Load_VELTENIX_Controls_Config()


        ' Any failure lands in the single Catch below, which closes the form. This includes a
        ' Counter that matches no row, because dt.Rows(0) then throws, and a column renamed in the
        ' table.
        Try

            sql = "SELECT Counter, Gold_Ounce, Price_Per_Gram_18K, Category, Qty, Description, Ref_Number, Color, Size, Collection, Location, Item_Group, Origin, Brand, External_Reference, External_Url, Remarks, C_Labor_G_A, 
                         Loss_Percentage_A, S_Labor_G_A, Margin_Percentage_Inc, Default_Disc, Polish, Settings, Other1, Other2, Labor, Stones, Equiv_Gold_18K, Overall_Cost, Other3, Equi_Silver_925, Tagged_Weight_A, Other4, Equiv_Paltinum, 
                         Other5, Tagged_Weight_B, Other6, Other7, Cost_Of_Raw_Mat, Appraisal_Valuation_Details, Purpose_For_Valuation_Remarks, Total_Carats, Labor_Selling, Overall_Selling, Stones_Selling, T_Selling, Total_Stones, 
                         Total_Services, Image1, Technical_Image, Total_Cost, Total_Qty, Shopify_Icon, Fixed_Cost_Price, Fixed_Selling_Price, Stone_Other_Details, Gold, Hide_Weight_Gold_On_Label, Hide_Price_On_Label, Print_Data_Sheet, 
                         Label_Template2, stock_type, import_icon
FROM     VELTENIX_Controls_Config where counter=@Counter "
            cmd = New SqlCommand(sql, con)
            ' A Nothing Counter is swapped for an empty string, so the parameter is always
            ' supplied with a value and never with Nothing.
            cmd.Parameters.AddWithValue("@Counter", If(Counter, ""))
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            ' Fill leaves an already open connection open, so the explicit Close on the next line
            ' is what releases con before the rows are read.
            adp.Fill(dt)
            con.Close()

            ' Every setting is kept as trimmed text. A DBNull column becomes an empty string
            ' through ToString rather than throwing, so code that reads these fields must handle
            ' empty values.
            Gold_Ounce_Control = dt.Rows(0)("Gold_Ounce").ToString.Trim
            Price_Per_Gram_18K_Control = dt.Rows(0)("Price_Per_Gram_18K").ToString.Trim

            Category_Control = dt.Rows(0)("Category").ToString.Trim
            Qty_Control = dt.Rows(0)("Qty").ToString.Trim

            Description_Control = dt.Rows(0)("Description").ToString.Trim

            Ref_Number_Control = dt.Rows(0)("Ref_Number").ToString.Trim

            Color_Control = dt.Rows(0)("Color").ToString.Trim
            Size_Control = dt.Rows(0)("Size").ToString.Trim

            Collection_Control = dt.Rows(0)("Collection").ToString.Trim
            Location_Control = dt.Rows(0)("Location").ToString.Trim
            Item_Group_Control = dt.Rows(0)("Item_Group").ToString.Trim

            Origin_Control = dt.Rows(0)("Origin").ToString.Trim
            Brand_Control = dt.Rows(0)("Brand").ToString.Trim

            External_Reference_Control = dt.Rows(0)("External_Reference").ToString.Trim
            External_URL_Control = dt.Rows(0)("External_Url").ToString.Trim
            Remarks_Control = dt.Rows(0)("Remarks").ToString.Trim

            ' Several column names differ from their field names: C_Labor_G_A feeds the cost field
            ' and S_Labor_G_A feeds the selling field. A renamed column must be changed both in
            ' the SELECT list and in the indexer string.
            Labor_Gram_A_Cost_Control = dt.Rows(0)("C_Labor_G_A").ToString.Trim
            Loss_Percentage_A_Control = dt.Rows(0)("Loss_Percentage_A").ToString.Trim
            Labor_Gram_A_Selling_Control = dt.Rows(0)("S_Labor_G_A").ToString.Trim

            Tagged_Weight_A_Control = dt.Rows(0)("Tagged_Weight_A").ToString.Trim

            Tagged_Weight_B_Control = dt.Rows(0)("Tagged_Weight_B").ToString.Trim
            Equivalent_Gold_18K_Control = dt.Rows(0)("Equiv_Gold_18K").ToString.Trim
            ' The indexer strings must match the SELECT list exactly, including the spellings
            ' Equi_Silver_925 and Equiv_Paltinum. A mismatch throws and sends the whole load into
            ' the Catch.
            Equivalent_Silver_952_Control = dt.Rows(0)("Equi_Silver_925").ToString.Trim

            Equivalent_Platinum_Control = dt.Rows(0)("Equiv_Paltinum").ToString.Trim


            Cost_Raw_Material_Control = dt.Rows(0)("Cost_Of_Raw_Mat").ToString.Trim

            Stones_Control = dt.Rows(0)("Stones").ToString.Trim

            Polish_Control = dt.Rows(0)("Polish").ToString.Trim

            Settings_Control = dt.Rows(0)("Settings").ToString.Trim

            Overall_Cost_Control = dt.Rows(0)("Overall_Cost").ToString.Trim
            Labor_Control = dt.Rows(0)("Labor").ToString.Trim

            Other1_Control = dt.Rows(0)("Other1").ToString.Trim

            Other2_Control = dt.Rows(0)("Other2").ToString.Trim

            Other3_Control = dt.Rows(0)("Other3").ToString.Trim
            Other4_Control = dt.Rows(0)("Other4").ToString.Trim

            Other5_Control = dt.Rows(0)("Other5").ToString.Trim

            Other6_Control = dt.Rows(0)("Other6").ToString.Trim

            Other7_Control = dt.Rows(0)("Other7").ToString.Trim

            Shopify_Icon_Control = dt.Rows(0)("Shopify_Icon").ToString.Trim


            Image1_Control = dt.Rows(0)("Image1").ToString.Trim
            Technical_Image_Control = dt.Rows(0)("Technical_Image").ToString.Trim


            Margin_Percentage_Inc_Control = dt.Rows(0)("Margin_Percentage_Inc").ToString.Trim
            Default_Disc_Control = dt.Rows(0)("Default_Disc").ToString.Trim

            Appraisal_Valuation_Details_Control = dt.Rows(0)("Appraisal_Valuation_Details").ToString.Trim


            Purpose_For_Valuation_Remarks_Control = dt.Rows(0)("Purpose_For_Valuation_Remarks").ToString.Trim


            Total_Carats_Control = dt.Rows(0)("Total_Carats").ToString.Trim


            Stones_Selling_Control = dt.Rows(0)("Stones_Selling").ToString.Trim


            Labor_Selling_Control = dt.Rows(0)("Labor_Selling").ToString.Trim


            Overall_Selling_Control = dt.Rows(0)("Overall_Selling").ToString.Trim


            Total_Cost_Control = dt.Rows(0)("Total_Cost").ToString.Trim


            Total_Stones_Control = dt.Rows(0)("Total_Stones").ToString.Trim


            Total_Services_Control = dt.Rows(0)("Total_Services").ToString.Trim


            T_Selling_Control = dt.Rows(0)("T_Selling").ToString.Trim


            Total_Qty_Control = dt.Rows(0)("Total_Qty").ToString.Trim


            Fixed_Cost_Price_Control = dt.Rows(0)("Fixed_Cost_Price").ToString.Trim
            Fixed_Selling_Price_Control = dt.Rows(0)("Fixed_Selling_Price").ToString.Trim

            Stone_Other_Details_Control = dt.Rows(0)("Stone_Other_Details").ToString.Trim

            Gold_Control = dt.Rows(0)("Gold").ToString.Trim

            Hide_Weight_Gold_On_Label_Control = dt.Rows(0)("Hide_Weight_Gold_On_Label").ToString.Trim


            Hide_Price_On_Label_Control = dt.Rows(0)("Hide_Price_On_Label").ToString.Trim

            Label_Template2_Control = dt.Rows(0)("Label_Template2").ToString.Trim

            Print_Data_Sheet_Control = dt.Rows(0)("Print_Data_Sheet").ToString.Trim

            stock_type_Control = dt.Rows(0)("stock_type").ToString.Trim

            import_icon_Control = dt.Rows(0)("import_icon").ToString.Trim

        Catch
            ' Fields assigned before the failing line keep their new values and the rest keep
            ' their old ones, but the form closes anyway.
            Cls_Other_Functions.LocalizedMsgBox("Contact BrimeLia Support to fix your Release Patch !")
            Me.Close()
            ' Close is wrapped in its own empty Try so that an error while closing the connection
            ' cannot escape the handler.
            Try
                con.Close()
            Catch

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Fills the Bts_CB_, L_RB_, T_ and M_ groups of font, bold, italic, size and colour fields,
    ''' plus Frm_BackColor. Colours are six-digit hex text without a prefix, and bold and italic are
    ''' "0"/"1" style flags held as text.
    ''' </summary>
    Public Sub Load_VELTENIX_Layout_Config()


        Try
            sql = " Select Bts_CB_Mouse_Over_Back_Color, 
                    Bts_CB_Font, Bts_CB_Bold, Bts_CB_Italic, Bts_CB_Font_Size, Bts_CB_ForeColor, Bts_CB_BackColor,
                    L_RB_Font, L_RB_Bold, L_RB_Italic, L_RB_Font_Size, L_RB_ForeColor, L_RB_BackColor,
                    T_Font, T_Bold, T_Italic, T_Font_Size, T_ForeColor, T_BackColor,
                    M_Font, M_Bold, M_Italic, M_Font_Size, M_ForeColor, M_BackColor,Frm_BackColor,ID,Template_Name
                    FROM     VELTENIX_Layout_Config
                       Where ID =@ID
                         "
            cmd = New SqlCommand(sql, con)
            ' As in the controls query, a Nothing template ID becomes an empty string so the
            ' parameter always carries a value.
            cmd.Parameters.AddWithValue("@ID", If(Layout_Template_ID, ""))
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()

            ' When no template row matches, every field gets a fixed default and
            ' Layout_Template_ID is left as it was. For example, buttons get Arial 8, foreground
            ' FFF8F8, background ABABAB and hover colour FFD700.
            If dt.Rows.Count = 0 Then


                Bts_CB_Bold = "0"
                Bts_CB_Italic = "0"
                Bts_CB_Font = "Arial"
                Bts_CB_Font_Size = "8"
                Bts_CB_ForeColor = "FFF8F8"
                Bts_CB_BackColor = "ABABAB"
                Bts_CB_Mouse_Over_Back_Color = "FFD700"


                L_RB_Bold = "0"
                L_RB_Italic = "0"
                L_RB_Font = "Arial"
                L_RB_Font_Size = "8"
                L_RB_ForeColor = "000000"
                L_RB_BackColor = "FFF8F8"


                T_Bold = "0"
                T_Italic = "0"
                T_Font = "Arial"
                T_Font_Size = "8"
                T_ForeColor = "000000"
                T_BackColor = "FFF8F8"


                M_Bold = "0"
                M_Italic = "0"
                M_Font = "Arial"
                M_Font_Size = "8"
                M_ForeColor = "000000"
                M_BackColor = "FFF8F8"

                Frm_BackColor = "FFF8F8"
            Else
                ' A DBNull column here yields an empty string rather than a default, so a partly
                ' filled row can leave some fields blank.
                Bts_CB_Font = dt.Rows(0)("Bts_CB_Font").ToString.Trim
                Bts_CB_Bold = dt.Rows(0)("Bts_CB_Bold").ToString.Trim
                Bts_CB_Italic = dt.Rows(0)("Bts_CB_Italic").ToString.Trim
                Bts_CB_Font_Size = dt.Rows(0)("Bts_CB_Font_Size").ToString.Trim
                Bts_CB_ForeColor = dt.Rows(0)("Bts_CB_ForeColor").ToString.Trim
                Bts_CB_BackColor = dt.Rows(0)("Bts_CB_BackColor").ToString.Trim

                Bts_CB_Mouse_Over_Back_Color = dt.Rows(0)("Bts_CB_Mouse_Over_Back_Color").ToString.Trim

                L_RB_Font = dt.Rows(0)("L_RB_Font").ToString.Trim
                L_RB_Bold = dt.Rows(0)("L_RB_Bold").ToString.Trim
                L_RB_Italic = dt.Rows(0)("L_RB_Italic").ToString.Trim
                L_RB_Font_Size = dt.Rows(0)("L_RB_Font_Size").ToString.Trim
                L_RB_ForeColor = dt.Rows(0)("L_RB_ForeColor").ToString.Trim
                L_RB_BackColor = dt.Rows(0)("L_RB_BackColor").ToString.Trim

                T_Font = dt.Rows(0)("T_Font").ToString.Trim

                T_Bold = dt.Rows(0)("T_Bold").ToString.Trim
                T_Italic = dt.Rows(0)("T_Italic").ToString.Trim

                T_Font_Size = dt.Rows(0)("T_Font_Size").ToString.Trim

                T_ForeColor = dt.Rows(0)("T_ForeColor").ToString.Trim
                T_BackColor = dt.Rows(0)("T_BackColor").ToString.Trim


                M_Font = dt.Rows(0)("M_Font").ToString.Trim

                M_Bold = dt.Rows(0)("M_Bold").ToString.Trim

                M_Italic = dt.Rows(0)("M_Italic").ToString.Trim

                M_Font_Size = dt.Rows(0)("M_Font_Size").ToString.Trim

                M_ForeColor = dt.Rows(0)("M_ForeColor").ToString.Trim

                M_BackColor = dt.Rows(0)("M_BackColor").ToString.Trim

                Frm_BackColor = dt.Rows(0)("Frm_BackColor").ToString.Trim

                ' The ID read back from the row is trimmed and written into Layout_Template_ID, so
                ' later reads of that field see the table's value without padding.
                Layout_Template_ID = dt.Rows(0)("ID").ToString.Trim
            End If
        Catch


            ' Unlike the controls loader, a failure here shows no message and does not close the
            ' form. Fields keep whatever values they had, with any partial copy included, and
            ' execution continues to apply the layout.
            Try
                con.Close()
            Catch

            End Try

        End Try
        ' Runs after success, after defaults and after a caught failure alike, so the form is
        ' always restyled from the current field values.
        ControlCustomizer.LayoutConfigFromMain(Me)

    End Sub
    Public Shared Sub Refresh_Layout()
        ' Shared, so it reaches the form through the default instance My.Forms.Frm_Main. VB
        ' creates that instance if it does not exist, and it may differ from a Frm_Main created
        ' with New.
        ControlCustomizer.LayoutConfigFromMain(My.Forms.Frm_Main)
    End Sub

    ''' <summary>
    ''' No Try guards the query, so connection errors and a Counter with no License row, where
    ''' Rows(0) throws, propagate to the caller.
    ''' </summary>
    Public Sub Check_For_Latest_Version()


        sql = "Select Install_Update from License where Counter =@Counter "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Counter", If(Counter, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dt6 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt6)
        con.Close()
        ' A DBNull Install_Update becomes an empty string and is treated like any value other than
        ' "0".
        Dim check_update As String = dt6.Rows(0)("Install_Update").ToString.Trim
        ' Only the exact text "0" offers the update. Any other value, such as "1" or empty,
        ' returns silently.
        If check_update = "0" Then
            Dim usr_Confirmation = MessageBox.Show("Update is ready to be installed, Press Yes to Continue?", " Confirmation", MessageBoxButtons.YesNo)
            ' Answering No skips the update entirely, and nothing is recorded, so the prompt
            ' appears again on the next call while the flag stays "0".
            If usr_Confirmation = System.Windows.Forms.DialogResult.Yes Then
                Try
                    ' A missing or invalid Application_Update_Location makes Process.Start throw.
                    ' In that case the download notice is skipped and the user is told, as for a missing location.
                    Process.Start(Application_Update_Location)
                    ' This notice is shown only after Process.Start returns without throwing.
                    ' Nothing in this method waits for the download or stops the application.
                    Cls_Other_Functions.LocalizedMsgBox("Once the Download is finished, the system will be stopped automatically. In the meantime do not work on the system.")
                Catch
                    Cls_Other_Functions.LocalizedMsgBox("Option Not Configured, Contact Support")
                End Try

            End If
        End If


    End Sub

End Class
