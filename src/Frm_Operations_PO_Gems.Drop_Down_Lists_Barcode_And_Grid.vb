' Fills the gem purchase-order form's pick lists from setup tables, filters keyboard input on its
' fields, works out the next reference number and barcode for a chosen category, writes a label
' row and starts printing, resets the form, and loads the order's stone lines with their totals.
' Every query follows the same steps on the form's con, sql, cmd and adp members: build a
' SqlCommand, open con, fill a DataTable, then close con. Many results are read back by binding
' the table to the DG_TEMP grid, so each such step overwrites what DG_TEMP showed before.
' CB_Category_SelectedIndexChanged sets Prefix, CT_ID and T_Ref_Number, and Print_Barcode later
' joins Prefix and T_Ref_Number into the barcode. Clear_Fields resets these, together with the
' Existing_Barcode_Flag that decides whether a fresh reference number is assigned.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class Frm_Operations_PO_Gems
    Inherits Form

    ''' <summary>
    ''' Category lists only rows whose Group_Name is empty or STONES. Collection and stone names
    ''' ignore delete_Flag. Color and Clarity keep their ID order rather than text order.
    ''' </summary>
    Sub load_drop_down_lists()

        CB_Category.Items.Clear()
        sql = " select Category FROM Setup_Category where delete_Flag='0' 
        and (Group_Name ='' or Group_Name ='STONES') 
                Order by Category asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        ' The select runs once through ExecuteNonQuery, whose result is discarded, and again
        ' through Fill, which supplies the rows actually used.
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_TEMP.DataSource = dt
        Try
            Dim loop1 As Integer = 0
            ' The Do body runs before the test, and the loop stops when loop1 equals
            ' DG_TEMP.Rows.Count - 1, so the grid's last row is never added. If that value is
            ' never met, the next read falls outside the rows and the empty Catch ends the fill,
            ' keeping the items added so far.
            Do
                Dim newItem As String = DG_TEMP(0, loop1).Value.ToString
                CB_Category.Items.Add(newItem)
                loop1 += 1
            Loop Until loop1 = DG_TEMP.Rows.Count - 1
        Catch
        End Try

        CB_Brand.Items.Clear()
        sql = " select Brand FROM Setup_Brand where delete_Flag='0' Order by Brand asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        DG_TEMP.DataSource = dt2
        Try
            Dim loop1 As Integer = 0
            Do
                Dim newItem As String = DG_TEMP(0, loop1).Value.ToString
                CB_Brand.Items.Add(newItem)
                loop1 += 1
            Loop Until loop1 = DG_TEMP.Rows.Count - 1
        Catch
        End Try


        CB_Collection.Items.Clear()
        sql = " select Collection FROM Setup_Collection  Order by Collection asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt8 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt8)
        con.Close()
        DG_TEMP.DataSource = dt8
        Try
            Dim loop1 As Integer = 0
            Do
                Dim newItem As String = DG_TEMP(0, loop1).Value.ToString
                CB_Collection.Items.Add(newItem)
                loop1 += 1
            Loop Until loop1 = DG_TEMP.Rows.Count - 1
        Catch
        End Try

        CB_Origin.Items.Clear()
        sql = " select Origin FROM Setup_Origin where delete_Flag='0' Order by Origin asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt7 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt7)
        con.Close()
        DG_TEMP.DataSource = dt7
        Try
            Dim loop1 As Integer = 0
            Do
                Dim newItem As String = DG_TEMP(0, loop1).Value.ToString
                CB_Origin.Items.Add(newItem)
                loop1 += 1
            Loop Until loop1 = DG_TEMP.Rows.Count - 1
        Catch
        End Try


        CB_Stone_Treatment.Items.Clear()
        sql = " select Stone_Treatment FROM Setup_Stone_Treatment where delete_Flag='0' Order by Stone_Treatment asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt9 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt9)
        con.Close()
        DG_TEMP.DataSource = dt9
        Try
            Dim loop1 As Integer = 0
            Do
                Dim newItem As String = DG_TEMP(0, loop1).Value.ToString
                CB_Stone_Treatment.Items.Add(newItem)
                loop1 += 1
            Loop Until loop1 = DG_TEMP.Rows.Count - 1
        Catch
        End Try

        Try
            sql = " select Diamond_Color FROM Setup_Diamond_Color  Order by ID asc "
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt3 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt3)
            con.Close()
            ' The list is cleared only when rows came back, so an empty table leaves CB_Color with
            ' whatever items it already had.
            If dt3.Rows.Count > 0 Then
                CB_Color.Items.Clear()
            End If
            Try
                Dim loop3 As Integer
                ' Reads dt3 directly instead of going through DG_TEMP, so every returned row is
                ' added.
                For loop3 = 0 To dt3.Rows.Count - 1
                    Dim newItemRow3 = dt3.Rows(loop3)
                    Dim newItem As String = newItemRow3.Item(0).ToString
                    CB_Color.Items.Add(newItem)
                Next loop3
            Catch
            End Try
        Catch
            ' Closes con if the failure came while it was open, because opening an already open
            ' SqlConnection throws and would break the next query.
            con.Close()
        End Try

        Try
            sql = " select Diamond_Clarity FROM Setup_Diamond_Clarity  Order by ID asc "
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt4 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt4)
            con.Close()
            If dt4.Rows.Count > 0 Then
                CB_Clarity.Items.Clear()
            End If
            Try
                Dim loop4 As Integer
                For loop4 = 0 To dt4.Rows.Count - 1
                    Dim newItemRow4 = dt4.Rows(loop4)
                    Dim newItem As String = newItemRow4.Item(0).ToString
                    CB_Clarity.Items.Add(newItem)
                Next loop4
            Catch
            End Try

            ' Stone names load inside the clarity Try, so a failure in the clarity query skips
            ' them, and the outer Catch below does not close con.
            CB_Stone_Name.Items.Clear()
            sql = " select Name FROM Setup_Stone_Names  Order by Name asc "
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt11 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt11)
            con.Close()
            DG_TEMP.DataSource = dt11
            Try
                Dim loop1 As Integer = 0
                Do
                    Dim newItem As String = DG_TEMP(0, loop1).Value.ToString
                    CB_Stone_Name.Items.Add(newItem)
                    loop1 += 1
                Loop Until loop1 = DG_TEMP.Rows.Count - 1
            Catch
            End Try

        Catch
        End Try

    End Sub
    ''' <summary>
    ''' Character 39, the apostrophe, is swallowed. Every other key passes.
    ''' </summary>
    Private Sub T_Description_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Description.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Only backspace (character 8) gets through, so text cannot be typed into the combo, only
    ''' picked or erased.
    ''' </summary>
    Private Sub CB_Cut_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Cut.KeyPress
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If

    End Sub

    Private Sub CB_Clarity_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Clarity.KeyPress
    End Sub

    ''' <summary>
    ''' Same apostrophe block as T_Description.
    ''' </summary>
    Private Sub CB_Color_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Color.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Same backspace-only rule as CB_Cut. There is no Handles clause, so it runs only where it is
    ''' attached with AddHandler.
    ''' </summary>
    Private Sub CB_Stone_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Accepts digits, backspace and period, and rejects a second period once the text already
    ''' holds one. Check_Stop_Price_Carat_Cost is set to "1" for every key in that set, including a
    ''' period that is then rejected. Char.IsNumber also accepts non-ASCII numeric characters.
    ''' </summary>
    Private Sub T_Cost_Price_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Purchase_Price_Carat.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            Check_Stop_Price_Carat_Cost = "1"
            If e.KeyChar = "." Then
                If T_Purchase_Price_Carat.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If

        Else
            e.Handled = True
        End If


    End Sub
    ''' <summary>
    ''' Same filter as the purchase price field, but it raises Check_Stop_Price_Carat_Selling
    ''' instead.
    ''' </summary>
    Private Sub T_Selling_Price_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Selling_Price_Carat.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            Check_Stop_Price_Carat_Selling = "1"
            If e.KeyChar = "." Then
                If T_Selling_Price_Carat.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If

        Else
            e.Handled = True
        End If


    End Sub

    ''' <summary>
    ''' Backspace-only, so the certificate type can only be picked or erased.
    ''' </summary>
    Private Sub CB_Certificate_Type_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Certificate_Type.KeyPress
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Apostrophe block, as in the other free-text fields.
    ''' </summary>
    Private Sub T_Certificate_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Certificate_Number.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
    Private Sub T_Cashette_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Cachette_Number.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Certificate_Flag is kept as the string "1" or "0" to match the checkbox, and the certificate
    ''' panel shows only while the box is checked.
    ''' </summary>
    Private Sub CB_Certificate_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Certificate.CheckedChanged
        If (CB_Certificate.Checked = True) Then
            P_Diamond_Main_Certificate.Visible = True
            Certificate_Flag = "1"
        Else
            P_Diamond_Main_Certificate.Visible = False
            Certificate_Flag = "0"
        End If
    End Sub
    ''' <summary>
    ''' The next number is the highest Ref_Number in Purchase_Order_Details plus one, so 250 gives
    ''' 251. On an empty table MAX yields NULL, its text is empty and CInt throws. The Catch then
    ''' falls back to 101 and closes con, as it does for any other failure.
    ''' </summary>
    Sub Get_New_Ref_Number()
        Try
            sql = " select Max(Ref_Number) FROM Purchase_Order_Details  "

            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable

            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_TEMP.DataSource = dt
            T_Ref_Number.Text = CInt(DG_TEMP(0, 0).Value.ToString) + 1
        Catch
            T_Ref_Number.Text = "101"
            con.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Same digit, backspace and single-period filter as the price fields, without setting any
    ''' flag.
    ''' </summary>
    Private Sub T_Carat_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Carat.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Carat.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If

        Else
            e.Handled = True
        End If

    End Sub
    ''' <summary>
    ''' Apostrophe block. Typing is otherwise free, and only a pick raises the lookup below.
    ''' </summary>
    Private Sub CB_Category_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Category.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Runs three queries in order: the category's ID and Prefix, then the next reference number
    ''' for that prefix, then the latest 30 barcodes of the category. If the first query fails,
    ''' Category text, CT_ID and Prefix are blanked, so the later steps run with only the license
    ''' prefix and an empty CT_ID.
    ''' </summary>
    Private Sub CB_Category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Category.SelectedIndexChanged
        Try
            sql = " Select ID,Prefix FROM Setup_Category where Category =@Category and delete_flag ='0'  "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Category", CB_Category.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt_TYPE As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_TYPE)
            con.Close()
            DG_TEMP.DataSource = dt_TYPE
            CT_ID = DG_TEMP(0, 0).Value.ToString
            Prefix = DG_TEMP(1, 0).Value.ToString
            ' The description starts as the category name and can be edited afterwards.
            T_Description.Text = CB_Category.Text
        Catch
            CB_Category.Text = ""
            CT_ID = ""
            Prefix = ""
        End Try

        ' The license prefix goes in front, so "A" and "RB" give "ARB". This joined value is the
        ' Prefix used for the lookup, the label and the barcode.
        Prefix = Frm_LOGO.License_Prefix + Prefix
        Try
            ' The CAST makes MAX compare numbers, so 100 ranks above 99 rather than below it as
            ' text would.
            sql = " select Max(CAST(Ref_Number AS int)) FROM Stones_Inventory where Prefix=@Prefix and delete_flag='0' "

            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Prefix", Prefix)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_TEMP.DataSource = dt
            ' With Existing_Barcode_Flag at "1" the current reference number is kept. Otherwise a
            ' maximum of 57 gives 58. The Catch still writes 101 whatever the flag, including when
            ' no rows exist for the prefix and MAX returns NULL.
            If Existing_Barcode_Flag <> "1" Then
                T_Ref_Number.Text = CInt(DG_TEMP(0, 0).Value.ToString) + 1
            End If

        Catch
            T_Ref_Number.Text = "101"
            con.Close()
        End Try


        ' The shown barcode is prefix plus reference number, so "ARB" and "58" give "ARB58".
        L_BARCODE.Text = Prefix + T_Ref_Number.Text

        '////////////////Load Codes Grid
        sql = " Select Top 30  Barcode from Stones_Inventory where CT_ID =@CT_ID
                    and delete_flag ='0' order by ID Desc  "
        ' This query has no Try, so a failure here is not caught in this method.
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@CT_ID", CT_ID)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt_Codes As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_Codes)
        con.Close()
        DG_CODES.DataSource = dt_Codes
        '///////////End Codes
    End Sub
    ''' <summary>
    ''' Needs T_Selling_Price_Carat to hold a number, because CDbl throws on empty or non-numeric
    ''' text before anything is written. It writes one row describing the label into Z_Barcode, then
    ''' starts the printing route named in Frm_Main.Barcode_Print_From.
    ''' </summary>
    Sub Print_Barcode()

        Dim Selling_Price As String = Math.Round(CDbl(T_Selling_Price_Carat.Text), 2)
        If T_Carat.Text = "" Then
            T_Carat.Text = "0"
        End If
        ' An empty carat becomes 0, and the rounded value is written back into the field, so 1.256
        ' shows as 1.26.
        T_Carat.Text = Math.Round(CDbl(T_Carat.Text), 2)

        Dim Carat As String = T_Carat.Text
        ' The hide options blank only the label values. T_Carat itself keeps its number.
        If CB_Hide_CARAT.Checked = True Then
            Carat = ""
        End If
        Dim Total_Selling_Price As String
        Dim Total_Cost_Price As String
        If CB_Hide_Price_On_Label.Checked = True Then
            Selling_Price = ""
            Total_Selling_Price = ""
            Total_Cost_Price = ""
        Else
            Total_Selling_Price = T_Total_Selling_Price_CT.Text
            Total_Cost_Price = T_Purchase_Price_Carat.Text
        End If


        'Delete in Barcode Table
        Try
            ' Removes earlier label rows for this Counter so the table holds just this stone's
            ' label for the counter. A failure is ignored and the insert still runs. A Nothing
            ' Counter is sent as "".
            sql = " delete Z_Barcode Where Counter=@Counter "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch
        End Try

        ' Joins the non-empty dimensions with " x ": 5, 4, 3 gives "5 x 4 x 3"; 5, empty, 3 gives
        ' "5 x 3"; empty, 4, 3 gives "4 x 3".
        Dim Dimensions As String = T_DIMENSIONS_LENGTH.Text
        If Dimensions <> "" And T_DIMENSIONS_WIDTH.Text <> "" Then
            Dimensions = Dimensions + " x " + T_DIMENSIONS_WIDTH.Text
        ElseIf T_DIMENSIONS_WIDTH.Text <> "" Then
            Dimensions = T_DIMENSIONS_WIDTH.Text
        End If
        If Dimensions <> "" And T_DIMENSIONS_DEPTH.Text <> "" Then
            Dimensions = Dimensions + " x " + T_DIMENSIONS_DEPTH.Text
        ElseIf T_DIMENSIONS_DEPTH.Text <> "" Then
            Dimensions = T_DIMENSIONS_DEPTH.Text
        End If
        Dim encoded_Barcode As String
        ' The barcode text is the Prefix and T_Ref_Number set by CB_Category_SelectedIndexChanged.
        encoded_Barcode = StringToHex(Prefix + T_Ref_Number.Text)


        'Inseart in Barcode Table
        sql = "insert into Z_Barcode (Origin,Encoded_Barcode,Remarks,Collection,Counter,Type, Barcode,Price,Weight_Diamond,
Description,Set_pieces,
Line1,Line2,Line3,Line4,Line5,Line6,Line7,
External_URL, Virtual_Cost_Price,Weight_Colored_Stone)" &
            " values (@Origin,@Encoded_Barcode,@Remarks,@Collection,@Counter,'Gems',@Barcode,
              @Price,
              @Weight_Diamond,@Description,@Set_pieces,@Line1,
              @Line2,@Line3,
              @Line4,@Line5,
              @Line6,@Line7,
              @External_URL,@Virtual_Cost_Price,
              @Weight_Colored_Stone)"
        ' Label columns carry form values by position. Line1 to Line7 hold cut, clarity, color,
        ' certificate type, certificate number, total selling price and dimensions. External_URL
        ' holds the stone name, Virtual_Cost_Price the stone size and Weight_Colored_Stone the
        ' purchase price per carat, while Type is fixed to 'Gems'. This insert has no Try.
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Origin", CB_Origin.Text)
        cmd.Parameters.AddWithValue("@Encoded_Barcode", If(encoded_Barcode, ""))
        cmd.Parameters.AddWithValue("@Remarks", T_REMARKS.Text)
        cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
        cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
        cmd.Parameters.AddWithValue("@Barcode", Prefix & T_Ref_Number.Text)
        cmd.Parameters.AddWithValue("@Price", Selling_Price)
        cmd.Parameters.AddWithValue("@Weight_Diamond", Carat)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        cmd.Parameters.AddWithValue("@Set_pieces", T_Stones_Count.Text)
        cmd.Parameters.AddWithValue("@Line1", CB_Cut.Text)
        cmd.Parameters.AddWithValue("@Line2", CB_Clarity.Text)
        cmd.Parameters.AddWithValue("@Line3", CB_Color.Text)
        cmd.Parameters.AddWithValue("@Line4", CB_Certificate_Type.Text)
        cmd.Parameters.AddWithValue("@Line5", T_Certificate_Number.Text)
        cmd.Parameters.AddWithValue("@Line6", Total_Selling_Price)
        cmd.Parameters.AddWithValue("@Line7", Dimensions)
        cmd.Parameters.AddWithValue("@External_URL", CB_Stone_Name.Text)
        cmd.Parameters.AddWithValue("@Virtual_Cost_Price", T_Stone_Size.Text)
        cmd.Parameters.AddWithValue("@Weight_Colored_Stone", Total_Cost_Price)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' Bartender picks receiver Stone2 for the second template and Stone otherwise, then shows
        ' the monitor form and hides it at once. External starts the configured program or file
        ' and shows any error in a message box. VELTENIX calls Print_PRN. Any other value leaves
        ' only the Z_Barcode row.
        If Frm_Main.Barcode_Print_From = "Bartender" Then
            If CB_Print_Template2.Checked = True Then
                PrintJobStatusMonitor.Receiver = "Stone2"
            Else
                PrintJobStatusMonitor.Receiver = "Stone"
            End If
            PrintJobStatusMonitor.Show()
            PrintJobStatusMonitor.Hide()
        ElseIf Frm_Main.Barcode_Print_From = "External" Then
            Try
                System.Diagnostics.Process.Start(Frm_Main.Print_External_Location)
            Catch ex As Exception
                Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "Print")
            End Try
        ElseIf Frm_Main.Barcode_Print_From = "VELTENIX" Then
            ' Barcode, price and piece count go straight to Print_PRN, with the carat text
            ' suffixed by "(ct)".
            Call Print_PRN(Prefix + T_Ref_Number.Text, Selling_Price, T_Carat.Text + "(ct)", T_Stones_Count.Text, "", "", Prefix + T_Ref_Number.Text, "")
        End If


    End Sub

    ''' <summary>
    ''' Returns the form to a blank entry state. Existing_Barcode_Flag goes back to "0", so the next
    ''' category pick assigns a new reference number, and both price stop flags return to "1".
    ''' </summary>
    Sub Clear_Fields()
        T_Ref_Number.Clear()
        T_Carat.Text = ""
        CB_Category.Text = ""
        ' Mono's combo keeps the picked item when its text is cleared (Windows drops it, with no change raised): drop it
        ' without a change, so that the next pick is one.
        RemoveHandler CB_Category.SelectedIndexChanged, AddressOf CB_Category_SelectedIndexChanged
        CB_Category.SelectedIndex = -1
        AddHandler CB_Category.SelectedIndexChanged, AddressOf CB_Category_SelectedIndexChanged
        CT_ID = ""
        T_Description.Clear()
        CB_Cut.Text = ""
        CB_Clarity.Text = ""
        CB_Color.Text = ""
        ' Stone size resets to "0" rather than to empty text.
        T_Stone_Size.Text = "0"
        ST_A_ID = ""
        T_Purchase_Price_Carat.Clear()
        T_Purchase_Discount.Clear()
        T_REMARKS.Clear()
        T_Total_Cost_Price_CT.Clear()
        T_Selling_Price_Carat.Clear()
        T_Selling_Discount.Clear()
        T_Total_Selling_Price_CT.Clear()
        CB_Group.Text = ""
        CB_Brand.Text = ""
        File_Name = ""
        Directory = ""
        Inventory_ID = ""

        T_Stones_Count.Text = ""
        CB_Collection.Text = ""
        CB_Origin.Text = ""
        CB_Stone_Treatment.Text = ""
        T_Certificate_Number.Clear()
        CB_Certificate.Checked = False
        CB_Certificate_Type.Text = ""
        T_Cachette_Number.Clear()
        CB_Update_Total_Cost.Checked = False
        CB_Update_Total_SELLING.Checked = False
        CB_FL.Text = ""
        CB_No_Stones.Checked = False
        CB_Finish_Polish.Text = ""
        CB_Finish_Symmetry.Text = ""
        CB_Finish_Cut.Text = ""
        CB_Shades.Text = ""
        Existing_Barcode = ""
        Existing_Barcode_Flag = "0"
        PB_Gallery1.BackgroundImage = Nothing
        T_DIMENSIONS_DEPTH.Clear()
        T_DIMENSIONS_LENGTH.Clear()
        T_DIMENSIONS_WIDTH.Clear()
        New_Barcode = ""
        New_Barcode_Flag = ""
        ' The barcode label goes back to the "REF#" placeholder in black.
        L_BARCODE.Text = "REF#"
        L_BARCODE.ForeColor = Color.Black
        Check_Stop_Price_Carat_Cost = "1"
        Check_Stop_Price_Carat_Selling = "1"
        CB_Parcel.Checked = False
        CB_Sell_By_Piece.Checked = False
        CB_LASER.Checked = False
        T_TD_PERCENTAGE.Clear()
        T_TABLE_PERCENTAGE.Clear()
    End Sub
    ''' <summary>
    ''' Loads the stone lines of the order in T_PO_ID for the current Counter into DG, shows their
    ''' images from the database or from files, then fills the total cost and selling price and the
    ''' cost in the second currency.
    ''' </summary>
    Public Sub Load_Stones_Grid()

        ' "DB" selects the stored image column, and any other setting selects the file name
        ' instead.
        If Frm_Main.Images_Location = "DB" Then
            sql = " select   Image_DB, Image_File_Directory, "
        Else
            sql = " select   Image_File_Name, Image_File_Directory,  "
        End If

        sql = sql + "   ID,Ref_Number, Carat, Cut as [Shape], Clarity, Color,FL, Category, Description, Stone_Size, Stones_Qty, NoStones_Flag,
            Finish_Cut,Finish_Polish,Finish_Symmetry,Shades,
         Purchase_Price_Carat, Discount_Cost, Purchase_Price_Carat_After_Discount, Total_Cost_Price, Selling_Price_Carat, Discount_Selling, Selling_Price_Carat_After_Discount, Total_Selling_Price, Certificate_Flag, Certificate_Type, Certificate_Number,
                Cachette_Number,Collection,Sell_Stone_Per_Piece,Unit,Remarks,TD_Percentage, Table_Percentage, Laser from Purchase_Order_Details  where PO_ID=@PO_ID and Counter=@Counter and delete_flag='0'"
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_ID", T_PO_ID.Text)
        cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))

        adp = New SqlClient.SqlDataAdapter(cmd)
        ' Setting the timeout after the adapter is built still applies, since the adapter's
        ' SelectCommand is this same cmd. The value is in seconds.
        cmd.CommandTimeout = 360
        Dim dt As New DataTable

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        DG.DataSource = dt
        If Frm_Main.Images_Location = "DB" Then Cls_Grid_Picture_Column.Add(DG, "Image_DB")
        ' These widths and visibilities work by column position, so changing the select's column
        ' order changes what is hidden or shown.
        DG.Columns(0).Width = 100
        DG.Columns(1).Width = 120
        DG.Columns(2).Visible = False
        DG.Columns(3).Visible = False
        DG.Columns(4).Visible = False
        PO_Directory = Frm_Main.PO_Directory
        If Frm_Main.Images_Location = "DB" Then
            DG.Columns(1).Visible = False
            CType(DG.Columns(2), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
            DG.Columns(2).Visible = True
        Else
            ' Each row's cell 1 gets the image loaded from the path held in column 3. The loop
            ' stops at Rows.Count - 1, so the last row gets no image, and the first missing or
            ' unreadable file ends loading for the remaining rows through the empty Catch.
            Try
                Dim TEMP_loop As Integer = 0
                Do
                    Dim TEMP_Directory As String = PO_Directory & DG(3, TEMP_loop).Value.ToString
                    DG.Rows(TEMP_loop).Cells(1).Value = Image.FromFile(DG(3, TEMP_loop).Value.ToString)
                    TEMP_loop += 1
                Loop Until TEMP_loop = DG.Rows.Count - 1
            Catch
            End Try
            CType(DG.Columns(1), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
            DG.Columns(1).Visible = True
            DG.Columns(2).Visible = False
        End If

        '//////////////////Load the Total Cost and Total Selling Price
        sql = "Select sum(Total_Cost_Price),Sum(Total_Selling_Price) from purchase_Order_Details where PO_ID=@PO_ID and delete_flag='0' and Counter=@Counter "
        ' Totals cover the same PO and Counter. With no rows SUM returns NULL, and the boxes show
        ' empty text.
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_ID", T_PO_ID.Text)
        cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt_TEMP As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_TEMP)
        con.Close()
        DG_TEMP.DataSource = dt_TEMP
        T_Total_Cost_Price.Text = DG_TEMP(0, 0).Value.ToString
        T_Total_Selling_Price.Text = DG_TEMP(1, 0).Value.ToString
        '////////////////////Calculate Primary to secondary
        Try
            ' Converts total cost with LBP_RATE_Buy: multiply when Currency_Control is Multiply
            ' with Default_Currency Primary, or Divide with Secondary, and divide otherwise. At
            ' rate 1.5, 1000 gives 1500 when multiplied or 666.667 when divided, rounded to 3
            ' places. A "0" total shows 0, and empty or non-numeric text throws into the empty
            ' Catch, leaving the previous value.
            If T_Total_Cost_Price.Text <> "0" Then
                If (Frm_Main.Currency_Control = "Multiply" And Default_Currency = "Primary") Or (Frm_Main.Currency_Control = "Divide" And Default_Currency = "Secondary") Then
                    T_Equivalent_Cost_Secondary_Currency.Text = CDbl(T_Total_Cost_Price.Text) * CDbl(Frm_Main.LBP_RATE_Buy)
                    T_Equivalent_Cost_Secondary_Currency.Text = Math.Round(CDbl(T_Equivalent_Cost_Secondary_Currency.Text), 3)

                Else
                    T_Equivalent_Cost_Secondary_Currency.Text = CDbl(T_Total_Cost_Price.Text) / CDbl(Frm_Main.LBP_RATE_Buy)
                    T_Equivalent_Cost_Secondary_Currency.Text = Math.Round(CDbl(T_Equivalent_Cost_Secondary_Currency.Text), 3)
                End If
            Else
                T_Equivalent_Cost_Secondary_Currency.Text = "0"
            End If
        Catch
        End Try
    End Sub
End Class
