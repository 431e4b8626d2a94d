' Dialog for adding, editing or soft-deleting one repair description record in
' Setup_Description_Repairs, and for placing that record's ID into one cell of the fast-sales
' layout table da_fast_sales_Repairs. Before showing the form, the caller sets Service_ID. The
' Load handler then fills the supplier list and, for an existing ID, copies the stored row into
' the controls. The save and delete buttons write the record first and then write the resulting
' ID, or "0" on delete, into the cell chosen by the Column, Row, Header and Header_Row values held
' on Frm_Setup_Services_Repairs. After that they reload that form's grid and close. Every query
' opens and closes the single shared connection con, which the Load handler creates, so no
' database handler can run before Load.
Imports System.Data.SqlClient

Public Class Frm_Setup_Service_Details_Repairs
    ''' <summary>
    ''' Set by the caller before the form loads. "0" or an empty string means a new record, and any
    ''' other value is the ID of the row to edit. A successful insert replaces it with the new
    ''' identity, and a delete resets it to "0".
    ''' </summary>
    Public Service_ID As String
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim OpenFileDialog1 As New OpenFileDialog()
    ''' <summary>
    ''' Text of the form "A,R,G,B" for the sample button's fore and back colours, such as
    ''' "255,0,0,0" for opaque black. These strings are what gets saved to Fore_Color and
    ''' Back_Color.
    ''' </summary>
    Dim Discount_Flag As String
    Dim Package_Offer As String
    Dim Fore As String
    Dim Back As String
    Dim Double_Service As String
    Dim Bundle_Offer As String
    ''' <summary>
    ''' "1" when an existing record was loaded, "0" for a new one. It selects which
    ''' duplicate-description query the save button runs.
    ''' </summary>
    Dim Existing_Flag As String
    ''' <summary>
    ''' Description as it was when the record was loaded. The duplicate check uses it so that saving
    ''' an edited record under its own unchanged name is not counted as a clash.
    ''' </summary>
    Dim Existing_Description As String
    Public Directory As String
    Public File_Name As String
    Public Image_Flag As String
    Dim Service_Directory As String
    Dim Existing_Directory As String
    Dim Scaled_Item As String
    ''' <summary>
    ''' Supplier ID resolved from the supplier combo box text. It is cleared to "" when no live
    ''' supplier matches, and saved as "0" when empty.
    ''' </summary>
    Dim S_ID As String
    Dim A_ID As String
    Dim Link_Account_Flag As String
    ''' <summary>
    ''' "1" while linking to stock is switched on. In that state the save button refuses to proceed
    ''' until Imported_Stock is "1", which only a successful barcode import sets.
    ''' </summary>
    Dim Link_Stock_Flag As String
    Dim Imported_Stock As String
    Dim Barcode As String
    Dim Invoice_Display_Flag As String
    ''' <summary>
    ''' Soft-deletes the record by flagging it and stamping the user and time, so the row stays in
    ''' the table. It then writes "0" into the layout cell to empty that slot.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Try
            If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Description Entry ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm Delete !") = MsgBoxResult.Yes Then
                sql = " update Setup_Description_Repairs set delete_Flag='1',delete_user=@Delete_User,delete_date=@Delete_Date  where id= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
                ' A null Service_ID is sent as an empty string, which matches no ID.
                cmd.Parameters.AddWithValue("@ID", If(Service_ID, ""))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                Service_ID = "0"
                If Frm_Setup_Services_Repairs.Column = "1" Then
                    ' The type value combines the header and header row as Header + 7 ×
                    ' (Header_Row − 1). For example, Header "3" on Header_Row "2" gives 3 + 7 =
                    ' 10. Column "1" to "6" picks which of C1 to C6 receives the value. A
                    ' non-numeric Header or Header_Row makes CInt throw, which the Catch reports.
                    sql = "update da_fast_sales_Repairs set C1 = N'" & Service_ID & "' where row ='" & Frm_Setup_Services_Repairs.Row & "' and type ='" & CInt(Frm_Setup_Services_Repairs.Header) + (7 * (CInt(Frm_Setup_Services_Repairs.Header_Row) - 1)) & "'"
                ElseIf Frm_Setup_Services_Repairs.Column = "2" Then
                    sql = "update da_fast_sales_Repairs set C2 = N'" & Service_ID & "' where row ='" & Frm_Setup_Services_Repairs.Row & "' and type ='" & CInt(Frm_Setup_Services_Repairs.Header) + (7 * (CInt(Frm_Setup_Services_Repairs.Header_Row) - 1)) & "'"
                ElseIf Frm_Setup_Services_Repairs.Column = "3" Then
                    sql = "update da_fast_sales_Repairs set C3 = N'" & Service_ID & "' where row ='" & Frm_Setup_Services_Repairs.Row & "' and type ='" & CInt(Frm_Setup_Services_Repairs.Header) + (7 * (CInt(Frm_Setup_Services_Repairs.Header_Row) - 1)) & "'"
                ElseIf Frm_Setup_Services_Repairs.Column = "4" Then
                    sql = "update da_fast_sales_Repairs set C4 = N'" & Service_ID & "' where row ='" & Frm_Setup_Services_Repairs.Row & "' and type ='" & CInt(Frm_Setup_Services_Repairs.Header) + (7 * (CInt(Frm_Setup_Services_Repairs.Header_Row) - 1)) & "'"
                ElseIf Frm_Setup_Services_Repairs.Column = "5" Then
                    sql = "update da_fast_sales_Repairs set C5 = N'" & Service_ID & "' where row ='" & Frm_Setup_Services_Repairs.Row & "' and type ='" & CInt(Frm_Setup_Services_Repairs.Header) + (7 * (CInt(Frm_Setup_Services_Repairs.Header_Row) - 1)) & "'"
                ElseIf Frm_Setup_Services_Repairs.Column = "6" Then
                    sql = "update da_fast_sales_Repairs set C6 = N'" & Service_ID & "' where row ='" & Frm_Setup_Services_Repairs.Row & "' and type ='" & CInt(Frm_Setup_Services_Repairs.Header) + (7 * (CInt(Frm_Setup_Services_Repairs.Header_Row) - 1)) & "'"
                End If
                cmd = New SqlCommand(sql, con)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                Frm_Setup_Services_Repairs.Load_Grid()
                Me.Close()
            End If
        Catch ex As Exception
            ' The failing command may have left the connection open, so it is closed before the
            ' error is shown.
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, " ")
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the selected supplier's live ID. When no row comes back, DG.Item(0, 0) throws, and
    ''' the Catch clears both the combo text and S_ID, so a name that does not match is never kept.
    ''' </summary>
    Private Sub CB_Supplier_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Supplier.SelectedIndexChanged
        Try
            sql = " Select ID FROM Suppliers where Name =@Name and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", CB_Supplier.Text)
            adp = New SqlDataAdapter(cmd)
            Dim Temp_Table As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Temp_Table)
            con.Close()
            DG.DataSource = Temp_Table
            S_ID = DG.Item(0, 0).Value.ToString
        Catch
            CB_Supplier.Text = ""
            S_ID = ""
        End Try
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Starts the dialog at the current back colour. Cancelling leaves both the sample and Back
        ' unchanged.
        Dim colordialogfirst As New ColorDialog()
        colordialogfirst.Color = B_Sample.BackColor
        Dim Str As String
        Dim dr As DialogResult = colordialogfirst.ShowDialog()
        If dr = DialogResult.OK Then
            B_Sample.BackColor = colordialogfirst.Color
            Str = colordialogfirst.Color.A.ToString() & "," & colordialogfirst.Color.R.ToString() & "," & colordialogfirst.Color.G.ToString() & "," & colordialogfirst.Color.B.ToString()
            Back = Str
        End If
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Same as the back-colour picker, but for the foreground colour, which is stored in Fore.
        Dim colordialogfirst As New ColorDialog()
        colordialogfirst.Color = B_Sample.ForeColor
        Dim Str As String
        Dim dr As DialogResult = colordialogfirst.ShowDialog()
        If dr = DialogResult.OK Then
            B_Sample.ForeColor = colordialogfirst.Color
            Str = colordialogfirst.Color.A.ToString() & "," & colordialogfirst.Color.R.ToString() & "," & colordialogfirst.Color.G.ToString() & "," & colordialogfirst.Color.B.ToString()
            Fore = Str
        End If
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Checks run in order and stop at the first failure, so nothing is written until
        ' description, both prices and, when stock is linked, an imported item are all present.
        If T_Description.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Description can not be Empty", MsgBoxStyle.Information, " ")
            Exit Sub
        End If
        If T_Cost_Price.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Cost Price can not be Empty", MsgBoxStyle.Information, " ")
            Exit Sub
        End If
        If T_Selling_Price.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Selling Price can not be Empty", MsgBoxStyle.Information, " ")
            Exit Sub
        End If
        If Link_Stock_Flag = "1" And Imported_Stock = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Stock Import is mandatory", MsgBoxStyle.Information, " ")
            Exit Sub
        End If
        Dim Count_Value, Existing_ID As String
        ' A new record clashes with any live row that has the same description. An edited record
        ' renamed from "Battery" to "Screen" clashes only if another live row is already named
        ' "Screen". Keeping the name "Battery" matches only its own row, which the <> condition
        ' excludes.
        If Existing_Flag = "0" Then
            sql = " select count(ID)FROM Setup_Description_Repairs where Description=@Description  and delete_flag='0' "
        ElseIf Existing_Flag = "1" Then
            sql = " select count(ID)FROM Setup_Description_Repairs where Description <>@Existing_Description
                and  Description=@Description  and delete_flag='0' "
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        cmd.Parameters.AddWithValue("@Existing_Description", If(Existing_Description, ""))
        adp = New SqlDataAdapter(cmd)
        Dim Temp_Table As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Temp_Table)
        con.Close()
        ' COUNT always returns one row, so Rows(0) exists even when there are no matches.
        Count_Value = Temp_Table.Rows(0).ItemArray(0).ToString
        If Count_Value <> "0" Then
            Cls_Other_Functions.LocalizedMsgBox("Description Already Exists!", MsgBoxStyle.Information, " ")
            Exit Sub
        End If
        ' Fills empty optional values with "0" so the insert or update receives a value for each
        ' of these columns.
        If T_VAT_Percentage.Text = "" Then T_VAT_Percentage.Text = "0"
        If Link_Stock_Flag = "" Then Link_Stock_Flag = "0"
        Image_Flag = "1"
        If T_Cost_Price.Text = "" Then T_Cost_Price.Text = "0"
        If S_ID = "" Then S_ID = "0"
        ' Both "0" and "" mean the record does not exist yet, so an insert is run. SCOPE_IDENTITY
        ' returns the new ID in the same batch.
        If Service_ID = "0" Or Service_ID = "" Then
            sql = "insert into Setup_Description_Repairs (S_ID,Description,Cost_Price,Selling_Price,Delete_Flag,
                            Link_Stock,Barcode,Fore_Color,Back_Color,Vat_Percentage) values (@S_ID,@Description,@Cost_Price,@Selling_Price,'0'
                    ,@Link_Stock,@Barcode,@Fore_Color,@Back_Color,@Vat_Percentage) ; SELECT SCOPE_IDENTITY()"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@S_ID", S_ID)
            cmd.Parameters.AddWithValue("@Description", T_Description.Text)
            cmd.Parameters.AddWithValue("@Cost_Price", T_Cost_Price.Text)
            cmd.Parameters.AddWithValue("@Selling_Price", T_Selling_Price.Text)
            cmd.Parameters.AddWithValue("@Link_Stock", Link_Stock_Flag)
            cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
            cmd.Parameters.AddWithValue("@Fore_Color", If(Fore, ""))
            cmd.Parameters.AddWithValue("@Back_Color", If(Back, ""))
            cmd.Parameters.AddWithValue("@Vat_Percentage", T_VAT_Percentage.Text)
            Try
                con.Open()
                ' The returned identity becomes Service_ID, so the layout cell below receives the
                ' newly created ID rather than "0".
                Service_ID = cmd.ExecuteScalar()
            Catch ex As Exception
                Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, " ")
                ' On a failed insert or update the method returns before touching the layout
                ' table. The Finally still closes the connection.
                Exit Sub
            Finally
                con.Close()
            End Try
        Else
            Image_Flag = "1"
            ' Overwrites all editable columns of the row with ID = Service_ID. Delete_Flag is left
            ' as it is.
            sql = "Update Setup_Description_Repairs 
                    set  S_ID=@S_ID, Description=@Description,  Selling_Price=@Selling_Price,Cost_Price=@Cost_Price,Vat_Percentage=@Vat_Percentage
                            ,Link_Stock=@Link_Stock,Barcode =@Barcode ,Fore_Color=@Fore_Color, Back_Color =@Back_Color where ID= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@S_ID", S_ID)
            cmd.Parameters.AddWithValue("@Description", T_Description.Text)
            cmd.Parameters.AddWithValue("@Selling_Price", T_Selling_Price.Text)
            cmd.Parameters.AddWithValue("@Cost_Price", T_Cost_Price.Text)
            cmd.Parameters.AddWithValue("@Vat_Percentage", T_VAT_Percentage.Text)
            cmd.Parameters.AddWithValue("@Link_Stock", Link_Stock_Flag)
            cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
            cmd.Parameters.AddWithValue("@Fore_Color", If(Fore, ""))
            cmd.Parameters.AddWithValue("@Back_Color", If(Back, ""))
            cmd.Parameters.AddWithValue("@ID", Service_ID)
            Try
                con.Open()
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, " ")
                Exit Sub
            Finally
                con.Close()
            End Try
        End If
        ' Same cell addressing as in the delete handler. Here it stores the saved record's ID so
        ' the fast-sales grid shows this entry in the chosen slot.
        If Frm_Setup_Services_Repairs.Column = "1" Then
            sql = "update da_fast_sales_Repairs set C1 = N'" & Service_ID & "' where row ='" & Frm_Setup_Services_Repairs.Row & "' and type ='" & CInt(Frm_Setup_Services_Repairs.Header) + (7 * (CInt(Frm_Setup_Services_Repairs.Header_Row) - 1)) & "'"
        ElseIf Frm_Setup_Services_Repairs.Column = "2" Then
            sql = "update da_fast_sales_Repairs set C2 = N'" & Service_ID & "' where row ='" & Frm_Setup_Services_Repairs.Row & "' and type ='" & CInt(Frm_Setup_Services_Repairs.Header) + (7 * (CInt(Frm_Setup_Services_Repairs.Header_Row) - 1)) & "'"
        ElseIf Frm_Setup_Services_Repairs.Column = "3" Then
            sql = "update da_fast_sales_Repairs set C3 = N'" & Service_ID & "' where row ='" & Frm_Setup_Services_Repairs.Row & "' and type ='" & CInt(Frm_Setup_Services_Repairs.Header) + (7 * (CInt(Frm_Setup_Services_Repairs.Header_Row) - 1)) & "'"
        ElseIf Frm_Setup_Services_Repairs.Column = "4" Then
            sql = "update da_fast_sales_Repairs set C4 = N'" & Service_ID & "' where row ='" & Frm_Setup_Services_Repairs.Row & "' and type ='" & CInt(Frm_Setup_Services_Repairs.Header) + (7 * (CInt(Frm_Setup_Services_Repairs.Header_Row) - 1)) & "'"
        ElseIf Frm_Setup_Services_Repairs.Column = "5" Then
            sql = "update da_fast_sales_Repairs set C5 = N'" & Service_ID & "' where row ='" & Frm_Setup_Services_Repairs.Row & "' and type ='" & CInt(Frm_Setup_Services_Repairs.Header) + (7 * (CInt(Frm_Setup_Services_Repairs.Header_Row) - 1)) & "'"
        ElseIf Frm_Setup_Services_Repairs.Column = "6" Then
            sql = "update da_fast_sales_Repairs set C6 = N'" & Service_ID & "' where row ='" & Frm_Setup_Services_Repairs.Row & "' and type ='" & CInt(Frm_Setup_Services_Repairs.Header) + (7 * (CInt(Frm_Setup_Services_Repairs.Header_Row) - 1)) & "'"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' Reloads the parent form's grid before closing so that it shows the new cell value.
        Frm_Setup_Services_Repairs.Load_Grid()
        Me.Close()
    End Sub
    Private Sub T_Price_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Selling_Price.KeyPress
        ' Allows digits, backspace (8) and one decimal point (46). Typing "." into "12.5" is
        ' rejected because the text already contains a point. Any other key is swallowed by
        ' setting Handled.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Selling_Price.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                    Exit Sub
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Switches the stock panel and link flag on or off. The off branch also discards the barcode,
    ''' the import state and the check mark, so a later save cannot use a stale import.
    ''' </summary>
    Private Sub CB_Link_To_Stock_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Link_To_Stock.CheckedChanged
        If CB_Link_To_Stock.Visible = True Then
            P_Stock.Visible = True
            Link_Stock_Flag = "1"
        Else
            P_Stock.Visible = False
            T_Barcode.Clear()
            Link_Stock_Flag = "0"
            Imported_Stock = ""
            P_Checked.Visible = False
            Barcode = ""
        End If
    End Sub
    ''' <summary>
    ''' Finds a live inventory item by the typed barcode. With no match, Rows(0) throws and the
    ''' Catch shows the message without changing any state.
    ''' </summary>
    Private Sub B_Import_Click(sender As Object, e As EventArgs) Handles B_Import.Click
        Try
            sql = "Select Barcode,Description
                    From Inventory where Barcode=@Barcode and Delete_Flag='0' "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
            adp = New SqlDataAdapter(cmd)
            Dim Temp_Table As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Temp_Table)
            con.Close()
            ' An imported item takes the inventory description and zero prices. Setting
            ' Imported_Stock to "1" is what lets a stock-linked save pass validation.
            T_Description.Text = Temp_Table.Rows(0).ItemArray(1).ToString
            T_Cost_Price.Text = "0"
            T_Selling_Price.Text = "0"
            Imported_Stock = "1"
            Barcode = T_Barcode.Text
            P_Checked.Visible = True
        Catch
            Cls_Other_Functions.LocalizedMsgBox("Invalid Stock item")
        End Try
    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Same numeric filter as the selling price box: digits, backspace and at most one decimal
    ''' point.
    ''' </summary>
    Private Sub T_Cost_Price_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Cost_Price.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Cost_Price.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                    Exit Sub
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub T_Barcode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Barcode.KeyPress
        ' Swallows the apostrophe key (39) so it never reaches the barcode text.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
    Private Sub T_Duration_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Accepts only digits and backspace.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub CB_Category_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Marks every key as handled, so nothing typed through this handler reaches the control.
        e.Handled = True
    End Sub
    ''' <summary>
    ''' Resets the sample button to black text on white and sets Fore and Back to the matching
    ''' strings, "255,0,0,0" and "255,255,255,255". A new record saved without picking colours is
    ''' therefore stored with these values.
    ''' </summary>
    Public Sub Default_Color()
        B_Sample.ForeColor = Color.Black
        B_Sample.BackColor = Color.White
        Dim colordialogfirst As New ColorDialog(), colordialogFirst2 As New ColorDialog
        Dim Str As String
        colordialogFirst2.Color = Color.White
        Str = colordialogFirst2.Color.A.ToString() & "," & colordialogFirst2.Color.R.ToString() & "," & colordialogFirst2.Color.G.ToString() & "," & colordialogFirst2.Color.B.ToString()
        Back = Str
        colordialogfirst.Color = Color.Black
        Str = colordialogfirst.Color.A.ToString() & "," & colordialogfirst.Color.R.ToString() & "," & colordialogfirst.Color.G.ToString() & "," & colordialogfirst.Color.B.ToString()
        Fore = Str
        B_Sample.Text = "Sample"
    End Sub
    Private Sub Frm_Setup_Service_Details_Repairs_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is the first entry in the application's appSettings.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        ' Defaults are applied first, and an existing record's stored colours then override them
        ' further down.
        Default_Color()
        CB_Supplier.Items.Clear()
        sql = " select Name  FROM Suppliers  where delete_flag='0'   order by Name  asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim Temp_Table As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Temp_Table)
        con.Close()
        DG.DataSource = Temp_Table
        Try
            ' Copies supplier names from the bound grid into the combo box. Any exception, such as
            ' indexing past the rows, ends the loop silently and keeps the names added so far.
            Dim I As Integer = 0
            Do
                CB_Supplier.Items.Add(DG.Item(0, I).Value.ToString)
                I = I + 1
            Loop Until I = DG.Rows.Count - 1
        Catch
        End Try
        ' Only a real ID loads stored values. Otherwise the form stays blank and Existing_Flag
        ' marks it as new for the duplicate check.
        If Service_ID <> "0" And Service_ID <> "" Then
            Existing_Flag = "1"
            sql = " Select  ID,Description,Cost_Price,Selling_Price ,Link_Stock,Barcode ,Fore_Color,Back_Color,VAT_Percentage,S_ID 
          FROM Setup_Description_Repairs where ID=@ID "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", Service_ID)
            adp = New SqlDataAdapter(cmd)
            Dim Temp_Table3 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Temp_Table3)
            con.Close()
            DG.DataSource = Temp_Table3
            ' Grid column indexes follow the SELECT order: 1 Description, 2 Cost_Price, 3
            ' Selling_Price, 4 Link_Stock, 5 Barcode, 6 Fore_Color, 7 Back_Color, 8
            ' VAT_Percentage. S_ID is read by name.
            T_Description.Text = DG.Item(1, 0).Value.ToString
            Existing_Description = DG.Item(1, 0).Value.ToString
            T_Selling_Price.Text = DG.Item(3, 0).Value.ToString
            T_Cost_Price.Text = DG.Item(2, 0).Value.ToString
            S_ID = DG.Item("S_ID", 0).Value.ToString.Trim
            If DG.Item(4, 0).Value.ToString.Trim = "1" Then
                ' Setting Checked can raise CheckedChanged, whose branches may clear the barcode.
                ' The barcode is therefore assigned after the check box so the stored value
                ' survives.
                CB_Link_To_Stock.Checked = True
                T_Barcode.Text = DG.Item(5, 0).Value.ToString.Trim
                P_Stock.Visible = True
            Else
                CB_Link_To_Stock.Checked = False
                T_Barcode.Clear()
                P_Stock.Visible = False
            End If
            Fore = DG.Item(6, 0).Value.ToString.Trim
            Back = DG.Item(7, 0).Value.ToString.Trim
            T_VAT_Percentage.Text = DG.Item(8, 0).Value.ToString.Trim
            Try
                ' The stored colour strings are passed to fn_Get_Color.Get_Color. If that throws,
                ' the sample keeps the default colours.
                B_Sample.ForeColor = fn_Get_Color.Get_Color(Fore)
                B_Sample.BackColor = fn_Get_Color.Get_Color(Back)
            Catch
            End Try
            If S_ID <> "0" Then
                sql = "Select Name from Suppliers where ID=@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", S_ID)
                adp = New SqlDataAdapter(cmd)
                Dim Temp_Table2 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(Temp_Table2)
                con.Close()
                ' Setting the combo text raises TextChanged, which resolves S_ID again from the
                ' supplier name.
                CB_Supplier.Text = Temp_Table2.Rows(0)("Name").ToString
            End If
        Else
            Existing_Flag = "0"
        End If


    End Sub
    ''' <summary>
    ''' Mirrors the SelectedIndexChanged lookup, so typed names are resolved too. Clearing the text
    ''' in the Catch raises this handler again with an empty name.
    ''' </summary>
    Private Sub CB_Supplier_TextChanged(sender As Object, e As EventArgs) Handles CB_Supplier.TextChanged
        Try
            sql = " Select ID FROM Suppliers where Name =@Name and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", CB_Supplier.Text)
            adp = New SqlDataAdapter(cmd)
            Dim Temp_Table As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Temp_Table)
            con.Close()
            DG.DataSource = Temp_Table
            S_ID = DG.Item(0, 0).Value.ToString
        Catch
            CB_Supplier.Text = ""
            S_ID = ""
        End Try
    End Sub
End Class
