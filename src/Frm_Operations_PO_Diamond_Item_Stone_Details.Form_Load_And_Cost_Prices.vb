' Fills the service-type, stone-name, color, clarity and cut drop-downs from setup tables, sets
' the add-cost checkboxes from main-form flags, then calls Load_Details. Two handlers keep the
' price field and the total cost in step. Typing in the price field sets
' Check_Stop_Price_Carat_Cost to "1", so the price's TextChanged recomputes the total, while the
' total's TextChanged recomputes the price only when that flag is 0.
' Pruchase_Price_Carat_After_Discount holds the last price either handler wrote, and CalDiscount
' equal to 1 stops the price-driven recalculation.
Imports System.Data.SqlClient
Imports System.Configuration

Partial Public Class Frm_Operations_PO_Diamond_Item_Stone_Details
    Inherits System.Windows.Forms.Form

    Private Sub Frm_Operations_Inventory_Diamonds_Stone_Details_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The connection string is the first entry in appSettings. Each lookup below opens and
        ' closes this same connection itself.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        CB_SERVICE_TYPE.Items.Clear()
        ' The two fixed entries go first, and the query excludes them, so each appears once at the
        ' top ahead of the alphabetical rest.
        CB_SERVICE_TYPE.Items.Add("Settings")
        CB_SERVICE_TYPE.Items.Add("Polish")

        sql = " select Type_Service FROM Setup_Type_Service where type_service not in (
            'Settings','Polish')
            order by Type_Service Asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim db As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(db)
        con.Close()
        Try
            Dim i As Integer
            i = 0
            ' Do...Loop Until tests after the body, so with zero rows Rows(0) throws, the empty
            ' Catch ends the loop, and the list keeps only the two fixed entries.
            Do
                CB_SERVICE_TYPE.Items.Add(db.Rows(i).ItemArray(0))
                i = i + 1
            Loop Until i = db.Rows.Count
        Catch ex As Exception
        End Try

        'Get Stone Name List
        Try
            ' Stone names are cleared before the query. Color, clarity and cut are cleared only
            ' after their queries return rows.
            CB_Stone_Name.Items.Clear()
            sql = " select Name FROM Setup_Stone_Names  Order by Name asc "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim Stone_List As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Stone_List)
            con.Close()
            Try
                Dim i As Integer
                i = 0
                Do
                    CB_Stone_Name.Items.Add(Stone_List.Rows(i).Item(0).ToString)
                    i = i + 1
                Loop Until i = Stone_List.Rows.Count
            Catch ex As Exception
            End Try
        Catch ex As Exception
        End Try

        'Get Color
        Try
            sql = " select Diamond_Color FROM Setup_Diamond_Color  Order by ID asc "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim Color_List As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Color_List)
            con.Close()
            ' If no rows come back, any existing color items stay in place rather than leaving an
            ' empty list.
            If Color_List.Rows.Count > 0 Then
                CB_Color.Items.Clear()
            End If
            Try
                Dim i As Integer
                i = 0
                Do
                    CB_Color.Items.Add(Color_List.Rows(i).Item(0).ToString)
                    i = i + 1
                Loop Until i = Color_List.Rows.Count
            Catch ex As Exception
            End Try
        Catch ex As Exception
        End Try

        'Get Clarity
        Try
            sql = " select Diamond_Clarity FROM Setup_Diamond_Clarity  Order by ID asc "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim Clarity_TB As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Clarity_TB)
            con.Close()
            If Clarity_TB.Rows.Count > 0 Then
                CB_Clarity.Items.Clear()
            End If
            Try
                Dim i As Integer
                i = 0
                Do
                    CB_Clarity.Items.Add(Clarity_TB.Rows(i).Item(0).ToString)
                    i = i + 1
                Loop Until i = Clarity_TB.Rows.Count
            Catch ex As Exception
            End Try
        Catch ex As Exception
        End Try

        'Get Cut
        Try
            ' Only cuts whose delete_flag is '0' are listed.
            sql = " select Cut FROM Setup_Diamond_Cut where delete_flag='0'  Order by Cut asc "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim Cut_Table As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Cut_Table)
            con.Close()
            If Cut_Table.Rows.Count > 0 Then
                CB_Cut.Items.Clear()
            End If
            Try
                Dim i As Integer
                i = 0
                Do
                    CB_Cut.Items.Add(Cut_Table.Rows(i).Item(0).ToString)
                    i = i + 1
                Loop Until i = Cut_Table.Rows.Count
            Catch ex As Exception
            End Try
        Catch ex As Exception
        End Try

        ' A trimmed default of "1" checks both add-cost boxes. Any other value unchecks them.
        If Frm_Main.Diamond_PO_Stone_Details_Cost_Control_Default.Trim = "1" Then
            CB_O_Add_Cost.Checked = True
            CB_S_Add_Cost.Checked = True
        Else
            CB_S_Add_Cost.Checked = False
            CB_O_Add_Cost.Checked = False
        End If

        If Frm_Main.Diamond_PO_Stone_Details_Cost_Control.Trim = "1" Then
            CB_O_Add_Cost.Enabled = True
            CB_S_Add_Cost.Enabled = True
        Else
            ' When the control flag is not "1", only a user whose profile is "Admin" keeps the
            ' boxes in their designer-set Enabled state.
            If Not Frm_Main.User_Profile = "Admin" Then
                CB_S_Add_Cost.Enabled = False
                CB_O_Add_Cost.Enabled = False
            End If
        End If

        ' Runs after every list and checkbox state above has been set.
        Load_Details()

        ' With NoUpdate "1", both add buttons are hidden.
        If NoUpdate = "1" Then
            B_Add.Visible = False
            B_Add_Service.Visible = False
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub T_Cost_Price_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Purchase_Price_Carat.KeyPress
        ' Accepts digits, backspace (8) and period (46). Any accepted key sets the flag so that
        ' price edits drive the total.
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            Check_Stop_Price_Carat_Cost = "1"
            If e.KeyChar = "." Then
                ' A second decimal point is rejected when the text already holds one.
                If Me.T_Purchase_Price_Carat.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                    ' Ignore this key
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Purchase_Price_Carat_TextChanged(sender As Object, e As EventArgs) Handles T_Purchase_Price_Carat.TextChanged
        Try
            ' Example: a price of 150 at 2.5 carats gives a total of 375. In per-piece mode the
            ' price is multiplied by T_Stones_Count instead. Non-numeric text makes CDbl throw,
            ' and the empty Catch leaves the total unchanged.
            If CalDiscount <> 1 Then
                If Check_Stop_Price_Carat_Cost = 1 Then
                    Pruchase_Price_Carat_After_Discount = Me.T_Purchase_Price_Carat.Text
                    If Sell_Stone_Per_Piece = "1" Then
                        If T_Stones_Count.Text <> "" And Me.T_Purchase_Price_Carat.Text <> "" Then
                            ' Writing the total fires its TextChanged, but the flag is 1 there, so
                            ' the price is not rewritten back.
                            Me.T_Total_Cost.Text = Math.Round(CDbl(Pruchase_Price_Carat_After_Discount) * CDbl(T_Stones_Count.Text), 2)
                        End If
                    Else
                        If T_Carat.Text <> "" And Me.T_Purchase_Price_Carat.Text <> "" Then
                            Me.T_Total_Cost.Text = Math.Round(CDbl(Pruchase_Price_Carat_After_Discount) * CDbl(T_Carat.Text), 2)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub


    Private Sub T_Total_Cost_Price_CT_TextChanged(sender As Object, e As EventArgs) Handles T_Total_Cost.TextChanged
        ' The guard tests T_Carat even in per-piece mode, where the divisor is T_Stones_Count.
        If T_Carat.Text <> "" And T_Total_Cost.Text <> "" Then
            If Check_Stop_Price_Carat_Cost = 0 Then
                If Sell_Stone_Per_Piece = "1" Then
                    ' Example: a total of 375 over 2.5 carats gives 150. Each write to the price
                    ' fires its TextChanged, which skips the total because the flag is 0.
                    Me.T_Purchase_Price_Carat.Text = CDbl(T_Total_Cost.Text) / CDbl(T_Stones_Count.Text)
                Else
                    Me.T_Purchase_Price_Carat.Text = CDbl(T_Total_Cost.Text) / CDbl(T_Carat.Text)
                End If
                ' The price is rounded to two places and stored as the last price for later use.
                Me.T_Purchase_Price_Carat.Text = Math.Round(CDbl(Me.T_Purchase_Price_Carat.Text), 2)
                Pruchase_Price_Carat_After_Discount = Me.T_Purchase_Price_Carat.Text
            End If
        End If
    End Sub

End Class
