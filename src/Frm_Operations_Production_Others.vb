' Records an extra production charge, such as stone setting, against a production order and
' credits its cost to the supplier's dollar balance. The caller sets Receiver, Type, PO_ID and
' S_ID before showing the form, and the Load handler builds the connection and the visible panels
' from them. Typing a stone count and a cost per stone runs Cal_Cost, which fills the charges and
' the description. Save inserts a Production_Details row, runs Supplier_Balance_Update once or
' once per order quantity, reloads the order's details and closes. Timer2 reads the serial scale
' into the after-weight box.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Operations_Production_Others
    ''' <summary>
    ''' Receiver "View" skips the settings setup on load, Type is stored in the row and "Settings"
    ''' shows P_Settings, PO_ID becomes the statement's R_ID, and an empty S_ID blocks saving.
    ''' </summary>
    Public Receiver As String
    Public Type As String
    Public PO_ID As String
    Public S_ID As String
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim Line3 As Integer
    Dim Line4 As Integer
    Dim Line5 As Integer
    Dim Line6 As Integer
    Dim Show_Prod_Sheet As String
    ''' <summary>
    ''' When this is "0", Cal_Cost sets the cost charge to 0 and puts the computed amount in the
    ''' selling charge; any other value puts the amount in the cost charge instead.
    ''' </summary>
    Public Prod_Loss_Benefit As String
    Dim Item_Type As String
    ''' <summary>
    ''' Set to "0" on load and never changed afterwards, so every saved row carries "0".
    ''' </summary>
    Dim Import_Flag As String
    ''' <summary>
    ''' These balance fields pass values between the steps of Supplier_Balance_Update and are filled
    ''' again on every call.
    ''' </summary>
    Dim Supplier_Balance_Before As String
    Dim Supplier_Balance_Before_Gold As String
    Dim Supplier_Gold As String
    Dim Supplier_USD As String
    Dim Supplier_Balance_After_Gold As String
    Dim Supplier_Balance_After As String
    Dim adp As SqlDataAdapter

    Private Sub T_Weight_After_TextChanged(sender As Object, e As EventArgs) Handles T_Weight_After.TextChanged

    End Sub
    Private Sub T_OD_Lab_Weight_Before_TextChanged(sender As Object, e As EventArgs) Handles T_Weight_Before.TextChanged

    End Sub

    Private Sub T_Cost_Charge_TextChanged(sender As Object, e As EventArgs) Handles T_Cost_Charge.TextChanged
        ' Assigning the selling box raises its TextChanged, so every cost edit also rebuilds the
        ' description from the new selling charge.
        T_Selling_Charge.Text = T_Cost_Charge.Text
    End Sub
    Private Sub T_Selling_Charge_TextChanged(sender As Object, e As EventArgs) Handles T_Selling_Charge.TextChanged
        Try
            Dim Cost_Stone As String
            ' VB converts both strings to Double here; an empty or non-numeric stone count throws,
            ' and the empty Catch leaves the description as it was.
            Cost_Stone = T_Selling_Charge.Text / T_Number_Stone.Text
            Cost_Stone = Math.Round(CDbl(Cost_Stone), 2)
            T_Description.Text = "St#" + T_Number_Stone.Text + "-Price Per Stone:" + Cost_Stone
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Opens the shared lookup form tagged with the "PO Others" receiver string.
    ''' </summary>
    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles BP_Select.Click
        Frm_LookUp.Receiver = "PO Others"
        Frm_LookUp.Show()
    End Sub

    Private Sub B_Save_Click(sender As Object, e As EventArgs) Handles B_Save.Click


        ' The supplier and cost checks run before anything is written, so a rejected save changes
        ' nothing in the database.
        If S_ID = "" Then
            Call Cls_Other_Functions.LocalizedMsgBox("Supplier is mandatory")
            Exit Sub
        End If
        If T_Cost_Charge.Text = "" Then
            Call Cls_Other_Functions.LocalizedMsgBox("Cost Charge is mandatory", vbInformation, "")
            Exit Sub
        End If

        ' Defaults are written back into the boxes so the insert below and Supplier_Balance_Update
        ' read the same values.
        If T_Selling_Charge.Text = "" Then
            T_Selling_Charge.Text = T_Cost_Charge.Text
        End If

        If T_Weight_Before.Text = "" Then
            T_Weight_Before.Text = "0"
        End If

        If T_Weight_After.Text = "" Then
            T_Weight_After.Text = "0"
        End If

        If CB_Show_Production_Sheet.Checked = True Then
            Show_Prod_Sheet = "1"
        Else
            Show_Prod_Sheet = "0"
        End If

        Dim d As Date
        d = Now
        If T_Number_Stone.Text = "" Then
            T_Number_Stone.Text = "0"
        End If

        ' Delete_Flag is fixed at '0'. All other values are sent as text through AddWithValue, and
        ' Entry_Date is Now formatted in the current culture.
        sql = "Insert into Production_Details ( Show_Prod_Sheet,PO_ID, Entry_Date, Modified_By, Delete_Flag ,Type,Import_Flag,S_ID, Weight_Before,Weight_After,Cost_Price,Selling_Price,Description,Stones_Qty,Status) Values ( @Show_Prod_Sheet,@PO_ID,@Entry_Date,@Modified_By,'0',@Type,@Import_Flag,  @S_ID,@Weight_Before,@Weight_After,@Cost_Price,  @Selling_Price,@Description,@Stones_Qty,@Status) "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Show_Prod_Sheet", If(Show_Prod_Sheet, ""))
        cmd.Parameters.AddWithValue("@PO_ID", If(PO_ID, ""))
        cmd.Parameters.AddWithValue("@Entry_Date", CStr(d))
        cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
        cmd.Parameters.AddWithValue("@Type", If(Type, ""))
        cmd.Parameters.AddWithValue("@Import_Flag", If(Import_Flag, ""))
        cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
        cmd.Parameters.AddWithValue("@Weight_Before", T_Weight_Before.Text)
        cmd.Parameters.AddWithValue("@Weight_After", T_Weight_After.Text)
        cmd.Parameters.AddWithValue("@Cost_Price", T_Cost_Charge.Text)
        cmd.Parameters.AddWithValue("@Selling_Price", T_Selling_Charge.Text)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        cmd.Parameters.AddWithValue("@Stones_Qty", T_Number_Stone.Text)
        cmd.Parameters.AddWithValue("@Status", CB_Status.Text)
        ' The Finally closes the connection even if an update fails, but the exception still
        ' propagates, so the order reload and Me.Close below are skipped.
        Try
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' One balance update runs when the order quantity is "1" or empty, or when
        ' multiple-quantity handling is off. Otherwise the cost is credited once per unit: T_QTY
        ' "3" with cost 10 adds 30 in total and writes three statement rows.
        If Frm_Operations_Production_Order.T_QTY.Text = "1" Or Frm_Operations_Production_Order.T_QTY.Text = "" Or Frm_Main.Production_Multiple_QTY_Handling <> "1" Then
            Call Supplier_Balance_Update()
        Else
            Dim counter As Integer = 0
            ' Do...Loop Until always runs the body once, so a quantity of "0" still credits the
            ' supplier once.
            Do
                Call Supplier_Balance_Update()
                counter = counter + 1
            Loop Until counter >= CInt(Frm_Operations_Production_Order.T_QTY.Text)
        End If
        Finally
            con.Close()
        End Try
        Call Frm_Operations_Production_Order.Load_PO_Details()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Reads the supplier's dollar and gold balances, then adds the cost charge to the dollar
    ''' balance and records the movement in Supplier_Statement. Each call reads the balance again,
    ''' so repeated calls chain: 100 becomes 110 and then 120 with a cost of 10.
    ''' </summary>
    Sub Supplier_Balance_Update()
        Dim Dt_Table As DataTable

        If S_ID = "" Then
            Exit Sub
        End If
        sql = "Select Account_Balance,Account_Balance_Gold from suppliers where ID=@S_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@S_ID", S_ID)
        adp = New SqlDataAdapter(cmd)
        Dt_Table = New DataTable

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt_Table)
        con.Close()
        ' The result is read through the hidden DG_Temp grid, with column 0 as the dollar balance
        ' and column 1 as gold in row 0. An unknown S_ID gives no row, and the Item access throws.
        DG_Temp.DataSource = Dt_Table
        Supplier_Balance_Before = DG_Temp.Item(0, 0).Value.ToString
        Supplier_Balance_Before_Gold = DG_Temp.Item(1, 0).Value.ToString
        Supplier_Gold = 0
        Supplier_USD = T_Cost_Charge.Text
        ' Only a positive cost charge writes anything. With Prod_Loss_Benefit "0", Cal_Cost sets
        ' the cost to "0", so the supplier balance and statement stay untouched.
        If CDbl(Supplier_USD) > 0 Then
            Supplier_Balance_After = CDbl(Supplier_Balance_Before) + CDbl(Supplier_USD)
            ' The gold balance is written back unchanged, and the statement records a gold credit
            ' of 0.
            Supplier_Balance_After_Gold = Supplier_Balance_Before_Gold
            sql = " Update Suppliers set Account_Balance = @Account_Balance,Account_Balance_Gold = @Account_Balance_Gold where ID=@S_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Account_Balance", Supplier_Balance_After)
            cmd.Parameters.AddWithValue("@Account_Balance_Gold", Supplier_Balance_After_Gold)
            cmd.Parameters.AddWithValue("@S_ID", S_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' The statement row has a zero debit, a dollar credit equal to the cost charge, before
            ' and after balances for both currencies, Reference 'PO' and Priority '2'.
            sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_date,'0',@Credit_Dollar,@balance_before_Dollar,@Balance_After_Dollar,'0',@Credit_Grams,@balance_before_Grams,@balance_after_Grams,'PO',@S_ID,@R_ID,'2')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_date", CStr(Now))
            cmd.Parameters.AddWithValue("@Credit_Dollar", Supplier_USD)
            cmd.Parameters.AddWithValue("@balance_before_Dollar", Supplier_Balance_Before)
            cmd.Parameters.AddWithValue("@Balance_After_Dollar", Supplier_Balance_After)
            cmd.Parameters.AddWithValue("@Credit_Grams", Supplier_Gold)
            cmd.Parameters.AddWithValue("@balance_before_Grams", Supplier_Balance_Before_Gold)
            cmd.Parameters.AddWithValue("@balance_after_Grams", Supplier_Balance_After_Gold)
            cmd.Parameters.AddWithValue("@S_ID", S_ID)
            cmd.Parameters.AddWithValue("@R_ID", If(PO_ID, ""))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If


    End Sub


    Private Sub B_Cancel_Click(sender As Object, e As EventArgs) Handles B_Cancel.Click
        Me.Close()
    End Sub

    Private Sub T_Description_TextChanged(sender As Object, e As EventArgs) Handles T_Description.TextChanged

    End Sub


    Private Sub T_Cost_Per_Stone_TextChanged(sender As Object, e As EventArgs) Handles T_Cost_Per_Stone.TextChanged
        Call Cal_Cost()
    End Sub
    ''' <summary>
    ''' Errors from reading the scale are swallowed so the polling keeps going.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Try
            Call Load_Balance_Connection()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Reads whatever text is buffered on Frm_Main's serial port and, if any arrived, writes the
    ''' reading extracted by Cls_Filter_Balance_String into the after-weight box.
    ''' </summary>
    Sub Load_Balance_Connection()
        Dim getReserved As String = ""
        getReserved = getReserved & Frm_Main.comPort1.ReadExisting
        Try
            If getReserved <> "" Then
                T_Weight_After.Text = Cls_Filter_Balance_String.Filter_Balance(getReserved)
            End If

        Catch

        End Try

        ' The timer is enabled again at the end of every read.
        Timer2.Enabled = True
        getReserved = ""
    End Sub
    ''' <summary>
    ''' Converts a secondary-currency price into the main cost per stone, multiplying or dividing by
    ''' the buy rate and rounding to 3 places; for example, 2 at a rate of 1.5 with "Multiply" gives
    ''' 3. Setting T_Cost_Per_Stone then runs Cal_Cost. No Try surrounds this, so a conversion error
    ''' is not caught here.
    ''' </summary>
    Private Sub T_Cost_Per_Stone_Secondary_TextChanged(sender As Object, e As EventArgs) Handles T_Cost_Per_Stone_Secondary.TextChanged
        If T_Cost_Per_Stone_Secondary.Text <> "" Then
            If Frm_Main.Currency_Control = "Multiply" Then
                T_Cost_Per_Stone.Text = CDbl(T_Cost_Per_Stone_Secondary.Text) * CDbl(Frm_Main.LBP_RATE_Buy)
                T_Cost_Per_Stone.Text = Math.Round(CDbl(T_Cost_Per_Stone.Text), 3)
            Else
                T_Cost_Per_Stone.Text = CDbl(T_Cost_Per_Stone_Secondary.Text) / CDbl(Frm_Main.LBP_RATE_Buy)
                T_Cost_Per_Stone.Text = Math.Round(CDbl(T_Cost_Per_Stone.Text), 3)
            End If

        End If

    End Sub
    Private Sub T_Number_Stone_TextChanged(sender As Object, e As EventArgs) Handles T_Number_Stone.TextChanged
        Call Cal_Cost()
    End Sub
    ''' <summary>
    ''' Multiplies cost per stone by the stone count and rounds to 2 places; for example, 4 stones
    ''' at 2.5 gives 10. The description shows the stone count and the selling charge divided back
    ''' per stone, which is "St#4-Price Per Stone:2.5".
    ''' </summary>
    Sub Cal_Cost()
        Try
            If T_Cost_Per_Stone.Text <> "" And T_Number_Stone.Text <> "" Then
                If Prod_Loss_Benefit = "0" Then
                    T_Cost_Charge.Text = "0"
                    T_Selling_Charge.Text = Math.Round((CDbl(T_Cost_Per_Stone.Text) * CDbl(T_Number_Stone.Text)), 2)
                    Dim Cost_Stone As String
                    Cost_Stone = T_Selling_Charge.Text / T_Number_Stone.Text
                    Cost_Stone = Math.Round(CDbl(Cost_Stone), 2)
                    T_Description.Text = "St#" + T_Number_Stone.Text + "-Price Per Stone:" + Cost_Stone
                Else
                    ' Setting the cost charge copies it into the selling charge through
                    ' T_Cost_Charge_TextChanged, so the division below already sees the new value.
                    T_Cost_Charge.Text = Math.Round((CDbl(T_Cost_Per_Stone.Text) * CDbl(T_Number_Stone.Text)), 2)
                    Dim Cost_Stone As String
                    Cost_Stone = T_Selling_Charge.Text / T_Number_Stone.Text
                    Cost_Stone = Math.Round(CDbl(Cost_Stone), 2)
                    T_Description.Text = "St#" + T_Number_Stone.Text + "-Price Per Stone:" + Cost_Stone
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim Check_Delete As Object
        ' Only a Yes answer copies the value, and the dialog's default button is No.
        Check_Delete = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Copy the Cost Price to the Selling Price?", vbCritical + vbYesNo + vbDefaultButton2, "Confirm Import !")
        If Check_Delete = vbYes Then
            T_Selling_Charge.Text = T_Cost_Charge.Text
        End If
    End Sub

    Private Sub Frm_Operations_Production_Others_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        con = New SqlConnection()
        ' The connection string is taken by position, as the first entry in appSettings, so the
        ' order of entries in the config file matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Import_Flag = "0"
        ' The secondary-currency input and its labels stay visible only when both the feature flag
        ' and the supplier default currency are "1".
        If Frm_Main.Secondary_Currency_Feature <> "1" Or Frm_Main.Supplier_Default_Currency <> "1" Then
            L2.Visible = False
            L1.Visible = False
            T_Cost_Per_Stone_Secondary.Visible = False
        End If
        If Receiver <> "View" Then
            If Type = "Settings" Then
                P_Settings.Visible = True
                ' Prefilling the stone count and the default cost per stone fires their
                ' TextChanged handlers, so Cal_Cost computes the charges as soon as the form
                ' opens.
                If Frm_Operations_Production_Order.Total_Stones <> 0 Then
                    T_Number_Stone.Text = Frm_Operations_Production_Order.Total_Stones
                    T_Cost_Per_Stone.Text = Frm_Main.Default_Cost_Price_Stone
                End If
            Else
                P_Settings.Visible = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Only digits, backspace (8) and period (46) are accepted, and a second period is rejected
    ''' when the text already contains one. The numeric boxes below use the same filter.
    ''' </summary>
    Private Sub T_Weight_Before_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Weight_Before.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Weight_Before.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Weight_After_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Weight_After.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Weight_After.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Cost_Charge_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Cost_Charge.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Cost_Charge.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Selling_Charge_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Selling_Charge.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Selling_Charge.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Description_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Description.KeyPress
        ' Blocks the apostrophe key in the description.
        If Asc(e.KeyChar) = 39 Then ' "'"
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Number_Stone_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Number_Stone.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Number_Stone.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Cost_Per_Stone_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Cost_Per_Stone.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Cost_Per_Stone.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

End Class
