' Records materials and products received back against a manufacturing order, and tracks the labor
' time spent on it. The caller sets MO_ID and Worker_ID before showing the form. Load then opens
' the shared connection and stamps Entry_Date. The item-type radios reload the description list.
' Picking a description pulls its cost and per-piece weight from the giving records. Add validates
' the fields, inserts a detail row and refreshes the grid with this session's rows. The time
' buttons and the labor rate box fill in minutes and labor cost.
Imports System.Data.SqlClient
Public Class Frm_Operations_Manufacturing_Receiving
    ''' <summary>
    ''' Every query method reuses these shared objects, replacing cmd and adp each time, so the
    ''' methods must not overlap.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    ''' <summary>
    ''' These are public so the opening form can set them before Show; MO_ID scopes the grid, the
    ''' cost lookup and the start-time lookup.
    ''' </summary>
    Public MO_ID, Worker_ID, Receiver As String

    ''' <summary>
    ''' Set once when the form loads, so every row inserted in one session shares this exact string,
    ''' and Load_Receiving_Details uses it to show only those rows.
    ''' </summary>
    Dim Entry_Date As String

    Private Sub Frm_Operations_Manufacturing_Receiving_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' Takes the connection string from the first appSettings entry, so that entry's position
        ' in the config file matters.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        Entry_Date = Now()

        Try
            CB_Description.Items.Clear()
            sql = " select Description FROM Setup_Manufacturing_Items
            where Delete_Flag='0' and Type='Gold' 
            order by Description asc "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim Table As New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Table)
            con.Close()
            ' If the query returns no rows, Rows(0) throws on the first pass, and this empty Catch
            ' leaves the list empty.
            Try
                Dim i As Integer = 0
                Do
                    CB_Description.Items.Add(Table.Rows(i).ItemArray(0).ToString)
                    i = i + 1
                Loop Until i = Table.Rows.Count
            Catch
            End Try
        Catch ex As Exception
            con.Close()
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        ' These checks only reject empty text; the quantity, weight and cost are sent as NVarChar,
        ' so their numeric form is not checked here.
        If CB_Description.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Description is mandatory")
            Exit Sub
        End If

        If T_Qty.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Qty is mandatory")
            Exit Sub
        End If

        If T_Derived_Weight.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Weight is mandatory")
            Exit Sub
        End If

        If T_Derived_Cost_PC.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Cost is mandatory")
            Exit Sub
        End If

        sql = "Insert into Manufacturing_Receiving_Details (MO_ID,Worker_ID,Receiving_Type,
            Description,Item_Type,
              QTY,Derived_Weight_PC,Derived_Cost_PC,Entry_Date,Delete_Flag,Modified_By)
            values (@MO_ID,@Worker_ID,@Receiving_Type,@Description,@Item_Type,
              @QTY,@Derived_Weight_PC,@Derived_Cost_PC,@Entry_Date,@Delete_Flag,@Modified_By)
        "
        cmd = New SqlCommand(sql, con)
        ' The MO comes from the T_MO_ID box, but the grid reload filters on the MO_ID field, so
        ' the new row appears only when the two match.
        cmd.Parameters.Add("@MO_ID", SqlDbType.NVarChar).Value = T_MO_ID.Text
        cmd.Parameters.Add("@Worker_ID", SqlDbType.NVarChar).Value = Worker_ID
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_Date
        cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = CB_Description.Text
        If RB_Gold_Item.Checked = True Then
            cmd.Parameters.Add("@Item_Type", SqlDbType.NVarChar).Value = "Gold Item"
        ElseIf RB_Stones.Checked = True Then
            cmd.Parameters.Add("@Item_Type", SqlDbType.NVarChar).Value = "Precious Stone"
        Else
            cmd.Parameters.Add("@Item_Type", SqlDbType.NVarChar).Value = "Other Item"
        End If

        cmd.Parameters.Add("@Derived_Weight_PC", SqlDbType.NVarChar).Value = T_Derived_Weight.Text
        cmd.Parameters.Add("@QTY", SqlDbType.NVarChar).Value = T_Qty.Text
        cmd.Parameters.Add("@Derived_Cost_PC", SqlDbType.NVarChar).Value = T_Derived_Cost_PC.Text
        ' Any state other than Returning Items, including neither radio checked, is saved as
        ' "Receiving Products".
        If RB_Returning_Items.Checked = True Then
            cmd.Parameters.Add("@Receiving_Type", SqlDbType.NVarChar).Value = "Receiving Items"
        Else
            cmd.Parameters.Add("@Receiving_Type", SqlDbType.NVarChar).Value = "Receiving Products"
        End If
        cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
        cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' Reload runs before the clear. Clearing sets the description to empty, which fires
        ' TextChanged, and Retrieve_Item_Cost then exits early instead of querying.
        Load_Receiving_Details()
        Clear_Receiving_Fields()

    End Sub
    ''' <summary>
    ''' Fills the grid with undeleted rows for this MO that carry this session's Entry_Date, in
    ''' insertion order by ID. A null MO_ID or date is sent as an empty string, which yields an
    ''' empty grid.
    ''' </summary>
    Sub Load_Receiving_Details()
        sql = "   Select  ID,Entry_Date,Receiving_Type,Description,Item_Type,
              QTY, Derived_Weight_PC, Derived_Cost_PC
From Manufacturing_Receiving_Details
Where Delete_Flag ='0' 
            And Entry_Date =@Entry_Date and MO_ID=@MO_ID order by id asc
"

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = If(Entry_Date, "")
        cmd.Parameters.Add("@MO_ID", SqlDbType.NVarChar).Value = If(MO_ID, "")
        adp = New SqlDataAdapter(cmd)
        Dim Table As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Table)
        con.Close()
        DG_Details.DataSource = Table
    End Sub
    Sub Clear_Receiving_Fields()
        CB_Description.Text = ""
        T_Qty.Clear()
        T_Derived_Cost_PC.Clear()
        T_Derived_Weight.Clear()

    End Sub
    Private Sub RB_Receiving_Products_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Receiving_Products.CheckedChanged
        Check_Receiving()
    End Sub

    Private Sub RB_Returning_Items_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Returning_Items.CheckedChanged
        Check_Receiving()
    End Sub

    ''' <summary>
    ''' Requires T_Start_Time_Derived to hold a parseable date, otherwise CDate throws. Example:
    ''' start at 10:00:00 and end at 10:30:20 gives 30.33 minutes, rounded up to 31.
    ''' </summary>
    Private Sub B_Save_Time_Click(sender As Object, e As EventArgs) Handles B_Save_Time.Click
        T_End_Time.Text = Now()
        Dim DateS1 As DateTime = CDate(T_Start_Time_Derived.Text)
        Dim DateS0 As DateTime = CDate(T_End_Time.Text)
        Dim span As TimeSpan = DateS0.Subtract(DateS1)
        T_Total_Mins.Text = Math.Ceiling(span.TotalMinutes)
    End Sub

    Private Sub B_Load_Start_Time_Click(sender As Object, e As EventArgs) Handles B_Load_Start_Time.Click
        Frm_Lookup_Manufacturing_Giving_Start_Time.MO_ID = MO_ID
        Frm_Lookup_Manufacturing_Giving_Start_Time.Show()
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
    ''' Maps the checked radio to the Type value in Setup_Manufacturing_Items and rebuilds the
    ''' description list. "Other" is the fallback when neither Gold nor Stones is checked.
    ''' </summary>
    Sub Check_Type()
        Try
            CB_Description.Items.Clear()

            Dim Selected_Type As String
            If RB_Gold_Item.Checked = True Then
                Selected_Type = "Gold"
            ElseIf RB_Stones.Checked = True Then
                Selected_Type = "Precious Stones"
            Else
                Selected_Type = "Other"

            End If
            sql = " select Description FROM Setup_Manufacturing_Items
            where Delete_Flag='0' and Type='" + Selected_Type + "' order by Description asc "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim Table As New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Table)
            con.Close()
            Try
                Dim i As Integer = 0
                Do
                    CB_Description.Items.Add(Table.Rows(i).ItemArray(0).ToString)
                    i = i + 1
                Loop Until i = Table.Rows.Count
            Catch
            End Try
        Catch
            ' Check_Type also runs from InitializeComponent, before Load makes con.
            If con IsNot Nothing Then con.Close()
        End Try
    End Sub
    Private Sub CB_Description_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Description.SelectedIndexChanged

        Retrieve_Item_Cost()
    End Sub
    ''' <summary>
    ''' Looks up the cost per piece and the weight per piece (Weight/Qty) for this MO and
    ''' description in the giving records. With several matches, a popup lets the user choose. With
    ''' one match, the boxes are filled directly. With none, the boxes are left unchanged.
    ''' </summary>
    Sub Retrieve_Item_Cost()
        If CB_Description.Text = "" Then
            Exit Sub
        End If
        sql = "Select Cost_Price_Piece,Weight/Qty,QTY from Manufacturing_Giving_Details where MO_ID=@MO_ID 
                and Description =@Description
            "

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@MO_ID", SqlDbType.NVarChar).Value = If(MO_ID, "")
        cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = CB_Description.Text
        adp = New SqlDataAdapter(cmd)
        Dim Table As New DataTable()
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Table)
        Finally
            con.Close()
        End Try
        If Table.Rows.Count > 1 Then
            Frm_Popup_Manufacturing_Receiving_Cost_Retrieve.Description = CB_Description.Text
            Frm_Popup_Manufacturing_Receiving_Cost_Retrieve.MO_ID = MO_ID
            Frm_Popup_Manufacturing_Receiving_Cost_Retrieve.Show()
        ElseIf Table.Rows.Count = 1 Then

            T_Derived_Cost_PC.Text = Table.Rows(0).ItemArray(0)
            ' The per-piece weight is rounded to 2 decimals; for example, a weight of 10 over a
            ' quantity of 3 gives 3.33.
            T_Derived_Weight.Text = Math.Round(Table.Rows(0).ItemArray(1), 2)
        Else


        End If

    End Sub
    ''' <summary>
    ''' The product panels are shown only for Receiving Products; if neither radio is checked,
    ''' visibility stays as it was.
    ''' </summary>
    Sub Check_Receiving()
        If RB_Receiving_Products.Checked = True Then
            P_PROD1.Visible = True
            P_PROD_2.Visible = True

        ElseIf RB_Returning_Items.Checked = True Then
            P_PROD1.Visible = False
            P_PROD_2.Visible = False

        End If
    End Sub

    Private Sub T_Qty_TextChanged(sender As Object, e As EventArgs) Handles T_Qty.TextChanged

    End Sub

    Private Sub B_Skip_Time_Click(sender As Object, e As EventArgs) Handles B_Skip_Time.Click
        ' Skipping sets minutes to 0, so a later labor calculation yields a cost of 0.
        T_End_Time.Text = "01-Jan-2900"
        T_Total_Mins.Text = "0"
    End Sub

    ''' <summary>
    ''' Recomputes only when the rate text changes, not when the minutes change. Example: 90 minutes
    ''' at a rate of 40 per hour gives 90 / 60 × 40 = 60.00. Non-numeric input leaves the previous
    ''' cost in place.
    ''' </summary>
    Private Sub T_Labor_Value_Hour_TextChanged(sender As Object, e As EventArgs) Handles T_Labor_Value_Hour.TextChanged
        Dim Mins, Rate As Double
        If Double.TryParse(T_Total_Mins.Text, Mins) AndAlso Double.TryParse(T_Labor_Value_Hour.Text, Rate) Then
            T_Total_Labor_Cost.Text = Math.Round(Mins / 60 * Rate, 2)
        End If
    End Sub

    ''' <summary>
    ''' Typing also triggers the lookup, so it runs for each keystroke, and choosing from the list
    ''' may fire both this event and SelectedIndexChanged.
    ''' </summary>
    Private Sub CB_Description_TextChanged(sender As Object, e As EventArgs) Handles CB_Description.TextChanged
        Retrieve_Item_Cost()
    End Sub
End Class
