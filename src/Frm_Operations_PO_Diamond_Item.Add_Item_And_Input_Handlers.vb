' Handles the purchase-order diamond item form: picking a category, filtering keys in its numeric
' boxes, and adding the item to inventory. Choosing a category looks up its ID and prefix, builds
' the full prefix, and computes the next reference number from the highest Ref_Number stored under
' that prefix. The Add button depends on that lookup having set Prefix and CT_ID. It validates the
' form, fills blank numeric boxes with "0", checks external reference uniqueness inside a
' transaction, then recomputes the reference number and calls Insert_Product once or once per
' unit. All SQL goes through the shared fields sql, cmd, adp and con, which each step reassigns
' and opens and closes in turn, and the shared flag Transaction_Failed decides whether the insert
' and success steps run.
Partial Public Class Frm_Operations_PO_Diamond_Item
    Inherits Form


    ''' <summary>
    ''' Recomputes the total whenever stock type B changes.
    ''' </summary>
    Private Sub CB_Stock_Type_B_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Stock_Type_B.SelectedIndexChanged

        Cal_Total()

    End Sub

    ''' <summary>
    ''' Resolves the chosen category into CT_ID and Prefix, fills the description, proposes the next
    ''' reference number and loads the category's appraisal template, then moves focus to the
    ''' description.
    ''' </summary>
    Private Sub CB_Category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Category.SelectedIndexChanged
        If CB_Category.Text = "" Then Exit Sub
        sql = " Select ID,Prefix FROM Setup_Category 
                where Category =@Category and delete_flag ='0'  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Category", CB_Category.Text)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' An unconfigured or deleted category is rejected and the combo text is cleared, so no
        ' reference number is proposed.
        If dt.Rows.Count = 0 Then
            LocalizedMsgBox("Missing Category Configuration")
            CB_Category.Text = ""
            Exit Sub
        Else
            CT_ID = dt.Rows(0).ItemArray(0)
            ' The diamond prefix is put in front of the category prefix only when it is set and
            ' Receiver is not "Gold". For example, diamond prefix "D" and category prefix "R" give
            ' "DR"; otherwise the result is just "R".
            If Frm_Main.Prefix_Diamond <> "" And Receiver <> "Gold" Then Prefix = Frm_Main.Prefix_Diamond + dt.Rows(0).ItemArray(1) Else Prefix = dt.Rows(0).ItemArray(1)
            T_Description.Text = CB_Category.Text
        End If


        ' The license prefix is put in front on every path, so license "L" turns "DR" into "LDR".
        Prefix = Frm_LOGO.License_Prefix & Prefix
        'GET MAX REF NUMBER
        Try

            sql = " select Max(Ref_Number) FROM Inventory
                where Prefix=@Prefix "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Prefix", Prefix)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt2 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt2)
            con.Close()

            ' With no rows for this prefix, Max returns DBNull and CInt throws, so the Catch
            ' starts numbering at 101. An existing maximum of 245 gives 246.
            T_Ref_Number.Text = CInt(dt2.Rows(0).ItemArray(0)) + 1
        Catch

            T_Ref_Number.Text = "101"
            ' Closes the connection in case the exception happened after it was opened.
            con.Close()

        End Try

        ' The displayed reference is the full prefix followed by the number, for example "LDR" and
        ' "246" give "LDR246".
        L_Reference.Text = Prefix & T_Ref_Number.Text
        L_Reference.ForeColor = Color.Red

        '\APPRAISAL DETAILS
        Try
            sql = "Select Appraisal_Details from Setup_Appraisal_Details_Templates Where CT_ID =@CT_ID "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@CT_ID", CT_ID)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt2 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt2)
            con.Close()

            ' When the category has no template, the appraisal text is left as it was. Any error
            ' is swallowed, and only a close of the connection is attempted.
            If dt2.Rows.Count > 0 Then T_Appraisal_Details.Text = dt2.Rows(0).ItemArray(0).ToString()
        Catch
            Try
                con.Close()
            Catch

            End Try

        End Try

        T_Description.Focus()

    End Sub

    Private Sub T_Ref_Number_TextChanged(sender As Object, e As EventArgs) Handles T_Ref_Number.TextChanged

    End Sub

    ''' <summary>
    ''' Tagged weight A always mirrors gold weight A. Labor is then recomputed before the total.
    ''' </summary>
    Private Sub T_Weight_Gold_A_TextChanged(sender As Object, e As EventArgs) Handles T_Weight_Gold_A.TextChanged
        T_Tagged_Weight_A.Text = T_Weight_Gold_A.Text

        Cal_Labor()
        Cal_Total()
    End Sub

    ''' <summary>
    ''' Allows digits, Backspace (8), '.' (46) and '-' (45) and blocks everything else. A second '.'
    ''' is blocked once the box already holds one, but '-' may be typed anywhere and more than once.
    ''' Each of the key filters below repeats this rule against its own box's text.
    ''' </summary>
    Private Sub T_Loss_Percentage_A_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_Loss_Percentage_A.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then
            If e.KeyChar = "." Then If T_Loss_Percentage_A.Text.IndexOf(".") > -1 Then e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Weight_Gold_B_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_Weight_Gold_B.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then
            If e.KeyChar = "." Then If T_Weight_Gold_B.Text.IndexOf(".") > -1 Then e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub T_Loss_Percentage_B_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_Loss_Percentage_B.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then
            If e.KeyChar = "." Then If T_Loss_Percentage_B.Text.IndexOf(".") > -1 Then e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_MD_Carat_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_MD_Carat.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then
            If e.KeyChar = "." Then If T_MD_Carat.Text.IndexOf(".") > -1 Then e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_MD_Stone_Count_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_MD_Stone_Count.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then
            If e.KeyChar = "." Then If T_MD_Stone_Count.Text.IndexOf(".") > -1 Then e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_OD_Carat_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_OD_Carat.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then
            If e.KeyChar = "." Then If T_OD_Carat.Text.IndexOf(".") > -1 Then e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub T_OD_Stone_Count_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_OD_Stone_Count.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then
            If e.KeyChar = "." Then If T_OD_Stone_Count.Text.IndexOf(".") > -1 Then e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_CS_Carat_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_CS_Carat.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then
            If e.KeyChar = "." Then If T_CS_Carat.Text.IndexOf(".") > -1 Then e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub T_CS_Stone_Count_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_CS_Stone_Count.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then
            If e.KeyChar = "." Then If T_CS_Stone_Count.Text.IndexOf(".") > -1 Then e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_P_Total_Diamond_Stones_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_P_Total_Diamond_Stones.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then
            If e.KeyChar = "." Then If T_P_Total_Diamond_Stones.Text.IndexOf(".") > -1 Then e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub


    Private Sub T_P_Total_Labor_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_P_Total_Labor.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then
            If e.KeyChar = "." Then If T_P_Total_Labor.Text.IndexOf(".") > -1 Then e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub


    Private Sub T_P_Margin_Profit_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_P_Margin_Profit.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then
            If e.KeyChar = "." Then If T_P_Margin_Profit.Text.IndexOf(".") > -1 Then e.Handled = True
            ' Set whenever an allowed key is typed in the margin box, even a rejected second '.',
            ' because it runs after the Handled check. The selling price filter sets it back to 0,
            ' so the flag records which of the two fields was typed in last.
            Trigger_Discount = 1
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_P_Selling_Price_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_P_Selling_Price.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then
            If e.KeyChar = "." Then If T_P_Selling_Price.Text.IndexOf(".") > -1 Then e.Handled = True
            Trigger_Discount = 0
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Tags the lookup form with Receiver "D PO" before showing it. Show is modeless, so this
    ''' handler returns at once.
    ''' </summary>
    Private Sub B_Load_Client_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BP_Load_Client.Click
        Frm_LookUp.Receiver = "D PO"
        Frm_LookUp.Show()
    End Sub
    ''' <summary>
    ''' Turns each character's Asc code into two uppercase hex digits and joins them. For example,
    ''' "AB" gives 65 and 66, which become "4142". Empty input returns an empty string.
    ''' </summary>
    Public Function StringToHex(ByVal input As String) As String
        Dim sResult As String = ""

        For Each c As Char In input
            sResult &= Asc(c).ToString("X2")
        Next

        Return sResult
    End Function
    ''' <summary>
    ''' Adds the item in three stages: checks mandatory fields, runs the external reference check,
    ''' then inserts and resets the form for the next item.
    ''' </summary>
    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click

        ' The checks run in this order, and the first one that fails shows its message and leaves
        ' the method before anything is written.
        If S_ID = "" Then
            LocalizedMsgBox("Supplier is mandatory", vbInformation + vbOKOnly)
            Exit Sub
        End If

        If T_Ref_Number.Text = "" Then
            LocalizedMsgBox("Reference Number is mandatory", vbInformation + vbOKOnly)
            Exit Sub
        End If
        If CT_ID = "" Then
            LocalizedMsgBox("Category is mandatory", vbInformation + vbOKOnly)
            Exit Sub
        End If

        If T_Description.Text = "" Then
            LocalizedMsgBox("Description is mandatory", vbInformation + vbOKOnly)
            Exit Sub
        End If
        If T_Qty.Text = "" Then
            LocalizedMsgBox("Qty is mandatory", vbInformation + vbOKOnly)
            Exit Sub
        End If


        If CB_Stock_Type_A.Text = "" Then
            LocalizedMsgBox("Stock Type is mandatory!")
            Exit Sub
        End If

        ' Margin profit may be blank only when a fixed selling price is ticked.
        If T_P_Margin_Profit.Text = "" And CB_Fixed_Selling_Price.Checked = False Then
            LocalizedMsgBox("Margin Profit % is mandatory", vbInformation + vbOKOnly)
            Exit Sub
        End If

        If T_P_Selling_Price.Text = "" Then
            LocalizedMsgBox("Selling Price is mandatory", vbInformation + vbOKOnly)
            Exit Sub
        End If

        If CB_Warehouse.Text = "" Then

            LocalizedMsgBox("Warehouse is mandatory", vbInformation + vbOKOnly)
            Exit Sub
        End If

        If T_P_Total_Cost.Text = "" Then
            LocalizedMsgBox("Final Cost Price is mandatory", vbInformation + vbOKOnly)
            Exit Sub
        End If

        ' Item group is required only when the main form's setting is "1".
        If CB_Group.Text = "" And Frm_Main.Item_Group_Mandatory = "1" Then
            LocalizedMsgBox("Item Group is mandatory", vbInformation + vbOKOnly)
            Exit Sub
        End If


        If T_GOLD_OUNCE.Text = "" Or Gold_Buying_18K_Real = "" Then
            LocalizedMsgBox("Gold Ounce Definition is mandatory!")
            Exit Sub
        End If
        ' A zero selling price needs an explicit Yes. The dialog's default button is No.
        If CDbl(T_P_Selling_Price.Text) = CDbl("0") Then
            Dim confirmation As Integer
            confirmation = LocalizedMsgBox("Selling Price is 0, Are you sure you want to Proceed ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm !")
            If confirmation = vbNo Then Exit Sub
        End If

        ' Blank numeric boxes are given "0" so every one holds a number before any database work
        ' starts.
        If T_P_Total_Diamond_Stones.Text = "" Then T_P_Total_Diamond_Stones.Text = "0"

        If T_P_Margin_Profit.Text = "" Then T_P_Margin_Profit.Text = "0"
        If T_P_Margin_Profit_WS.Text = "" Then T_P_Margin_Profit_WS.Text = "0"

        If T_Weight_Gold_A.Text = "" Then T_Weight_Gold_A.Text = "0"
        If T_Weight_Gold_B.Text = "" Then T_Weight_Gold_B.Text = "0"
        If T_Default_Discount.Text = "" Then T_Default_Discount.Text = "0"
        If T_Loss_Percentage_A.Text = "" Then T_Loss_Percentage_A.Text = "0"
        If T_Loss_Percentage_B.Text = "" Then T_Loss_Percentage_B.Text = "0"
        If T_MD_Carat.Text = "" Then T_MD_Carat.Text = "0"
        If T_MD_Stone_Count.Text = "" Then T_MD_Stone_Count.Text = "0"
        If T_P_Total_Labor.Text = "" Then T_P_Total_Labor.Text = "0"
        If T_OD_Carat.Text = "" Then T_OD_Carat.Text = "0"
        If T_OD_Stone_Count.Text = "" Then T_OD_Stone_Count.Text = "0"
        If T_CS_Carat.Text = "" Then T_CS_Carat.Text = "0"
        If T_CS_Stone_Count.Text = "" Then T_CS_Stone_Count.Text = "0"
        If T_Virtual_Cost_Price_Increase.Text = "" Then T_Virtual_Cost_Price_Increase.Text = "0"


        ' Images are handled only in "Local" mode. With a chosen file, the image is created under
        ' the main form's PO directory. Without one, a placeholder name and a fixed gallery folder
        ' are used.
        If Frm_Main.Images_Location = "Local" Then
            If File_Name <> "" Then
                PO_Directory = Frm_Main.PO_Directory
                Create_Image_Purchase_Order()
            Else

                File_Name = "Empty.jpg"
                PO_Directory = "C:\Backoffice\Gallery\"
            End If
        End If
        If T_P_Other1.Text = "" Then T_P_Other1.Text = "0"
        If T_P_Other2.Text = "" Then T_P_Other2.Text = "0"
        If T_P_Other3.Text = "" Then T_P_Other3.Text = "0"
        If T_P_Other4.Text = "" Then T_P_Other4.Text = "0"
        If T_P_Other5.Text = "" Then T_P_Other5.Text = "0"
        If T_P_Other7.Text = "" Then T_P_Other7.Text = "0"
        If T_P_Other6.Text = "" Then T_P_Other6.Text = "0"


        If T_P_Total_Diamond_Stones.Text = "" Then T_P_Total_Diamond_Stones.Text = "0"
        If T_P_Total_Labor.Text = "" Then T_P_Total_Labor.Text = "0"
        If T_P_Polish.Text = "" Then T_P_Polish.Text = "0"
        If T_P_Settings.Text = "" Then T_P_Settings.Text = "0"
        If T_MD_Price_Carat.Text = "" Then T_MD_Price_Carat.Text = "0"
        If T_OD_Price_Carat.Text = "" Then T_OD_Price_Carat.Text = "0"
        If T_CS_Price_Carat.Text = "" Then T_CS_Price_Carat.Text = "0"

        If CB_Show_In_Catalog.Checked = True Then
            Show_Catalog = "1"
        Else
            Show_Catalog = "0"
        End If

        ' The post flag is "1" only when a product ID has been entered.
        If T_Product_ID.Text <> "" Then
            Shopify_Post = "1"
        Else
            Shopify_Post = "0"

        End If
        ' A blank pre-uplift cost takes the current total cost.
        If T_P_TOTAL_COST_BEFORE_UPLIFT.Text = "" Then
            T_P_TOTAL_COST_BEFORE_UPLIFT.Text = T_Total_Cost.Text
        End If
        '==============================================================================
        '1
        'REFERENCE NUMBER CONTROL
        Try
            ' Step 1 runs inside a transaction. Any exception rolls it back and sets
            ' Transaction_Failed to "1", which skips both the insert and the success block below.
            If con.State = ConnectionState.Open Then con.Close()
            transaction = Nothing

            con.Open()
            transaction = con.BeginTransaction()
            Transaction_Failed = "0"

            ' Runs only when Unique_External is 1. The SQL ignores empty external references, so a
            ' blank one never counts as a duplicate. The count is read back through the grid cell
            ' DG_Temp(0, 0).
            If CDbl(Frm_Main.Unique_External) = 1 Then
                sql = " select Count(ID) FROM  Inventory where External_Ref_Number = @External_Ref_Number 
                and delete_flag='0' and External_Ref_Number<>'' "
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim dt2 As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt2)
                DG_Temp.DataSource = dt2
                If DG_Temp(0, 0).Value <> 0 Then
                    LocalizedMsgBox("External_Ref_Number Already Exists!")
                    ' Leaving here still runs the Finally block, which closes the connection, and
                    ' nothing is inserted.
                    Exit Sub
                End If

            End If

            transaction.Commit()
        Catch ex As Exception
            If transaction IsNot Nothing Then transaction.Rollback()
            If con.State = ConnectionState.Open Then con.Close()
            Transaction_Failed = "1"
            LocalizedMsgBox("Operation Failed.")
        Finally
            If con.State = ConnectionState.Open Then con.Close()
        End Try

        '==============================================================================

        '2- Insert Stones If Any
        If Transaction_Failed = "0" Then
            ' Recomputes the reference number just before inserting, unless either barcode flag is
            ' "1", so the number also counts rows added since the category was picked. No rows for
            ' the prefix gives 101.
            If New_Barcode_Flag <> "1" And Existing_Barcode_Flag <> "1" Then
                'GET MAX REF NUMBER
                Try

                    sql = " select Max(Ref_Number) FROM Inventory where Prefix=@Prefix "
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Prefix", Prefix)
                    adp = New SqlClient.SqlDataAdapter(cmd)
                    Dim dt2 As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt2)
                    con.Close()
                    DG_Temp.DataSource = dt2
                    If IsDBNull(dt2.Rows(0).ItemArray(0)) Then T_Ref_Number.Text = "101" Else T_Ref_Number.Text = CInt(DG_Temp(0, 0).Value.ToString()) + 1
                Catch

                    con.Close()
                    LocalizedMsgBox("Operation Failed.")
                    Exit Sub

                End Try

            End If

            ' If Single_Product is not "1", one Insert_Product call records the quantity as
            ' entered.
            If Frm_Main.Single_Product <> "1" Then
                Insert_Product()
            Else

                ' In single-product mode, the quantity becomes a loop count and each pass inserts
                ' one unit. A quantity of 3 gives three inserts of quantity 1, with the reference
                ' number recomputed after each. Because the loop is Do…Loop While, a quantity of 0
                ' or less still inserts one unit.
                Dim n As Integer = 0
                Dim counter As Integer = CInt(T_Qty.Text)
                T_Qty.Text = "1"


                Do
                    ' Cleared before every insert so a pass does not carry over the ID from the
                    ' previous pass.
                    Inventory_ID = ""
                    Insert_Product()
                    'GET MAX REF NUMBER
                    Try
                        sql = " select Max(Ref_Number) FROM Inventory where Prefix=@Prefix "
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Prefix", Prefix)
                        adp = New SqlClient.SqlDataAdapter(cmd)
                        Dim dt2 As New DataTable
                        con.Open()
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(dt2)
                        con.Close()
                        DG_Temp.DataSource = dt2
                        If IsDBNull(dt2.Rows(0).ItemArray(0)) Then T_Ref_Number.Text = "101" Else T_Ref_Number.Text = CInt(DG_Temp(0, 0).Value.ToString()) + 1
                    Catch

                        con.Close()
                        LocalizedMsgBox("Operation Failed.")
                        ' A failure here leaves the method with the earlier units already inserted
                        ' and no success message shown.
                        Exit Sub

                    End Try
                    n = n + 1
                Loop While n < counter
            End If

        End If

        ' Only step 1 sets Transaction_Failed, because failures in step 2 leave the method
        ' directly.
        If Transaction_Failed = "0" Then
            LocalizedMsgBox("Item Added successfully", vbInformation + vbOKOnly)
            Load_Monture_Grid()
            Clear_Fields()
            Check_Stones_Other_Details = "0"
            ' Unless Existing_Barcode_Flag is 1, the category handler runs again to propose the
            ' next reference number and description for the following item.
            If Existing_Barcode_Flag <> 1 Then CB_Category_SelectedIndexChanged(Nothing, Nothing)
        End If


    End Sub
End Class
