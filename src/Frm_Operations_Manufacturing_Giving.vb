' Records the materials handed to a worker for one manufacturing order, with each added line
' stored in Manufacturing_Giving_Details under the pair MO_ID and Entry_Date. The caller sets the
' public fields before showing the form: Receiver "New" starts a fresh session that can add lines,
' and any other value reloads an existing session read-only for reprint or deletion. Radio buttons
' choose the item type, which reloads the description list, while edits to weight, stock type,
' quantity and cost recompute the derived weight and unit cost. Saving writes a
' Manufacturing_Summary row for new sessions and then opens the print slip for the same MO_ID and
' Entry_Date. All handlers share one connection, which each query opens and closes around itself.
Imports System.Data.SqlClient
Imports System.Configuration
Imports System.ComponentModel
Imports System.IO
Imports System.Drawing.Printing
Public Class Frm_Operations_Manufacturing_Giving
    ''' <summary>
    ''' Shared by every handler, so each query rebuilds cmd and adp before running instead of
    ''' reusing the previous ones.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public MO_ID As String
    ''' <summary>
    ''' Path to an image file that Giving_Check loads into PB_Gallery1 when the Giving Items option
    ''' is selected.
    ''' </summary>
    Public Directory As String
    ''' <summary>
    ''' "New" means a new giving session. Any other value makes the form reload and show the lines
    ''' stored under MO_ID and Entry_Date.
    ''' </summary>
    Public Receiver As String
    ''' <summary>
    ''' Key of the Manufacturing_Summary row that B_Delete_Click soft-deletes. It only matters when
    ''' the form reopens an existing session.
    ''' </summary>
    Public ID As String
    ''' <summary>
    ''' Held as text. Together with MO_ID it is the key that groups detail lines and links them to
    ''' the summary and the print slip, so it must stay the same for the whole session.
    ''' </summary>
    Public Entry_Date As String
    ''' <summary>
    ''' Filled by the CB_Worker lookups. B_Add refuses to insert while it is empty.
    ''' </summary>
    Public Worker_ID As String
    ''' <summary>
    ''' Unit weight of the selected non-gold description. T_Qty_TextChanged and
    ''' CB_Description_SelectedIndexChanged multiply it by the quantity.
    ''' </summary>
    Dim Setup_Weight As String
    Private Sub Frm_Operations_Manufacturing_Giving_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        '---------------------------------------
        con = New SqlConnection
        ' The connection string is taken from the first appSettings entry by position, not by key.
        con.ConnectionString = ConfigurationManager.AppSettings.Item(0)
        If Receiver = "New" Then
            ' Converting Now to a string here fixes the session key once. Every later insert and
            ' query reuses this exact text.
            Entry_Date = Now
            B_Delete.Visible = False
        Else
            ' An existing session only allows reprint or delete. Hiding Add and disabling the grid
            ' stops lines from being added or removed through DG_CellContentClick.
            B_Save_Print.Text = "Re-Print"
            B_Delete.Visible = True
            B_Add.Visible = False
            DG.Enabled = False
            Load_Giving_Details()
        End If
        Try
            'Load Descriptions For Adding
            CB_Description.Items.Clear()
            ' Starts with Gold descriptions. Check_Type reloads the same list for whichever
            ' item-type radio is checked.
            sql = " select Description FROM Setup_Manufacturing_Items
            where Delete_Flag='0' and Type='Gold' 
            order by Description asc "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            Try
                Dim I As Integer = 0
                ' Do…Loop Until reads Rows(0) before it tests the count, so an empty table throws.
                ' The inner Catch then leaves the list empty.
                Do
                    CB_Description.Items.Add(dt.Rows(I).ItemArray(0).ToString)
                    I += 1
                Loop Until I = dt.Rows.Count()
            Catch
            End Try
        Catch
            ' Closes the shared connection if the query fails, so later handlers can open it
            ' again.
            con.Close()
        End Try
    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Validates in a fixed order and shows only the first failing message. PCs are required only
    ''' for Giving Products, Stock Type only for gold items, and Derived Weight only once a stock
    ''' type is set.
    ''' </summary>
    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        If T_PCs.Text = "" And RB_Giving_Products.Checked = True Then
            LocalizedMsgBox("Number of PCs is mandatory")
        Else
            If T_MO_ID.Text = "" Then
                LocalizedMsgBox("Error MO ID is missing", MsgBoxStyle.Information, "")
            Else
                If Worker_ID = "" Then
                    LocalizedMsgBox("Worker is missing", MsgBoxStyle.Information, "")
                Else
                    If RB_Giving_Items.Checked = False And RB_Giving_Products.Checked = False Then
                        LocalizedMsgBox("Giving Type is mandatory", MsgBoxStyle.Information, "")
                    Else
                        If CB_Description.Text = "" Then
                            LocalizedMsgBox("Item Description is mandatory", MsgBoxStyle.Information, "")
                        Else
                            If RB_Gold_Item.Checked = False And RB_Other_Item.Checked = False And RB_Stones.Checked = False Then
                                LocalizedMsgBox("Item Type is mandatory", MsgBoxStyle.Information, "")
                            Else
                                If T_Qty.Text = "" Then
                                    LocalizedMsgBox("Qty is mandatory", MsgBoxStyle.Information, "")
                                Else
                                    If T_Weight.Text = "" Then
                                        LocalizedMsgBox("Weight is mandatory", MsgBoxStyle.Information, "")
                                    Else
                                        If CB_Stock_Type.Text = "" And RB_Gold_Item.Checked = True Then
                                            LocalizedMsgBox("Stock Type is mandatory", MsgBoxStyle.Information, "")
                                        Else
                                            If T_Derived_Weight_18K.Text = "" And CB_Stock_Type.Text <> "" Then
                                                LocalizedMsgBox("Derived Weight is mandatory", MsgBoxStyle.Information, "")
                                            Else
                                                If T_Cost_Price_PC.Text = "" Then
                                                    ' Fills the unit cost from cost and quantity when it
                                                    ' was left blank. If that still fails, the line
                                                    ' below stores "0".
                                                    T_Price_TextChanged(Nothing, Nothing)
                                                End If
                                                If T_PCs.Text = "" Then
                                                    T_PCs.Text = "0"
                                                End If
                                                If T_Start_Time.Text = "" Then
                                                    T_Start_Time.Text = Now
                                                End If
                                                If T_Cost_Price.Text = "" Then
                                                    T_Cost_Price.Text = "0"
                                                End If
                                                If T_Cost_Price_PC.Text = "" Then
                                                    T_Cost_Price_PC.Text = "0"
                                                End If
                                                If T_Start_Time.Text = "" Then
                                                    T_Start_Time.Text = "01-Jan-2900"
                                                End If
                                                ' Without a stock type no karat conversion applies,
                                                ' so the derived weight stored equals the raw
                                                ' weight. For example, stones weighing 2.5 are saved
                                                ' with Derived_Weight 2.5.
                                                If CB_Stock_Type.Text = "" Then
                                                    T_Derived_Weight_18K.Text = T_Weight.Text
                                                End If
                                                ' Every value, including numbers and times, is sent
                                                ' as NVarChar text. The Entry_Date column ties the
                                                ' row to this session's key.
                                                sql = "Insert into Manufacturing_Giving_Details (MO_ID,Worker_ID,Giving_Type,Description,Item_Type,
              QTY,Weight,Stock_Type,Derived_Weight,Entry_Date,Start_Time,Delete_Flag,Modified_By,Number_PCs
            ,Cost_Price,Cost_Price_Piece)
            values (@MO_ID,@Worker_ID,@Giving_Type,@Description,@Item_Type,
              @QTY,@Weight,@Stock_Type,@Derived_Weight,@Entry_Date,@Start_Time,@Delete_Flag,@Modified_By,@Number_PCs
            ,@Cost_Price,@Cost_Price_Piece)
        "
                                                cmd = New SqlCommand(sql, con)
                                                cmd.Parameters.Add("@MO_ID", SqlDbType.NVarChar).Value = T_MO_ID.Text
                                                cmd.Parameters.Add("@Worker_ID", SqlDbType.NVarChar).Value = Worker_ID
                                                If RB_Giving_Items.Checked = True Then
                                                    cmd.Parameters.Add("@Giving_Type", SqlDbType.NVarChar).Value = "Giving Items"
                                                Else
                                                    cmd.Parameters.Add("@Giving_Type", SqlDbType.NVarChar).Value = "Giving Products"
                                                End If
                                                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = CB_Description.Text
                                                ' Other Item is the fallback, so any state without
                                                ' Gold or Stones checked is stored as "Other Item".
                                                If RB_Gold_Item.Checked = True Then
                                                    cmd.Parameters.Add("@Item_Type", SqlDbType.NVarChar).Value = "Gold Item"
                                                ElseIf RB_Stones.Checked = True Then
                                                    cmd.Parameters.Add("@Item_Type", SqlDbType.NVarChar).Value = "Precious Stone"
                                                Else
                                                    cmd.Parameters.Add("@Item_Type", SqlDbType.NVarChar).Value = "Other Item"
                                                End If
                                                cmd.Parameters.Add("@QTY", SqlDbType.NVarChar).Value = T_Qty.Text
                                                cmd.Parameters.Add("@Weight", SqlDbType.NVarChar).Value = T_Weight.Text
                                                cmd.Parameters.Add("@Stock_Type", SqlDbType.NVarChar).Value = CB_Stock_Type.Text
                                                cmd.Parameters.Add("@Derived_Weight", SqlDbType.NVarChar).Value = T_Derived_Weight_18K.Text
                                                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_Date
                                                cmd.Parameters.Add("@Start_Time", SqlDbType.NVarChar).Value = T_Start_Time.Text
                                                cmd.Parameters.Add("@Number_PCs", SqlDbType.NVarChar).Value = T_PCs.Text
                                                cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
                                                ' The user name is read from the login form's text
                                                ' box and upper-cased, as in every write on this
                                                ' form.
                                                cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                                                cmd.Parameters.Add("@Cost_Price_Piece", SqlDbType.NVarChar).Value = T_Cost_Price_PC.Text
                                                cmd.Parameters.Add("@Cost_Price", SqlDbType.NVarChar).Value = T_Cost_Price.Text
                                                con.Open()
                                                cmd.ExecuteNonQuery()
                                                con.Close()
                                                ' Reloads the grid first and then clears the inputs.
                                                ' Clearing rechecks the Gold radio, which can fire
                                                ' Check_Type and reload the description list.
                                                Load_Giving_Details()
                                                Clear_Giving_Fields()
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shows only lines that are not soft-deleted and that belong to this MO_ID and Entry_Date, in
    ''' insertion order by ID.
    ''' </summary>
    Sub Load_Giving_Details()
        sql = "Select ID,Number_PCs, Start_Time,Giving_Type,Description,Item_Type,
            QTY,Weight,Stock_Type,Derived_Weight,Cost_Price,Cost_Price_Piece,Modified_By
            From Manufacturing_Giving_Details Where Delete_Flag='0' 
            and Entry_Date=@Entry_Date and MO_ID=@MO_ID 
            Order by ID asc
        "
        cmd = New SqlCommand(sql, con)
        ' If() turns an unset field into an empty string, so the parameter always carries a value
        ' instead of Nothing.
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = If(Entry_Date, "")
        cmd.Parameters.Add("@MO_ID", SqlDbType.NVarChar).Value = If(MO_ID, "")
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        ' DG_CellContentClick reads the row key from index 1 and treats index 0 as the delete
        ' cell. The column order must stay aligned with those indexes.
        DG.Columns(1).Visible = False
    End Sub

    ''' <summary>
    ''' Resets only the per-line inputs and keeps giving type, PCs, start time and worker, so
    ''' several lines can be entered one after another.
    ''' </summary>
    Sub Clear_Giving_Fields()
        CB_Description.Text = ""
        RB_Gold_Item.Checked = True
        T_Qty.Clear()
        T_Weight.Clear()
        CB_Stock_Type.Text = ""
        T_Derived_Weight_18K.Clear()
        CB_Description.Focus()
        T_Cost_Price_PC.Clear()
        T_Cost_Price.Clear()
    End Sub
    ''' <summary>
    ''' Maps the worker name to its ID and keeps the first match. If the query fails, Worker_ID is
    ''' cleared, which blocks B_Add.
    ''' </summary>
    Private Sub CB_Worker_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Worker.SelectedIndexChanged
        Try
            sql = " select ID FROM Setup_Workers where Delete_Flag='0' and Worker=@Worker "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Worker", SqlDbType.NVarChar).Value = CB_Worker.Text
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            If dt.Rows.Count > 0 Then
                Worker_ID = dt.Rows(0).ItemArray(0).ToString
            End If
        Catch
            If con IsNot Nothing Then con.Close()
            Worker_ID = ""
        End Try
    End Sub
    ''' <summary>
    ''' Runs the same lookup as SelectedIndexChanged so that a typed name also resolves to
    ''' Worker_ID.
    ''' </summary>
    Private Sub CB_Worker_TextChanged(sender As Object, e As EventArgs) Handles CB_Worker.TextChanged
        Try
            sql = " select ID FROM Setup_Workers where Delete_Flag='0' and Worker=@Worker "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Worker", SqlDbType.NVarChar).Value = CB_Worker.Text
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            If dt.Rows.Count > 0 Then
                Worker_ID = dt.Rows(0).ItemArray(0).ToString
            End If
        Catch
            If con IsNot Nothing Then con.Close()
            Worker_ID = ""
        End Try
    End Sub
    Private Sub T_Weight_TextChanged(sender As Object, e As EventArgs) Handles T_Weight.TextChanged
        Check_Weight()
    End Sub

    Private Sub CB_Stock_Type_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Stock_Type.SelectedIndexChanged
        Check_Weight()
    End Sub

    ''' <summary>
    ''' Any manual edit is replaced by the computed value while weight and stock type are valid.
    ''' Setting the same text again raises no further TextChanged, so the call chain ends there.
    ''' </summary>
    Private Sub T_Derived_Weight_18K_TextChanged(sender As Object, e As EventArgs) Handles T_Derived_Weight_18K.TextChanged
        Check_Weight()
    End Sub

    Private Sub CB_Stock_Type_TextChanged(sender As Object, e As EventArgs) Handles CB_Stock_Type.TextChanged
        ' Only a complete karat value triggers the check. Check_Weight blanks any other text, so
        ' calling it on every keystroke would wipe partial input.
        Select Case CB_Stock_Type.Text
            Case "18K", "14K", "21K", "22K", "24K"
                Check_Weight()
        End Select
    End Sub

    ''' <summary>
    ''' Converts the raw weight to an 18K equivalent by scaling it with each karat's factor over the
    ''' 18K factor 750, rounded to 2 places. For example, 10 with 21K gives 10×875/750 = 11.67, and
    ''' 10 with 14K gives 7.8.
    ''' </summary>
    Sub Check_Weight()
        ' An empty or non-numeric weight clears the derived weight instead of raising an error in
        ' CDbl.
        If T_Weight.Text = "" Or Not IsNumeric(T_Weight.Text) Then
            T_Derived_Weight_18K.Clear()
        Else
            If CB_Stock_Type.Text <> "18K" And CB_Stock_Type.Text <> "14K" And CB_Stock_Type.Text <> "21K" And CB_Stock_Type.Text <> "22K" And CB_Stock_Type.Text <> "24K" Then
                ' Blanking the combo raises its TextChanged event, but "" is not a listed karat,
                ' so Check_Weight is not entered again.
                CB_Stock_Type.Text = ""
            Else
                If CB_Stock_Type.Text = "18K" Then
                    T_Derived_Weight_18K.Text = Math.Round(CDbl(T_Weight.Text), 2)
                ElseIf CB_Stock_Type.Text = "14K" Then
                    T_Derived_Weight_18K.Text = Math.Round(CDbl(T_Weight.Text) * 585 / 750, 2)
                ElseIf CB_Stock_Type.Text = "21K" Then
                    T_Derived_Weight_18K.Text = Math.Round(CDbl(T_Weight.Text) * 875 / 750, 2)
                ElseIf CB_Stock_Type.Text = "22K" Then
                    T_Derived_Weight_18K.Text = Math.Round(CDbl(T_Weight.Text) * 916 / 750, 2)
                ElseIf CB_Stock_Type.Text = "24K" Then
                    T_Derived_Weight_18K.Text = Math.Round(CDbl(T_Weight.Text) * 999.99 / 750, 2)
                End If
            End If
        End If
    End Sub

    Private Sub RB_Giving_Products_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Giving_Products.CheckedChanged
        Giving_Check()
    End Sub

    Private Sub RB_Giving_Items_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Giving_Items.CheckedChanged
        Giving_Check()
    End Sub
    ''' <summary>
    ''' Giving Items hides P_PROD1, enables Add and shows the image at Directory. Giving Products
    ''' shows the panel and disables Add until Button1 stamps a start time.
    ''' </summary>
    Public Sub Giving_Check()
        If RB_Giving_Items.Checked = True Then
            P_PROD1.Visible = False
            B_Add.Enabled = True
            Try
                ' The old image is disposed only after the new one is assigned, so the box never
                ' shows a disposed image. If FromFile throws, the old image stays in place and is
                ' not disposed.
                Dim Old_Image As Image = PB_Gallery1.BackgroundImage
                PB_Gallery1.BackgroundImage = Image.FromFile(Directory)
                If Old_Image IsNot Nothing Then Old_Image.Dispose()
                PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
            Catch
            End Try
        Else
            P_PROD1.Visible = True
            B_Add.Enabled = False
        End If
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Stamps the start time with the current moment, which is the step that re-enables Add for
        ' Giving Products.
        T_Start_Time.Text = Now
        B_Add.Enabled = True
    End Sub

    ''' <summary>
    ''' For a new session, writes one summary row with Type "Giving" and Status "On Going" under the
    ''' same MO_ID and Entry_Date as the detail lines. A reprint writes nothing. Both paths then
    ''' pass the key to the print form and close this one.
    ''' </summary>
    Private Sub B_Save_Print_Click(sender As Object, e As EventArgs) Handles B_Save_Print.Click
        If Receiver = "New" Then
            sql = "Insert into Manufacturing_Summary 
(MO_ID,Delete_Flag,Entry_Date,Modified_By,Type,Start_Time,Status,Worker_ID, Number_PCs)
Values (@MO_ID,@Delete_Flag,@Entry_Date,@Modified_By,@Type,@Start_Time,@Status,@Worker_ID, @Number_PCs)
            "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_Date
            cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
            cmd.Parameters.Add("@Start_Time", SqlDbType.NVarChar).Value = T_Start_Time.Text
            cmd.Parameters.Add("@Type", SqlDbType.NVarChar).Value = "Giving"
            cmd.Parameters.Add("@Status", SqlDbType.NVarChar).Value = "On Going"
            cmd.Parameters.Add("@Worker_ID", SqlDbType.NVarChar).Value = Worker_ID
            cmd.Parameters.Add("@Number_PCs", SqlDbType.NVarChar).Value = T_PCs.Text
            cmd.Parameters.Add("@MO_ID", SqlDbType.NVarChar).Value = MO_ID
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If
        ' Sets the print form's key fields before Show, since that form is given this session's
        ' MO_ID and Entry_Date only through them.
        Frm_Print_Manufacturing_Giving_Slip.Entry_Date = Entry_Date
        Frm_Print_Manufacturing_Giving_Slip.MO_ID = MO_ID
        Frm_Print_Manufacturing_Giving_Slip.Show()
        Me.Close()
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Ignores header clicks, clicks on any column other than the delete column 0, and clicks
        ' on the grid's last row.
        If e.RowIndex < 0 OrElse e.ColumnIndex <> 0 OrElse e.RowIndex = DG.RowCount - 1 Then
        Else
            If LocalizedMsgBox("Are you sure you want to Delete ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Update !") = vbYes Then
                ' Soft delete: setting Delete_Flag to "1" with a delete date removes the row from
                ' Load_Giving_Details without removing it from the table.
                sql = "Update  Manufacturing_Giving_Details Set Delete_Flag=@Delete_Flag, Modified_By = @Modified_By 
            ,Delete_Date=@Delete_Date where ID=@ID
       
        "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "1"
                cmd.Parameters.Add("@Delete_Date", SqlDbType.NVarChar).Value = CStr(Now)
                cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                ' The row key comes from grid column 1, which Load_Giving_Details hides.
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG.Item(1, e.RowIndex).Value.ToString
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                Load_Giving_Details()
                Clear_Giving_Fields()
            End If
        End If
    End Sub

    Private Sub RB_Gold_Item_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Gold_Item.CheckedChanged
        Check_Type()
    End Sub

    Private Sub RB_Stones_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Stones.CheckedChanged
        Check_Type()
    End Sub

    Private Sub RB_Other_Item_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Other_Item.CheckedChanged
        Check_Type()
    End Sub
    ''' <summary>
    ''' Maps the checked item-type radio to one of three literal Type values and refills the
    ''' description list with matching items.
    ''' </summary>
    Sub Check_Type()
        Try
            'Load Descriptions For Adding
            CB_Description.Items.Clear()
            Dim T As String
            If RB_Gold_Item.Checked = True Then
                T = "Gold"
            ElseIf RB_Stones.Checked = True Then
                T = "Precious Stones"
            Else
                T = "Other"
            End If
            sql = " select Description FROM Setup_Manufacturing_Items
            where Delete_Flag='0' and Type='" & T & "' order by Description asc "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            Try
                Dim I As Integer = 0
                Do
                    CB_Description.Items.Add(dt.Rows(I).ItemArray(0).ToString)
                    I += 1
                Loop Until I = dt.Rows.Count()
            Catch
            End Try
        Catch
            ' Check_Type also runs from InitializeComponent, before Load makes con.
            If con IsNot Nothing Then con.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Soft-deletes only the Manufacturing_Summary row given by ID. Detail lines are not changed
    ''' here, and the form stays open.
    ''' </summary>
    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        If LocalizedMsgBox("Are you sure you want To Delete ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Update !") = vbYes Then
            sql = "Update  Manufacturing_Summary Set Delete_Flag=@Delete_Flag, 
                Modified_By = @ModifiedBy 
            ,dELete_Date=@Delete_Date where ID=@ID
       
        "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "1"
            cmd.Parameters.Add("@Delete_Date", SqlDbType.NVarChar).Value = CStr(Now)
            cmd.Parameters.Add("@ModifiedBy", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = ID
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If
    End Sub

    ''' <summary>
    ''' For non-gold items the weight follows quantity. For example, a unit weight of 0.2 with
    ''' quantity 5 sets the weight to 1, which in turn runs Check_Weight. An empty Setup_Weight or
    ''' non-numeric quantity makes CDbl throw, and the weight is left as it was.
    ''' </summary>
    Private Sub T_Qty_TextChanged(sender As Object, e As EventArgs) Handles T_Qty.TextChanged
        If RB_Gold_Item.Checked = False Then
            Try
                If T_Qty.Text <> "" Then
                    T_Weight.Text = CDbl(Setup_Weight) * CDbl(T_Qty.Text)
                End If
            Catch

            End Try
        End If
        ' The unit cost depends on quantity too, so it is recomputed on every quantity change.
        T_Price_TextChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Only non-gold items carry a fixed unit weight. For them, the Weight of the matching
    ''' description and type is read into Setup_Weight, and the line weight is recomputed if a
    ''' quantity is already present.
    ''' </summary>
    Private Sub CB_Description_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Description.SelectedIndexChanged
        Try
            If RB_Gold_Item.Checked = False Then
                Dim T As String
                If RB_Gold_Item.Checked = True Then
                    T = "Gold"
                ElseIf RB_Stones.Checked = True Then
                    T = "Precious Stones"
                Else
                    T = "Other"
                End If
                If T <> "Gold" Then
                    sql = " select Weight FROM Setup_Manufacturing_Items
                          where Delete_Flag='0' and Description=@Description and Type=@Type 
                         "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = CB_Description.Text
                    cmd.Parameters.Add("@Type", SqlDbType.NVarChar).Value = T
                    adp = New SqlDataAdapter(cmd)
                    Dim dt As New DataTable()
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt)
                    con.Close()
                    ' A description with no matching row throws at Rows(0), and the Catch below
                    ' closes the connection.
                    Setup_Weight = dt.Rows(0).ItemArray(0).ToString
                    If T_Qty.Text <> "" Then
                        T_Weight.Text = CDbl(Setup_Weight) * CDbl(T_Qty.Text)
                    End If
                End If
            End If
        Catch
            con.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Unit cost is total cost over quantity, rounded to 2 places. For example, 100 and 3 give
    ''' 33.33. An empty or non-numeric cost throws in CDbl, and the old value stays.
    ''' </summary>
    Private Sub T_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Cost_Price.TextChanged
        Try
            If T_Qty.Text <> "" Then
                T_Cost_Price_PC.Text = Math.Round(CDbl(T_Cost_Price.Text) / CDbl(T_Qty.Text), 2)
            End If
        Catch

        End Try
    End Sub

End Class
