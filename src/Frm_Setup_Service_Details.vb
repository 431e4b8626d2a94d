' Edits one Setup_Description entry for the services grid. On load it reads the row named by
' Service_ID into the grid DG and fills the form from it. Save checks the inputs and rejects a
' duplicate description, then inserts or updates the row and writes the resulting ID into a
' da_fast_sales cell chosen from Frm_Setup_Services' Column, Row, Header and Header_Row. Delete
' flags the row and writes "0" into that same cell. Every command shares the connection created in
' the Load handler and opens and closes it around each call, so Load must run before any button is
' used.
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_Setup_Service_Details
    ''' <summary>
    ''' "0" or empty means a new entry. After an insert it holds the SCOPE_IDENTITY value, and after
    ''' a delete it is reset to "0".
    ''' </summary>
    Public Service_ID As String
    Dim sql As String
    ''' <summary>
    ''' Created in the Load handler from the first appSettings entry; each handler opens and closes
    ''' it around its own commands.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim OpenFileDialog1 As New OpenFileDialog()
    Dim Discount_Flag As String
    Dim Package_Offer As String
    ''' <summary>
    ''' Fore and Back hold colours as "A,R,G,B" text, e.g. black is "255,0,0,0", and are saved as
    ''' Fore_Color and Back_Color.
    ''' </summary>
    Dim Fore As String
    Dim Back As String
    Dim Double_Service As String
    Dim Bundle_Offer As String
    ''' <summary>
    ''' "1" when Load read an existing row, so the duplicate check in Button3_Click excludes
    ''' Existing_Description; "0" for a new entry.
    ''' </summary>
    Dim Existing_Flag As String
    Dim Existing_Description As String
    Public Directory As String
    Public File_Name As String
    Public Image_Flag As String
    Dim Service_Directory As String
    Dim Existing_Directory As String
    Dim Scaled_Item As String
    Dim Dynamic_Pricing As String
    Dim A_ID As String
    Dim Link_Account_Flag As String
    ''' <summary>
    ''' "1" or "0" once CB_Link_To_Stock changes; it stays empty if the checkbox never changes, and
    ''' Button3_Click turns empty into "0".
    ''' </summary>
    Dim Link_Stock_Flag As String
    ''' <summary>
    ''' "1" after a successful import or after loading a linked row; a linked entry cannot be saved
    ''' while this is empty.
    ''' </summary>
    Dim Imported_Stock As String
    Dim Barcode As String
    Dim Invoice_Display_Flag As String
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Try
            ' vbDefaultButton2 makes No the default answer, so pressing Enter does not delete.
            Dim response = LocalizedMsgBox("Are you sure you want to Delete the Description Entry ?", vbQuestion + vbYesNo + vbDefaultButton2, "Confirm Delete !")
            If response = vbYes Then
                ' The row is kept and only flagged with delete_Flag = '1', the upper-cased login
                ' user and the current time as text.
                sql = " update Setup_Description set delete_Flag='1',delete_user=@delete_user,delete_date=@delete_date  where id= @id"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@delete_user", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@delete_date", CStr(Now))
                cmd.Parameters.AddWithValue("@id", Service_ID & "")
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                ' Setting this to "0" before the grid update makes the fast-sales cell point at no
                ' service.
                Service_ID = "0"
                ' Column "1" to "6" selects which of C1 to C6 in the fast-sales row receives the
                ' ID.
                If Frm_Setup_Services.Column = "1" Then
                    sql = "update da_fast_sales set C1 = @service_id where row =@row and type =@type"
                ElseIf Frm_Setup_Services.Column = "2" Then
                    sql = "update da_fast_sales set C2 = @service_id where row =@row and type =@type"
                ElseIf Frm_Setup_Services.Column = "3" Then
                    sql = "update da_fast_sales set C3 = @service_id where row =@row and type =@type"
                ElseIf Frm_Setup_Services.Column = "4" Then
                    sql = "update da_fast_sales set C4 = @service_id where row =@row and type =@type"
                ElseIf Frm_Setup_Services.Column = "5" Then
                    sql = "update da_fast_sales set C5 = @service_id where row =@row and type =@type"
                ElseIf Frm_Setup_Services.Column = "6" Then
                    sql = "update da_fast_sales set C6 = @service_id where row =@row and type =@type"
                End If
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@service_id", Service_ID)
                cmd.Parameters.AddWithValue("@row", Frm_Setup_Services.Row & "")
                ' The type combines header and header row, e.g. Header 3 on Header_Row 2 gives 3 +
                ' 7 * (2 - 1) = 10.
                cmd.Parameters.AddWithValue("@type", CStr(CInt(Frm_Setup_Services.Header) + 7 * (CInt(Frm_Setup_Services.Header_Row) - 1)))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                ' The parent grid is reloaded before this form closes, so it shows the cleared
                ' cell.
                Frm_Setup_Services.Load_Grid()
                Close()
            End If
        Catch ex As Exception
            ' Closing here lets later commands open the shared connection again; Close on a
            ' connection that is already closed does nothing.
            con.Close()
            LocalizedMsgBox(ex.Message, vbExclamation, " ")
        End Try
    End Sub
    ''' <summary>
    ''' Background colour picker: it starts from the sample's current colour and, on OK, shows the
    ''' choice and stores it in Back as "A,R,G,B".
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim c As ColorDialog = New ColorDialog
        c.Color = B_Sample.BackColor
        If c.ShowDialog() = Windows.Forms.DialogResult.OK Then
            B_Sample.BackColor = c.Color
            ' e.g. opaque red becomes "255,255,0,0".
            Back = c.Color.A.ToString + "," + c.Color.R.ToString + "," + c.Color.G.ToString + "," + c.Color.B.ToString
        End If
    End Sub
    ''' <summary>
    ''' Same as Button2_Click but for the text colour, which is stored in Fore.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim c As ColorDialog = New ColorDialog
        c.Color = B_Sample.ForeColor
        If c.ShowDialog() = Windows.Forms.DialogResult.OK Then
            B_Sample.ForeColor = c.Color
            Fore = c.Color.A.ToString + "," + c.Color.R.ToString + "," + c.Color.G.ToString + "," + c.Color.B.ToString
        End If
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Required fields are checked in order, and the first failure shows a message and stops
        ' the save.
        If T_Description.Text = "" Then
            LocalizedMsgBox("Description can not be Empty", vbInformation, " ")
            Exit Sub
        ElseIf T_Cost_Price.Text = "" Then
            LocalizedMsgBox("Cost Price can not be Empty", vbInformation, " ")
            Exit Sub
        ElseIf T_Selling_Price.Text = "" Then
            LocalizedMsgBox("Selling Price can not be Empty", vbInformation, " ")
            Exit Sub
        ElseIf Link_Stock_Flag = "1" And Imported_Stock = "" Then
            LocalizedMsgBox("Stock Import is mandatory", vbInformation, " ")
            Exit Sub
        End If
        ' With Existing_Flag "1", a row still carrying the original description is excluded, so
        ' re-saving "Wash" unchanged counts 0 matches. Renaming it to another active description
        ' counts at least 1.
        If Existing_Flag = "0" Then 'CHECK FOR EXISTING DESCRIPTION
            sql = " select count(ID)FROM Setup_Description where Description=@description  and delete_flag='0' "
        ElseIf Existing_Flag = "1" Then
            sql = " select count(ID)FROM Setup_Description where Description <>@existing_description
                and  Description=@description  and delete_flag='0' "
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@description", T_Description.Text)
        cmd.Parameters.AddWithValue("@existing_description", Existing_Description & "")
        adp = New SqlDataAdapter(cmd)
        Dim DT As New Data.DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)
        con.Close()
        ' The single cell holds the count, and anything other than "0" means another active row
        ' already uses this description.
        If DT.Rows(0).ItemArray(0).ToString <> "0" Then
            LocalizedMsgBox("Description Already Exists!", vbInformation, " ")
            Exit Sub
        End If
        ' An empty VAT field is saved as "0" and also shown as "0" on the form.
        If T_VAT_Percentage.Text = "" Then
            T_VAT_Percentage.Text = "0"
        End If
        ' The flag is empty when the checkbox never raised CheckedChanged, e.g. on a new entry
        ' left unlinked.
        If Link_Stock_Flag = "" Then
            Link_Stock_Flag = "0"
        End If


        Image_Flag = "1"
        If T_Cost_Price.Text = "" Then
            T_Cost_Price.Text = "0"
        End If
        ' The checkbox state is stored as "1" or "0" text.
        If CB_Dynamic_Service.Checked Then
            Dynamic_Pricing = "1"
        Else
            Dynamic_Pricing = "0"
        End If
        If Service_ID = "0" Or Service_ID = "" Then
            ' SCOPE_IDENTITY returns the ID generated by this insert, and ExecuteScalar assigns it
            ' to Service_ID so the grid update below can use it.
            sql = "insert into Setup_Description (Dynamic_Pricing,Description,Cost_Price,Selling_Price,Delete_Flag,
                            Link_Stock,Barcode,Fore_Color,Back_Color,Vat_Percentage) values (@dynamic_pricing,@description,@cost_price,@selling_price,'0'
                    ,@link_stock,@barcode,@fore_color,@back_color,@vat_percentage) ; SELECT SCOPE_IDENTITY()"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@dynamic_pricing", Dynamic_Pricing)
            cmd.Parameters.AddWithValue("@description", T_Description.Text)
            cmd.Parameters.AddWithValue("@cost_price", T_Cost_Price.Text)
            cmd.Parameters.AddWithValue("@selling_price", T_Selling_Price.Text)
            cmd.Parameters.AddWithValue("@link_stock", Link_Stock_Flag)
            cmd.Parameters.AddWithValue("@barcode", T_Barcode.Text)
            cmd.Parameters.AddWithValue("@fore_color", Fore & "")
            cmd.Parameters.AddWithValue("@back_color", Back & "")
            cmd.Parameters.AddWithValue("@vat_percentage", T_VAT_Percentage.Text)
            ' On a database error the message is shown and the form stays open with the grid
            ' untouched; Finally still closes the connection.
            Try
                con.Open()
                Service_ID = cmd.ExecuteScalar
            Catch ex As Exception
                LocalizedMsgBox(ex.Message, vbExclamation, " ")
                Exit Sub
            Finally
                con.Close()
            End Try

        Else
            Image_Flag = "1"
            ' Only the listed columns change, so Delete_Flag and the row's ID stay as they were.
            sql = "Update Setup_Description 
                    set   Dynamic_Pricing=@dynamic_pricing,Description=@description,  Selling_Price=@selling_price,Cost_Price=@cost_price,Vat_Percentage=@vat_percentage
                            ,Link_Stock=@link_stock,Barcode =@barcode ,Fore_Color=@fore_color, Back_Color =@back_color where ID= @id"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@dynamic_pricing", Dynamic_Pricing)
            cmd.Parameters.AddWithValue("@description", T_Description.Text)
            cmd.Parameters.AddWithValue("@selling_price", T_Selling_Price.Text)
            cmd.Parameters.AddWithValue("@cost_price", T_Cost_Price.Text)
            cmd.Parameters.AddWithValue("@vat_percentage", T_VAT_Percentage.Text)
            cmd.Parameters.AddWithValue("@link_stock", Link_Stock_Flag)
            cmd.Parameters.AddWithValue("@barcode", T_Barcode.Text)
            cmd.Parameters.AddWithValue("@fore_color", Fore & "")
            cmd.Parameters.AddWithValue("@back_color", Back & "")
            cmd.Parameters.AddWithValue("@id", Service_ID)
            Try
                con.Open()
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                LocalizedMsgBox(ex.Message, vbExclamation, " ")
                Exit Sub
            Finally
                con.Close()
            End Try
        End If
        ' This runs after both insert and update, so the selected fast-sales cell always ends up
        ' holding this entry's ID.
        If Frm_Setup_Services.Column = "1" Then
            sql = "update da_fast_sales set C1 = @service_id where row =@row and type =@type"
        ElseIf Frm_Setup_Services.Column = "2" Then
            sql = "update da_fast_sales set C2 = @service_id where row =@row and type =@type"
        ElseIf Frm_Setup_Services.Column = "3" Then
            sql = "update da_fast_sales set C3 = @service_id where row =@row and type =@type"
        ElseIf Frm_Setup_Services.Column = "4" Then
            sql = "update da_fast_sales set C4 = @service_id where row =@row and type =@type"
        ElseIf Frm_Setup_Services.Column = "5" Then
            sql = "update da_fast_sales set C5 = @service_id where row =@row and type =@type"
        ElseIf Frm_Setup_Services.Column = "6" Then
            sql = "update da_fast_sales set C6 = @service_id where row =@row and type =@type"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@service_id", Service_ID & "")
        cmd.Parameters.AddWithValue("@row", Frm_Setup_Services.Row & "")
        cmd.Parameters.AddWithValue("@type", CStr(CInt(Frm_Setup_Services.Header) + 7 * (CInt(Frm_Setup_Services.Header_Row) - 1)))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' The parent reloads its grid so the new or renamed entry appears there before this form
        ' closes.
        Frm_Setup_Services.Load_Grid()
        Close()

    End Sub
    ''' <summary>
    ''' Allows digits, backspace (8) and one decimal point (46). With "12.5" already typed, a second
    ''' "." is swallowed. Char.IsNumber also accepts non-ASCII numeric characters.
    ''' </summary>
    Private Sub T_Price_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Selling_Price.KeyPress
        If Char.IsNumber(e.KeyChar) Or Microsoft.VisualBasic.Asc(e.KeyChar) = 8 Or Microsoft.VisualBasic.Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Selling_Price.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Checking the box shows the stock panel. Unchecking it hides the panel and clears the
    ''' barcode, the import state and the tick mark, so a later save no longer demands an import.
    ''' </summary>
    Private Sub CB_Link_To_Stock_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Link_To_Stock.CheckedChanged
        If CB_Link_To_Stock.Checked = True Then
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
    ''' Looks up an active Inventory row by the typed barcode. A missing row makes DT.Rows(0) throw,
    ''' which the Catch reports as "Invalid Stock item" while the form keeps its earlier values.
    ''' </summary>
    Private Sub B_Import_Click(sender As Object, e As EventArgs) Handles B_Import.Click
        Try
            sql = "Select Barcode,Description
                    From Inventory where Barcode=@barcode and Delete_Flag='0' "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@barcode", T_Barcode.Text)
            adp = New SqlDataAdapter(cmd)
            Dim DT As New Data.DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
            con.Close()
            ' The inventory description replaces the typed one, and both prices are reset to "0"
            ' for the user to fill in.
            T_Description.Text = DT.Rows(0).ItemArray(1).ToString
            T_Cost_Price.Text = "0"
            T_Selling_Price.Text = "0"
            Imported_Stock = "1"
            ' Barcode keeps the imported code and the tick panel confirms the import.
            Barcode = T_Barcode.Text
            P_Checked.Visible = True
        Catch
            LocalizedMsgBox("Invalid Stock item")
        End Try
    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Close()
    End Sub
    ''' <summary>
    ''' Same filter as the selling price: digits, backspace and at most one decimal point.
    ''' </summary>
    Private Sub T_Cost_Price_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Cost_Price.KeyPress
        If Char.IsNumber(e.KeyChar) Or Microsoft.VisualBasic.Asc(e.KeyChar) = 8 Or Microsoft.VisualBasic.Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Cost_Price.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub T_Barcode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Barcode.KeyPress
        ' Character 39 is the apostrophe, which is swallowed; every other key passes through.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
    ''' <summary>
    ''' When attached to a control, this allows only digits and backspace.
    ''' </summary>
    Private Sub T_Duration_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Char.IsNumber(e.KeyChar) Or Microsoft.VisualBasic.Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Swallows every key, so the user cannot type into the control it is attached to.
    ''' </summary>
    Private Sub CB_Category_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.Handled = True
    End Sub
    ''' <summary>
    ''' Resets the sample to black text on white and sets Fore to "255,0,0,0" and Back to
    ''' "255,255,255,255", so a new entry saves those colours unless changed.
    ''' </summary>
    Sub Default_Color()
        Me.B_Sample.ForeColor = System.Drawing.Color.Black
        Me.B_Sample.BackColor = System.Drawing.Color.White
        Dim FColor As ColorDialog = New ColorDialog
        Dim BColor As ColorDialog = New ColorDialog
        BColor.Color = System.Drawing.Color.White
        Back = BColor.Color.A.ToString + "," + BColor.Color.R.ToString + "," + BColor.Color.G.ToString + "," + BColor.Color.B.ToString
        FColor.Color = System.Drawing.Color.Black
        Fore = FColor.Color.A.ToString + "," + FColor.Color.R.ToString + "," + FColor.Color.G.ToString + "," + FColor.Color.B.ToString
        B_Sample.Text = "Sample"
    End Sub
    Private Sub Frm_Setup_Service_Details_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Language and layout are applied before data is loaded, so the loaded values are not
        ' overwritten by the translation pass.
        SwitchLanguage(Me, Frm_Main.Default_Language)
        LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)

        Me.BringToFront()
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        ' Defaults are set first; for an existing row the stored colours replace them below.
        Default_Color()
        If Service_ID <> "0" And Service_ID <> "" Then
            Existing_Flag = "1"
            sql = " Select  ID,Description,Cost_Price,Selling_Price ,Link_Stock,Barcode ,
            Fore_Color,Back_Color,VAT_Percentage,Dynamic_Pricing 
          FROM Setup_Description where ID=@id "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@id", Service_ID)
            adp = New SqlDataAdapter(cmd)
            Dim DT As New Data.DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
            con.Close()
            ' The cells are read by column position in the SELECT order: 1 Description, 2
            ' Cost_Price, 3 Selling_Price, 4 Link_Stock, 5 Barcode, 6 Fore_Color, 7 Back_Color, 8
            ' VAT_Percentage.
            DG.DataSource = DT
            T_Description.Text = DG.Item(1, 0).Value.ToString
            ' The original description is remembered so the duplicate check can ignore this row's
            ' own name.
            Existing_Description = DG.Item(1, 0).Value.ToString
            T_Selling_Price.Text = DG.Item(3, 0).Value.ToString
            T_Cost_Price.Text = DG.Item(2, 0).Value.ToString
            ' Setting Checked to True on an unchecked box raises CheckedChanged, which sets
            ' Link_Stock_Flag to "1" and shows the panel.
            If DG.Item(4, 0).Value.ToString.Trim = "1" Then
                CB_Link_To_Stock.Checked = True
                T_Barcode.Text = DG.Item(5, 0).Value.ToString.Trim
                ' The stored barcode was imported when the link was saved.
                Imported_Stock = "1"
                P_Stock.Visible = True
            Else
                ' If the box is already unchecked no event fires, so Link_Stock_Flag stays empty
                ' until Button3_Click turns it into "0".
                CB_Link_To_Stock.Checked = False
                T_Barcode.Clear()
                P_Stock.Visible = False
            End If
            If DG.Item("Dynamic_Pricing", 0).Value.ToString.Trim = "1" Then
                CB_Dynamic_Service.Checked = True
            Else
                CB_Dynamic_Service.Checked = False
            End If
            ' Fore and Back take the stored text even if it cannot be turned into a colour.
            Fore = DG.Item(6, 0).Value.ToString.Trim
            Back = DG.Item(7, 0).Value.ToString.Trim
            T_VAT_Percentage.Text = DG.Item(8, 0).Value.ToString.Trim
            ' If either colour fails to convert, the error is swallowed and the sample keeps
            ' whatever colours were already applied.
            Try
                B_Sample.ForeColor = Get_Color(Fore)
                B_Sample.BackColor = Get_Color(Back)
            Catch
            End Try
        Else
            ' A new entry is checked against every active description.
            Existing_Flag = "0"
        End If
    End Sub
End Class
